<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PRINTERFORM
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
        Me.LabelP1 = New DevExpress.XtraEditors.LabelControl()
        Me.PRINTER1 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelP2 = New DevExpress.XtraEditors.LabelControl()
        Me.PRINTER2 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelP3 = New DevExpress.XtraEditors.LabelControl()
        Me.PRINTER3 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelP4 = New DevExpress.XtraEditors.LabelControl()
        Me.PRINTER4 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelP5 = New DevExpress.XtraEditors.LabelControl()
        Me.PRINTER5 = New DevExpress.XtraEditors.ComboBoxEdit()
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
        Me.TITLELabel.Text = "Printers"
        '
        'LabelP1
        '
        Me.LabelP1.Location = New System.Drawing.Point(16, 48)
        Me.LabelP1.Name = "LabelP1"
        Me.LabelP1.Size = New System.Drawing.Size(60, 13)
        Me.LabelP1.Text = "Printer 1"
        '
        'PRINTER1
        '
        Me.PRINTER1.Location = New System.Drawing.Point(90, 45)
        Me.PRINTER1.Name = "PRINTER1"
        Me.PRINTER1.Size = New System.Drawing.Size(300, 20)
        Me.PRINTER1.TabIndex = 1
        '
        'LabelP2
        '
        Me.LabelP2.Location = New System.Drawing.Point(16, 78)
        Me.LabelP2.Name = "LabelP2"
        Me.LabelP2.Size = New System.Drawing.Size(60, 13)
        Me.LabelP2.Text = "Printer 2"
        '
        'PRINTER2
        '
        Me.PRINTER2.Location = New System.Drawing.Point(90, 75)
        Me.PRINTER2.Name = "PRINTER2"
        Me.PRINTER2.Size = New System.Drawing.Size(300, 20)
        Me.PRINTER2.TabIndex = 2
        '
        'LabelP3
        '
        Me.LabelP3.Location = New System.Drawing.Point(16, 108)
        Me.LabelP3.Name = "LabelP3"
        Me.LabelP3.Size = New System.Drawing.Size(60, 13)
        Me.LabelP3.Text = "Printer 3"
        '
        'PRINTER3
        '
        Me.PRINTER3.Location = New System.Drawing.Point(90, 105)
        Me.PRINTER3.Name = "PRINTER3"
        Me.PRINTER3.Size = New System.Drawing.Size(300, 20)
        Me.PRINTER3.TabIndex = 3
        '
        'LabelP4
        '
        Me.LabelP4.Location = New System.Drawing.Point(16, 138)
        Me.LabelP4.Name = "LabelP4"
        Me.LabelP4.Size = New System.Drawing.Size(60, 13)
        Me.LabelP4.Text = "Printer 4"
        '
        'PRINTER4
        '
        Me.PRINTER4.Location = New System.Drawing.Point(90, 135)
        Me.PRINTER4.Name = "PRINTER4"
        Me.PRINTER4.Size = New System.Drawing.Size(300, 20)
        Me.PRINTER4.TabIndex = 4
        '
        'LabelP5
        '
        Me.LabelP5.Location = New System.Drawing.Point(16, 168)
        Me.LabelP5.Name = "LabelP5"
        Me.LabelP5.Size = New System.Drawing.Size(60, 13)
        Me.LabelP5.Text = "Printer 5"
        '
        'PRINTER5
        '
        Me.PRINTER5.Location = New System.Drawing.Point(90, 165)
        Me.PRINTER5.Name = "PRINTER5"
        Me.PRINTER5.Size = New System.Drawing.Size(300, 20)
        Me.PRINTER5.TabIndex = 5
        '
        'BottomPanel
        '
        Me.BottomPanel.Controls.Add(Me.BTN_OK)
        Me.BottomPanel.Controls.Add(Me.BTN_Cancel)
        Me.BottomPanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomPanel.Location = New System.Drawing.Point(0, 220)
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
        Me.BTN_OK.Text = "Save"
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
        'PRINTERFORM
        '
        Me.AcceptButton = Me.BTN_OK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BTN_Cancel
        Me.ClientSize = New System.Drawing.Size(420, 260)
        Me.Controls.Add(Me.LabelP1)
        Me.Controls.Add(Me.PRINTER1)
        Me.Controls.Add(Me.LabelP2)
        Me.Controls.Add(Me.PRINTER2)
        Me.Controls.Add(Me.LabelP3)
        Me.Controls.Add(Me.PRINTER3)
        Me.Controls.Add(Me.LabelP4)
        Me.Controls.Add(Me.PRINTER4)
        Me.Controls.Add(Me.LabelP5)
        Me.Controls.Add(Me.PRINTER5)
        Me.Controls.Add(Me.TopPanel)
        Me.Controls.Add(Me.BottomPanel)
        Me.Name = "PRINTERFORM"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Printers"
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
    Friend WithEvents LabelP1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PRINTER1 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelP2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PRINTER2 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelP3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PRINTER3 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelP4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PRINTER4 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelP5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PRINTER5 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents BottomPanel As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BTN_OK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BTN_Cancel As DevExpress.XtraEditors.SimpleButton
End Class
