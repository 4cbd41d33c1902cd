' Declares the designer half of the DAYCASH form, a DevExpress XtraForm. It holds private working
' fields, two public constants, a constructor that builds the controls, disposal of the designer's
' component container, and Friend WithEvents references to labels, panels, group boxes, three
' DataGridViews and their text columns, a date picker, a combo box, a comments text box, a context
' menu and five DevExpress buttons. Because the class is Partial, it merges with the form's other
' class part, which can bind handlers to these fields through Handles clauses. Control fields stay
' Nothing until the constructor has run InitializeComponent.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class DAYCASH
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' A class-level Dim makes each of these fields Private and per instance. Field initializers
    ''' run before the constructor body, so the ArrayList and Hashtable already exist when
    ''' InitializeComponent is called.
    ''' </summary>
    Dim data As New ArrayList
    Dim dateinfo As String = ""
    ''' <summary>
    ''' Public Const members belong to the class and are read as DAYCASH.WM_LBLKeyDown without an
    ''' instance. Callers embed the value when they compile, so a change reaches them only after
    ''' they are rebuilt.
    ''' </summary>
    Public Const WM_LBLKeyDown = &HA1
    Public Const HTCaption = 2
    ''' <summary>
    ''' Al is a non-generic Hashtable, so its keys and values are Object. Reading a missing key
    ''' through the indexer returns Nothing instead of throwing.
    ''' </summary>
    Dim Al As New Hashtable
    ''' <summary>
    ''' Boolean fields already default to False, so this initializer only states the starting value
    ''' of each new form explicitly.
    ''' </summary>
    Dim datechange As Boolean = False

    ''' <summary>
    ''' Designer-built controls exist only after InitializeComponent returns, so any added setup
    ''' here that touches a control has to come after that call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes MyBase.Dispose run even when disposing the component container throws,
        ' so the base form still completes its own cleanup.
        Try
            ' Components are disposed only on the explicit Dispose path, where disposing is True.
            ' On the finalizer path other managed objects may already be gone. The IsNot Nothing
            ' test covers a container that was never created.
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
    ''' Friend exposes each control to the whole assembly. WithEvents means that assigning a new
    ''' instance to a field moves any Handles-bound handlers onto that instance.
    ''' </summary>
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel22 As System.Windows.Forms.Panel
    Friend WithEvents Panel28 As System.Windows.Forms.Panel
    Friend WithEvents cbillpayment As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Panel29 As System.Windows.Forms.Panel
    Friend WithEvents cbillreceipt As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents ccashpayment As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents ccashreceipt As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents cpurchasereturn As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents cpurchase As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents csalesreturn As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents csales As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    ''' <summary>
    ''' A ContextMenuStrip is a component rather than a child control, so it appears only where some
    ''' control's ContextMenuStrip property refers to it.
    ''' </summary>
    Friend WithEvents cms As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Panel34 As System.Windows.Forms.Panel
    Friend WithEvents cpayment As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Panel35 As System.Windows.Forms.Panel
    Friend WithEvents creceipt As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    ''' <summary>
    ''' tdgv, cdgv and odgv are plain WinForms DataGridViews, so cell values read from them come
    ''' back as Object and must be converted before any arithmetic.
    ''' </summary>
    Friend WithEvents tdgv As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GParticular As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GBalance As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents tcomments As System.Windows.Forms.TextBox
    Friend WithEvents GCLOSE As System.Windows.Forms.GroupBox
    Friend WithEvents cdgv As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents vno As System.Windows.Forms.Label
    Friend WithEvents goPEN As System.Windows.Forms.GroupBox
    Friend WithEvents odgv As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' A DateTimePicker Value carries a time of day as well as the date, so comparisons by calendar
    ''' day should use Value.Date.
    ''' </summary>
    Friend WithEvents ddate As System.Windows.Forms.DateTimePicker
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' txtuser is a ComboBox, so its entry is read through Text or SelectedItem. Text can also hold
    ''' typed input that matches no list item.
    ''' </summary>
    Friend WithEvents txtuser As System.Windows.Forms.ComboBox
    Friend WithEvents oamount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ocount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents obalance As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents camount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ccount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cbalance As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' These five buttons are DevExpress SimpleButtons, not WinForms Buttons. They still raise
    ''' Click, so Handles clauses on Click work the same way.
    ''' </summary>
    Friend WithEvents btnadvance As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OK_Button As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Cancel_Button As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn_print As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Button1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Panel15 As System.Windows.Forms.Panel
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents ctodayvoucher As System.Windows.Forms.Label
    Friend WithEvents Panel14 As System.Windows.Forms.Panel
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents ctodaycredit As System.Windows.Forms.Label
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ctodaycard As System.Windows.Forms.Label
    Friend WithEvents Panel30 As System.Windows.Forms.Panel
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents ctodaycash As System.Windows.Forms.Label
    Friend WithEvents Panel31 As System.Windows.Forms.Panel
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents cshortage As System.Windows.Forms.Label
    Friend WithEvents Panel37 As System.Windows.Forms.Panel
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents cexcess As System.Windows.Forms.Label
    Friend WithEvents Panel33 As System.Windows.Forms.Panel
    Friend WithEvents cclosingcash As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents Panel18 As System.Windows.Forms.Panel
    Friend WithEvents lactuatlcash As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Panel32 As System.Windows.Forms.Panel
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents copeningcash As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Panel36 As System.Windows.Forms.Panel
    Friend WithEvents cbbalance As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel16 As System.Windows.Forms.Panel
    ''' <summary>
    ''' LAdvanceRec and LAdvancePay are Labels like the other value fields, so any figure shown in
    ''' them is text and must be parsed back before it is reused in a calculation.
    ''' </summary>
    Friend WithEvents LAdvanceRec As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Panel17 As System.Windows.Forms.Panel
    Friend WithEvents LAdvancePay As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
End Class
