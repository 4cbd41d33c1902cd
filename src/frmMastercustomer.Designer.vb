<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMastercustomer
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMastercustomer))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.TopPanel = New DevExpress.XtraEditors.PanelControl()
        Me.Panel5 = New DevExpress.XtraEditors.PanelControl()
        Me.MPName = New DevExpress.XtraEditors.LabelControl()
        Me.BTN_Newaccount = New DevExpress.XtraEditors.LabelControl()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.BTN_AutoCorrectPendingBill = New DevExpress.XtraEditors.SimpleButton()
        Me.BTN_Refresh = New DevExpress.XtraEditors.SimpleButton()
        Me.BTN_Searchproduct = New DevExpress.XtraEditors.SimpleButton()
        Me.MPGroup = New DevExpress.XtraEditors.SimpleButton()
        Me.Panel2 = New DevExpress.XtraEditors.PanelControl()
        Me.MPID = New DevExpress.XtraEditors.LabelControl()
        Me.CenterPanel = New DevExpress.XtraEditors.PanelControl()
        Me.RightPanel = New DevExpress.XtraEditors.PanelControl()
        Me.CPanel = New DevExpress.XtraEditors.PanelControl()
        Me.DGV = New LanvaTec.MyDataGridView()
        Me.SNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Shortname = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Phone = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.City = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Creditlimit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EditItem = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.BottomPnl = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.BTNActive = New DevExpress.XtraEditors.SimpleButton()
        Me.BTNBlocked = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.Lcount = New DevExpress.XtraEditors.LabelControl()
        Me.Cancel_Label = New DevExpress.XtraEditors.LabelControl()
        Me.Grid_Save_Template = New System.Windows.Forms.ToolStripMenuItem()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Label1 = New DevExpress.XtraEditors.LabelControl()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.Label2 = New DevExpress.XtraEditors.LabelControl()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.TopPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TopPanel.SuspendLayout()
        CType(Me.Panel5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        CType(Me.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.CenterPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CenterPanel.SuspendLayout()
        CType(Me.RightPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RightPanel.SuspendLayout()
        CType(Me.CPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CPanel.SuspendLayout()
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BottomPnl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BottomPnl.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        Me.SuspendLayout()
        '
        'TopPanel
        '
        Me.TopPanel.Appearance.BackColor = System.Drawing.Color.Green
        Me.TopPanel.Appearance.Options.UseBackColor = True
        Me.TopPanel.Controls.Add(Me.Panel5)
        Me.TopPanel.Controls.Add(Me.Panel2)
        Me.TopPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopPanel.Location = New System.Drawing.Point(0, 0)
        Me.TopPanel.Name = "TopPanel"
        Me.TopPanel.Size = New System.Drawing.Size(1030, 40)
        Me.TopPanel.TabIndex = 0
        '
        'Panel5
        '
        Me.Panel5.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.Panel5.Appearance.Options.UseBackColor = True
        Me.Panel5.Controls.Add(Me.MPName)
        Me.Panel5.Controls.Add(Me.BTN_Newaccount)
        Me.Panel5.Controls.Add(Me.SimpleButton1)
        Me.Panel5.Controls.Add(Me.BTN_AutoCorrectPendingBill)
        Me.Panel5.Controls.Add(Me.BTN_Refresh)
        Me.Panel5.Controls.Add(Me.BTN_Searchproduct)
        Me.Panel5.Controls.Add(Me.MPGroup)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(72, 2)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(956, 36)
        Me.Panel5.TabIndex = 5
        '
        'MPName
        '
        Me.MPName.Appearance.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MPName.Appearance.ForeColor = System.Drawing.Color.Black
        Me.MPName.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.MPName.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.MPName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MPName.LineColor = System.Drawing.Color.White
        Me.MPName.LineVisible = True
        Me.MPName.Location = New System.Drawing.Point(318, 2)
        Me.MPName.Name = "MPName"
        Me.MPName.Size = New System.Drawing.Size(310, 32)
        Me.MPName.TabIndex = 34
        Me.MPName.Text = "Account"
        '
        'BTN_Newaccount
        '
        Me.BTN_Newaccount.Appearance.ForeColor = System.Drawing.Color.Black
        Me.BTN_Newaccount.Appearance.Image = CType(resources.GetObject("BTN_Newaccount.Appearance.Image"), System.Drawing.Image)
        Me.BTN_Newaccount.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BTN_Newaccount.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTN_Newaccount.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.BTN_Newaccount.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_Newaccount.Location = New System.Drawing.Point(628, 2)
        Me.BTN_Newaccount.Name = "BTN_Newaccount"
        Me.BTN_Newaccount.Size = New System.Drawing.Size(97, 32)
        Me.BTN_Newaccount.TabIndex = 30
        Me.BTN_Newaccount.Text = "New Account"
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton1.Appearance.Options.UseFont = True
        Me.SimpleButton1.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.SimpleButton1.Dock = System.Windows.Forms.DockStyle.Right
        Me.SimpleButton1.Image = CType(resources.GetObject("SimpleButton1.Image"), System.Drawing.Image)
        Me.SimpleButton1.Location = New System.Drawing.Point(725, 2)
        Me.SimpleButton1.LookAndFeel.SkinMaskColor = System.Drawing.Color.Brown
        Me.SimpleButton1.LookAndFeel.SkinMaskColor2 = System.Drawing.Color.Orange
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(123, 32)
        Me.SimpleButton1.TabIndex = 29
        Me.SimpleButton1.Text = "New Category"
        '
        'BTN_AutoCorrectPendingBill
        '
        Me.BTN_AutoCorrectPendingBill.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_AutoCorrectPendingBill.Appearance.Options.UseFont = True
        Me.BTN_AutoCorrectPendingBill.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.BTN_AutoCorrectPendingBill.Dock = System.Windows.Forms.DockStyle.Left
        Me.BTN_AutoCorrectPendingBill.Image = CType(resources.GetObject("BTN_AutoCorrectPendingBill.Image"), System.Drawing.Image)
        Me.BTN_AutoCorrectPendingBill.Location = New System.Drawing.Point(204, 2)
        Me.BTN_AutoCorrectPendingBill.LookAndFeel.SkinMaskColor = System.Drawing.Color.Green
        Me.BTN_AutoCorrectPendingBill.LookAndFeel.SkinMaskColor2 = System.Drawing.Color.Orange
        Me.BTN_AutoCorrectPendingBill.Name = "BTN_AutoCorrectPendingBill"
        Me.BTN_AutoCorrectPendingBill.Size = New System.Drawing.Size(114, 32)
        Me.BTN_AutoCorrectPendingBill.TabIndex = 28
        Me.BTN_AutoCorrectPendingBill.Text = "Auto Correct " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Pending Bills"
        '
        'BTN_Refresh
        '
        Me.BTN_Refresh.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Refresh.Appearance.Options.UseFont = True
        Me.BTN_Refresh.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.BTN_Refresh.Dock = System.Windows.Forms.DockStyle.Left
        Me.BTN_Refresh.Image = CType(resources.GetObject("BTN_Refresh.Image"), System.Drawing.Image)
        Me.BTN_Refresh.Location = New System.Drawing.Point(122, 2)
        Me.BTN_Refresh.LookAndFeel.SkinMaskColor = System.Drawing.Color.Green
        Me.BTN_Refresh.LookAndFeel.SkinMaskColor2 = System.Drawing.Color.Orange
        Me.BTN_Refresh.Name = "BTN_Refresh"
        Me.BTN_Refresh.Size = New System.Drawing.Size(82, 32)
        Me.BTN_Refresh.TabIndex = 26
        Me.BTN_Refresh.Text = "Refresh"
        '
        'BTN_Searchproduct
        '
        Me.BTN_Searchproduct.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Searchproduct.Appearance.Options.UseFont = True
        Me.BTN_Searchproduct.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.BTN_Searchproduct.Dock = System.Windows.Forms.DockStyle.Left
        Me.BTN_Searchproduct.Image = CType(resources.GetObject("BTN_Searchproduct.Image"), System.Drawing.Image)
        Me.BTN_Searchproduct.Location = New System.Drawing.Point(2, 2)
        Me.BTN_Searchproduct.LookAndFeel.SkinMaskColor = System.Drawing.Color.Green
        Me.BTN_Searchproduct.LookAndFeel.SkinMaskColor2 = System.Drawing.Color.Orange
        Me.BTN_Searchproduct.Name = "BTN_Searchproduct"
        Me.BTN_Searchproduct.Size = New System.Drawing.Size(120, 32)
        Me.BTN_Searchproduct.TabIndex = 24
        Me.BTN_Searchproduct.Text = "Search Account"
        '
        'MPGroup
        '
        Me.MPGroup.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MPGroup.Appearance.Options.UseFont = True
        Me.MPGroup.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.MPGroup.Dock = System.Windows.Forms.DockStyle.Right
        Me.MPGroup.Image = CType(resources.GetObject("MPGroup.Image"), System.Drawing.Image)
        Me.MPGroup.Location = New System.Drawing.Point(848, 2)
        Me.MPGroup.LookAndFeel.SkinMaskColor = System.Drawing.Color.Brown
        Me.MPGroup.LookAndFeel.SkinMaskColor2 = System.Drawing.Color.Orange
        Me.MPGroup.Name = "MPGroup"
        Me.MPGroup.Size = New System.Drawing.Size(106, 32)
        Me.MPGroup.TabIndex = 18
        Me.MPGroup.Text = "New Group"
        '
        'Panel2
        '
        Me.Panel2.Appearance.BackColor = System.Drawing.Color.OrangeRed
        Me.Panel2.Appearance.Options.UseBackColor = True
        Me.Panel2.Controls.Add(Me.MPID)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel2.Location = New System.Drawing.Point(2, 2)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(70, 36)
        Me.Panel2.TabIndex = 2
        '
        'MPID
        '
        Me.MPID.Appearance.ForeColor = System.Drawing.Color.Black
        Me.MPID.Appearance.Image = CType(resources.GetObject("MPID.Appearance.Image"), System.Drawing.Image)
        Me.MPID.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.MPID.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.MPID.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.MPID.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MPID.Location = New System.Drawing.Point(2, 2)
        Me.MPID.Name = "MPID"
        Me.MPID.Size = New System.Drawing.Size(66, 32)
        Me.MPID.TabIndex = 7
        Me.MPID.Text = "ID"
        '
        'CenterPanel
        '
        Me.CenterPanel.Appearance.BackColor = System.Drawing.Color.White
        Me.CenterPanel.Appearance.Options.UseBackColor = True
        Me.CenterPanel.AutoSize = True
        Me.CenterPanel.Controls.Add(Me.RightPanel)
        Me.CenterPanel.Controls.Add(Me.Cancel_Label)
        Me.CenterPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CenterPanel.Location = New System.Drawing.Point(0, 40)
        Me.CenterPanel.Name = "CenterPanel"
        Me.CenterPanel.Size = New System.Drawing.Size(1030, 708)
        Me.CenterPanel.TabIndex = 2
        '
        'RightPanel
        '
        Me.RightPanel.Controls.Add(Me.CPanel)
        Me.RightPanel.Controls.Add(Me.BottomPnl)
        Me.RightPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RightPanel.Location = New System.Drawing.Point(2, 2)
        Me.RightPanel.Name = "RightPanel"
        Me.RightPanel.Size = New System.Drawing.Size(1026, 704)
        Me.RightPanel.TabIndex = 18
        '
        'CPanel
        '
        Me.CPanel.Controls.Add(Me.DGV)
        Me.CPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CPanel.Location = New System.Drawing.Point(2, 2)
        Me.CPanel.Name = "CPanel"
        Me.CPanel.Size = New System.Drawing.Size(1022, 660)
        Me.CPanel.TabIndex = 34
        '
        'DGV
        '
        Me.DGV.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.DGV.AllowUserToAddRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.LightYellow
        Me.DGV.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DGV.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DGV.BackgroundColor = System.Drawing.Color.Cornsilk
        Me.DGV.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DGV.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Sunken
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Tahoma", 8.25!)
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Brown
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGV.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.DGV.ColumnHeadersHeight = 33
        Me.DGV.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DGV.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.SNo, Me.AName, Me.Shortname, Me.Phone, Me.City, Me.Creditlimit, Me.EditItem})
        Me.DGV.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DGV.GridColor = System.Drawing.Color.SteelBlue
        Me.DGV.Location = New System.Drawing.Point(2, 2)
        Me.DGV.Name = "DGV"
        Me.DGV.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DGV.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.Azure
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Tahoma", 8.25!)
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.SteelBlue
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGV.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.DGV.RowHeadersVisible = False
        Me.DGV.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.LightCyan
        Me.DGV.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.DGV.RowTemplate.Height = 20
        Me.DGV.RowTemplate.ReadOnly = True
        Me.DGV.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGV.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGV.Size = New System.Drawing.Size(1018, 656)
        Me.DGV.TabIndex = 2
        '
        'SNo
        '
        Me.SNo.FillWeight = 7.0!
        Me.SNo.HeaderText = "SNo"
        Me.SNo.Name = "SNo"
        '
        'AName
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomLeft
        Me.AName.DefaultCellStyle = DataGridViewCellStyle5
        Me.AName.FillWeight = 30.0!
        Me.AName.HeaderText = "Name"
        Me.AName.Name = "AName"
        '
        'Shortname
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomCenter
        Me.Shortname.DefaultCellStyle = DataGridViewCellStyle6
        Me.Shortname.FillWeight = 10.0!
        Me.Shortname.HeaderText = "Code"
        Me.Shortname.Name = "Shortname"
        '
        'Phone
        '
        Me.Phone.FillWeight = 20.0!
        Me.Phone.HeaderText = "Phone"
        Me.Phone.Name = "Phone"
        '
        'City
        '
        Me.City.FillWeight = 20.0!
        Me.City.HeaderText = "City"
        Me.City.Name = "City"
        '
        'Creditlimit
        '
        Me.Creditlimit.FillWeight = 20.0!
        Me.Creditlimit.HeaderText = "Creditlimit"
        Me.Creditlimit.Name = "Creditlimit"
        '
        'EditItem
        '
        Me.EditItem.FillWeight = 10.0!
        Me.EditItem.HeaderText = "Edit"
        Me.EditItem.Name = "EditItem"
        Me.EditItem.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.EditItem.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'BottomPnl
        '
        Me.BottomPnl.Appearance.BackColor = System.Drawing.Color.Green
        Me.BottomPnl.Appearance.Options.UseBackColor = True
        Me.BottomPnl.Controls.Add(Me.PanelControl2)
        Me.BottomPnl.Controls.Add(Me.PanelControl3)
        Me.BottomPnl.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomPnl.Location = New System.Drawing.Point(2, 662)
        Me.BottomPnl.Name = "BottomPnl"
        Me.BottomPnl.Size = New System.Drawing.Size(1022, 40)
        Me.BottomPnl.TabIndex = 33
        '
        'PanelControl2
        '
        Me.PanelControl2.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PanelControl2.Appearance.Options.UseBackColor = True
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.BTNActive)
        Me.PanelControl2.Controls.Add(Me.BTNBlocked)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl2.Location = New System.Drawing.Point(72, 2)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(948, 36)
        Me.PanelControl2.TabIndex = 5
        '
        'BTNActive
        '
        Me.BTNActive.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTNActive.Appearance.Options.UseFont = True
        Me.BTNActive.AutoSize = True
        Me.BTNActive.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BTNActive.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BTNActive.Dock = System.Windows.Forms.DockStyle.Left
        Me.BTNActive.Image = CType(resources.GetObject("BTNActive.Image"), System.Drawing.Image)
        Me.BTNActive.Location = New System.Drawing.Point(0, 0)
        Me.BTNActive.LookAndFeel.SkinMaskColor = System.Drawing.Color.Green
        Me.BTNActive.LookAndFeel.SkinMaskColor2 = System.Drawing.Color.Orange
        Me.BTNActive.Name = "BTNActive"
        Me.BTNActive.Size = New System.Drawing.Size(76, 36)
        Me.BTNActive.TabIndex = 33
        Me.BTNActive.Text = "Active"
        '
        'BTNBlocked
        '
        Me.BTNBlocked.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTNBlocked.Appearance.Options.UseFont = True
        Me.BTNBlocked.AutoSize = True
        Me.BTNBlocked.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.BTNBlocked.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTNBlocked.Image = CType(resources.GetObject("BTNBlocked.Image"), System.Drawing.Image)
        Me.BTNBlocked.Location = New System.Drawing.Point(866, 0)
        Me.BTNBlocked.LookAndFeel.SkinMaskColor = System.Drawing.Color.Green
        Me.BTNBlocked.LookAndFeel.SkinMaskColor2 = System.Drawing.Color.Orange
        Me.BTNBlocked.Name = "BTNBlocked"
        Me.BTNBlocked.Size = New System.Drawing.Size(82, 36)
        Me.BTNBlocked.TabIndex = 32
        Me.BTNBlocked.Text = "Blocked"
        '
        'PanelControl3
        '
        Me.PanelControl3.Appearance.BackColor = System.Drawing.Color.OrangeRed
        Me.PanelControl3.Appearance.Options.UseBackColor = True
        Me.PanelControl3.Controls.Add(Me.Lcount)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelControl3.Location = New System.Drawing.Point(2, 2)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(70, 36)
        Me.PanelControl3.TabIndex = 2
        '
        'Lcount
        '
        Me.Lcount.Appearance.ForeColor = System.Drawing.Color.Black
        Me.Lcount.Appearance.Image = CType(resources.GetObject("Lcount.Appearance.Image"), System.Drawing.Image)
        Me.Lcount.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Lcount.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Lcount.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.Lcount.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Lcount.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Lcount.Location = New System.Drawing.Point(2, 2)
        Me.Lcount.Name = "Lcount"
        Me.Lcount.Size = New System.Drawing.Size(66, 32)
        Me.Lcount.TabIndex = 7
        Me.Lcount.Text = "ID"
        '
        'Cancel_Label
        '
        Me.Cancel_Label.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Cancel_Label.Location = New System.Drawing.Point(982, 664)
        Me.Cancel_Label.Name = "Cancel_Label"
        Me.Cancel_Label.Size = New System.Drawing.Size(32, 13)
        Me.Cancel_Label.TabIndex = 17
        Me.Cancel_Label.Text = "Cancel"
        Me.Cancel_Label.Visible = False
        '
        'Grid_Save_Template
        '
        Me.Grid_Save_Template.Name = "Grid_Save_Template"
        Me.Grid_Save_Template.Size = New System.Drawing.Size(180, 22)
        Me.Grid_Save_Template.Text = "Grid_Save_Template"
        '
        'ComboBox1
        '
        Me.ComboBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(108, 3)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(208, 24)
        Me.ComboBox1.TabIndex = 16
        '
        'Label1
        '
        Me.Label1.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(2, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(81, 16)
        Me.Label1.TabIndex = 15
        Me.Label1.Text = "Benefit Name"
        '
        'ComboBox2
        '
        Me.ComboBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Location = New System.Drawing.Point(108, 3)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(208, 24)
        Me.ComboBox2.TabIndex = 16
        '
        'Label2
        '
        Me.Label2.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(2, 7)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(51, 16)
        Me.Label2.TabIndex = 15
        Me.Label2.Text = "Location"
        '
        'DataGridViewTextBoxColumn1
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomLeft
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridViewTextBoxColumn1.FillWeight = 150.0!
        Me.DataGridViewTextBoxColumn1.HeaderText = "UNIT"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 150
        '
        'DataGridViewTextBoxColumn2
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle8
        Me.DataGridViewTextBoxColumn2.HeaderText = "QTY"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn2.Width = 50
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "BASEUNIT"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "UNITQTY"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.Width = 60
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "PRATE"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.Width = 50
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "MAR%"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.Width = 50
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.HeaderText = "MAR(RS)"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.Width = 50
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = "DISC"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.Width = 50
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.HeaderText = "SRATE"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.Width = 50
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.HeaderText = "MRP"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.Width = 50
        '
        'frmMastercustomer
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1030, 748)
        Me.Controls.Add(Me.CenterPanel)
        Me.Controls.Add(Me.TopPanel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "frmMastercustomer"
        Me.RightToLeftLayout = True
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "TABLES"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.TopPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TopPanel.ResumeLayout(False)
        CType(Me.Panel5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        CType(Me.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        CType(Me.CenterPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CenterPanel.ResumeLayout(False)
        Me.CenterPanel.PerformLayout()
        CType(Me.RightPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RightPanel.ResumeLayout(False)
        CType(Me.CPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CPanel.ResumeLayout(False)
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BottomPnl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BottomPnl.ResumeLayout(False)
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.PanelControl2.PerformLayout()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TopPanel As DevExpress.XtraEditors.PanelControl
    Friend WithEvents CenterPanel As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Cancel_Label As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RightPanel As DevExpress.XtraEditors.PanelControl
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents Grid_Save_Template As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Panel5 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents MPID As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MPGroup As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BTN_Searchproduct As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BTN_Refresh As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BTN_AutoCorrectPendingBill As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BTN_Newaccount As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MPName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CPanel As DevExpress.XtraEditors.PanelControl
    Private WithEvents DGV As MyDataGridView
    Friend WithEvents SNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Shortname As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Phone As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents City As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Creditlimit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EditItem As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents BottomPnl As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BTNBlocked As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Lcount As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BTNActive As DevExpress.XtraEditors.SimpleButton
End Class
