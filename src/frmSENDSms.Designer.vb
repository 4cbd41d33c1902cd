<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSENDSms
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.CTemplate = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.TReceiver = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.TMessage = New DevExpress.XtraEditors.MemoEdit()
        Me.BTN_SEND = New DevExpress.XtraEditors.SimpleButton()
        Me.BTN_SETTINGS = New DevExpress.XtraEditors.SimpleButton()
        Me.CHK_PENDING = New DevExpress.XtraEditors.CheckEdit()
        Me.BTN_REFRESH = New DevExpress.XtraEditors.SimpleButton()
        Me.DGV = New System.Windows.Forms.DataGridView()
        Me.PanelControl1.SuspendLayout()
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.LabelControl1)
        Me.PanelControl1.Controls.Add(Me.CTemplate)
        Me.PanelControl1.Controls.Add(Me.LabelControl2)
        Me.PanelControl1.Controls.Add(Me.TReceiver)
        Me.PanelControl1.Controls.Add(Me.LabelControl3)
        Me.PanelControl1.Controls.Add(Me.TMessage)
        Me.PanelControl1.Controls.Add(Me.BTN_SEND)
        Me.PanelControl1.Controls.Add(Me.BTN_SETTINGS)
        Me.PanelControl1.Controls.Add(Me.CHK_PENDING)
        Me.PanelControl1.Controls.Add(Me.BTN_REFRESH)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(884, 150)
        Me.PanelControl1.TabIndex = 0
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(12, 15)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(80, 13)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "Gateway"
        '
        'CTemplate
        '
        Me.CTemplate.Location = New System.Drawing.Point(100, 12)
        Me.CTemplate.Name = "CTemplate"
        Me.CTemplate.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.CTemplate.Size = New System.Drawing.Size(250, 20)
        Me.CTemplate.TabIndex = 1
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(12, 45)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(80, 13)
        Me.LabelControl2.TabIndex = 2
        Me.LabelControl2.Text = "Mobile No."
        '
        'TReceiver
        '
        Me.TReceiver.Location = New System.Drawing.Point(100, 42)
        Me.TReceiver.Name = "TReceiver"
        Me.TReceiver.Size = New System.Drawing.Size(250, 20)
        Me.TReceiver.TabIndex = 3
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(12, 75)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(80, 13)
        Me.LabelControl3.TabIndex = 4
        Me.LabelControl3.Text = "Message"
        '
        'TMessage
        '
        Me.TMessage.Location = New System.Drawing.Point(100, 72)
        Me.TMessage.Name = "TMessage"
        Me.TMessage.Size = New System.Drawing.Size(450, 66)
        Me.TMessage.TabIndex = 5
        '
        'BTN_SEND
        '
        Me.BTN_SEND.Location = New System.Drawing.Point(560, 113)
        Me.BTN_SEND.Name = "BTN_SEND"
        Me.BTN_SEND.Size = New System.Drawing.Size(100, 25)
        Me.BTN_SEND.TabIndex = 6
        Me.BTN_SEND.Text = "Send"
        '
        'BTN_SETTINGS
        '
        Me.BTN_SETTINGS.Location = New System.Drawing.Point(360, 10)
        Me.BTN_SETTINGS.Name = "BTN_SETTINGS"
        Me.BTN_SETTINGS.Size = New System.Drawing.Size(100, 25)
        Me.BTN_SETTINGS.TabIndex = 7
        Me.BTN_SETTINGS.Text = "Settings"
        '
        'CHK_PENDING
        '
        Me.CHK_PENDING.Location = New System.Drawing.Point(680, 12)
        Me.CHK_PENDING.Name = "CHK_PENDING"
        Me.CHK_PENDING.Properties.Caption = "Pending only"
        Me.CHK_PENDING.Size = New System.Drawing.Size(100, 20)
        Me.CHK_PENDING.TabIndex = 8
        '
        'BTN_REFRESH
        '
        Me.BTN_REFRESH.Location = New System.Drawing.Point(780, 10)
        Me.BTN_REFRESH.Name = "BTN_REFRESH"
        Me.BTN_REFRESH.Size = New System.Drawing.Size(90, 25)
        Me.BTN_REFRESH.TabIndex = 9
        Me.BTN_REFRESH.Text = "Refresh"
        '
        'DGV
        '
        Me.DGV.AllowUserToAddRows = False
        Me.DGV.AllowUserToDeleteRows = False
        Me.DGV.BackgroundColor = System.Drawing.Color.White
        Me.DGV.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DGV.Location = New System.Drawing.Point(0, 150)
        Me.DGV.Name = "DGV"
        Me.DGV.ReadOnly = True
        Me.DGV.RowHeadersVisible = False
        Me.DGV.Size = New System.Drawing.Size(884, 361)
        Me.DGV.TabIndex = 1
        '
        'frmSENDSms
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(884, 511)
        Me.Controls.Add(Me.DGV)
        Me.Controls.Add(Me.PanelControl1)
        Me.Name = "frmSENDSms"
        Me.Text = "Send SMS"
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CTemplate As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TReceiver As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TMessage As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents BTN_SEND As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BTN_SETTINGS As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CHK_PENDING As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents BTN_REFRESH As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DGV As System.Windows.Forms.DataGridView
End Class
