<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSMSSETTINGS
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
        Me.DGV = New System.Windows.Forms.DataGridView()
        Me.SName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SForm = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SSubform = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SAction = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SMessage = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SSender = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SReceiver = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SCondition = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SUrl = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SStatus = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.BTN_SAVE = New DevExpress.XtraEditors.SimpleButton()
        Me.BTN_CLOSE = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'DGV
        '
        Me.DGV.BackgroundColor = System.Drawing.Color.White
        Me.DGV.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGV.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.SName, Me.SForm, Me.SSubform, Me.SAction, Me.SMessage, Me.SSender, Me.SReceiver, Me.SCondition, Me.SUrl, Me.SStatus})
        Me.DGV.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DGV.Location = New System.Drawing.Point(0, 0)
        Me.DGV.Name = "DGV"
        Me.DGV.Size = New System.Drawing.Size(884, 417)
        Me.DGV.TabIndex = 0
        '
        'SName
        '
        Me.SName.HeaderText = "Name"
        Me.SName.Name = "SName"
        '
        'SForm
        '
        Me.SForm.HeaderText = "Form"
        Me.SForm.Name = "SForm"
        Me.SForm.Width = 80
        '
        'SSubform
        '
        Me.SSubform.HeaderText = "Subform"
        Me.SSubform.Name = "SSubform"
        Me.SSubform.Width = 90
        '
        'SAction
        '
        Me.SAction.HeaderText = "Action"
        Me.SAction.Name = "SAction"
        Me.SAction.Width = 70
        '
        'SMessage
        '
        Me.SMessage.HeaderText = "Message"
        Me.SMessage.Name = "SMessage"
        Me.SMessage.Width = 160
        '
        'SSender
        '
        Me.SSender.HeaderText = "Sender (query)"
        Me.SSender.Name = "SSender"
        '
        'SReceiver
        '
        Me.SReceiver.HeaderText = "Receiver (query)"
        Me.SReceiver.Name = "SReceiver"
        '
        'SCondition
        '
        Me.SCondition.HeaderText = "Condition (query)"
        Me.SCondition.Name = "SCondition"
        '
        'SUrl
        '
        Me.SUrl.HeaderText = "URL"
        Me.SUrl.Name = "SUrl"
        Me.SUrl.Width = 160
        '
        'SStatus
        '
        Me.SStatus.HeaderText = "Status"
        Me.SStatus.Name = "SStatus"
        Me.SStatus.Width = 50
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.LabelControl1)
        Me.PanelControl1.Controls.Add(Me.BTN_SAVE)
        Me.PanelControl1.Controls.Add(Me.BTN_CLOSE)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(0, 417)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(884, 44)
        Me.PanelControl1.TabIndex = 1
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(12, 15)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(600, 13)
        Me.LabelControl1.TabIndex = 2
        Me.LabelControl1.Text = "#field# = voucher no.;  URL: #message#, #sender#, #receiver#;  message parts between ~ may be queries"
        '
        'BTN_SAVE
        '
        Me.BTN_SAVE.Location = New System.Drawing.Point(660, 10)
        Me.BTN_SAVE.Name = "BTN_SAVE"
        Me.BTN_SAVE.Size = New System.Drawing.Size(100, 25)
        Me.BTN_SAVE.TabIndex = 0
        Me.BTN_SAVE.Text = "Save"
        '
        'BTN_CLOSE
        '
        Me.BTN_CLOSE.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BTN_CLOSE.Location = New System.Drawing.Point(770, 10)
        Me.BTN_CLOSE.Name = "BTN_CLOSE"
        Me.BTN_CLOSE.Size = New System.Drawing.Size(100, 25)
        Me.BTN_CLOSE.TabIndex = 1
        Me.BTN_CLOSE.Text = "Close"
        '
        'frmSMSSETTINGS
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BTN_CLOSE
        Me.ClientSize = New System.Drawing.Size(884, 461)
        Me.Controls.Add(Me.DGV)
        Me.Controls.Add(Me.PanelControl1)
        Me.Name = "frmSMSSETTINGS"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "SMS Settings"
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DGV As System.Windows.Forms.DataGridView
    Friend WithEvents SName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SForm As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SSubform As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SAction As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SMessage As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SSender As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SReceiver As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SCondition As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SUrl As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SStatus As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BTN_SAVE As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BTN_CLOSE As DevExpress.XtraEditors.SimpleButton
End Class
