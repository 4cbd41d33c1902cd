<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmStaffattendance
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip()
        Me.ChangeBataToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PGRID = New LanvaTec.MyDataGridView()
        Me.Account = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Phone = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Morning = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.MInTime = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.MoutTime = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.Evening = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.EInTime = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.EOutTime = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.Narrations = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Bata = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.BackstageViewControl1 = New DevExpress.XtraBars.Ribbon.BackstageViewControl()
        Me.BackstageViewClientControl1 = New DevExpress.XtraBars.Ribbon.BackstageViewClientControl()
        Me.TDate = New DevExpress.XtraBars.Ribbon.BackstageViewTabItem()
        Me.BackstageViewItemSeparator1 = New DevExpress.XtraBars.Ribbon.BackstageViewItemSeparator()
        Me.BTNSearch = New DevExpress.XtraBars.Ribbon.BackstageViewButtonItem()
        Me.BTNSave = New DevExpress.XtraBars.Ribbon.BackstageViewButtonItem()
        Me.BackstageViewItemSeparator2 = New DevExpress.XtraBars.Ribbon.BackstageViewItemSeparator()
        Me.BTNBatta = New DevExpress.XtraBars.Ribbon.BackstageViewButtonItem()
        Me.LAbsents = New DevExpress.XtraBars.Ribbon.BackstageViewButtonItem()
        Me.LPresents = New DevExpress.XtraBars.Ribbon.BackstageViewButtonItem()
        Me.LTotal = New DevExpress.XtraBars.Ribbon.BackstageViewButtonItem()
        Me.BackstageViewItemSeparator3 = New DevExpress.XtraBars.Ribbon.BackstageViewItemSeparator()
        Me.BTNAttendance = New DevExpress.XtraBars.Ribbon.BackstageViewButtonItem()
        Me.BTNPresentall = New DevExpress.XtraBars.Ribbon.BackstageViewButtonItem()
        Me.BackstageViewItemSeparator4 = New DevExpress.XtraBars.Ribbon.BackstageViewItemSeparator()
        Me.SalaryMonth = New DevExpress.XtraBars.Ribbon.BackstageViewButtonItem()
        Me.ContextMenuStrip1.SuspendLayout()
        CType(Me.PGRID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BackstageViewControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BackstageViewControl1.SuspendLayout()
        Me.BackstageViewClientControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ChangeBataToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(142, 26)
        '
        'ChangeBataToolStripMenuItem
        '
        Me.ChangeBataToolStripMenuItem.Name = "ChangeBataToolStripMenuItem"
        Me.ChangeBataToolStripMenuItem.Size = New System.Drawing.Size(141, 22)
        Me.ChangeBataToolStripMenuItem.Text = "Change Bata"
        '
        'PGRID
        '
        Me.PGRID.AllowUserToAddRows = False
        Me.PGRID.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.PGRID.BackgroundColor = System.Drawing.Color.AntiqueWhite
        Me.PGRID.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Tahoma", 8.25!)
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.DarkRed
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.PGRID.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.PGRID.ColumnHeadersHeight = 30
        Me.PGRID.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Account, Me.Phone, Me.Morning, Me.MInTime, Me.MoutTime, Me.Evening, Me.EInTime, Me.EOutTime, Me.Narrations, Me.Bata})
        Me.PGRID.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PGRID.Location = New System.Drawing.Point(0, 0)
        Me.PGRID.Name = "PGRID"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Tahoma", 8.25!)
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.PGRID.RowHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.PGRID.RowTemplate.Height = 30
        Me.PGRID.Size = New System.Drawing.Size(761, 479)
        Me.PGRID.TabIndex = 25
        '
        'Account
        '
        Me.Account.FillWeight = 20.0!
        Me.Account.HeaderText = "Staff Name"
        Me.Account.Name = "Account"
        '
        'Phone
        '
        Me.Phone.FillWeight = 10.0!
        Me.Phone.HeaderText = "Phone"
        Me.Phone.Name = "Phone"
        Me.Phone.ReadOnly = True
        '
        'Morning
        '
        Me.Morning.FillWeight = 8.0!
        Me.Morning.HeaderText = "Morning"
        Me.Morning.Name = "Morning"
        Me.Morning.ReadOnly = True
        Me.Morning.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Morning.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'MInTime
        '
        Me.MInTime.FillWeight = 10.0!
        Me.MInTime.HeaderText = "InTime"
        Me.MInTime.Name = "MInTime"
        Me.MInTime.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.MInTime.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'MoutTime
        '
        Me.MoutTime.FillWeight = 10.0!
        Me.MoutTime.HeaderText = "outTime"
        Me.MoutTime.Name = "MoutTime"
        Me.MoutTime.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.MoutTime.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'Evening
        '
        Me.Evening.FillWeight = 8.0!
        Me.Evening.HeaderText = "Evening"
        Me.Evening.Name = "Evening"
        '
        'EInTime
        '
        Me.EInTime.FillWeight = 10.0!
        Me.EInTime.HeaderText = "InTime"
        Me.EInTime.Name = "EInTime"
        '
        'EOutTime
        '
        Me.EOutTime.FillWeight = 10.0!
        Me.EOutTime.HeaderText = "OutTime"
        Me.EOutTime.Name = "EOutTime"
        '
        'Narrations
        '
        Me.Narrations.FillWeight = 10.0!
        Me.Narrations.HeaderText = "Narrations"
        Me.Narrations.Name = "Narrations"
        '
        'Bata
        '
        Me.Bata.FillWeight = 7.0!
        Me.Bata.HeaderText = "Bata"
        Me.Bata.Name = "Bata"
        Me.Bata.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Bata.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'BackstageViewControl1
        '
        Me.BackstageViewControl1.ColorScheme = DevExpress.XtraBars.Ribbon.RibbonControlColorScheme.[Default]
        Me.BackstageViewControl1.Controls.Add(Me.BackstageViewClientControl1)
        Me.BackstageViewControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BackstageViewControl1.Items.Add(Me.TDate)
        Me.BackstageViewControl1.Items.Add(Me.BackstageViewItemSeparator1)
        Me.BackstageViewControl1.Items.Add(Me.BTNSearch)
        Me.BackstageViewControl1.Items.Add(Me.BTNSave)
        Me.BackstageViewControl1.Items.Add(Me.BackstageViewItemSeparator2)
        Me.BackstageViewControl1.Items.Add(Me.BTNBatta)
        Me.BackstageViewControl1.Items.Add(Me.LAbsents)
        Me.BackstageViewControl1.Items.Add(Me.LPresents)
        Me.BackstageViewControl1.Items.Add(Me.LTotal)
        Me.BackstageViewControl1.Items.Add(Me.BackstageViewItemSeparator3)
        Me.BackstageViewControl1.Items.Add(Me.BTNAttendance)
        Me.BackstageViewControl1.Items.Add(Me.BTNPresentall)
        Me.BackstageViewControl1.Items.Add(Me.BackstageViewItemSeparator4)
        Me.BackstageViewControl1.Items.Add(Me.SalaryMonth)
        Me.BackstageViewControl1.Location = New System.Drawing.Point(0, 0)
        Me.BackstageViewControl1.Name = "BackstageViewControl1"
        Me.BackstageViewControl1.SelectedTab = Me.TDate
        Me.BackstageViewControl1.SelectedTabIndex = 0
        Me.BackstageViewControl1.Size = New System.Drawing.Size(899, 479)
        Me.BackstageViewControl1.TabIndex = 26
        Me.BackstageViewControl1.Text = "BackstageViewControl1"
        '
        'BackstageViewClientControl1
        '
        Me.BackstageViewClientControl1.Controls.Add(Me.PGRID)
        Me.BackstageViewClientControl1.Location = New System.Drawing.Point(138, 0)
        Me.BackstageViewClientControl1.Name = "BackstageViewClientControl1"
        Me.BackstageViewClientControl1.Size = New System.Drawing.Size(761, 479)
        Me.BackstageViewClientControl1.TabIndex = 1
        '
        'TDate
        '
        Me.TDate.Caption = "Date"
        Me.TDate.ContentControl = Me.BackstageViewClientControl1
        Me.TDate.Name = "TDate"
        Me.TDate.Selected = True
        '
        'BackstageViewItemSeparator1
        '
        Me.BackstageViewItemSeparator1.Name = "BackstageViewItemSeparator1"
        '
        'BTNSearch
        '
        Me.BTNSearch.Caption = "New Entry"
        Me.BTNSearch.Name = "BTNSearch"
        '
        'BTNSave
        '
        Me.BTNSave.Caption = "Update Entry"
        Me.BTNSave.Name = "BTNSave"
        '
        'BackstageViewItemSeparator2
        '
        Me.BackstageViewItemSeparator2.Name = "BackstageViewItemSeparator2"
        '
        'BTNBatta
        '
        Me.BTNBatta.Caption = "Bata"
        Me.BTNBatta.Name = "BTNBatta"
        '
        'LAbsents
        '
        Me.LAbsents.Caption = "Absent"
        Me.LAbsents.Name = "LAbsents"
        '
        'LPresents
        '
        Me.LPresents.Caption = "Present"
        Me.LPresents.Name = "LPresents"
        '
        'LTotal
        '
        Me.LTotal.Caption = "Total"
        Me.LTotal.Name = "LTotal"
        '
        'BackstageViewItemSeparator3
        '
        Me.BackstageViewItemSeparator3.Name = "BackstageViewItemSeparator3"
        '
        'BTNAttendance
        '
        Me.BTNAttendance.Caption = "Update Month Settings"
        Me.BTNAttendance.Name = "BTNAttendance"
        '
        'BTNPresentall
        '
        Me.BTNPresentall.Caption = "Prensent All"
        Me.BTNPresentall.Name = "BTNPresentall"
        '
        'BackstageViewItemSeparator4
        '
        Me.BackstageViewItemSeparator4.Name = "BackstageViewItemSeparator4"
        '
        'SalaryMonth
        '
        Me.SalaryMonth.Caption = "Salary Month"
        Me.SalaryMonth.Name = "SalaryMonth"
        '
        'frmStaffattendance
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(899, 479)
        Me.Controls.Add(Me.BackstageViewControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "frmStaffattendance"
        Me.Text = "Attendance"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ContextMenuStrip1.ResumeLayout(False)
        CType(Me.PGRID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BackstageViewControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BackstageViewControl1.ResumeLayout(False)
        Me.BackstageViewClientControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ChangeBataToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PGRID As LanvaTec.MyDataGridView
    Friend WithEvents Account As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Phone As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Morning As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents MInTime As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents MoutTime As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents Evening As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents EInTime As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents EOutTime As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents Narrations As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Bata As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents BackstageViewControl1 As DevExpress.XtraBars.Ribbon.BackstageViewControl
    Friend WithEvents BackstageViewClientControl1 As DevExpress.XtraBars.Ribbon.BackstageViewClientControl
    Friend WithEvents TDate As DevExpress.XtraBars.Ribbon.BackstageViewTabItem
    Friend WithEvents BackstageViewItemSeparator1 As DevExpress.XtraBars.Ribbon.BackstageViewItemSeparator
    Friend WithEvents BTNSearch As DevExpress.XtraBars.Ribbon.BackstageViewButtonItem
    Friend WithEvents BTNSave As DevExpress.XtraBars.Ribbon.BackstageViewButtonItem
    Friend WithEvents BackstageViewItemSeparator2 As DevExpress.XtraBars.Ribbon.BackstageViewItemSeparator
    Friend WithEvents BTNBatta As DevExpress.XtraBars.Ribbon.BackstageViewButtonItem
    Friend WithEvents LAbsents As DevExpress.XtraBars.Ribbon.BackstageViewButtonItem
    Friend WithEvents LPresents As DevExpress.XtraBars.Ribbon.BackstageViewButtonItem
    Friend WithEvents LTotal As DevExpress.XtraBars.Ribbon.BackstageViewButtonItem
    Friend WithEvents BackstageViewItemSeparator3 As DevExpress.XtraBars.Ribbon.BackstageViewItemSeparator
    Friend WithEvents BTNAttendance As DevExpress.XtraBars.Ribbon.BackstageViewButtonItem
    Friend WithEvents BackstageViewItemSeparator4 As DevExpress.XtraBars.Ribbon.BackstageViewItemSeparator
    Friend WithEvents BTNPresentall As DevExpress.XtraBars.Ribbon.BackstageViewButtonItem
    Friend WithEvents SalaryMonth As DevExpress.XtraBars.Ribbon.BackstageViewButtonItem
End Class
