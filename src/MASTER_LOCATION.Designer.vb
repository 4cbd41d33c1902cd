<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MASTER_LOCATION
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
        Me.LNameTxt = New DevExpress.XtraEditors.LabelControl()
        Me.NameTxt = New DevExpress.XtraEditors.TextEdit()
        Me.LCompanyTxt = New DevExpress.XtraEditors.LabelControl()
        Me.CompanyTxt = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.BTNNew = New DevExpress.XtraEditors.SimpleButton()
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
        Me.TopPanel.Controls.Add(Me.LNameTxt)
        Me.TopPanel.Controls.Add(Me.NameTxt)
        Me.TopPanel.Controls.Add(Me.LCompanyTxt)
        Me.TopPanel.Controls.Add(Me.CompanyTxt)
        Me.TopPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopPanel.Location = New System.Drawing.Point(0, 0)
        Me.TopPanel.Name = "TopPanel"
        Me.TopPanel.Size = New System.Drawing.Size(560, 76)
        Me.TopPanel.TabIndex = 0
        '
        'LNameTxt
        '
        Me.LNameTxt.Location = New System.Drawing.Point(12, 15)
        Me.LNameTxt.Name = "LNameTxt"
        Me.LNameTxt.Size = New System.Drawing.Size(120, 13)
        Me.LNameTxt.Text = "Location"
        '
        'NameTxt
        '
        Me.NameTxt.Location = New System.Drawing.Point(140, 12)
        Me.NameTxt.Name = "NameTxt"
        Me.NameTxt.Size = New System.Drawing.Size(400, 20)
        Me.NameTxt.TabIndex = 1
        '
        'LCompanyTxt
        '
        Me.LCompanyTxt.Location = New System.Drawing.Point(12, 45)
        Me.LCompanyTxt.Name = "LCompanyTxt"
        Me.LCompanyTxt.Size = New System.Drawing.Size(120, 13)
        Me.LCompanyTxt.Text = "Company"
        '
        'CompanyTxt
        '
        Me.CompanyTxt.Location = New System.Drawing.Point(140, 42)
        Me.CompanyTxt.Name = "CompanyTxt"
        Me.CompanyTxt.Size = New System.Drawing.Size(400, 20)
        Me.CompanyTxt.TabIndex = 2
        '
        'ButtonPanel
        '
        Me.ButtonPanel.Controls.Add(Me.BTNNew)
        Me.ButtonPanel.Controls.Add(Me.BTNSave)
        Me.ButtonPanel.Controls.Add(Me.BTNDELETE)
        Me.ButtonPanel.Controls.Add(Me.BTNClose)
        Me.ButtonPanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ButtonPanel.Name = "ButtonPanel"
        Me.ButtonPanel.Size = New System.Drawing.Size(560, 44)
        Me.ButtonPanel.TabIndex = 2
        '
        'BTNNew
        '
        Me.BTNNew.Location = New System.Drawing.Point(12, 10)
        Me.BTNNew.Name = "BTNNew"
        Me.BTNNew.Size = New System.Drawing.Size(90, 24)
        Me.BTNNew.TabIndex = 3
        Me.BTNNew.Text = "New"
        '
        'BTNSave
        '
        Me.BTNSave.Location = New System.Drawing.Point(112, 10)
        Me.BTNSave.Name = "BTNSave"
        Me.BTNSave.Size = New System.Drawing.Size(90, 24)
        Me.BTNSave.TabIndex = 4
        Me.BTNSave.Text = "Save"
        '
        'BTNDELETE
        '
        Me.BTNDELETE.Location = New System.Drawing.Point(212, 10)
        Me.BTNDELETE.Name = "BTNDELETE"
        Me.BTNDELETE.Size = New System.Drawing.Size(90, 24)
        Me.BTNDELETE.TabIndex = 5
        Me.BTNDELETE.Text = "Delete"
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
        'MASTER_LOCATION
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(560, 460)
        Me.Controls.Add(Me.DGV)
        Me.Controls.Add(Me.ButtonPanel)
        Me.Controls.Add(Me.TopPanel)
        Me.KeyPreview = True
        Me.Name = "MASTER_LOCATION"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "LOCATION"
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
    Friend WithEvents LNameTxt As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NameTxt As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LCompanyTxt As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CompanyTxt As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents BTNNew As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BTNSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BTNDELETE As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BTNClose As DevExpress.XtraEditors.SimpleButton
End Class
