<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCheque
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lvno = New DevExpress.XtraEditors.GroupControl()
        Me.LInvoicevalue = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.TRemarks = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Lstatus = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Bankname = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.PCash = New System.Windows.Forms.Panel()
        Me.ChequeDate = New DevExpress.XtraEditors.DateEdit()
        Me.Label11 = New DevExpress.XtraEditors.LabelControl()
        Me.Label47 = New DevExpress.XtraEditors.LabelControl()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.ChequeNo = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.BTNOk = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.lvno,System.ComponentModel.ISupportInitialize).BeginInit
        Me.lvno.SuspendLayout
        CType(Me.GroupControl1,System.ComponentModel.ISupportInitialize).BeginInit
        Me.GroupControl1.SuspendLayout
        Me.Panel3.SuspendLayout
        CType(Me.TRemarks.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        Me.Panel2.SuspendLayout
        CType(Me.Lstatus.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        Me.Panel1.SuspendLayout
        CType(Me.Bankname.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        Me.PCash.SuspendLayout
        CType(Me.ChequeDate.Properties.CalendarTimeProperties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.ChequeDate.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        Me.Panel4.SuspendLayout
        CType(Me.ChequeNo.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        Me.SuspendLayout
        '
        'lvno
        '
        Me.lvno.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lvno.AppearanceCaption.ForeColor = System.Drawing.Color.DarkGreen
        Me.lvno.AppearanceCaption.Options.UseFont = true
        Me.lvno.AppearanceCaption.Options.UseForeColor = true
        Me.lvno.AppearanceCaption.Options.UseTextOptions = true
        Me.lvno.AppearanceCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lvno.Controls.Add(Me.LInvoicevalue)
        Me.lvno.Dock = System.Windows.Forms.DockStyle.Top
        Me.lvno.Location = New System.Drawing.Point(0, 0)
        Me.lvno.Name = "lvno"
        Me.lvno.Size = New System.Drawing.Size(510, 110)
        Me.lvno.TabIndex = 183
        Me.lvno.Text = "Amount"
        '
        'LInvoicevalue
        '
        Me.LInvoicevalue.Appearance.Font = New System.Drawing.Font("Tahoma", 36!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.LInvoicevalue.Appearance.ForeColor = System.Drawing.Color.Brown
        Me.LInvoicevalue.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LInvoicevalue.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LInvoicevalue.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LInvoicevalue.Location = New System.Drawing.Point(2, 23)
        Me.LInvoicevalue.Name = "LInvoicevalue"
        Me.LInvoicevalue.Size = New System.Drawing.Size(506, 85)
        Me.LInvoicevalue.TabIndex = 88
        Me.LInvoicevalue.Text = "0.00"
        '
        'GroupControl1
        '
        Me.GroupControl1.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.GroupControl1.AppearanceCaption.ForeColor = System.Drawing.Color.DarkGreen
        Me.GroupControl1.AppearanceCaption.Options.UseFont = true
        Me.GroupControl1.AppearanceCaption.Options.UseForeColor = true
        Me.GroupControl1.AppearanceCaption.Options.UseTextOptions = true
        Me.GroupControl1.AppearanceCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.GroupControl1.Controls.Add(Me.Panel3)
        Me.GroupControl1.Controls.Add(Me.Panel2)
        Me.GroupControl1.Controls.Add(Me.Panel1)
        Me.GroupControl1.Controls.Add(Me.PCash)
        Me.GroupControl1.Controls.Add(Me.Panel4)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupControl1.Location = New System.Drawing.Point(0, 110)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(510, 156)
        Me.GroupControl1.TabIndex = 184
        Me.GroupControl1.Text = "Card Details"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.TRemarks)
        Me.Panel3.Controls.Add(Me.LabelControl5)
        Me.Panel3.Controls.Add(Me.LabelControl6)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(2, 128)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(506, 27)
        Me.Panel3.TabIndex = 104
        '
        'TRemarks
        '
        Me.TRemarks.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TRemarks.Location = New System.Drawing.Point(84, 0)
        Me.TRemarks.Name = "TRemarks"
        Me.TRemarks.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12!, System.Drawing.FontStyle.Bold)
        Me.TRemarks.Properties.Appearance.Options.UseFont = true
        Me.TRemarks.Size = New System.Drawing.Size(422, 26)
        Me.TRemarks.TabIndex = 92
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.LabelControl5.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LabelControl5.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl5.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl5.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(84, 27)
        Me.LabelControl5.TabIndex = 88
        Me.LabelControl5.Text = "Remarks"
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.LabelControl6.Appearance.ForeColor = System.Drawing.Color.White
        Me.LabelControl6.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl6.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(506, 26)
        Me.LabelControl6.TabIndex = 56
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Lstatus)
        Me.Panel2.Controls.Add(Me.LabelControl3)
        Me.Panel2.Controls.Add(Me.LabelControl4)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(2, 101)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(506, 27)
        Me.Panel2.TabIndex = 103
        '
        'Lstatus
        '
        Me.Lstatus.Dock = System.Windows.Forms.DockStyle.Top
        Me.Lstatus.Location = New System.Drawing.Point(84, 0)
        Me.Lstatus.Name = "Lstatus"
        Me.Lstatus.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Lstatus.Properties.Appearance.Options.UseFont = true
        Me.Lstatus.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.Lstatus.Properties.Items.AddRange(New Object() {"PENDING", "CLEARED", "RETURNED", "CANCELLED"})
        Me.Lstatus.Size = New System.Drawing.Size(422, 26)
        Me.Lstatus.TabIndex = 90
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.LabelControl3.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LabelControl3.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl3.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(84, 27)
        Me.LabelControl3.TabIndex = 88
        Me.LabelControl3.Text = "Status:"
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.LabelControl4.Appearance.ForeColor = System.Drawing.Color.White
        Me.LabelControl4.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl4.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(506, 26)
        Me.LabelControl4.TabIndex = 56
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Bankname)
        Me.Panel1.Controls.Add(Me.LabelControl1)
        Me.Panel1.Controls.Add(Me.LabelControl2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(2, 75)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(506, 26)
        Me.Panel1.TabIndex = 102
        '
        'Bankname
        '
        Me.Bankname.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Bankname.Location = New System.Drawing.Point(84, 0)
        Me.Bankname.Name = "Bankname"
        Me.Bankname.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12!, System.Drawing.FontStyle.Bold)
        Me.Bankname.Properties.Appearance.Options.UseFont = true
        Me.Bankname.Size = New System.Drawing.Size(422, 26)
        Me.Bankname.TabIndex = 92
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.LabelControl1.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LabelControl1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl1.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl1.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(84, 26)
        Me.LabelControl1.TabIndex = 88
        Me.LabelControl1.Text = "Bank Name:"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.LabelControl2.Appearance.ForeColor = System.Drawing.Color.White
        Me.LabelControl2.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelControl2.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(506, 26)
        Me.LabelControl2.TabIndex = 56
        '
        'PCash
        '
        Me.PCash.Controls.Add(Me.ChequeDate)
        Me.PCash.Controls.Add(Me.Label11)
        Me.PCash.Controls.Add(Me.Label47)
        Me.PCash.Dock = System.Windows.Forms.DockStyle.Top
        Me.PCash.Location = New System.Drawing.Point(2, 49)
        Me.PCash.Name = "PCash"
        Me.PCash.Size = New System.Drawing.Size(506, 26)
        Me.PCash.TabIndex = 101
        '
        'ChequeDate
        '
        Me.ChequeDate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ChequeDate.EditValue = Nothing
        Me.ChequeDate.Location = New System.Drawing.Point(84, 0)
        Me.ChequeDate.Name = "ChequeDate"
        Me.ChequeDate.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12!, System.Drawing.FontStyle.Bold)
        Me.ChequeDate.Properties.Appearance.Options.UseFont = true
        Me.ChequeDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ChequeDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ChequeDate.Properties.DisplayFormat.FormatString = "dd/MM/yyyy"
        Me.ChequeDate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.ChequeDate.Properties.EditFormat.FormatString = "dd/MM/yyyy"
        Me.ChequeDate.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.ChequeDate.Properties.Mask.EditMask = "dd/MM/yyyy"
        Me.ChequeDate.Size = New System.Drawing.Size(422, 26)
        Me.ChequeDate.TabIndex = 90
        '
        'Label11
        '
        Me.Label11.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label11.Appearance.ForeColor = System.Drawing.Color.Black
        Me.Label11.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Label11.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.Label11.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label11.Location = New System.Drawing.Point(0, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(84, 26)
        Me.Label11.TabIndex = 88
        Me.Label11.Text = "Cheque Date"
        '
        'Label47
        '
        Me.Label47.Appearance.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.Label47.Appearance.ForeColor = System.Drawing.Color.White
        Me.Label47.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Label47.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.Label47.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label47.Location = New System.Drawing.Point(0, 0)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(506, 26)
        Me.Label47.TabIndex = 56
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.ChequeNo)
        Me.Panel4.Controls.Add(Me.LabelControl7)
        Me.Panel4.Controls.Add(Me.LabelControl8)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(2, 23)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(506, 26)
        Me.Panel4.TabIndex = 100
        '
        'ChequeNo
        '
        Me.ChequeNo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ChequeNo.Location = New System.Drawing.Point(84, 0)
        Me.ChequeNo.Name = "ChequeNo"
        Me.ChequeNo.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12!, System.Drawing.FontStyle.Bold)
        Me.ChequeNo.Properties.Appearance.Options.UseFont = true
        Me.ChequeNo.Size = New System.Drawing.Size(422, 26)
        Me.ChequeNo.TabIndex = 91
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.LabelControl7.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LabelControl7.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl7.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl7.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(84, 26)
        Me.LabelControl7.TabIndex = 90
        Me.LabelControl7.Text = "Cheque No:"
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.LabelControl8.Appearance.ForeColor = System.Drawing.Color.White
        Me.LabelControl8.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl8.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelControl8.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(506, 26)
        Me.LabelControl8.TabIndex = 56
        '
        'BTNOk
        '
        Me.BTNOk.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BTNOk.Location = New System.Drawing.Point(0, 266)
        Me.BTNOk.Name = "BTNOk"
        Me.BTNOk.Size = New System.Drawing.Size(510, 69)
        Me.BTNOk.TabIndex = 185
        Me.BTNOk.Text = "OK"
        '
        'frmCheque
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(510, 335)
        Me.Controls.Add(Me.BTNOk)
        Me.Controls.Add(Me.GroupControl1)
        Me.Controls.Add(Me.lvno)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = false
        Me.MinimizeBox = false
        Me.Name = "frmCheque"
        Me.ShowIcon = false
        Me.ShowInTaskbar = false
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cheque"
        CType(Me.lvno,System.ComponentModel.ISupportInitialize).EndInit
        Me.lvno.ResumeLayout(false)
        CType(Me.GroupControl1,System.ComponentModel.ISupportInitialize).EndInit
        Me.GroupControl1.ResumeLayout(false)
        Me.Panel3.ResumeLayout(false)
        CType(Me.TRemarks.Properties,System.ComponentModel.ISupportInitialize).EndInit
        Me.Panel2.ResumeLayout(false)
        CType(Me.Lstatus.Properties,System.ComponentModel.ISupportInitialize).EndInit
        Me.Panel1.ResumeLayout(false)
        CType(Me.Bankname.Properties,System.ComponentModel.ISupportInitialize).EndInit
        Me.PCash.ResumeLayout(false)
        CType(Me.ChequeDate.Properties.CalendarTimeProperties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.ChequeDate.Properties,System.ComponentModel.ISupportInitialize).EndInit
        Me.Panel4.ResumeLayout(false)
        CType(Me.ChequeNo.Properties,System.ComponentModel.ISupportInitialize).EndInit
        Me.ResumeLayout(false)

End Sub
    Friend WithEvents lvno As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Public WithEvents LInvoicevalue As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Public WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Private WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Public WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PCash As System.Windows.Forms.Panel
    Private WithEvents Label11 As DevExpress.XtraEditors.LabelControl
    Public WithEvents Label47 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents ChequeNo As DevExpress.XtraEditors.TextEdit
    Private WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Public WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Lstatus As DevExpress.XtraEditors.ComboBoxEdit
    Private WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BTNOk As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Bankname As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ChequeDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents TRemarks As DevExpress.XtraEditors.TextEdit
    Private WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Public WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
End Class
