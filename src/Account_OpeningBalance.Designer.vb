<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Account_OpeningBalance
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
        Me.TType = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.TSearch = New DevExpress.XtraEditors.TextEdit()
        Me.BTNSave = New DevExpress.XtraEditors.SimpleButton()
        Me.BTNRefresh = New DevExpress.XtraEditors.SimpleButton()
        Me.DGV = New System.Windows.Forms.DataGridView()
        Me.AccID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ODebit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OCredit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LDebit = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LCredit = New DevExpress.XtraEditors.LabelControl()
        Me.Status = New DevExpress.XtraEditors.LabelControl()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.TType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TSearch.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.LabelControl1)
        Me.PanelControl1.Controls.Add(Me.TType)
        Me.PanelControl1.Controls.Add(Me.LabelControl2)
        Me.PanelControl1.Controls.Add(Me.TSearch)
        Me.PanelControl1.Controls.Add(Me.BTNSave)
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
        Me.LabelControl1.Size = New System.Drawing.Size(50, 16)
        Me.LabelControl1.Text = "Accounts"
        Me.LabelControl1.TabIndex = 0
        '
        'TType
        '
        Me.TType.Location = New System.Drawing.Point(66, 11)
        Me.TType.Name = "TType"
        Me.TType.Size = New System.Drawing.Size(140, 22)
        Me.TType.Properties.Items.AddRange(New Object() {"ALL", "CUSTOMER", "SUPPLIER", "STAFF", "GENERAL"})
        Me.TType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.TType.TabIndex = 1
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
        'BTNSave
        '
        Me.BTNSave.Location = New System.Drawing.Point(460, 9)
        Me.BTNSave.Name = "BTNSave"
        Me.BTNSave.Size = New System.Drawing.Size(90, 26)
        Me.BTNSave.Text = "Save"
        Me.BTNSave.TabIndex = 4
        '
        'BTNRefresh
        '
        Me.BTNRefresh.Location = New System.Drawing.Point(556, 9)
        Me.BTNRefresh.Name = "BTNRefresh"
        Me.BTNRefresh.Size = New System.Drawing.Size(90, 26)
        Me.BTNRefresh.Text = "Refresh"
        Me.BTNRefresh.TabIndex = 5
        '
        'DGV
        '
        Me.DGV.AllowUserToAddRows = False
        Me.DGV.AllowUserToDeleteRows = False
        Me.DGV.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DGV.BackgroundColor = System.Drawing.Color.White
        Me.DGV.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.AccID, Me.AName, Me.GName, Me.ODebit, Me.OCredit})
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
        Me.AName.FillWeight = 170
        Me.AName.HeaderText = "Name"
        Me.AName.Name = "AName"
        Me.AName.ReadOnly = True
        '
        'GName
        '
        Me.GName.FillWeight = 100
        Me.GName.HeaderText = "Group"
        Me.GName.Name = "GName"
        Me.GName.ReadOnly = True
        '
        'ODebit
        '
        Me.ODebit.FillWeight = 80
        Me.ODebit.HeaderText = "Debit"
        Me.ODebit.Name = "ODebit"
        Me.ODebit.ReadOnly = False
        '
        'OCredit
        '
        Me.OCredit.FillWeight = 80
        Me.OCredit.HeaderText = "Credit"
        Me.OCredit.Name = "OCredit"
        Me.OCredit.ReadOnly = False
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.LabelControl3)
        Me.PanelControl2.Controls.Add(Me.LDebit)
        Me.PanelControl2.Controls.Add(Me.LabelControl4)
        Me.PanelControl2.Controls.Add(Me.LCredit)
        Me.PanelControl2.Controls.Add(Me.Status)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl2.Location = New System.Drawing.Point(0, 464)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(900, 36)
        Me.PanelControl2.TabIndex = 2
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(10, 10)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(60, 16)
        Me.LabelControl3.Text = "Total Debit"
        Me.LabelControl3.TabIndex = 0
        '
        'LDebit
        '
        Me.LDebit.Location = New System.Drawing.Point(80, 10)
        Me.LDebit.Name = "LDebit"
        Me.LDebit.Size = New System.Drawing.Size(90, 16)
        Me.LDebit.Text = "0.00"
        Me.LDebit.TabIndex = 1
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(190, 10)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(60, 16)
        Me.LabelControl4.Text = "Total Credit"
        Me.LabelControl4.TabIndex = 2
        '
        'LCredit
        '
        Me.LCredit.Location = New System.Drawing.Point(260, 10)
        Me.LCredit.Name = "LCredit"
        Me.LCredit.Size = New System.Drawing.Size(90, 16)
        Me.LCredit.Text = "0.00"
        Me.LCredit.TabIndex = 3
        '
        'Status
        '
        Me.Status.Location = New System.Drawing.Point(380, 10)
        Me.Status.Name = "Status"
        Me.Status.Size = New System.Drawing.Size(400, 16)
        Me.Status.Text = ""
        Me.Status.TabIndex = 4
        '
        'Account_OpeningBalance
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(900, 500)
        Me.Controls.Add(Me.DGV)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.PanelControl1)
        Me.KeyPreview = True
        Me.Name = "Account_OpeningBalance"
        Me.Text = "Opening Balance"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.TType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TSearch.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.PanelControl2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TType As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TSearch As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BTNSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BTNRefresh As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DGV As System.Windows.Forms.DataGridView
    Friend WithEvents AccID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ODebit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OCredit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LDebit As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LCredit As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Status As DevExpress.XtraEditors.LabelControl
End Class
