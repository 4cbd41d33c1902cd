<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Master_Batch_Barcode
    Inherits DevExpress.XtraEditors.XtraForm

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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TopPanel = New DevExpress.XtraEditors.PanelControl()
        Me.ButtonPanel = New DevExpress.XtraEditors.PanelControl()
        Me.DGV = New System.Windows.Forms.DataGridView()
        Me.LProductnametxt = New DevExpress.XtraEditors.LabelControl()
        Me.Productnametxt = New DevExpress.XtraEditors.TextEdit()
        Me.LBatchtxt = New DevExpress.XtraEditors.LabelControl()
        Me.Batchtxt = New DevExpress.XtraEditors.TextEdit()
        Me.LBarcodetxt = New DevExpress.XtraEditors.LabelControl()
        Me.Barcodetxt = New DevExpress.XtraEditors.TextEdit()
        Me.BTNSave = New DevExpress.XtraEditors.SimpleButton()
        Me.BTNDELETE = New DevExpress.XtraEditors.SimpleButton()
        Me.BTNClose = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.TopPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TopPanel.SuspendLayout()
        CType(Me.ButtonPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ButtonPanel.SuspendLayout()
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TopPanel
        '
        Me.TopPanel.Controls.Add(Me.LProductnametxt)
        Me.TopPanel.Controls.Add(Me.Productnametxt)
        Me.TopPanel.Controls.Add(Me.LBatchtxt)
        Me.TopPanel.Controls.Add(Me.Batchtxt)
        Me.TopPanel.Controls.Add(Me.LBarcodetxt)
        Me.TopPanel.Controls.Add(Me.Barcodetxt)
        Me.TopPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopPanel.Location = New System.Drawing.Point(0, 0)
        Me.TopPanel.Name = "TopPanel"
        Me.TopPanel.Size = New System.Drawing.Size(560, 106)
        Me.TopPanel.TabIndex = 0
        '
        'LProductnametxt
        '
        Me.LProductnametxt.Location = New System.Drawing.Point(12, 15)
        Me.LProductnametxt.Name = "LProductnametxt"
        Me.LProductnametxt.Size = New System.Drawing.Size(120, 13)
        Me.LProductnametxt.Text = "Product"
        '
        'Productnametxt
        '
        Me.Productnametxt.Location = New System.Drawing.Point(140, 12)
        Me.Productnametxt.Name = "Productnametxt"
        Me.Productnametxt.Size = New System.Drawing.Size(400, 20)
        Me.Productnametxt.TabIndex = 1
        '
        'LBatchtxt
        '
        Me.LBatchtxt.Location = New System.Drawing.Point(12, 45)
        Me.LBatchtxt.Name = "LBatchtxt"
        Me.LBatchtxt.Size = New System.Drawing.Size(120, 13)
        Me.LBatchtxt.Text = "Batch"
        '
        'Batchtxt
        '
        Me.Batchtxt.Location = New System.Drawing.Point(140, 42)
        Me.Batchtxt.Name = "Batchtxt"
        Me.Batchtxt.Size = New System.Drawing.Size(400, 20)
        Me.Batchtxt.TabIndex = 2
        '
        'LBarcodetxt
        '
        Me.LBarcodetxt.Location = New System.Drawing.Point(12, 75)
        Me.LBarcodetxt.Name = "LBarcodetxt"
        Me.LBarcodetxt.Size = New System.Drawing.Size(120, 13)
        Me.LBarcodetxt.Text = "Barcode"
        '
        'Barcodetxt
        '
        Me.Barcodetxt.Location = New System.Drawing.Point(140, 72)
        Me.Barcodetxt.Name = "Barcodetxt"
        Me.Barcodetxt.Size = New System.Drawing.Size(400, 20)
        Me.Barcodetxt.TabIndex = 3
        '
        'ButtonPanel
        '
        Me.ButtonPanel.Controls.Add(Me.BTNSave)
        Me.ButtonPanel.Controls.Add(Me.BTNDELETE)
        Me.ButtonPanel.Controls.Add(Me.BTNClose)
        Me.ButtonPanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ButtonPanel.Name = "ButtonPanel"
        Me.ButtonPanel.Size = New System.Drawing.Size(560, 44)
        Me.ButtonPanel.TabIndex = 2
        '
        'BTNSave
        '
        Me.BTNSave.Location = New System.Drawing.Point(12, 10)
        Me.BTNSave.Name = "BTNSave"
        Me.BTNSave.Size = New System.Drawing.Size(90, 24)
        Me.BTNSave.TabIndex = 4
        Me.BTNSave.Text = "Add"
        '
        'BTNDELETE
        '
        Me.BTNDELETE.Location = New System.Drawing.Point(112, 10)
        Me.BTNDELETE.Name = "BTNDELETE"
        Me.BTNDELETE.Size = New System.Drawing.Size(90, 24)
        Me.BTNDELETE.TabIndex = 5
        Me.BTNDELETE.Text = "Remove"
        '
        'BTNClose
        '
        Me.BTNClose.Location = New System.Drawing.Point(212, 10)
        Me.BTNClose.Name = "BTNClose"
        Me.BTNClose.Size = New System.Drawing.Size(90, 24)
        Me.BTNClose.TabIndex = 6
        Me.BTNClose.Text = "Close"
        '
        'DGV
        '
        Me.DGV.AllowUserToAddRows = False
        Me.DGV.AllowUserToDeleteRows = False
        Me.DGV.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DGV.BackgroundColor = System.Drawing.Color.White
        Me.DGV.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DGV.Name = "DGV"
        Me.DGV.ReadOnly = True
        Me.DGV.RowHeadersVisible = False
        Me.DGV.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGV.TabIndex = 1
        '
        'Master_Batch_Barcode
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(560, 380)
        Me.Controls.Add(Me.DGV)
        Me.Controls.Add(Me.ButtonPanel)
        Me.Controls.Add(Me.TopPanel)
        Me.KeyPreview = True
        Me.Name = "Master_Batch_Barcode"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ADDITIONAL BARCODE"
        CType(Me.TopPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TopPanel.ResumeLayout(False)
        CType(Me.ButtonPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ButtonPanel.ResumeLayout(False)
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TopPanel As DevExpress.XtraEditors.PanelControl
    Friend WithEvents ButtonPanel As DevExpress.XtraEditors.PanelControl
    Friend WithEvents DGV As System.Windows.Forms.DataGridView
    Friend WithEvents LProductnametxt As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Productnametxt As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LBatchtxt As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Batchtxt As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LBarcodetxt As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Barcodetxt As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BTNSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BTNDELETE As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BTNClose As DevExpress.XtraEditors.SimpleButton
End Class
