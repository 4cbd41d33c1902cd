<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BARCODE_PRINT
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
        Me.LabelCols = New DevExpress.XtraEditors.LabelControl()
        Me.TColumns = New DevExpress.XtraEditors.TextEdit()
        Me.LabelW = New DevExpress.XtraEditors.LabelControl()
        Me.TLabelWidth = New DevExpress.XtraEditors.TextEdit()
        Me.LabelH = New DevExpress.XtraEditors.LabelControl()
        Me.TLabelHeight = New DevExpress.XtraEditors.TextEdit()
        Me.CPreview = New DevExpress.XtraEditors.CheckEdit()
        Me.LGrid = New System.Windows.Forms.DataGridView()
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
        Me.TopPanel.Size = New System.Drawing.Size(760, 32)
        Me.TopPanel.TabIndex = 0
        '
        'TITLELabel
        '
        Me.TITLELabel.Location = New System.Drawing.Point(12, 9)
        Me.TITLELabel.Name = "TITLELabel"
        Me.TITLELabel.Size = New System.Drawing.Size(300, 16)
        Me.TITLELabel.TabIndex = 0
        Me.TITLELabel.Text = "Barcode Labels"
        '
        'LabelCols
        '
        Me.LabelCols.Location = New System.Drawing.Point(12, 44)
        Me.LabelCols.Name = "LabelCols"
        Me.LabelCols.Size = New System.Drawing.Size(80, 13)
        Me.LabelCols.Text = "Labels / row"
        '
        'TColumns
        '
        Me.TColumns.Location = New System.Drawing.Point(96, 41)
        Me.TColumns.Name = "TColumns"
        Me.TColumns.Size = New System.Drawing.Size(40, 20)
        Me.TColumns.Text = "3"
        Me.TColumns.TabIndex = 1
        '
        'LabelW
        '
        Me.LabelW.Location = New System.Drawing.Point(150, 44)
        Me.LabelW.Name = "LabelW"
        Me.LabelW.Size = New System.Drawing.Size(80, 13)
        Me.LabelW.Text = "Label width"
        '
        'TLabelWidth
        '
        Me.TLabelWidth.Location = New System.Drawing.Point(232, 41)
        Me.TLabelWidth.Name = "TLabelWidth"
        Me.TLabelWidth.Size = New System.Drawing.Size(50, 20)
        Me.TLabelWidth.Text = "250"
        Me.TLabelWidth.TabIndex = 2
        '
        'LabelH
        '
        Me.LabelH.Location = New System.Drawing.Point(296, 44)
        Me.LabelH.Name = "LabelH"
        Me.LabelH.Size = New System.Drawing.Size(80, 13)
        Me.LabelH.Text = "Label height"
        '
        'TLabelHeight
        '
        Me.TLabelHeight.Location = New System.Drawing.Point(380, 41)
        Me.TLabelHeight.Name = "TLabelHeight"
        Me.TLabelHeight.Size = New System.Drawing.Size(50, 20)
        Me.TLabelHeight.Text = "125"
        Me.TLabelHeight.TabIndex = 3
        '
        'CPreview
        '
        Me.CPreview.Location = New System.Drawing.Point(450, 42)
        Me.CPreview.Name = "CPreview"
        Me.CPreview.Size = New System.Drawing.Size(90, 19)
        Me.CPreview.Text = "Preview"
        Me.CPreview.TabIndex = 4
        '
        'LGrid
        '
        Me.LGrid.Location = New System.Drawing.Point(0, 72)
        Me.LGrid.Name = "LGrid"
        Me.LGrid.Size = New System.Drawing.Size(760, 348)
        Me.LGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LGrid.AllowUserToAddRows = False
        Me.LGrid.RowHeadersVisible = False
        Me.LGrid.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.LGrid.BackgroundColor = System.Drawing.Color.White
        Me.LGrid.TabIndex = 5
        '
        'BottomPanel
        '
        Me.BottomPanel.Controls.Add(Me.BTN_OK)
        Me.BottomPanel.Controls.Add(Me.BTN_Cancel)
        Me.BottomPanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomPanel.Location = New System.Drawing.Point(0, 420)
        Me.BottomPanel.Name = "BottomPanel"
        Me.BottomPanel.Size = New System.Drawing.Size(760, 40)
        Me.BottomPanel.TabIndex = 2
        '
        'BTN_OK
        '
        Me.BTN_OK.Location = New System.Drawing.Point(580, 8)
        Me.BTN_OK.Name = "BTN_OK"
        Me.BTN_OK.Size = New System.Drawing.Size(80, 24)
        Me.BTN_OK.TabIndex = 0
        Me.BTN_OK.Text = "Print"
        '
        'BTN_Cancel
        '
        Me.BTN_Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BTN_Cancel.Location = New System.Drawing.Point(668, 8)
        Me.BTN_Cancel.Name = "BTN_Cancel"
        Me.BTN_Cancel.Size = New System.Drawing.Size(80, 24)
        Me.BTN_Cancel.TabIndex = 1
        Me.BTN_Cancel.Text = "Cancel"
        '
        'BARCODE_PRINT
        '
        Me.AcceptButton = Me.BTN_OK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BTN_Cancel
        Me.ClientSize = New System.Drawing.Size(760, 460)
        Me.Controls.Add(Me.LabelCols)
        Me.Controls.Add(Me.TColumns)
        Me.Controls.Add(Me.LabelW)
        Me.Controls.Add(Me.TLabelWidth)
        Me.Controls.Add(Me.LabelH)
        Me.Controls.Add(Me.TLabelHeight)
        Me.Controls.Add(Me.CPreview)
        Me.Controls.Add(Me.LGrid)
        Me.Controls.Add(Me.TopPanel)
        Me.Controls.Add(Me.BottomPanel)
        Me.Name = "BARCODE_PRINT"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Barcode Labels"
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
    Friend WithEvents LabelCols As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TColumns As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelW As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TLabelWidth As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelH As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TLabelHeight As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CPreview As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LGrid As System.Windows.Forms.DataGridView
    Friend WithEvents BottomPanel As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BTN_OK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BTN_Cancel As DevExpress.XtraEditors.SimpleButton
End Class
