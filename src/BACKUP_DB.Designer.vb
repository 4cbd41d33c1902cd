<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BACKUP_DB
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
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.SERVER_NAME = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.COMPANY_NAME = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.FILELOCATION2 = New DevExpress.XtraEditors.TextEdit()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.BTN_PROCESS = New DevExpress.XtraEditors.SimpleButton()
        Me.BTN_CANCEL = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(12, 17)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(60, 13)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "Server"
        '
        'SERVER_NAME
        '
        Me.SERVER_NAME.Location = New System.Drawing.Point(90, 14)
        Me.SERVER_NAME.Name = "SERVER_NAME"
        Me.SERVER_NAME.Size = New System.Drawing.Size(320, 20)
        Me.SERVER_NAME.TabIndex = 1
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(12, 47)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(60, 13)
        Me.LabelControl2.TabIndex = 2
        Me.LabelControl2.Text = "Company"
        '
        'COMPANY_NAME
        '
        Me.COMPANY_NAME.Location = New System.Drawing.Point(90, 44)
        Me.COMPANY_NAME.Name = "COMPANY_NAME"
        Me.COMPANY_NAME.Size = New System.Drawing.Size(320, 20)
        Me.COMPANY_NAME.TabIndex = 3
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(12, 77)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(60, 13)
        Me.LabelControl3.TabIndex = 4
        Me.LabelControl3.Text = "File"
        '
        'FILELOCATION2
        '
        Me.FILELOCATION2.Location = New System.Drawing.Point(90, 74)
        Me.FILELOCATION2.Name = "FILELOCATION2"
        Me.FILELOCATION2.Size = New System.Drawing.Size(320, 20)
        Me.FILELOCATION2.TabIndex = 5
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.BTN_PROCESS)
        Me.PanelControl1.Controls.Add(Me.BTN_CANCEL)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(0, 108)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(424, 36)
        Me.PanelControl1.TabIndex = 6
        '
        'BTN_PROCESS
        '
        Me.BTN_PROCESS.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_PROCESS.Location = New System.Drawing.Point(332, 2)
        Me.BTN_PROCESS.Name = "BTN_PROCESS"
        Me.BTN_PROCESS.Size = New System.Drawing.Size(90, 32)
        Me.BTN_PROCESS.TabIndex = 0
        Me.BTN_PROCESS.Text = "BACKUP"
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
        'BACKUP_DB
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BTN_CANCEL
        Me.ClientSize = New System.Drawing.Size(424, 144)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.FILELOCATION2)
        Me.Controls.Add(Me.LabelControl3)
        Me.Controls.Add(Me.COMPANY_NAME)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.SERVER_NAME)
        Me.Controls.Add(Me.LabelControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "BACKUP_DB"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "BACKUP"
        Me.PanelControl1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SERVER_NAME As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents COMPANY_NAME As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FILELOCATION2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BTN_PROCESS As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BTN_CANCEL As DevExpress.XtraEditors.SimpleButton
End Class
