' Designer-generated partial part of a DevExpress XtraForm that declares the form's controls and
' grid columns as WithEvents fields, plus private state fields for the rest of the class. The
' constructor calls InitializeComponent, and Dispose releases the component container before
' handing off to the base form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmInternaltransfer
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Stays Nothing unless something assigns it, which is why Dispose checks it before use.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers elsewhere in the class bind to these controls with Handles clauses;
    ''' rebinding a field moves those handlers to the new instance.
    ''' </summary>
    Friend WithEvents SCompany As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents TDate As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Label
    Friend WithEvents TInvoice As System.Windows.Forms.Label
    Friend WithEvents BTNReprint As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Titletxt As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Status As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ReLoadToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ChangeLocationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lstatus As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents A_Qty As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LNetvalue As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BTNImport_Purchase As DevExpress.XtraEditors.LabelControl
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

    ''' <summary>
    ''' Per-form state fields start at 0, empty or False. PGrid_UP_Deleted starts as an empty
    ''' ArrayList rather than Nothing, so items can be added without a null check.
    ''' </summary>
    Dim ID_V As Integer = 0
    Dim towardsvno As String = ""
    Dim Ldoff As Boolean = False
    Dim UserLocation As Integer = 0
    Dim DateValue As String = ""
    Dim Mode As String = ""
    Dim PGrid_UP_Deleted As New ArrayList
    Dim salesorderno As String = ""

    ''' <summary>
    ''' The control fields have no initializers and are Nothing until InitializeComponent runs, so
    ''' any code that touches them must follow this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' The container is released only on an explicit dispose (disposing is True) and only
            ' if it was created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Sitting in Finally, the base form's cleanup still runs even if disposing the
            ' container throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
