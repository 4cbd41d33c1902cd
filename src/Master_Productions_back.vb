' Partial declaration of a DevExpress XtraForm that holds the form's private working state and the
' control fields it works with. The constructor must call InitializeComponent before any control
' field is used, and Dispose releases the components container before handing off to the base
' form. The grid columns come in two parallel sets, one prefixed R and one prefixed P, each with
' its own column index and counter fields below. Every control is declared WithEvents, so handlers
' bound with Handles clauses follow whatever object the field currently holds.
Imports System.Drawing.Printing
Imports VB = Microsoft.VisualBasic

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Master_Productions_back
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Public, so other forms can set it before showing this one; it starts as an empty string
    ''' rather than Nothing.
    ''' </summary>
    Public G_VNo As String = ""
    Dim ID_V As Integer = 0
    Dim KeyPressvalue As String = ""

    ''' <summary>
    ''' Integer counters default to zero; C_E_i_t, p_C_E_i_t and r_C_E_i_t pair with the unprefixed,
    ''' P and R naming of the grid columns.
    ''' </summary>
    Dim C_E_i_t As Integer = 0
    Dim p_C_E_i_t As Integer = 0

    Dim Mode As String = ""
    Dim GridName As String = ""

    ''' <summary>
    ''' Row and column index pair; p_OPRIndex and p_OPCIndex keep a separate pair, so the two
    ''' positions never overwrite each other.
    ''' </summary>
    Dim OPRIndex As Integer = 0
    Dim OPCIndex As Integer = 0

    ''' <summary>
    ''' Created when the field is initialised, so DT is already an empty DataTable rather than
    ''' Nothing once the constructor runs.
    ''' </summary>
    Dim DT As New DataTable
    Dim r_C_E_i_t As Integer = 0
    Dim p_OPRIndex As Integer = 0
    Dim p_OPCIndex As Integer = 0
    ''' <summary>
    ''' Integer default of zero, held separately from the String NEGATIVE_STOCK, which starts empty.
    ''' </summary>
    Dim LOCATION_WISE_STOCK_MAINTAIN As Integer = 0
    Dim NEGATIVE_STOCK As String = ""
    ''' <summary>
    ''' Has no initializer, so until assigned it holds the Date type's default value rather than
    ''' today's date.
    ''' </summary>
    Dim DateValue As Date

    ''' <summary>
    ''' Unlike the other String fields, Salestype has no initializer and is Nothing until a caller
    ''' sets it, so comparisons must handle Nothing.
    ''' </summary>
    Public Salestype As String
    Dim UserLocation As Integer = 0

    ''' <summary>
    ''' Every control field below is Nothing until assigned, so InitializeComponent has to run first
    ''' in the constructor.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' When disposing is False, the call comes from finalization and managed objects must not
        ' be touched, so the container is released only on an explicit Dispose. It can also be
        ' Nothing if no component was ever added to it.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs in both branches so the base form always frees its own window resources.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Generic text columns with numbered names; the named R and P sets further down are separate
    ''' column objects.
    ''' </summary>
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Declared with the LanvaTec.NoEnterColumn type instead of a standard DataGridView column.
    ''' </summary>
    Friend WithEvents NoEnterColumn1 As LanvaTec.NoEnterColumn
    Friend WithEvents DataGridViewTextBoxColumn14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel5 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TableLayoutPanel8 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel9 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Panel17 As System.Windows.Forms.Panel
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents DataGridViewTextBoxColumn16 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' The menu items that follow belong to this strip, with separators splitting them into groups.
    ''' </summary>
    Friend WithEvents CMsOPtion As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents BTNBarcodePrint As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents EditProduct As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditBatch As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TEMPLATEToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lstatus As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' The BTN controls are declared as LabelControl, not as a button type, so they act only
    ''' through label events such as Click.
    ''' </summary>
    Friend WithEvents BTNEdit As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BTNSave As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BTNPrint As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BTNSearch As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BTNDelete As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BTNNew As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BTNCANCEL As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl4 As DevExpress.XtraEditors.PanelControl
    ''' <summary>
    ''' Button1, Button2 and Button3 are plain Labels despite their names, placed alongside the
    ''' TInvoice, RawAmount, ProAmount and TDate labels.
    ''' </summary>
    Friend WithEvents Button1 As System.Windows.Forms.Label
    Friend WithEvents TInvoice As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Label
    Friend WithEvents RawAmount As System.Windows.Forms.Label
    Friend WithEvents Button3 As System.Windows.Forms.Label
    Friend WithEvents ProAmount As System.Windows.Forms.Label
    Friend WithEvents TDate As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    ''' <summary>
    ''' DevExpress panels and a WinForms Panel used as layout containers for the controls above.
    ''' </summary>
    Friend WithEvents pnl_LEFT As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents TopPanel As System.Windows.Forms.Panel
    Friend WithEvents ProductWidthToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GridAdjustmentToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' R-prefixed column set; each column field is WithEvents, so replacing one moves any
    ''' Handles-bound handler to the new object.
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
    ''' P-prefixed column set, with more columns than the R set, including PMRPRate, PMFDDate,
    ''' PExpiryDate and PSalesIncluded.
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
    ''' <summary>
    ''' BWeight and PVariance are declared in the same block as the P columns; BWeight uses a
    ''' different prefix, so code that looks up columns by prefix will not match it.
    ''' </summary>
    Friend WithEvents BWeight As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PVariance As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' LMessage and Label1 are the last plain Labels declared; like every other control field here
    ''' they stay Nothing until InitializeComponent assigns them.
    ''' </summary>
    Friend WithEvents LMessage As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label

End Class
