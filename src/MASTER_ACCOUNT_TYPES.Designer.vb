<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MASTER_ACCOUNT_TYPES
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TopPanel = New DevExpress.XtraEditors.PanelControl()
        Me.TITLELabel = New DevExpress.XtraEditors.LabelControl()
        Me.DGV = New System.Windows.Forms.DataGridView()
        Me.CAccountType = New DevExpress.XtraEditors.LabelControl()
        Me.LAccountID = New DevExpress.XtraEditors.LabelControl()
        Me.BottomPanel = New DevExpress.XtraEditors.PanelControl()
        Me.BTN_OK = New DevExpress.XtraEditors.SimpleButton()
        Me.BTN_Cancel = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.TopPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TopPanel.SuspendLayout()
        CType(Me.BottomPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BottomPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'TopPanel
        '
        Me.TopPanel.Controls.Add(Me.TITLELabel)
        Me.TopPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopPanel.Location = New System.Drawing.Point(0, 0)
        Me.TopPanel.Name = "TopPanel"
        Me.TopPanel.Size = New System.Drawing.Size(420, 32)
        Me.TopPanel.TabIndex = 0
        '
        'TITLELabel
        '
        Me.TITLELabel.Location = New System.Drawing.Point(12, 9)
        Me.TITLELabel.Name = "TITLELabel"
        Me.TITLELabel.Size = New System.Drawing.Size(300, 16)
        Me.TITLELabel.TabIndex = 0
        Me.TITLELabel.Text = "Select"
        '
        'DGV
        '
        Me.DGV.Name = "DGV"
        Me.DGV.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DGV.AllowUserToAddRows = False
        Me.DGV.AllowUserToDeleteRows = False
        Me.DGV.ReadOnly = True
        Me.DGV.RowHeadersVisible = False
        Me.DGV.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGV.MultiSelect = False
        Me.DGV.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DGV.BackgroundColor = System.Drawing.Color.White
        Me.DGV.TabIndex = 1
        '
        'CAccountType
        '
        Me.CAccountType.Name = "CAccountType"
        Me.CAccountType.Visible = False
        '
        'LAccountID
        '
        Me.LAccountID.Name = "LAccountID"
        Me.LAccountID.Visible = False
        '
        'BottomPanel
        '
        Me.BottomPanel.Controls.Add(Me.BTN_OK)
        Me.BottomPanel.Controls.Add(Me.BTN_Cancel)
        Me.BottomPanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomPanel.Location = New System.Drawing.Point(0, 320)
        Me.BottomPanel.Name = "BottomPanel"
        Me.BottomPanel.Size = New System.Drawing.Size(420, 40)
        Me.BottomPanel.TabIndex = 2
        '
        'BTN_OK
        '
        Me.BTN_OK.Location = New System.Drawing.Point(240, 8)
        Me.BTN_OK.Name = "BTN_OK"
        Me.BTN_OK.Size = New System.Drawing.Size(80, 24)
        Me.BTN_OK.TabIndex = 0
        Me.BTN_OK.Text = "OK"
        '
        'BTN_Cancel
        '
        Me.BTN_Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BTN_Cancel.Location = New System.Drawing.Point(328, 8)
        Me.BTN_Cancel.Name = "BTN_Cancel"
        Me.BTN_Cancel.Size = New System.Drawing.Size(80, 24)
        Me.BTN_Cancel.TabIndex = 1
        Me.BTN_Cancel.Text = "Cancel"
        '
        'MASTER_ACCOUNT_TYPES
        '
        Me.AcceptButton = Me.BTN_OK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BTN_Cancel
        Me.ClientSize = New System.Drawing.Size(420, 360)
        Me.Controls.Add(Me.DGV)
        Me.Controls.Add(Me.CAccountType)
        Me.Controls.Add(Me.LAccountID)
        Me.Controls.Add(Me.TopPanel)
        Me.Controls.Add(Me.BottomPanel)
        Me.Name = "MASTER_ACCOUNT_TYPES"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Select"
        CType(Me.TopPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TopPanel.ResumeLayout(False)
        Me.TopPanel.PerformLayout()
        CType(Me.BottomPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BottomPanel.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents TopPanel As DevExpress.XtraEditors.PanelControl
    Friend WithEvents TITLELabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DGV As System.Windows.Forms.DataGridView
    Friend WithEvents CAccountType As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LAccountID As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BottomPanel As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BTN_OK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BTN_Cancel As DevExpress.XtraEditors.SimpleButton
End Class
