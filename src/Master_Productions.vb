' Declares one part of a DevExpress XtraForm class: its cleanup of the designer component
' container, the controls and grid columns it exposes as event-capable fields, and the form-level
' state it keeps. Two parallel sets of DataGridView text columns appear, one prefixed R and one
' prefixed P. Both sets share company, barcode, product, batch, unit, quantity, rate, location,
' balance and net amount columns, and the P set adds further columns. The constructor runs
' InitializeComponent before anything else.
Imports System.Data.SqlClient
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraGrid
Imports DevExpress.XtraEditors
Imports CarlosAg.ExcelXmlWriter
Imports System.Drawing.Color

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Master_Productions
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is released only on an explicit dispose; when disposing is False, managed
        ' components are left alone. The Nothing check covers a form whose container was never
        ' created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Base cleanup runs in every case, whether or not the container existed.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods bound with Handles clauses receive these controls' events; each
    ''' field is Nothing until it is assigned.
    ''' </summary>
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents TopPanel As System.Windows.Forms.Panel
    Friend WithEvents ProductWidthToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GridAdjustmentToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' The R-prefixed columns form one grid column set; RDESCRIPTION and RPACKAGE correspond to
    ''' PDescription and PPackageName in the other set.
    ''' </summary>
    Friend WithEvents RCompany As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RBarcode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RProduct As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RBatchNO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RUnit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RDESCRIPTION As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RPACKAGE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RQuantity As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RUnitQty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RPurchaseRate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RLOCATION As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RBALANCEQTY As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RSalesRate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RNetAmount As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' The P-prefixed set repeats the R columns and adds MRP rate, MFD and expiry date,
    ''' sales-included and variance columns; BWeight is declared among them despite its different
    ''' prefix.
    ''' </summary>
    Friend WithEvents PCompany As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PBarcode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PProduct As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PBatchNO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PUnit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PQuantity As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PUnitQty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PPurchaseRate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PLOCATION As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PBALANCEQTY As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PNetAmount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PSalesRate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PMRPRate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PPackageName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PDescription As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PMFDDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PExpiryDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PSalesIncluded As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BWeight As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PVariance As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LMessage As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents BTNRe_print As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ChangeLocationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' G_VNo is Public and starts empty, so a caller can set it before the form is shown.
    ''' </summary>
    Public G_VNo As String = ""
    Dim ID_V As Integer = 0
    Dim COMBINED_STOCK_ALL_LOCATION_WISE_IN_SALES_SEARCH As String = ""
    Dim KeyPressvalue As String = ""
    ''' <summary>
    ''' These counters, and the index pairs below with and without the p_ prefix, are separate
    ''' fields that each start at zero.
    ''' </summary>
    Dim C_E_i_t As Integer = 0
    Dim p_C_E_i_t As Integer = 0
    Dim BTN_LOCATION_WISE_STOCK_MAINTAIN As String = ""
    Dim Mode As String = ""
    Dim GridName As String = ""
    Dim OPRIndex As Integer = 0
    Dim OPCIndex As Integer = 0
    ''' <summary>
    ''' A new empty DataTable is created with each form instance, so DT is never Nothing.
    ''' </summary>
    Dim DT As New DataTable
    Dim r_C_E_i_t As Integer = 0
    Dim p_OPRIndex As Integer = 0
    Dim p_OPCIndex As Integer = 0
    Dim LOCATION_WISE_STOCK_MAINTAIN As Integer = 0
    Dim NEGATIVE_STOCK As String = ""
    ''' <summary>
    ''' DateValue has no initializer and holds the default Date value until it is assigned.
    ''' </summary>
    Dim DateValue As Date
    ''' <summary>
    ''' Salestype has no initializer and stays Nothing until a caller sets it; VB's string =
    ''' operator treats Nothing as equal to an empty string.
    ''' </summary>
    Public Salestype As String
    Dim UserLocation As Integer = 0
    ''' <summary>
    ''' Each form instance gets its own pair of empty ArrayLists, and they accept items of any type.
    ''' </summary>
    Dim PGrid_UP_Deleted As New ArrayList
    Dim RGrid_UP_Deleted As New ArrayList

    Public Sub New()
        InitializeComponent()
    End Sub
End Class
