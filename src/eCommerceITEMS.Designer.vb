<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class eCommerceITEMS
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
        Me.LSearchTxt = New DevExpress.XtraEditors.LabelControl()
        Me.SearchTxt = New DevExpress.XtraEditors.TextEdit()
        Me.LLCount = New DevExpress.XtraEditors.LabelControl()
        Me.LCount = New DevExpress.XtraEditors.LabelControl()
        Me.BTN_Add_Items = New DevExpress.XtraEditors.SimpleButton()
        Me.BTN_Remove = New DevExpress.XtraEditors.SimpleButton()
        Me.BTNRefresh = New DevExpress.XtraEditors.SimpleButton()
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
        Me.TopPanel.Controls.Add(Me.LSearchTxt)
        Me.TopPanel.Controls.Add(Me.SearchTxt)
        Me.TopPanel.Controls.Add(Me.LLCount)
        Me.TopPanel.Controls.Add(Me.LCount)
        Me.TopPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopPanel.Location = New System.Drawing.Point(0, 0)
        Me.TopPanel.Name = "TopPanel"
        Me.TopPanel.Size = New System.Drawing.Size(760, 76)
        Me.TopPanel.TabIndex = 0
        '
        'LSearchTxt
        '
        Me.LSearchTxt.Location = New System.Drawing.Point(12, 15)
        Me.LSearchTxt.Name = "LSearchTxt"
        Me.LSearchTxt.Size = New System.Drawing.Size(120, 13)
        Me.LSearchTxt.Text = "Find"
        '
        'SearchTxt
        '
        Me.SearchTxt.Location = New System.Drawing.Point(140, 12)
        Me.SearchTxt.Name = "SearchTxt"
        Me.SearchTxt.Size = New System.Drawing.Size(600, 20)
        Me.SearchTxt.TabIndex = 1
        '
        'LLCount
        '
        Me.LLCount.Location = New System.Drawing.Point(12, 45)
        Me.LLCount.Name = "LLCount"
        Me.LLCount.Size = New System.Drawing.Size(120, 13)
        Me.LLCount.Text = "Items"
        '
        'LCount
        '
        Me.LCount.Location = New System.Drawing.Point(140, 42)
        Me.LCount.Name = "LCount"
        Me.LCount.Size = New System.Drawing.Size(600, 20)
        Me.LCount.TabIndex = 2
        '
        'ButtonPanel
        '
        Me.ButtonPanel.Controls.Add(Me.BTN_Add_Items)
        Me.ButtonPanel.Controls.Add(Me.BTN_Remove)
        Me.ButtonPanel.Controls.Add(Me.BTNRefresh)
        Me.ButtonPanel.Controls.Add(Me.BTNClose)
        Me.ButtonPanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ButtonPanel.Name = "ButtonPanel"
        Me.ButtonPanel.Size = New System.Drawing.Size(760, 44)
        Me.ButtonPanel.TabIndex = 2
        '
        'BTN_Add_Items
        '
        Me.BTN_Add_Items.Location = New System.Drawing.Point(12, 10)
        Me.BTN_Add_Items.Name = "BTN_Add_Items"
        Me.BTN_Add_Items.Size = New System.Drawing.Size(90, 24)
        Me.BTN_Add_Items.TabIndex = 3
        Me.BTN_Add_Items.Text = "Add Item"
        '
        'BTN_Remove
        '
        Me.BTN_Remove.Location = New System.Drawing.Point(112, 10)
        Me.BTN_Remove.Name = "BTN_Remove"
        Me.BTN_Remove.Size = New System.Drawing.Size(90, 24)
        Me.BTN_Remove.TabIndex = 4
        Me.BTN_Remove.Text = "Remove"
        '
        'BTNRefresh
        '
        Me.BTNRefresh.Location = New System.Drawing.Point(212, 10)
        Me.BTNRefresh.Name = "BTNRefresh"
        Me.BTNRefresh.Size = New System.Drawing.Size(90, 24)
        Me.BTNRefresh.TabIndex = 5
        Me.BTNRefresh.Text = "Refresh"
        '
        'BTNClose
        '
        Me.BTNClose.Location = New System.Drawing.Point(312, 10)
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
        'eCommerceITEMS
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(760, 520)
        Me.Controls.Add(Me.DGV)
        Me.Controls.Add(Me.ButtonPanel)
        Me.Controls.Add(Me.TopPanel)
        Me.KeyPreview = True
        Me.Name = "eCommerceITEMS"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "E Commerce Items"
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
    Friend WithEvents LSearchTxt As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SearchTxt As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LLCount As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LCount As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BTN_Add_Items As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BTN_Remove As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BTNRefresh As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BTNClose As DevExpress.XtraEditors.SimpleButton
End Class
