<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMasteraccount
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
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.TGroup = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.TSearch = New DevExpress.XtraEditors.TextEdit()
        Me.BTNNew = New DevExpress.XtraEditors.SimpleButton()
        Me.BTNEdit = New DevExpress.XtraEditors.SimpleButton()
        Me.BTNRefresh = New DevExpress.XtraEditors.SimpleButton()
        Me.DGV = New System.Windows.Forms.DataGridView()
        Me.AccID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Shortname = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ABalance = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.LCount = New DevExpress.XtraEditors.LabelControl()
        Me.Status = New DevExpress.XtraEditors.LabelControl()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.TGroup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TSearch.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.LabelControl1)
        Me.PanelControl1.Controls.Add(Me.TGroup)
        Me.PanelControl1.Controls.Add(Me.LabelControl2)
        Me.PanelControl1.Controls.Add(Me.TSearch)
        Me.PanelControl1.Controls.Add(Me.BTNNew)
        Me.PanelControl1.Controls.Add(Me.BTNEdit)
        Me.PanelControl1.Controls.Add(Me.BTNRefresh)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(900, 44)
        Me.PanelControl1.TabIndex = 0
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(10, 14)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(40, 16)
        Me.LabelControl1.Text = "Group"
        Me.LabelControl1.TabIndex = 0
        '
        'TGroup
        '
        Me.TGroup.Location = New System.Drawing.Point(56, 11)
        Me.TGroup.Name = "TGroup"
        Me.TGroup.Size = New System.Drawing.Size(150, 22)
        Me.TGroup.Properties.Items.AddRange(New Object() {"ALL", "CASH", "BANK", "INCOME", "EXPENSES", "ASSET", "LIABILITIES", "CAPITAL ACCOUNT", "BRAND"})
        Me.TGroup.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.TGroup.TabIndex = 1
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(220, 14)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(40, 16)
        Me.LabelControl2.Text = "Search"
        Me.LabelControl2.TabIndex = 2
        '
        'TSearch
        '
        Me.TSearch.Location = New System.Drawing.Point(266, 11)
        Me.TSearch.Name = "TSearch"
        Me.TSearch.Size = New System.Drawing.Size(180, 22)
        Me.TSearch.TabIndex = 3
        '
        'BTNNew
        '
        Me.BTNNew.Location = New System.Drawing.Point(460, 9)
        Me.BTNNew.Name = "BTNNew"
        Me.BTNNew.Size = New System.Drawing.Size(100, 26)
        Me.BTNNew.Text = "New Account"
        Me.BTNNew.TabIndex = 4
        '
        'BTNEdit
        '
        Me.BTNEdit.Location = New System.Drawing.Point(566, 9)
        Me.BTNEdit.Name = "BTNEdit"
        Me.BTNEdit.Size = New System.Drawing.Size(80, 26)
        Me.BTNEdit.Text = "Edit"
        Me.BTNEdit.TabIndex = 5
        '
        'BTNRefresh
        '
        Me.BTNRefresh.Location = New System.Drawing.Point(652, 9)
        Me.BTNRefresh.Name = "BTNRefresh"
        Me.BTNRefresh.Size = New System.Drawing.Size(80, 26)
        Me.BTNRefresh.Text = "Refresh"
        Me.BTNRefresh.TabIndex = 6
        '
        'DGV
        '
        Me.DGV.AllowUserToAddRows = False
        Me.DGV.AllowUserToDeleteRows = False
        Me.DGV.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DGV.BackgroundColor = System.Drawing.Color.White
        Me.DGV.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.AccID, Me.AName, Me.Shortname, Me.GName, Me.AType, Me.ABalance})
        Me.DGV.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DGV.Location = New System.Drawing.Point(0, 44)
        Me.DGV.MultiSelect = False
        Me.DGV.Name = "DGV"
        Me.DGV.RowHeadersVisible = False
        Me.DGV.Size = New System.Drawing.Size(900, 420)
        Me.DGV.TabIndex = 1
        '
        'AccID
        '
        Me.AccID.FillWeight = 10
        Me.AccID.HeaderText = ""
        Me.AccID.Name = "AccID"
        Me.AccID.ReadOnly = True
        Me.AccID.Visible = False
        '
        'AName
        '
        Me.AName.FillWeight = 160
        Me.AName.HeaderText = "Name"
        Me.AName.Name = "AName"
        Me.AName.ReadOnly = True
        '
        'Shortname
        '
        Me.Shortname.FillWeight = 90
        Me.Shortname.HeaderText = "Short Name"
        Me.Shortname.Name = "Shortname"
        Me.Shortname.ReadOnly = True
        '
        'GName
        '
        Me.GName.FillWeight = 100
        Me.GName.HeaderText = "Group"
        Me.GName.Name = "GName"
        Me.GName.ReadOnly = True
        '
        'AType
        '
        Me.AType.FillWeight = 50
        Me.AType.HeaderText = "Type"
        Me.AType.Name = "AType"
        Me.AType.ReadOnly = True
        '
        'ABalance
        '
        Me.ABalance.FillWeight = 90
        Me.ABalance.HeaderText = "Balance"
        Me.ABalance.Name = "ABalance"
        Me.ABalance.ReadOnly = True
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.LCount)
        Me.PanelControl2.Controls.Add(Me.Status)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl2.Location = New System.Drawing.Point(0, 464)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(900, 36)
        Me.PanelControl2.TabIndex = 2
        '
        'LCount
        '
        Me.LCount.Location = New System.Drawing.Point(10, 10)
        Me.LCount.Name = "LCount"
        Me.LCount.Size = New System.Drawing.Size(200, 16)
        Me.LCount.Text = "0"
        Me.LCount.TabIndex = 0
        '
        'Status
        '
        Me.Status.Location = New System.Drawing.Point(300, 10)
        Me.Status.Name = "Status"
        Me.Status.Size = New System.Drawing.Size(400, 16)
        Me.Status.Text = ""
        Me.Status.TabIndex = 1
        '
        'frmMasteraccount
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(900, 500)
        Me.Controls.Add(Me.DGV)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.PanelControl1)
        Me.KeyPreview = True
        Me.Name = "frmMasteraccount"
        Me.Text = "General Account"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.TGroup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TSearch.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.PanelControl2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TGroup As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TSearch As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BTNNew As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BTNEdit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BTNRefresh As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DGV As System.Windows.Forms.DataGridView
    Friend WithEvents AccID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Shortname As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ABalance As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LCount As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Status As DevExpress.XtraEditors.LabelControl
End Class
