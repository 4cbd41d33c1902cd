<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Master_Products_Inventory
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
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Master_Products_Inventory))
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Grid_Save_Template = New System.Windows.Forms.ToolStripMenuItem()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Label1 = New DevExpress.XtraEditors.LabelControl()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.Label2 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.MPName = New DevExpress.XtraEditors.LabelControl()
        Me.BTN_Refresh = New DevExpress.XtraEditors.SimpleButton()
        Me.BTNSearch_Group = New DevExpress.XtraEditors.SimpleButton()
        Me.BTN_Searchproduct = New DevExpress.XtraEditors.SimpleButton()
        Me.BTN_Newproduct = New DevExpress.XtraEditors.SimpleButton()
        Me.MPGroup = New DevExpress.XtraEditors.SimpleButton()
        Me.MPID = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.BTN_Bulk_Batchupdate = New DevExpress.XtraEditors.SimpleButton()
        Me.BTNBulk_Update = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.SimpleButton3 = New DevExpress.XtraEditors.SimpleButton()
        Me.BTNSearch_Batch = New DevExpress.XtraEditors.SimpleButton()
        Me.BTN_Repair_Profit = New DevExpress.XtraEditors.SimpleButton()
        Me.BTN_Repair_ProductStock = New DevExpress.XtraEditors.SimpleButton()
        Me.BTN_Location = New DevExpress.XtraEditors.SimpleButton()
        Me.BTN_Unit = New DevExpress.XtraEditors.SimpleButton()
        Me.BTN_Tax = New DevExpress.XtraEditors.SimpleButton()
        Me.BPanel = New DevExpress.XtraEditors.PanelControl()
        Me.DGV = New LanvaTec.MyDataGridView()
        Me.Sno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Groupname = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Product = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Barcode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Shortname = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Tax = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SalesRate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PurchaseRate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MRP = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Stock = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Nosil = New System.Windows.Forms.DataGridViewButtonColumn()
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
        Me.ContextMenuStrip1.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.BPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BPanel.SuspendLayout()
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Grid_Save_Template})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(180, 26)
        '
        'Grid_Save_Template
        '
        Me.Grid_Save_Template.Name = "Grid_Save_Template"
        Me.Grid_Save_Template.Size = New System.Drawing.Size(179, 22)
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
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.MPName)
        Me.PanelControl1.Controls.Add(Me.BTN_Refresh)
        Me.PanelControl1.Controls.Add(Me.BTNSearch_Group)
        Me.PanelControl1.Controls.Add(Me.BTN_Searchproduct)
        Me.PanelControl1.Controls.Add(Me.BTN_Newproduct)
        Me.PanelControl1.Controls.Add(Me.MPGroup)
        Me.PanelControl1.Controls.Add(Me.MPID)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1030, 34)
        Me.PanelControl1.TabIndex = 5
        '
        'MPName
        '
        Me.MPName.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MPName.Appearance.ForeColor = System.Drawing.Color.Black
        Me.MPName.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.MPName.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.MPName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MPName.Location = New System.Drawing.Point(299, 0)
        Me.MPName.Name = "MPName"
        Me.MPName.Size = New System.Drawing.Size(563, 34)
        Me.MPName.TabIndex = 38
        Me.MPName.Text = "PRODUCT NAME"
        '
        'BTN_Refresh
        '
        Me.BTN_Refresh.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Refresh.Appearance.Options.UseFont = True
        Me.BTN_Refresh.AutoSize = True
        Me.BTN_Refresh.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.BTN_Refresh.Dock = System.Windows.Forms.DockStyle.Left
        Me.BTN_Refresh.Image = CType(resources.GetObject("BTN_Refresh.Image"), System.Drawing.Image)
        Me.BTN_Refresh.Location = New System.Drawing.Point(215, 0)
        Me.BTN_Refresh.LookAndFeel.SkinMaskColor = System.Drawing.Color.Green
        Me.BTN_Refresh.LookAndFeel.SkinMaskColor2 = System.Drawing.Color.Orange
        Me.BTN_Refresh.Name = "BTN_Refresh"
        Me.BTN_Refresh.Size = New System.Drawing.Size(84, 34)
        Me.BTN_Refresh.TabIndex = 37
        Me.BTN_Refresh.Text = "Refresh"
        '
        'BTNSearch_Group
        '
        Me.BTNSearch_Group.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTNSearch_Group.Appearance.Options.UseFont = True
        Me.BTNSearch_Group.Appearance.Options.UseTextOptions = True
        Me.BTNSearch_Group.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTNSearch_Group.AutoSize = True
        Me.BTNSearch_Group.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.BTNSearch_Group.Dock = System.Windows.Forms.DockStyle.Left
        Me.BTNSearch_Group.Image = CType(resources.GetObject("BTNSearch_Group.Image"), System.Drawing.Image)
        Me.BTNSearch_Group.Location = New System.Drawing.Point(115, 0)
        Me.BTNSearch_Group.LookAndFeel.SkinMaskColor = System.Drawing.Color.Green
        Me.BTNSearch_Group.LookAndFeel.SkinMaskColor2 = System.Drawing.Color.Orange
        Me.BTNSearch_Group.Name = "BTNSearch_Group"
        Me.BTNSearch_Group.Size = New System.Drawing.Size(100, 34)
        Me.BTNSearch_Group.TabIndex = 36
        Me.BTNSearch_Group.Text = "Searc(H)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Group Item"
        '
        'BTN_Searchproduct
        '
        Me.BTN_Searchproduct.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Searchproduct.Appearance.Options.UseFont = True
        Me.BTN_Searchproduct.Appearance.Options.UseTextOptions = True
        Me.BTN_Searchproduct.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTN_Searchproduct.AutoSize = True
        Me.BTN_Searchproduct.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.BTN_Searchproduct.Dock = System.Windows.Forms.DockStyle.Left
        Me.BTN_Searchproduct.Image = CType(resources.GetObject("BTN_Searchproduct.Image"), System.Drawing.Image)
        Me.BTN_Searchproduct.Location = New System.Drawing.Point(28, 0)
        Me.BTN_Searchproduct.LookAndFeel.SkinMaskColor = System.Drawing.Color.Green
        Me.BTN_Searchproduct.LookAndFeel.SkinMaskColor2 = System.Drawing.Color.Orange
        Me.BTN_Searchproduct.Name = "BTN_Searchproduct"
        Me.BTN_Searchproduct.Size = New System.Drawing.Size(87, 34)
        Me.BTN_Searchproduct.TabIndex = 20
        Me.BTN_Searchproduct.Text = "(S)earch" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Product"
        '
        'BTN_Newproduct
        '
        Me.BTN_Newproduct.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Newproduct.Appearance.Options.UseFont = True
        Me.BTN_Newproduct.Appearance.Options.UseTextOptions = True
        Me.BTN_Newproduct.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTN_Newproduct.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.BTN_Newproduct.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_Newproduct.Image = CType(resources.GetObject("BTN_Newproduct.Image"), System.Drawing.Image)
        Me.BTN_Newproduct.Location = New System.Drawing.Point(862, 0)
        Me.BTN_Newproduct.LookAndFeel.SkinMaskColor = System.Drawing.Color.Green
        Me.BTN_Newproduct.LookAndFeel.SkinMaskColor2 = System.Drawing.Color.Orange
        Me.BTN_Newproduct.Name = "BTN_Newproduct"
        Me.BTN_Newproduct.Size = New System.Drawing.Size(83, 34)
        Me.BTN_Newproduct.TabIndex = 18
        Me.BTN_Newproduct.Text = "(N)ew " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Product"
        '
        'MPGroup
        '
        Me.MPGroup.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MPGroup.Appearance.Options.UseFont = True
        Me.MPGroup.Appearance.Options.UseTextOptions = True
        Me.MPGroup.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.MPGroup.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.MPGroup.Dock = System.Windows.Forms.DockStyle.Right
        Me.MPGroup.Image = CType(resources.GetObject("MPGroup.Image"), System.Drawing.Image)
        Me.MPGroup.Location = New System.Drawing.Point(945, 0)
        Me.MPGroup.LookAndFeel.SkinMaskColor = System.Drawing.Color.Brown
        Me.MPGroup.LookAndFeel.SkinMaskColor2 = System.Drawing.Color.Orange
        Me.MPGroup.Name = "MPGroup"
        Me.MPGroup.Size = New System.Drawing.Size(85, 34)
        Me.MPGroup.TabIndex = 17
        Me.MPGroup.Text = "New" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(G)roup"
        '
        'MPID
        '
        Me.MPID.Appearance.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MPID.Appearance.ForeColor = System.Drawing.Color.Silver
        Me.MPID.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.MPID.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.MPID.Dock = System.Windows.Forms.DockStyle.Left
        Me.MPID.Location = New System.Drawing.Point(0, 0)
        Me.MPID.Name = "MPID"
        Me.MPID.Size = New System.Drawing.Size(28, 33)
        Me.MPID.TabIndex = 15
        Me.MPID.Text = "ID"
        '
        'PanelControl2
        '
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.BTN_Bulk_Batchupdate)
        Me.PanelControl2.Controls.Add(Me.BTNBulk_Update)
        Me.PanelControl2.Controls.Add(Me.LabelControl1)
        Me.PanelControl2.Controls.Add(Me.SimpleButton3)
        Me.PanelControl2.Controls.Add(Me.BTNSearch_Batch)
        Me.PanelControl2.Controls.Add(Me.BTN_Repair_Profit)
        Me.PanelControl2.Controls.Add(Me.BTN_Repair_ProductStock)
        Me.PanelControl2.Controls.Add(Me.BTN_Location)
        Me.PanelControl2.Controls.Add(Me.BTN_Unit)
        Me.PanelControl2.Controls.Add(Me.BTN_Tax)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl2.Location = New System.Drawing.Point(0, 714)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(1030, 34)
        Me.PanelControl2.TabIndex = 7
        '
        'BTN_Bulk_Batchupdate
        '
        Me.BTN_Bulk_Batchupdate.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Bulk_Batchupdate.Appearance.Options.UseFont = True
        Me.BTN_Bulk_Batchupdate.Appearance.Options.UseTextOptions = True
        Me.BTN_Bulk_Batchupdate.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTN_Bulk_Batchupdate.AutoSize = True
        Me.BTN_Bulk_Batchupdate.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.BTN_Bulk_Batchupdate.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_Bulk_Batchupdate.Image = CType(resources.GetObject("BTN_Bulk_Batchupdate.Image"), System.Drawing.Image)
        Me.BTN_Bulk_Batchupdate.Location = New System.Drawing.Point(371, 0)
        Me.BTN_Bulk_Batchupdate.LookAndFeel.SkinMaskColor = System.Drawing.Color.Brown
        Me.BTN_Bulk_Batchupdate.LookAndFeel.SkinMaskColor2 = System.Drawing.Color.Orange
        Me.BTN_Bulk_Batchupdate.Name = "BTN_Bulk_Batchupdate"
        Me.BTN_Bulk_Batchupdate.Size = New System.Drawing.Size(111, 34)
        Me.BTN_Bulk_Batchupdate.TabIndex = 49
        Me.BTN_Bulk_Batchupdate.Text = "Bulk" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Batch Update"
        '
        'BTNBulk_Update
        '
        Me.BTNBulk_Update.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTNBulk_Update.Appearance.Options.UseFont = True
        Me.BTNBulk_Update.Appearance.Options.UseTextOptions = True
        Me.BTNBulk_Update.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTNBulk_Update.AutoSize = True
        Me.BTNBulk_Update.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.BTNBulk_Update.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTNBulk_Update.Image = CType(resources.GetObject("BTNBulk_Update.Image"), System.Drawing.Image)
        Me.BTNBulk_Update.Location = New System.Drawing.Point(482, 0)
        Me.BTNBulk_Update.LookAndFeel.SkinMaskColor = System.Drawing.Color.Brown
        Me.BTNBulk_Update.LookAndFeel.SkinMaskColor2 = System.Drawing.Color.Orange
        Me.BTNBulk_Update.Name = "BTNBulk_Update"
        Me.BTNBulk_Update.Size = New System.Drawing.Size(107, 34)
        Me.BTNBulk_Update.TabIndex = 48
        Me.BTNBulk_Update.Text = "Bulk" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Rate Update"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LabelControl1.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelControl1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl1.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl1.Location = New System.Drawing.Point(193, 0)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(15, 33)
        Me.LabelControl1.TabIndex = 47
        Me.LabelControl1.Text = "0"
        '
        'SimpleButton3
        '
        Me.SimpleButton3.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton3.Appearance.Options.UseFont = True
        Me.SimpleButton3.Appearance.Options.UseTextOptions = True
        Me.SimpleButton3.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.SimpleButton3.AutoSize = True
        Me.SimpleButton3.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.SimpleButton3.Dock = System.Windows.Forms.DockStyle.Left
        Me.SimpleButton3.Image = CType(resources.GetObject("SimpleButton3.Image"), System.Drawing.Image)
        Me.SimpleButton3.Location = New System.Drawing.Point(116, 0)
        Me.SimpleButton3.LookAndFeel.SkinMaskColor = System.Drawing.Color.Green
        Me.SimpleButton3.LookAndFeel.SkinMaskColor2 = System.Drawing.Color.Orange
        Me.SimpleButton3.Name = "SimpleButton3"
        Me.SimpleButton3.Size = New System.Drawing.Size(77, 34)
        Me.SimpleButton3.TabIndex = 46
        Me.SimpleButton3.Text = "Total " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Items:"
        '
        'BTNSearch_Batch
        '
        Me.BTNSearch_Batch.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTNSearch_Batch.Appearance.Options.UseFont = True
        Me.BTNSearch_Batch.Appearance.Options.UseTextOptions = True
        Me.BTNSearch_Batch.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTNSearch_Batch.AutoSize = True
        Me.BTNSearch_Batch.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.BTNSearch_Batch.Dock = System.Windows.Forms.DockStyle.Left
        Me.BTNSearch_Batch.Image = CType(resources.GetObject("BTNSearch_Batch.Image"), System.Drawing.Image)
        Me.BTNSearch_Batch.Location = New System.Drawing.Point(0, 0)
        Me.BTNSearch_Batch.LookAndFeel.SkinMaskColor = System.Drawing.Color.Green
        Me.BTNSearch_Batch.LookAndFeel.SkinMaskColor2 = System.Drawing.Color.Orange
        Me.BTNSearch_Batch.Name = "BTNSearch_Batch"
        Me.BTNSearch_Batch.Size = New System.Drawing.Size(116, 34)
        Me.BTNSearch_Batch.TabIndex = 42
        Me.BTNSearch_Batch.Text = "Search" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Batch/Barcode"
        Me.BTNSearch_Batch.Visible = False
        '
        'BTN_Repair_Profit
        '
        Me.BTN_Repair_Profit.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Repair_Profit.Appearance.Options.UseFont = True
        Me.BTN_Repair_Profit.Appearance.Options.UseTextOptions = True
        Me.BTN_Repair_Profit.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTN_Repair_Profit.AutoSize = True
        Me.BTN_Repair_Profit.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.BTN_Repair_Profit.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_Repair_Profit.Image = CType(resources.GetObject("BTN_Repair_Profit.Image"), System.Drawing.Image)
        Me.BTN_Repair_Profit.Location = New System.Drawing.Point(589, 0)
        Me.BTN_Repair_Profit.LookAndFeel.SkinMaskColor = System.Drawing.Color.Brown
        Me.BTN_Repair_Profit.LookAndFeel.SkinMaskColor2 = System.Drawing.Color.Orange
        Me.BTN_Repair_Profit.Name = "BTN_Repair_Profit"
        Me.BTN_Repair_Profit.Size = New System.Drawing.Size(112, 34)
        Me.BTN_Repair_Profit.TabIndex = 41
        Me.BTN_Repair_Profit.Text = "Repair " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Product Profit"
        Me.BTN_Repair_Profit.Visible = False
        '
        'BTN_Repair_ProductStock
        '
        Me.BTN_Repair_ProductStock.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Repair_ProductStock.Appearance.Options.UseFont = True
        Me.BTN_Repair_ProductStock.Appearance.Options.UseTextOptions = True
        Me.BTN_Repair_ProductStock.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTN_Repair_ProductStock.AutoSize = True
        Me.BTN_Repair_ProductStock.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.BTN_Repair_ProductStock.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_Repair_ProductStock.Image = CType(resources.GetObject("BTN_Repair_ProductStock.Image"), System.Drawing.Image)
        Me.BTN_Repair_ProductStock.Location = New System.Drawing.Point(701, 0)
        Me.BTN_Repair_ProductStock.LookAndFeel.SkinMaskColor = System.Drawing.Color.Brown
        Me.BTN_Repair_ProductStock.LookAndFeel.SkinMaskColor2 = System.Drawing.Color.Orange
        Me.BTN_Repair_ProductStock.Name = "BTN_Repair_ProductStock"
        Me.BTN_Repair_ProductStock.Size = New System.Drawing.Size(112, 34)
        Me.BTN_Repair_ProductStock.TabIndex = 38
        Me.BTN_Repair_ProductStock.Text = "Repair " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Product Stock"
        '
        'BTN_Location
        '
        Me.BTN_Location.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Location.Appearance.Options.UseFont = True
        Me.BTN_Location.AutoSize = True
        Me.BTN_Location.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.BTN_Location.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_Location.Image = CType(resources.GetObject("BTN_Location.Image"), System.Drawing.Image)
        Me.BTN_Location.Location = New System.Drawing.Point(813, 0)
        Me.BTN_Location.LookAndFeel.SkinMaskColor = System.Drawing.Color.Brown
        Me.BTN_Location.LookAndFeel.SkinMaskColor2 = System.Drawing.Color.Orange
        Me.BTN_Location.Name = "BTN_Location"
        Me.BTN_Location.Size = New System.Drawing.Size(86, 34)
        Me.BTN_Location.TabIndex = 37
        Me.BTN_Location.Text = "Location"
        '
        'BTN_Unit
        '
        Me.BTN_Unit.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Unit.Appearance.Options.UseFont = True
        Me.BTN_Unit.AutoSize = True
        Me.BTN_Unit.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.BTN_Unit.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_Unit.Image = CType(resources.GetObject("BTN_Unit.Image"), System.Drawing.Image)
        Me.BTN_Unit.Location = New System.Drawing.Point(899, 0)
        Me.BTN_Unit.LookAndFeel.SkinMaskColor = System.Drawing.Color.Green
        Me.BTN_Unit.LookAndFeel.SkinMaskColor2 = System.Drawing.Color.Orange
        Me.BTN_Unit.Name = "BTN_Unit"
        Me.BTN_Unit.Size = New System.Drawing.Size(65, 34)
        Me.BTN_Unit.TabIndex = 36
        Me.BTN_Unit.Text = "Unit"
        '
        'BTN_Tax
        '
        Me.BTN_Tax.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Tax.Appearance.Options.UseFont = True
        Me.BTN_Tax.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.BTN_Tax.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_Tax.Image = CType(resources.GetObject("BTN_Tax.Image"), System.Drawing.Image)
        Me.BTN_Tax.Location = New System.Drawing.Point(964, 0)
        Me.BTN_Tax.LookAndFeel.SkinMaskColor = System.Drawing.Color.Brown
        Me.BTN_Tax.LookAndFeel.SkinMaskColor2 = System.Drawing.Color.Orange
        Me.BTN_Tax.Name = "BTN_Tax"
        Me.BTN_Tax.Size = New System.Drawing.Size(66, 34)
        Me.BTN_Tax.TabIndex = 35
        Me.BTN_Tax.Text = "Tax"
        Me.BTN_Tax.Visible = False
        '
        'BPanel
        '
        Me.BPanel.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BPanel.Controls.Add(Me.DGV)
        Me.BPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BPanel.Location = New System.Drawing.Point(0, 34)
        Me.BPanel.Name = "BPanel"
        Me.BPanel.Size = New System.Drawing.Size(1030, 680)
        Me.BPanel.TabIndex = 8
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
        Me.DGV.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Sno, Me.Groupname, Me.Product, Me.Barcode, Me.Shortname, Me.Tax, Me.SalesRate, Me.PurchaseRate, Me.MRP, Me.Stock, Me.Nosil})
        Me.DGV.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DGV.GridColor = System.Drawing.Color.SteelBlue
        Me.DGV.Location = New System.Drawing.Point(0, 0)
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
        DataGridViewCellStyle15.BackColor = System.Drawing.Color.LightCyan
        Me.DGV.RowsDefaultCellStyle = DataGridViewCellStyle15
        Me.DGV.RowTemplate.Height = 20
        Me.DGV.RowTemplate.ReadOnly = True
        Me.DGV.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGV.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGV.Size = New System.Drawing.Size(1030, 680)
        Me.DGV.TabIndex = 4
        '
        'Sno
        '
        Me.Sno.FillWeight = 5.0!
        Me.Sno.HeaderText = "Sno"
        Me.Sno.Name = "Sno"
        '
        'Groupname
        '
        Me.Groupname.FillWeight = 15.0!
        Me.Groupname.HeaderText = "Group"
        Me.Groupname.Name = "Groupname"
        '
        'Product
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomLeft
        Me.Product.DefaultCellStyle = DataGridViewCellStyle4
        Me.Product.FillWeight = 30.0!
        Me.Product.HeaderText = "RS No"
        Me.Product.Name = "Product"
        '
        'Barcode
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomCenter
        Me.Barcode.DefaultCellStyle = DataGridViewCellStyle5
        Me.Barcode.FillWeight = 10.0!
        Me.Barcode.HeaderText = "Material No"
        Me.Barcode.Name = "Barcode"
        '
        'Shortname
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomLeft
        Me.Shortname.DefaultCellStyle = DataGridViewCellStyle6
        Me.Shortname.FillWeight = 10.0!
        Me.Shortname.HeaderText = "Partno"
        Me.Shortname.Name = "Shortname"
        '
        'Tax
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        Me.Tax.DefaultCellStyle = DataGridViewCellStyle7
        Me.Tax.FillWeight = 10.0!
        Me.Tax.HeaderText = "MFR"
        Me.Tax.Name = "Tax"
        '
        'SalesRate
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        Me.SalesRate.DefaultCellStyle = DataGridViewCellStyle8
        Me.SalesRate.FillWeight = 15.0!
        Me.SalesRate.HeaderText = "Sales Rate"
        Me.SalesRate.Name = "SalesRate"
        '
        'PurchaseRate
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        Me.PurchaseRate.DefaultCellStyle = DataGridViewCellStyle9
        Me.PurchaseRate.FillWeight = 15.0!
        Me.PurchaseRate.HeaderText = "Purchase Rate"
        Me.PurchaseRate.Name = "PurchaseRate"
        '
        'MRP
        '
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        Me.MRP.DefaultCellStyle = DataGridViewCellStyle10
        Me.MRP.FillWeight = 10.0!
        Me.MRP.HeaderText = "Stock No"
        Me.MRP.Name = "MRP"
        '
        'Stock
        '
        Me.Stock.FillWeight = 10.0!
        Me.Stock.HeaderText = "Stock"
        Me.Stock.Name = "Stock"
        '
        'Nosil
        '
        Me.Nosil.FillWeight = 10.0!
        Me.Nosil.HeaderText = "Edit"
        Me.Nosil.Name = "Nosil"
        Me.Nosil.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Nosil.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'DataGridViewTextBoxColumn1
        '
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomLeft
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle11
        Me.DataGridViewTextBoxColumn1.FillWeight = 150.0!
        Me.DataGridViewTextBoxColumn1.HeaderText = "UNIT"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 150
        '
        'DataGridViewTextBoxColumn2
        '
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle12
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
        'Master_Products_Inventory
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1030, 748)
        Me.Controls.Add(Me.BPanel)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.PanelControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "Master_Products_Inventory"
        Me.RightToLeftLayout = True
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "MASTER PRODUCT"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ContextMenuStrip1.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.PanelControl2.PerformLayout()
        CType(Me.BPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BPanel.ResumeLayout(False)
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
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
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents MPID As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BTN_Newproduct As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents MPGroup As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BTN_Searchproduct As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BTNSearch_Group As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents MPName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BTN_Refresh As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BTN_Repair_Profit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BTN_Repair_ProductStock As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BTN_Location As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BTN_Unit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BTN_Tax As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BPanel As DevExpress.XtraEditors.PanelControl
    Private WithEvents DGV As LanvaTec.MyDataGridView
    Friend WithEvents BTNSearch_Batch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BTNBulk_Update As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SimpleButton3 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BTN_Bulk_Batchupdate As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Sno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Groupname As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Product As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Barcode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Shortname As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Tax As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SalesRate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PurchaseRate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MRP As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Stock As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Nosil As System.Windows.Forms.DataGridViewButtonColumn
End Class
