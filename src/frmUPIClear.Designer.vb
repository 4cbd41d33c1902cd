<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUPIClear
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
        Me.Transinfo = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.UPIName = New DevExpress.XtraEditors.TextEdit()
        Me.Label11 = New DevExpress.XtraEditors.LabelControl()
        Me.Label47 = New DevExpress.XtraEditors.LabelControl()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.invoicevalue = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.VNo = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.BTNOk = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.lvno, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lvno.SuspendLayout()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.TRemarks.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.Lstatus.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.Bankname.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PCash.SuspendLayout()
        CType(Me.Transinfo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UPIName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        CType(Me.invoicevalue.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lvno
        '
        Me.lvno.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lvno.AppearanceCaption.ForeColor = System.Drawing.Color.DarkGreen
        Me.lvno.AppearanceCaption.Options.UseFont = True
        Me.lvno.AppearanceCaption.Options.UseForeColor = True
        Me.lvno.AppearanceCaption.Options.UseTextOptions = True
        Me.lvno.AppearanceCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lvno.Controls.Add(Me.LInvoicevalue)
        Me.lvno.Dock = System.Windows.Forms.DockStyle.Top
        Me.lvno.Location = New System.Drawing.Point(0, 0)
        Me.lvno.Name = "lvno"
        Me.lvno.Size = New System.Drawing.Size(579, 110)
        Me.lvno.TabIndex = 183
        Me.lvno.Text = "Amount"
        '
        'LInvoicevalue
        '
        Me.LInvoicevalue.Appearance.Font = New System.Drawing.Font("Tahoma", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LInvoicevalue.Appearance.ForeColor = System.Drawing.Color.Brown
        Me.LInvoicevalue.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LInvoicevalue.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LInvoicevalue.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LInvoicevalue.Location = New System.Drawing.Point(2, 23)
        Me.LInvoicevalue.Name = "LInvoicevalue"
        Me.LInvoicevalue.Size = New System.Drawing.Size(575, 85)
        Me.LInvoicevalue.TabIndex = 88
        Me.LInvoicevalue.Text = "0.00"
        '
        'GroupControl1
        '
        Me.GroupControl1.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl1.AppearanceCaption.ForeColor = System.Drawing.Color.DarkGreen
        Me.GroupControl1.AppearanceCaption.Options.UseFont = True
        Me.GroupControl1.AppearanceCaption.Options.UseForeColor = True
        Me.GroupControl1.AppearanceCaption.Options.UseTextOptions = True
        Me.GroupControl1.AppearanceCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.GroupControl1.Controls.Add(Me.Panel3)
        Me.GroupControl1.Controls.Add(Me.Panel2)
        Me.GroupControl1.Controls.Add(Me.Panel1)
        Me.GroupControl1.Controls.Add(Me.PCash)
        Me.GroupControl1.Controls.Add(Me.Panel4)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupControl1.Location = New System.Drawing.Point(0, 110)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(579, 156)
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
        Me.Panel3.Size = New System.Drawing.Size(575, 27)
        Me.Panel3.TabIndex = 104
        '
        'TRemarks
        '
        Me.TRemarks.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TRemarks.Location = New System.Drawing.Point(84, 0)
        Me.TRemarks.Name = "TRemarks"
        Me.TRemarks.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.TRemarks.Properties.Appearance.Options.UseFont = True
        Me.TRemarks.Size = New System.Drawing.Size(491, 26)
        Me.TRemarks.TabIndex = 92
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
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
        Me.Panel2.Size = New System.Drawing.Size(575, 27)
        Me.Panel2.TabIndex = 103
        '
        'Lstatus
        '
        Me.Lstatus.Dock = System.Windows.Forms.DockStyle.Top
        Me.Lstatus.Location = New System.Drawing.Point(84, 0)
        Me.Lstatus.Name = "Lstatus"
        Me.Lstatus.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lstatus.Properties.Appearance.Options.UseFont = True
        Me.Lstatus.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.Lstatus.Properties.Items.AddRange(New Object() {"PENDING", "CLEARED", "CANCELLED"})
        Me.Lstatus.Size = New System.Drawing.Size(491, 26)
        Me.Lstatus.TabIndex = 90
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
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
        Me.Panel1.Size = New System.Drawing.Size(575, 26)
        Me.Panel1.TabIndex = 102
        '
        'Bankname
        '
        Me.Bankname.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Bankname.Location = New System.Drawing.Point(84, 0)
        Me.Bankname.Name = "Bankname"
        Me.Bankname.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Bankname.Properties.Appearance.Options.UseFont = True
        Me.Bankname.Size = New System.Drawing.Size(491, 26)
        Me.Bankname.TabIndex = 92
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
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
        Me.LabelControl2.Size = New System.Drawing.Size(575, 26)
        Me.LabelControl2.TabIndex = 56
        '
        'PCash
        '
        Me.PCash.Controls.Add(Me.Transinfo)
        Me.PCash.Controls.Add(Me.LabelControl10)
        Me.PCash.Controls.Add(Me.UPIName)
        Me.PCash.Controls.Add(Me.Label11)
        Me.PCash.Controls.Add(Me.Label47)
        Me.PCash.Dock = System.Windows.Forms.DockStyle.Top
        Me.PCash.Location = New System.Drawing.Point(2, 49)
        Me.PCash.Name = "PCash"
        Me.PCash.Size = New System.Drawing.Size(575, 26)
        Me.PCash.TabIndex = 101
        '
        'Transinfo
        '
        Me.Transinfo.Dock = System.Windows.Forms.DockStyle.Left
        Me.Transinfo.Location = New System.Drawing.Point(330, 0)
        Me.Transinfo.Name = "Transinfo"
        Me.Transinfo.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Transinfo.Properties.Appearance.Options.UseFont = True
        Me.Transinfo.Size = New System.Drawing.Size(247, 26)
        Me.Transinfo.TabIndex = 94
        '
        'LabelControl10
        '
        Me.LabelControl10.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl10.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LabelControl10.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl10.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl10.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl10.Location = New System.Drawing.Point(246, 0)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(84, 26)
        Me.LabelControl10.TabIndex = 93
        Me.LabelControl10.Text = "Trans Info"
        '
        'UPIName
        '
        Me.UPIName.Dock = System.Windows.Forms.DockStyle.Left
        Me.UPIName.Location = New System.Drawing.Point(84, 0)
        Me.UPIName.Name = "UPIName"
        Me.UPIName.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.UPIName.Properties.Appearance.Options.UseFont = True
        Me.UPIName.Size = New System.Drawing.Size(162, 26)
        Me.UPIName.TabIndex = 92
        '
        'Label11
        '
        Me.Label11.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Appearance.ForeColor = System.Drawing.Color.Black
        Me.Label11.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Label11.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.Label11.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label11.Location = New System.Drawing.Point(0, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(84, 26)
        Me.Label11.TabIndex = 88
        Me.Label11.Text = "UPI Name"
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
        Me.Label47.Size = New System.Drawing.Size(575, 26)
        Me.Label47.TabIndex = 56
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.invoicevalue)
        Me.Panel4.Controls.Add(Me.LabelControl9)
        Me.Panel4.Controls.Add(Me.VNo)
        Me.Panel4.Controls.Add(Me.LabelControl7)
        Me.Panel4.Controls.Add(Me.LabelControl8)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(2, 23)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(575, 26)
        Me.Panel4.TabIndex = 100
        '
        'invoicevalue
        '
        Me.invoicevalue.Dock = System.Windows.Forms.DockStyle.Left
        Me.invoicevalue.Location = New System.Drawing.Point(330, 0)
        Me.invoicevalue.Name = "invoicevalue"
        Me.invoicevalue.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.invoicevalue.Properties.Appearance.Options.UseFont = True
        Me.invoicevalue.Size = New System.Drawing.Size(245, 26)
        Me.invoicevalue.TabIndex = 93
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl9.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LabelControl9.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl9.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl9.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl9.Location = New System.Drawing.Point(246, 0)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(84, 26)
        Me.LabelControl9.TabIndex = 92
        Me.LabelControl9.Text = "Invoice Value"
        '
        'VNo
        '
        Me.VNo.Dock = System.Windows.Forms.DockStyle.Left
        Me.VNo.Location = New System.Drawing.Point(84, 0)
        Me.VNo.Name = "VNo"
        Me.VNo.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.VNo.Properties.Appearance.Options.UseFont = True
        Me.VNo.Size = New System.Drawing.Size(162, 26)
        Me.VNo.TabIndex = 91
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl7.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LabelControl7.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl7.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl7.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(84, 26)
        Me.LabelControl7.TabIndex = 90
        Me.LabelControl7.Text = "Invoice No"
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
        Me.LabelControl8.Size = New System.Drawing.Size(575, 26)
        Me.LabelControl8.TabIndex = 56
        '
        'BTNOk
        '
        Me.BTNOk.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BTNOk.Location = New System.Drawing.Point(0, 266)
        Me.BTNOk.Name = "BTNOk"
        Me.BTNOk.Size = New System.Drawing.Size(579, 69)
        Me.BTNOk.TabIndex = 185
        Me.BTNOk.Text = "OK"
        '
        'frmUPIClear
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(579, 335)
        Me.Controls.Add(Me.BTNOk)
        Me.Controls.Add(Me.GroupControl1)
        Me.Controls.Add(Me.lvno)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmUPIClear"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cheque"
        CType(Me.lvno, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lvno.ResumeLayout(False)
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        CType(Me.TRemarks.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        CType(Me.Lstatus.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.Bankname.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PCash.ResumeLayout(False)
        CType(Me.Transinfo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UPIName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        CType(Me.invoicevalue.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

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
    Friend WithEvents VNo As DevExpress.XtraEditors.TextEdit
    Private WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Public WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Lstatus As DevExpress.XtraEditors.ComboBoxEdit
    Private WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BTNOk As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Bankname As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents TRemarks As DevExpress.XtraEditors.TextEdit
    Private WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Public WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Transinfo As DevExpress.XtraEditors.TextEdit
    Private WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents UPIName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents invoicevalue As DevExpress.XtraEditors.TextEdit
    Private WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
End Class
