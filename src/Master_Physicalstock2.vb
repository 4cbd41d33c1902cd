' Partial form class that declares toolbar label controls, panels and a menu strip as WithEvents
' fields, along with per-form state for mode, grid searching and invoice amounts; its constructor
' only calls InitializeComponent.
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports CarlosAg.ExcelXmlWriter
Imports System.Math
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Master_Physicalstock2
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer

    Friend WithEvents BTNCancel As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' Declaring these labels WithEvents lets handler methods attach to their events through
    ''' Handles clauses.
    ''' </summary>
    Friend WithEvents BTNReprint As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BTNPrint As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BTNDELETE As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BTNSave As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BTNNew As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Panel28 As System.Windows.Forms.Panel
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ToolsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel

    ''' <summary>
    ''' Only PartyID has an initializer in this Dim, so KeyValue starts as Nothing rather than an
    ''' empty string.
    ''' </summary>
    Dim DT As New DataTable, KeyValue As String, PartyID As String = ""

    Public CurrentGrid As String
    Public TABLE As String
    Dim BatchAvail As Boolean = True
    Dim HTAX As Double
    Dim HeaderControls As New Hashtable
    Public PGridSearch As String = ""

    Dim LastField_Focus As Boolean = False, BatchFocus As Boolean = False
    Public Grid_Search_By As String = ""

    Public TAB_Enter_By As Boolean = True
    Public BENEFIT_SEARCH As Int32 = 0
    Public DIRECT_GRID_FOCUS As Int32 = 0
    Public AFTER_SALES_HEADER_CLEAR As Int32 = 0
    Dim PricelistS As String = "STANDARD"

    ''' <summary>
    ''' DateValue has no initializer, so it starts at DateTime.MinValue; HeaderIn and DataView start
    ''' False.
    ''' </summary>
    Dim DateValue As DateTime, HeaderIn As Boolean = False, DataView As Boolean = False
    Dim LInvoicevalue As Decimal = 0
    Dim LNetamount As Decimal = 0
    Dim LRoundedof As Decimal = 0
    Dim BeforeDelete As Int32

    Dim C_E_i_t As Integer = 0
    Dim FRMCLOSED As Boolean
    Dim TransactionType As String = ""

    ''' <summary>
    ''' Mode starts as "NEW" and, being Public, can be read or changed from outside the form.
    ''' </summary>
    Public Mode As String = "NEW"
    Dim Action As String = ""
    Dim LOCATION_WISE_STOCK_MAINTAIN As Integer = 0, CompanyWise As Integer = 0, ViewData As Boolean = False
    Public MSales As Boolean = False
    Dim LoadDT As New DataTable
    Dim OLDCellRIndex As Integer = 0, OLDCellCIndex As Integer = 0

    ''' <summary>
    ''' Field initializers above run before this constructor body, so every field already holds its
    ''' default when InitializeComponent starts.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
