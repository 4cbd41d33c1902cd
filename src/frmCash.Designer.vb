<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCash
    Inherits DevExpress.XtraEditors.XtraDialogForm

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
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.LInvoicevalue = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.BTNOk = New DevExpress.XtraEditors.SimpleButton()
        Me.TCashreceipt = New DevExpress.XtraEditors.TextEdit()
        Me.BGroup = New DevExpress.XtraEditors.GroupControl()
        Me.LRefund = New DevExpress.XtraEditors.LabelControl()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.TCashreceipt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BGroup.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupControl2
        '
        Me.GroupControl2.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl2.AppearanceCaption.ForeColor = System.Drawing.Color.DarkGreen
        Me.GroupControl2.AppearanceCaption.Options.UseFont = True
        Me.GroupControl2.AppearanceCaption.Options.UseForeColor = True
        Me.GroupControl2.AppearanceCaption.Options.UseTextOptions = True
        Me.GroupControl2.AppearanceCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GroupControl2.Controls.Add(Me.LInvoicevalue)
        Me.GroupControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupControl2.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(510, 110)
        Me.GroupControl2.TabIndex = 183
        Me.GroupControl2.Text = "Payable"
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
        Me.LInvoicevalue.Size = New System.Drawing.Size(506, 85)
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
        Me.GroupControl1.AppearanceCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GroupControl1.Controls.Add(Me.BTNOk)
        Me.GroupControl1.Controls.Add(Me.TCashreceipt)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupControl1.Location = New System.Drawing.Point(0, 110)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(510, 109)
        Me.GroupControl1.TabIndex = 184
        Me.GroupControl1.Text = "Cash Receipt"
        '
        'BTNOk
        '
        Me.BTNOk.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BTNOk.Location = New System.Drawing.Point(430, 23)
        Me.BTNOk.Name = "BTNOk"
        Me.BTNOk.Size = New System.Drawing.Size(78, 84)
        Me.BTNOk.TabIndex = 16
        Me.BTNOk.Text = "OK"
        '
        'TCashreceipt
        '
        Me.TCashreceipt.Dock = System.Windows.Forms.DockStyle.Left
        Me.TCashreceipt.Location = New System.Drawing.Point(2, 23)
        Me.TCashreceipt.Name = "TCashreceipt"
        Me.TCashreceipt.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 48.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TCashreceipt.Properties.Appearance.Options.UseFont = True
        Me.TCashreceipt.Properties.Appearance.Options.UseTextOptions = True
        Me.TCashreceipt.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.TCashreceipt.Size = New System.Drawing.Size(428, 84)
        Me.TCashreceipt.TabIndex = 15
        '
        'BGroup
        '
        Me.BGroup.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BGroup.AppearanceCaption.ForeColor = System.Drawing.Color.DarkGreen
        Me.BGroup.AppearanceCaption.Options.UseFont = True
        Me.BGroup.AppearanceCaption.Options.UseForeColor = True
        Me.BGroup.AppearanceCaption.Options.UseTextOptions = True
        Me.BGroup.AppearanceCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BGroup.Controls.Add(Me.LRefund)
        Me.BGroup.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BGroup.Location = New System.Drawing.Point(0, 219)
        Me.BGroup.Name = "BGroup"
        Me.BGroup.Size = New System.Drawing.Size(510, 98)
        Me.BGroup.TabIndex = 185
        Me.BGroup.Text = "Balance"
        '
        'LRefund
        '
        Me.LRefund.Appearance.Font = New System.Drawing.Font("Tahoma", 36.0!, System.Drawing.FontStyle.Bold)
        Me.LRefund.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.LRefund.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LRefund.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LRefund.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LRefund.Location = New System.Drawing.Point(2, 23)
        Me.LRefund.Name = "LRefund"
        Me.LRefund.Size = New System.Drawing.Size(506, 73)
        Me.LRefund.TabIndex = 90
        Me.LRefund.Text = "0.00"
        '
        'frmCash
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(510, 317)
        Me.Controls.Add(Me.BGroup)
        Me.Controls.Add(Me.GroupControl1)
        Me.Controls.Add(Me.GroupControl2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCash"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "CASH"
        Me.TopMost = True
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.TCashreceipt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BGroup.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents TCashreceipt As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BGroup As DevExpress.XtraEditors.GroupControl
    Public WithEvents LInvoicevalue As DevExpress.XtraEditors.LabelControl
    Public WithEvents LRefund As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BTNOk As DevExpress.XtraEditors.SimpleButton
End Class
