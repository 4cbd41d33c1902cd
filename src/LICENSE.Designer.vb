<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LICENSE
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
        Me.LabelName = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.TSystemID = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.TKey = New DevExpress.XtraEditors.TextEdit()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.BTN_ACTIVATE = New DevExpress.XtraEditors.SimpleButton()
        Me.BTN_CANCEL = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'LabelName
        '
        Me.LabelName.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelName.Appearance.ForeColor = System.Drawing.Color.Maroon
        Me.LabelName.Location = New System.Drawing.Point(12, 12)
        Me.LabelName.Name = "LabelName"
        Me.LabelName.Size = New System.Drawing.Size(400, 19)
        Me.LabelName.TabIndex = 0
        Me.LabelName.Text = "Please Activate"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(12, 51)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(60, 13)
        Me.LabelControl1.TabIndex = 1
        Me.LabelControl1.Text = "System ID"
        '
        'TSystemID
        '
        Me.TSystemID.Location = New System.Drawing.Point(90, 48)
        Me.TSystemID.Name = "TSystemID"
        Me.TSystemID.Properties.ReadOnly = True
        Me.TSystemID.Size = New System.Drawing.Size(322, 20)
        Me.TSystemID.TabIndex = 2
        Me.TSystemID.TabStop = False
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(12, 81)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(60, 13)
        Me.LabelControl2.TabIndex = 3
        Me.LabelControl2.Text = "Licence Key"
        '
        'TKey
        '
        Me.TKey.Location = New System.Drawing.Point(90, 78)
        Me.TKey.Name = "TKey"
        Me.TKey.Size = New System.Drawing.Size(322, 20)
        Me.TKey.TabIndex = 4
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.BTN_ACTIVATE)
        Me.PanelControl1.Controls.Add(Me.BTN_CANCEL)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(0, 112)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(424, 36)
        Me.PanelControl1.TabIndex = 5
        '
        'BTN_ACTIVATE
        '
        Me.BTN_ACTIVATE.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_ACTIVATE.Location = New System.Drawing.Point(332, 2)
        Me.BTN_ACTIVATE.Name = "BTN_ACTIVATE"
        Me.BTN_ACTIVATE.Size = New System.Drawing.Size(90, 32)
        Me.BTN_ACTIVATE.TabIndex = 0
        Me.BTN_ACTIVATE.Text = "Activate"
        '
        'BTN_CANCEL
        '
        Me.BTN_CANCEL.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BTN_CANCEL.Dock = System.Windows.Forms.DockStyle.Left
        Me.BTN_CANCEL.Location = New System.Drawing.Point(2, 2)
        Me.BTN_CANCEL.Name = "BTN_CANCEL"
        Me.BTN_CANCEL.Size = New System.Drawing.Size(90, 32)
        Me.BTN_CANCEL.TabIndex = 1
        Me.BTN_CANCEL.Text = "Cancel"
        '
        'LICENSE
        '
        Me.AcceptButton = Me.BTN_ACTIVATE
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BTN_CANCEL
        Me.ClientSize = New System.Drawing.Size(424, 148)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.TKey)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.TSystemID)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.LabelName)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "LICENSE"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Licence"
        Me.PanelControl1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TSystemID As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TKey As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BTN_ACTIVATE As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BTN_CANCEL As DevExpress.XtraEditors.SimpleButton
End Class
