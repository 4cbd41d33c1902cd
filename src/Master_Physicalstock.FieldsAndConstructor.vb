' Holds the per-instance state of a physical stock form: data tables, mode and focus flags,
' running totals and remembered cell positions, plus the constructor and disposal. The constructor
' builds the designer controls, and Dispose releases the designer's component container before
' handing off to the base form.
Imports CarlosAg.ExcelXmlWriter
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors.Repository
Imports System.Data.SqlClient
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.BandedGrid.ViewInfo
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraNavBar
Imports DevExpress.XtraPivotGrid

Partial Public Class Master_Physicalstock
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer

    Dim DT As New DataTable
    Dim PartyID As String = ""
    Dim RowIndex As Integer = 0
    Dim BatchAvail As Boolean = True
    Dim HeaderControls As New Hashtable
    Public PGridSearch As String = ""
    Dim LastField_Focus As Boolean = False
    Dim BatchFocus As Boolean = False
    Public Grid_Search_By As String = ""
    Public TAB_Enter_By As Boolean = True
    Public BENEFIT_SEARCH As Integer = 0
    Public DIRECT_GRID_FOCUS As Integer = 0
    Public AFTER_SALES_HEADER_CLEAR As Integer = 0
    Dim PricelistS As String = "STANDARD"
    Dim HeaderIn As Boolean = False
    Dim DataView As Boolean = False
    Dim LInvoicevalue As Decimal = Decimal.Zero
    Dim LNetamount As Decimal = Decimal.Zero
    Dim LRoundedof As Decimal = Decimal.Zero
    Dim C_E_i_t As Integer = 0
    Dim TransactionType As String = ""
    ''' <summary>
    ''' Public, so other code can switch the mode; each new form starts in "NEW".
    ''' </summary>
    Public Mode As String = "NEW"
    Dim Action As String = ""
    Dim LOCATION_WISE_STOCK_MAINTAIN As Integer = 0
    Dim CompanyWise As Integer = 0
    Dim ViewData As Boolean = False
    Public MSales As Boolean = False
    ''' <summary>
    ''' Each form instance gets its own empty table, so two open forms never share rows.
    ''' </summary>
    Dim LoadDT As New DataTable
    Dim OLDCellRIndex As Integer = 0
    Dim OLDCellCIndex As Integer = 0

    ''' <summary>
    ''' InitializeComponent must run first so the designer controls exist before any other member
    ''' uses them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The attribute makes the debugger step over this method.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The designer's container can be Nothing when the form has no components, so the check
        ' avoids a null reference.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs for both values of disposing, so the form's own resources are still
        ' released.
        MyBase.Dispose(disposing)
    End Sub
End Class
