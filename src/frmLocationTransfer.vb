' Declares the controls and form-level fields of a DevExpress XtraForm, which is a partial,
' designer-generated class. The form holds grid columns for product, code, unit, location,
' company, batch, quantity, stock, rate and net value, and two company and location combo box
' pairs. The constructor runs InitializeComponent before anything else, and Dispose releases the
' shared components container.
Imports DevExpress.XtraEditors.Controls

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmLocationTransfer
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' InitializeComponent has to run first, so that the WithEvents fields refer to live controls
    ''' before any code or handler uses them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base Dispose run even if disposing the container throws.
        Try
            ' The components container is released only on explicit disposal, when disposing is
            ' True, and only if it was ever created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handler methods attach to these controls through Handles clauses, and the
    ''' handlers follow when a field is reassigned.
    ''' </summary>
    Friend WithEvents ChangeLocationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lstatus As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents A_Qty As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LNetvalue As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BTNImport_Purchase As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' These are the grid's columns. Each row's product, batch, quantity, stock, rate and net value
    ''' are read and written through them.
    ''' </summary>
    Friend WithEvents MProduct As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Code As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MUnit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MLocation As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Company As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MBatchNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MQty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MStock As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Rate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Netvalue As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TLStock As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Titletxt As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl5 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents TCode As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents BTN_Add As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents PanelControl6 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl8 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' FCompany and FLocation form one company and location selector pair, and SCompany and
    ''' SLocation form the other.
    ''' </summary>
    Friend WithEvents FCompany As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FLocation As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl4 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents SLocation As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SCompany As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl

    ''' <summary>
    ''' These fields start at 0, an empty string or False. Every method of the form shares them for
    ''' as long as the form exists.
    ''' </summary>
    Dim ID_V As Integer = 0
    Dim towardsvno As String = ""
    Dim Ldoff As Boolean = False

    Dim LOCATION_WISE_STOCK_MAINTAIN_OPTIONS As String = ""
    Dim UserLocation As Integer = 0

    Dim DateValue As String = ""

    Dim Mode As String = ""
    ''' <summary>
    ''' This list is created empty along with the form. As an untyped ArrayList, it holds its items
    ''' as Object, so they must be cast when read back.
    ''' </summary>
    Dim PGrid_UP_Deleted As New ArrayList

End Class
