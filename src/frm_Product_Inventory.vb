' Declares the designer half of a DevExpress XtraForm for product inventory entry: a disposal
' override, the control fields the layout uses, a constructor that runs InitializeComponent, and a
' set of private state fields. Every control field is Friend WithEvents, so event handlers can
' attach to it with Handles clauses. The entry controls cover naming, barcode, quantities, tax,
' location and batch or expiry options, and DGV holds per-unit rate columns. The state fields at
' the end are only declared and initialised here.
Imports System.Drawing.Imaging
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_Product_Inventory
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is disposed only on an explicit Dispose call (disposing True), not during
        ' finalization. The check also covers components being Nothing, which happens when no
        ' designer component needed the container.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs whether or not disposing is True, so the form's handle and child
        ' controls are still released.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents IDTxt As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' The action buttons are LabelControl instances rather than button types; WithEvents lets
    ''' their Click events be handled the same way.
    ''' </summary>
    Friend WithEvents BTNDELETE As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BTNEDIT As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BTNSave As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BTNNEW As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BTNCANCEL As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' The strip's items are declared separately (here and GridAdjustToolStripMenuItem below), each
    ''' with WithEvents so a Click handler can attach.
    ''' </summary>
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ChangeUnitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TemplateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BatchChk As System.Windows.Forms.CheckBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents AutoBatchCHK As System.Windows.Forms.CheckBox
    Friend WithEvents ExpiryDateCHK As System.Windows.Forms.CheckBox
    Friend WithEvents inclratechk As System.Windows.Forms.CheckBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents weightscalechk As System.Windows.Forms.CheckBox
    Friend WithEvents TImage As System.Windows.Forms.PictureBox
    Friend WithEvents Stopsales As System.Windows.Forms.CheckBox
    Friend WithEvents Pointschk As System.Windows.Forms.CheckBox
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents NameTxt As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BarcodeTxt As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ShortNameTxt As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    ''' <summary>
    ''' The Global prefix resolves LanvaTec from the root namespace, so a nested name cannot shadow
    ''' the custom text control type.
    ''' </summary>
    Friend WithEvents DescriptionTxt As Global.LanvaTec.Tamiltxt
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents DefaultqtyTxt As DevExpress.XtraEditors.TextEdit
    Friend WithEvents MaxQtytxt As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PackageTxt As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents SupplierTxt As DevExpress.XtraEditors.TextEdit
    Friend WithEvents MarginTxt As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents MinQtytxt As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents BatchPrefixTxt As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents PanelControl4 As DevExpress.XtraEditors.PanelControl
    ''' <summary>
    ''' DGV is a custom grid type from the same LanvaTec namespace; the column fields below give
    ''' typed access to its columns.
    ''' </summary>
    Friend WithEvents DGV As Global.LanvaTec.MyDataGridView
    Friend WithEvents Defaultunittxt As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LocationTxt As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents TaxTxt As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents BenefitNametxt As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents GridAdjustToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Manufacturertxt As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents ProductType As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lable As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupNameTxt As DevExpress.XtraEditors.ButtonEdit
    ''' <summary>
    ''' These column fields let code address a grid column by field reference instead of by a name
    ''' string that could be mistyped.
    ''' </summary>
    Friend WithEvents UNITTYPE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UNIT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UnderUnit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents QTY As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PURCHASERATE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SPINCLRATE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MARGINRATE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MARGINAMOUNT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DISCOUNTRATE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DISCOUNTAMOUNT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SALESRATE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SALESRATE1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SALESRATE2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SALESRATE3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MRPRATE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FREEPRODUCT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FREEPRODUCTQTY As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents COMMENTS As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl

    ''' <summary>
    ''' InitializeComponent must run first, because every control field above stays Nothing until
    ''' that call creates it.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
    End Sub
    ''' <summary>
    ''' Class-level Dim fields are Private. KeyValue has no initialiser, so it is Nothing until
    ''' assigned, unlike PartyID and NameData, which start as empty strings.
    ''' </summary>
    Dim KeyValue As String
    Dim PartyID As String = ""
    ''' <summary>
    ''' Both row indexes start at 0, which is the first grid row, not a "no row" marker.
    ''' </summary>
    Dim RowIndex As Integer = 0
    Dim PGridRowIndex As Integer = 0
    Dim IdStatus As Boolean = True

    ''' <summary>
    ''' ImageList is declared but not created, so it is Nothing until an instance is assigned.
    ''' </summary>
    Dim ImageList As ImageList
    Dim FormKeyDown As Boolean = True
    ''' <summary>
    ''' TNode is created with the form, so it is never Nothing after construction; a Hashtable
    ''' stores keys and values as Object.
    ''' </summary>
    Dim TNode As New Hashtable
    Dim TStop As Boolean = False
    ''' <summary>
    ''' NameData is the only Public state field, so callers can read or set it from outside the
    ''' form.
    ''' </summary>
    Public NameData As String = ""
    Dim TREEAFTER As Boolean = False

    Dim COPYText As String = ""
    ''' <summary>
    ''' WEditMode starts False along with TStop and TREEAFTER, while IdStatus and FormKeyDown start
    ''' True.
    ''' </summary>
    Dim WEditMode As Boolean = False

End Class
