<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CUI_Voucher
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
        Me.LabelFormat = New DevExpress.XtraEditors.LabelControl()
        Me.CFormat = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelWidth = New DevExpress.XtraEditors.LabelControl()
        Me.TPageWidth = New DevExpress.XtraEditors.TextEdit()
        Me.LabelHeight = New DevExpress.XtraEditors.LabelControl()
        Me.TPageHeight = New DevExpress.XtraEditors.TextEdit()
        Me.LabelPrinter = New DevExpress.XtraEditors.LabelControl()
        Me.TPrinter = New DevExpress.XtraEditors.TextEdit()
        Me.LabelVNo = New DevExpress.XtraEditors.LabelControl()
        Me.TSampleVNo = New DevExpress.XtraEditors.TextEdit()
        Me.BTN_Default = New DevExpress.XtraEditors.SimpleButton()
        Me.BTN_Save = New DevExpress.XtraEditors.SimpleButton()
        Me.BTN_Preview = New DevExpress.XtraEditors.SimpleButton()
        Me.QueryPanel = New DevExpress.XtraEditors.PanelControl()
        Me.LabelHQuery = New DevExpress.XtraEditors.LabelControl()
        Me.THeaderQuery = New DevExpress.XtraEditors.MemoEdit()
        Me.LabelBQuery = New DevExpress.XtraEditors.LabelControl()
        Me.TBodyQuery = New DevExpress.XtraEditors.MemoEdit()
        Me.LGrid = New System.Windows.Forms.DataGridView()
        CType(Me.TopPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TopPanel.SuspendLayout()
        CType(Me.QueryPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.QueryPanel.SuspendLayout()
        CType(Me.LGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TopPanel
        '
        Me.TopPanel.Controls.Add(Me.TITLELabel)
        Me.TopPanel.Controls.Add(Me.LabelFormat)
        Me.TopPanel.Controls.Add(Me.CFormat)
        Me.TopPanel.Controls.Add(Me.LabelWidth)
        Me.TopPanel.Controls.Add(Me.TPageWidth)
        Me.TopPanel.Controls.Add(Me.LabelHeight)
        Me.TopPanel.Controls.Add(Me.TPageHeight)
        Me.TopPanel.Controls.Add(Me.LabelPrinter)
        Me.TopPanel.Controls.Add(Me.TPrinter)
        Me.TopPanel.Controls.Add(Me.LabelVNo)
        Me.TopPanel.Controls.Add(Me.TSampleVNo)
        Me.TopPanel.Controls.Add(Me.BTN_Default)
        Me.TopPanel.Controls.Add(Me.BTN_Save)
        Me.TopPanel.Controls.Add(Me.BTN_Preview)
        Me.TopPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopPanel.Location = New System.Drawing.Point(0, 0)
        Me.TopPanel.Name = "TopPanel"
        Me.TopPanel.Size = New System.Drawing.Size(960, 70)
        Me.TopPanel.TabIndex = 0
        '
        'TITLELabel
        '
        Me.TITLELabel.Location = New System.Drawing.Point(12, 8)
        Me.TITLELabel.Name = "TITLELabel"
        Me.TITLELabel.Size = New System.Drawing.Size(300, 16)
        Me.TITLELabel.TabIndex = 0
        Me.TITLELabel.Text = "Design Text Bill"
        '
        'LabelFormat
        '
        Me.LabelFormat.Location = New System.Drawing.Point(12, 40)
        Me.LabelFormat.Name = "LabelFormat"
        Me.LabelFormat.Size = New System.Drawing.Size(40, 13)
        Me.LabelFormat.TabIndex = 1
        Me.LabelFormat.Text = "Format"
        '
        'CFormat
        '
        Me.CFormat.Location = New System.Drawing.Point(58, 37)
        Me.CFormat.Name = "CFormat"
        Me.CFormat.Size = New System.Drawing.Size(200, 20)
        Me.CFormat.TabIndex = 2
        '
        'LabelWidth
        '
        Me.LabelWidth.Location = New System.Drawing.Point(268, 40)
        Me.LabelWidth.Name = "LabelWidth"
        Me.LabelWidth.Size = New System.Drawing.Size(30, 13)
        Me.LabelWidth.TabIndex = 3
        Me.LabelWidth.Text = "Width"
        '
        'TPageWidth
        '
        Me.TPageWidth.Location = New System.Drawing.Point(302, 37)
        Me.TPageWidth.Name = "TPageWidth"
        Me.TPageWidth.Size = New System.Drawing.Size(50, 20)
        Me.TPageWidth.TabIndex = 4
        '
        'LabelHeight
        '
        Me.LabelHeight.Location = New System.Drawing.Point(360, 40)
        Me.LabelHeight.Name = "LabelHeight"
        Me.LabelHeight.Size = New System.Drawing.Size(34, 13)
        Me.LabelHeight.TabIndex = 5
        Me.LabelHeight.Text = "Height"
        '
        'TPageHeight
        '
        Me.TPageHeight.Location = New System.Drawing.Point(398, 37)
        Me.TPageHeight.Name = "TPageHeight"
        Me.TPageHeight.Size = New System.Drawing.Size(50, 20)
        Me.TPageHeight.TabIndex = 6
        '
        'LabelPrinter
        '
        Me.LabelPrinter.Location = New System.Drawing.Point(456, 40)
        Me.LabelPrinter.Name = "LabelPrinter"
        Me.LabelPrinter.Size = New System.Drawing.Size(36, 13)
        Me.LabelPrinter.TabIndex = 7
        Me.LabelPrinter.Text = "Printer"
        '
        'TPrinter
        '
        Me.TPrinter.Location = New System.Drawing.Point(496, 37)
        Me.TPrinter.Name = "TPrinter"
        Me.TPrinter.Size = New System.Drawing.Size(30, 20)
        Me.TPrinter.TabIndex = 8
        '
        'LabelVNo
        '
        Me.LabelVNo.Location = New System.Drawing.Point(536, 40)
        Me.LabelVNo.Name = "LabelVNo"
        Me.LabelVNo.Size = New System.Drawing.Size(40, 13)
        Me.LabelVNo.TabIndex = 9
        Me.LabelVNo.Text = "Bill No"
        '
        'TSampleVNo
        '
        Me.TSampleVNo.Location = New System.Drawing.Point(580, 37)
        Me.TSampleVNo.Name = "TSampleVNo"
        Me.TSampleVNo.Size = New System.Drawing.Size(90, 20)
        Me.TSampleVNo.TabIndex = 10
        '
        'BTN_Default
        '
        Me.BTN_Default.Location = New System.Drawing.Point(680, 35)
        Me.BTN_Default.Name = "BTN_Default"
        Me.BTN_Default.Size = New System.Drawing.Size(80, 24)
        Me.BTN_Default.TabIndex = 11
        Me.BTN_Default.Text = "Default"
        '
        'BTN_Save
        '
        Me.BTN_Save.Location = New System.Drawing.Point(766, 35)
        Me.BTN_Save.Name = "BTN_Save"
        Me.BTN_Save.Size = New System.Drawing.Size(80, 24)
        Me.BTN_Save.TabIndex = 12
        Me.BTN_Save.Text = "Save"
        '
        'BTN_Preview
        '
        Me.BTN_Preview.Location = New System.Drawing.Point(852, 35)
        Me.BTN_Preview.Name = "BTN_Preview"
        Me.BTN_Preview.Size = New System.Drawing.Size(80, 24)
        Me.BTN_Preview.TabIndex = 13
        Me.BTN_Preview.Text = "Preview"
        '
        'QueryPanel
        '
        Me.QueryPanel.Controls.Add(Me.LabelHQuery)
        Me.QueryPanel.Controls.Add(Me.THeaderQuery)
        Me.QueryPanel.Controls.Add(Me.LabelBQuery)
        Me.QueryPanel.Controls.Add(Me.TBodyQuery)
        Me.QueryPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.QueryPanel.Location = New System.Drawing.Point(0, 70)
        Me.QueryPanel.Name = "QueryPanel"
        Me.QueryPanel.Size = New System.Drawing.Size(960, 110)
        Me.QueryPanel.TabIndex = 1
        '
        'LabelHQuery
        '
        Me.LabelHQuery.Location = New System.Drawing.Point(12, 6)
        Me.LabelHQuery.Name = "LabelHQuery"
        Me.LabelHQuery.Size = New System.Drawing.Size(120, 13)
        Me.LabelHQuery.TabIndex = 0
        Me.LabelHQuery.Text = "Header query (@VNo)"
        '
        'THeaderQuery
        '
        Me.THeaderQuery.Location = New System.Drawing.Point(12, 22)
        Me.THeaderQuery.Name = "THeaderQuery"
        Me.THeaderQuery.Size = New System.Drawing.Size(460, 80)
        Me.THeaderQuery.TabIndex = 1
        '
        'LabelBQuery
        '
        Me.LabelBQuery.Location = New System.Drawing.Point(484, 6)
        Me.LabelBQuery.Name = "LabelBQuery"
        Me.LabelBQuery.Size = New System.Drawing.Size(120, 13)
        Me.LabelBQuery.TabIndex = 2
        Me.LabelBQuery.Text = "Body query (@VNo)"
        '
        'TBodyQuery
        '
        Me.TBodyQuery.Location = New System.Drawing.Point(484, 22)
        Me.TBodyQuery.Name = "TBodyQuery"
        Me.TBodyQuery.Size = New System.Drawing.Size(460, 80)
        Me.TBodyQuery.TabIndex = 3
        '
        'LGrid
        '
        Me.LGrid.AllowUserToAddRows = True
        Me.LGrid.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.LGrid.BackgroundColor = System.Drawing.Color.White
        Me.LGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.LGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LGrid.Location = New System.Drawing.Point(0, 180)
        Me.LGrid.Name = "LGrid"
        Me.LGrid.Size = New System.Drawing.Size(960, 380)
        Me.LGrid.TabIndex = 2
        '
        'CUI_Voucher
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(960, 560)
        Me.Controls.Add(Me.LGrid)
        Me.Controls.Add(Me.QueryPanel)
        Me.Controls.Add(Me.TopPanel)
        Me.Name = "CUI_Voucher"
        Me.Text = "Design Text Bill"
        CType(Me.TopPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TopPanel.ResumeLayout(False)
        Me.TopPanel.PerformLayout()
        CType(Me.QueryPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.QueryPanel.ResumeLayout(False)
        Me.QueryPanel.PerformLayout()
        CType(Me.LGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents TopPanel As DevExpress.XtraEditors.PanelControl
    Friend WithEvents TITLELabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelFormat As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CFormat As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelWidth As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TPageWidth As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelHeight As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TPageHeight As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelPrinter As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TPrinter As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelVNo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TSampleVNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BTN_Default As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BTN_Save As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BTN_Preview As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents QueryPanel As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelHQuery As DevExpress.XtraEditors.LabelControl
    Friend WithEvents THeaderQuery As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents LabelBQuery As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TBodyQuery As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents LGrid As System.Windows.Forms.DataGridView
End Class
