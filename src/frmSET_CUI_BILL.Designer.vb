<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSET_CUI_BILL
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
        Me.LabelFor = New DevExpress.XtraEditors.LabelControl()
        Me.CBillFor = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelName = New DevExpress.XtraEditors.LabelControl()
        Me.TNewName = New DevExpress.XtraEditors.TextEdit()
        Me.BTN_Add = New DevExpress.XtraEditors.SimpleButton()
        Me.DGV = New System.Windows.Forms.DataGridView()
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
        Me.TopPanel.Size = New System.Drawing.Size(720, 32)
        Me.TopPanel.TabIndex = 0
        '
        'TITLELabel
        '
        Me.TITLELabel.Location = New System.Drawing.Point(12, 9)
        Me.TITLELabel.Name = "TITLELabel"
        Me.TITLELabel.Size = New System.Drawing.Size(300, 16)
        Me.TITLELabel.TabIndex = 0
        Me.TITLELabel.Text = "Text Bill Formats"
        '
        'LabelFor
        '
        Me.LabelFor.Location = New System.Drawing.Point(12, 44)
        Me.LabelFor.Name = "LabelFor"
        Me.LabelFor.Size = New System.Drawing.Size(50, 13)
        Me.LabelFor.Text = "Bill For"
        '
        'CBillFor
        '
        Me.CBillFor.Location = New System.Drawing.Point(70, 41)
        Me.CBillFor.Name = "CBillFor"
        Me.CBillFor.Size = New System.Drawing.Size(220, 20)
        Me.CBillFor.TabIndex = 1
        '
        'LabelName
        '
        Me.LabelName.Location = New System.Drawing.Point(304, 44)
        Me.LabelName.Name = "LabelName"
        Me.LabelName.Size = New System.Drawing.Size(70, 13)
        Me.LabelName.Text = "New Format"
        '
        'TNewName
        '
        Me.TNewName.Location = New System.Drawing.Point(380, 41)
        Me.TNewName.Name = "TNewName"
        Me.TNewName.Size = New System.Drawing.Size(200, 20)
        Me.TNewName.TabIndex = 2
        '
        'BTN_Add
        '
        Me.BTN_Add.Location = New System.Drawing.Point(590, 39)
        Me.BTN_Add.Name = "BTN_Add"
        Me.BTN_Add.Size = New System.Drawing.Size(100, 24)
        Me.BTN_Add.Text = "Add Format"
        Me.BTN_Add.TabIndex = 3
        '
        'DGV
        '
        Me.DGV.Location = New System.Drawing.Point(0, 72)
        Me.DGV.Name = "DGV"
        Me.DGV.Size = New System.Drawing.Size(720, 308)
        Me.DGV.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGV.AllowUserToAddRows = False
        Me.DGV.RowHeadersVisible = False
        Me.DGV.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DGV.BackgroundColor = System.Drawing.Color.White
        Me.DGV.TabIndex = 4
        '
        'BottomPanel
        '
        Me.BottomPanel.Controls.Add(Me.BTN_OK)
        Me.BottomPanel.Controls.Add(Me.BTN_Cancel)
        Me.BottomPanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomPanel.Location = New System.Drawing.Point(0, 380)
        Me.BottomPanel.Name = "BottomPanel"
        Me.BottomPanel.Size = New System.Drawing.Size(720, 40)
        Me.BottomPanel.TabIndex = 2
        '
        'BTN_OK
        '
        Me.BTN_OK.Location = New System.Drawing.Point(540, 8)
        Me.BTN_OK.Name = "BTN_OK"
        Me.BTN_OK.Size = New System.Drawing.Size(80, 24)
        Me.BTN_OK.TabIndex = 0
        Me.BTN_OK.Text = "Save"
        '
        'BTN_Cancel
        '
        Me.BTN_Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BTN_Cancel.Location = New System.Drawing.Point(628, 8)
        Me.BTN_Cancel.Name = "BTN_Cancel"
        Me.BTN_Cancel.Size = New System.Drawing.Size(80, 24)
        Me.BTN_Cancel.TabIndex = 1
        Me.BTN_Cancel.Text = "Cancel"
        '
        'frmSET_CUI_BILL
        '
        Me.AcceptButton = Me.BTN_OK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BTN_Cancel
        Me.ClientSize = New System.Drawing.Size(720, 420)
        Me.Controls.Add(Me.LabelFor)
        Me.Controls.Add(Me.CBillFor)
        Me.Controls.Add(Me.LabelName)
        Me.Controls.Add(Me.TNewName)
        Me.Controls.Add(Me.BTN_Add)
        Me.Controls.Add(Me.DGV)
        Me.Controls.Add(Me.TopPanel)
        Me.Controls.Add(Me.BottomPanel)
        Me.Name = "frmSET_CUI_BILL"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Text Bill Formats"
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
    Friend WithEvents LabelFor As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CBillFor As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TNewName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BTN_Add As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DGV As System.Windows.Forms.DataGridView
    Friend WithEvents BottomPanel As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BTN_OK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BTN_Cancel As DevExpress.XtraEditors.SimpleButton
End Class
