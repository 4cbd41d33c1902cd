Partial Class Master_Productions_back
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle33 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle34 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle35 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle36 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle37 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle38 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle39 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle40 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle41 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle42 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle43 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle44 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle45 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle46 As System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Master_Productions_back))
        DataGridViewCellStyle46 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle2 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle16 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle17 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle3 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle4 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle5 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle6 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle7 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle8 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle9 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle10 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle11 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle13 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle14 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle15 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle18 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle19 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle40 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle41 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle20 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle21 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle22 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle24 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle25 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle26 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle27 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle28 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle29 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle30 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle31 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle32 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle33 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle35 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle36 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle37 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle38 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle39 = New System.Windows.Forms.DataGridViewCellStyle()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TableLayoutPanel8 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel9 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel17 = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.CMsOPtion = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.BTNBarcodePrint = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.EditProduct = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditBatch = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.TEMPLATEToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ProductWidthToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GridAdjustmentToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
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
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NoEnterColumn1 = New LanvaTec.NoEnterColumn()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.lstatus = New DevExpress.XtraEditors.LabelControl()
        Me.BTNEdit = New DevExpress.XtraEditors.LabelControl()
        Me.BTNSave = New DevExpress.XtraEditors.LabelControl()
        Me.BTNPrint = New DevExpress.XtraEditors.LabelControl()
        Me.BTNSearch = New DevExpress.XtraEditors.LabelControl()
        Me.BTNDelete = New DevExpress.XtraEditors.LabelControl()
        Me.BTNNew = New DevExpress.XtraEditors.LabelControl()
        Me.BTNCANCEL = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        Me.LMessage = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Label()
        Me.TInvoice = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Label()
        Me.RawAmount = New System.Windows.Forms.Label()
        Me.Button3 = New System.Windows.Forms.Label()
        Me.ProAmount = New System.Windows.Forms.Label()
        Me.TDate = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.pnl_LEFT = New DevExpress.XtraEditors.PanelControl()
        Me.RGrid = New LanvaTec.MyDataGridView()
        Me.RCompany = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RBarcode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RProduct = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RBatchNO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RUnit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RDESCRIPTION = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RPACKAGE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RQuantity = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RUnitQty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RPurchaseRate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RLOCATION = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RBALANCEQTY = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RSalesRate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RNetAmount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.TopPanel = New System.Windows.Forms.Panel()
        Me.PGrid = New LanvaTec.MyDataGridView()
        Me.PCompany = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PBarcode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PProduct = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PBatchNO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PUnit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PQuantity = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PUnitQty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PPurchaseRate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PLOCATION = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PBALANCEQTY = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PNetAmount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PSalesRate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PMRPRate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PPackageName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PDescription = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PMFDDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PExpiryDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PSalesIncluded = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BWeight = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PVariance = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TableLayoutPanel5.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.CMsOPtion.SuspendLayout()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        CType(Me.pnl_LEFT, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnl_LEFT.SuspendLayout()
        CType(Me.RGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.PGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 2
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(200, 100)
        Me.TableLayoutPanel2.TabIndex = 0
        '
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.ColumnCount = 2
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 44.4!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 55.6!))
        Me.TableLayoutPanel5.Controls.Add(Me.TextBox1, 1, 0)
        Me.TableLayoutPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel5.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.RowCount = 1
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel5.Size = New System.Drawing.Size(200, 100)
        Me.TableLayoutPanel5.TabIndex = 0
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(91, 3)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(106, 22)
        Me.TextBox1.TabIndex = 22
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox2.Location = New System.Drawing.Point(3, 3)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(107, 22)
        Me.TextBox2.TabIndex = 21
        '
        'TableLayoutPanel8
        '
        Me.TableLayoutPanel8.ColumnCount = 2
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 44.4!))
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel8.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel8.Name = "TableLayoutPanel8"
        Me.TableLayoutPanel8.RowCount = 1
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel8.Size = New System.Drawing.Size(200, 100)
        Me.TableLayoutPanel8.TabIndex = 0
        '
        'TableLayoutPanel9
        '
        Me.TableLayoutPanel9.ColumnCount = 2
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 44.4!))
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel9.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel9.Name = "TableLayoutPanel9"
        Me.TableLayoutPanel9.RowCount = 1
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel9.Size = New System.Drawing.Size(200, 100)
        Me.TableLayoutPanel9.TabIndex = 0
        '
        'Panel17
        '
        Me.Panel17.Location = New System.Drawing.Point(0, 0)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(200, 100)
        Me.Panel17.TabIndex = 0
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 2
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 35.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 65.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.Label16, 0, 0)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 1
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(200, 100)
        Me.TableLayoutPanel3.TabIndex = 0
        '
        'Label16
        '
        Me.Label16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label16.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.White
        Me.Label16.Location = New System.Drawing.Point(3, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(64, 100)
        Me.Label16.TabIndex = 38
        Me.Label16.Text = "F_Qty"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBox3
        '
        Me.TextBox3.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox3.Location = New System.Drawing.Point(71, 3)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(121, 22)
        Me.TextBox3.TabIndex = 10
        Me.TextBox3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CMsOPtion
        '
        Me.CMsOPtion.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BTNBarcodePrint, Me.ToolStripSeparator1, Me.EditProduct, Me.EditBatch, Me.ToolStripSeparator4, Me.ToolStripMenuItem1, Me.ToolStripSeparator2, Me.TEMPLATEToolStripMenuItem, Me.ToolStripSeparator3, Me.ProductWidthToolStripMenuItem, Me.GridAdjustmentToolStripMenuItem})
        Me.CMsOPtion.Name = "Goto_CMS"
        Me.CMsOPtion.Size = New System.Drawing.Size(162, 182)
        '
        'BTNBarcodePrint
        '
        Me.BTNBarcodePrint.Name = "BTNBarcodePrint"
        Me.BTNBarcodePrint.Size = New System.Drawing.Size(161, 22)
        Me.BTNBarcodePrint.Text = "Barcode Print"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(158, 6)
        '
        'EditProduct
        '
        Me.EditProduct.Name = "EditProduct"
        Me.EditProduct.Size = New System.Drawing.Size(161, 22)
        Me.EditProduct.Text = "Edit Product"
        '
        'EditBatch
        '
        Me.EditBatch.Name = "EditBatch"
        Me.EditBatch.Size = New System.Drawing.Size(161, 22)
        Me.EditBatch.Text = "Edit Batch"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(158, 6)
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(161, 22)
        Me.ToolStripMenuItem1.Text = "DELETE"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(158, 6)
        '
        'TEMPLATEToolStripMenuItem
        '
        Me.TEMPLATEToolStripMenuItem.Name = "TEMPLATEToolStripMenuItem"
        Me.TEMPLATEToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.TEMPLATEToolStripMenuItem.Text = "TEMPLATE"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(158, 6)
        '
        'ProductWidthToolStripMenuItem
        '
        Me.ProductWidthToolStripMenuItem.Name = "ProductWidthToolStripMenuItem"
        Me.ProductWidthToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.ProductWidthToolStripMenuItem.Text = "Product Width"
        '
        'GridAdjustmentToolStripMenuItem
        '
        Me.GridAdjustmentToolStripMenuItem.Name = "GridAdjustmentToolStripMenuItem"
        Me.GridAdjustmentToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.GridAdjustmentToolStripMenuItem.Text = "Grid Adjustment"
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "ID"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.Visible = False
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "Com"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn2.Visible = False
        Me.DataGridViewTextBoxColumn2.Width = 70
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "Product"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.Width = 128
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "Package"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.Width = 55
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "Discount"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.Width = 53
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "Batch"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.Width = 60
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.HeaderText = "Expiry"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.Width = 47
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = "MRP"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.Width = 60
        '
        'DataGridViewTextBoxColumn9
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridViewTextBoxColumn9.HeaderText = "Rate"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.Width = 60
        '
        'DataGridViewTextBoxColumn10
        '
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        Me.DataGridViewTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle12
        Me.DataGridViewTextBoxColumn10.HeaderText = "Qty"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.Width = 50
        '
        'DataGridViewTextBoxColumn11
        '
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        Me.DataGridViewTextBoxColumn11.DefaultCellStyle = DataGridViewCellStyle23
        Me.DataGridViewTextBoxColumn11.HeaderText = "Free"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.Width = 40
        '
        'DataGridViewTextBoxColumn12
        '
        DataGridViewCellStyle34.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        Me.DataGridViewTextBoxColumn12.DefaultCellStyle = DataGridViewCellStyle34
        Me.DataGridViewTextBoxColumn12.HeaderText = "Tax"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.Width = 45
        '
        'DataGridViewTextBoxColumn13
        '
        DataGridViewCellStyle42.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        Me.DataGridViewTextBoxColumn13.DefaultCellStyle = DataGridViewCellStyle42
        Me.DataGridViewTextBoxColumn13.HeaderText = "NetAmount"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.Width = 75
        '
        'DataGridViewTextBoxColumn14
        '
        DataGridViewCellStyle43.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        Me.DataGridViewTextBoxColumn14.DefaultCellStyle = DataGridViewCellStyle43
        Me.DataGridViewTextBoxColumn14.HeaderText = "NetAmount"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.Width = 120
        '
        'DataGridViewTextBoxColumn15
        '
        DataGridViewCellStyle44.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        Me.DataGridViewTextBoxColumn15.DefaultCellStyle = DataGridViewCellStyle44
        Me.DataGridViewTextBoxColumn15.HeaderText = "NetAmount"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.Width = 120
        '
        'DataGridViewTextBoxColumn16
        '
        DataGridViewCellStyle45.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        Me.DataGridViewTextBoxColumn16.DefaultCellStyle = DataGridViewCellStyle45
        Me.DataGridViewTextBoxColumn16.HeaderText = "NETAMOUNT"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.Width = 120
        '
        'NoEnterColumn1
        '
        Me.NoEnterColumn1.HeaderText = "Product"
        Me.NoEnterColumn1.Name = "NoEnterColumn1"
        Me.NoEnterColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.NoEnterColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.NoEnterColumn1.Width = 160
        '
        'PanelControl3
        '
        Me.PanelControl3.Controls.Add(Me.lstatus)
        Me.PanelControl3.Controls.Add(Me.BTNEdit)
        Me.PanelControl3.Controls.Add(Me.BTNSave)
        Me.PanelControl3.Controls.Add(Me.BTNPrint)
        Me.PanelControl3.Controls.Add(Me.BTNSearch)
        Me.PanelControl3.Controls.Add(Me.BTNDelete)
        Me.PanelControl3.Controls.Add(Me.BTNNew)
        Me.PanelControl3.Controls.Add(Me.BTNCANCEL)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl3.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Padding = New System.Windows.Forms.Padding(5)
        Me.PanelControl3.Size = New System.Drawing.Size(1109, 64)
        Me.PanelControl3.TabIndex = 157
        '
        'lstatus
        '
        Me.lstatus.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lstatus.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstatus.Appearance.ForeColor = System.Drawing.Color.Brown
        Me.lstatus.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lstatus.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.lstatus.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lstatus.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstatus.Location = New System.Drawing.Point(127, 7)
        Me.lstatus.Name = "lstatus"
        Me.lstatus.Size = New System.Drawing.Size(777, 50)
        Me.lstatus.TabIndex = 79
        Me.lstatus.Text = "Group"
        '
        'BTNEdit
        '
        Me.BTNEdit.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.BTNEdit.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTNEdit.Appearance.ForeColor = System.Drawing.Color.Black
        Me.BTNEdit.Appearance.Image = CType(resources.GetObject("BTNEdit.Appearance.Image"), System.Drawing.Image)
        Me.BTNEdit.Appearance.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BTNEdit.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BTNEdit.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Bottom
        Me.BTNEdit.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.BTNEdit.Dock = System.Windows.Forms.DockStyle.Left
        Me.BTNEdit.Location = New System.Drawing.Point(87, 7)
        Me.BTNEdit.Name = "BTNEdit"
        Me.BTNEdit.Size = New System.Drawing.Size(40, 50)
        Me.BTNEdit.TabIndex = 76
        Me.BTNEdit.Text = "Edit"
        '
        'BTNSave
        '
        Me.BTNSave.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.BTNSave.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTNSave.Appearance.ForeColor = System.Drawing.Color.Black
        Me.BTNSave.Appearance.Image = CType(resources.GetObject("BTNSave.Appearance.Image"), System.Drawing.Image)
        Me.BTNSave.Appearance.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BTNSave.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BTNSave.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Bottom
        Me.BTNSave.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.BTNSave.Dock = System.Windows.Forms.DockStyle.Left
        Me.BTNSave.Location = New System.Drawing.Point(47, 7)
        Me.BTNSave.Name = "BTNSave"
        Me.BTNSave.Size = New System.Drawing.Size(40, 50)
        Me.BTNSave.TabIndex = 75
        Me.BTNSave.Text = "Save"
        '
        'BTNPrint
        '
        Me.BTNPrint.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.BTNPrint.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTNPrint.Appearance.ForeColor = System.Drawing.Color.Black
        Me.BTNPrint.Appearance.Image = CType(resources.GetObject("BTNPrint.Appearance.Image"), System.Drawing.Image)
        Me.BTNPrint.Appearance.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BTNPrint.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BTNPrint.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Bottom
        Me.BTNPrint.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.BTNPrint.Dock = System.Windows.Forms.DockStyle.Left
        Me.BTNPrint.Location = New System.Drawing.Point(7, 7)
        Me.BTNPrint.Name = "BTNPrint"
        Me.BTNPrint.Size = New System.Drawing.Size(40, 50)
        Me.BTNPrint.TabIndex = 72
        Me.BTNPrint.Text = "Print"
        '
        'BTNSearch
        '
        Me.BTNSearch.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.BTNSearch.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTNSearch.Appearance.ForeColor = System.Drawing.Color.Black
        Me.BTNSearch.Appearance.Image = CType(resources.GetObject("BTNSearch.Appearance.Image"), System.Drawing.Image)
        Me.BTNSearch.Appearance.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BTNSearch.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BTNSearch.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Bottom
        Me.BTNSearch.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.BTNSearch.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTNSearch.Location = New System.Drawing.Point(904, 7)
        Me.BTNSearch.Name = "BTNSearch"
        Me.BTNSearch.Size = New System.Drawing.Size(60, 50)
        Me.BTNSearch.TabIndex = 70
        Me.BTNSearch.Text = "(S)earch"
        '
        'BTNDelete
        '
        Me.BTNDelete.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.BTNDelete.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTNDelete.Appearance.ForeColor = System.Drawing.Color.Black
        Me.BTNDelete.Appearance.Image = CType(resources.GetObject("BTNDelete.Appearance.Image"), System.Drawing.Image)
        Me.BTNDelete.Appearance.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BTNDelete.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BTNDelete.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Bottom
        Me.BTNDelete.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.BTNDelete.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTNDelete.Location = New System.Drawing.Point(964, 7)
        Me.BTNDelete.Name = "BTNDelete"
        Me.BTNDelete.Size = New System.Drawing.Size(46, 50)
        Me.BTNDelete.TabIndex = 67
        Me.BTNDelete.Text = "Delete"
        '
        'BTNNew
        '
        Me.BTNNew.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.BTNNew.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTNNew.Appearance.ForeColor = System.Drawing.Color.Black
        Me.BTNNew.Appearance.Image = CType(resources.GetObject("BTNNew.Appearance.Image"), System.Drawing.Image)
        Me.BTNNew.Appearance.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BTNNew.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BTNNew.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Bottom
        Me.BTNNew.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.BTNNew.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTNNew.Location = New System.Drawing.Point(1010, 7)
        Me.BTNNew.Name = "BTNNew"
        Me.BTNNew.Size = New System.Drawing.Size(52, 50)
        Me.BTNNew.TabIndex = 64
        Me.BTNNew.Text = "New"
        '
        'BTNCANCEL
        '
        Me.BTNCANCEL.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.BTNCANCEL.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTNCANCEL.Appearance.ForeColor = System.Drawing.Color.Black
        Me.BTNCANCEL.Appearance.Image = CType(resources.GetObject("BTNCANCEL.Appearance.Image"), System.Drawing.Image)
        Me.BTNCANCEL.Appearance.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BTNCANCEL.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BTNCANCEL.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Bottom
        Me.BTNCANCEL.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.BTNCANCEL.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTNCANCEL.Location = New System.Drawing.Point(1062, 7)
        Me.BTNCANCEL.Name = "BTNCANCEL"
        Me.BTNCANCEL.Size = New System.Drawing.Size(40, 50)
        Me.BTNCANCEL.TabIndex = 63
        Me.BTNCANCEL.Text = "Cancel"
        '
        'PanelControl4
        '
        Me.PanelControl4.Controls.Add(Me.LMessage)
        Me.PanelControl4.Controls.Add(Me.Label1)
        Me.PanelControl4.Controls.Add(Me.Button1)
        Me.PanelControl4.Controls.Add(Me.TInvoice)
        Me.PanelControl4.Controls.Add(Me.Label13)
        Me.PanelControl4.Controls.Add(Me.Button2)
        Me.PanelControl4.Controls.Add(Me.RawAmount)
        Me.PanelControl4.Controls.Add(Me.Button3)
        Me.PanelControl4.Controls.Add(Me.ProAmount)
        Me.PanelControl4.Controls.Add(Me.TDate)
        Me.PanelControl4.Controls.Add(Me.Label2)
        Me.PanelControl4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl4.Location = New System.Drawing.Point(0, 440)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(1109, 36)
        Me.PanelControl4.TabIndex = 160
        '
        'LMessage
        '
        Me.LMessage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LMessage.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LMessage.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.LMessage.ForeColor = System.Drawing.Color.Black
        Me.LMessage.Location = New System.Drawing.Point(72, 2)
        Me.LMessage.Name = "LMessage"
        Me.LMessage.Size = New System.Drawing.Size(202, 32)
        Me.LMessage.TabIndex = 87
        Me.LMessage.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Green
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label1.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(274, 2)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(114, 32)
        Me.Label1.TabIndex = 86
        Me.Label1.Text = "Raw Material"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button1
        '
        Me.Button1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.Button1.ForeColor = System.Drawing.Color.Maroon
        Me.Button1.Location = New System.Drawing.Point(388, 2)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(68, 32)
        Me.Button1.TabIndex = 84
        Me.Button1.Text = "Job Number:"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TInvoice
        '
        Me.TInvoice.Dock = System.Windows.Forms.DockStyle.Right
        Me.TInvoice.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TInvoice.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.TInvoice.ForeColor = System.Drawing.Color.Black
        Me.TInvoice.Location = New System.Drawing.Point(456, 2)
        Me.TInvoice.Name = "TInvoice"
        Me.TInvoice.Size = New System.Drawing.Size(91, 32)
        Me.TInvoice.TabIndex = 83
        Me.TInvoice.Text = "VNo"
        Me.TInvoice.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label13
        '
        Me.Label13.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label13.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.Label13.ForeColor = System.Drawing.Color.Maroon
        Me.Label13.Location = New System.Drawing.Point(2, 2)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(70, 32)
        Me.Label13.TabIndex = 82
        Me.Label13.Text = "Message:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Button2
        '
        Me.Button2.Dock = System.Windows.Forms.DockStyle.Right
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.Button2.ForeColor = System.Drawing.Color.Maroon
        Me.Button2.Location = New System.Drawing.Point(547, 2)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(98, 32)
        Me.Button2.TabIndex = 77
        Me.Button2.Text = "Rawmaterial:"
        Me.Button2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'RawAmount
        '
        Me.RawAmount.Dock = System.Windows.Forms.DockStyle.Right
        Me.RawAmount.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RawAmount.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.RawAmount.ForeColor = System.Drawing.Color.Black
        Me.RawAmount.Location = New System.Drawing.Point(645, 2)
        Me.RawAmount.Name = "RawAmount"
        Me.RawAmount.Size = New System.Drawing.Size(84, 32)
        Me.RawAmount.TabIndex = 76
        Me.RawAmount.Text = "0.00"
        Me.RawAmount.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Button3
        '
        Me.Button3.Dock = System.Windows.Forms.DockStyle.Right
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.Button3.ForeColor = System.Drawing.Color.Maroon
        Me.Button3.Location = New System.Drawing.Point(729, 2)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(108, 32)
        Me.Button3.TabIndex = 75
        Me.Button3.Text = "Production:"
        Me.Button3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ProAmount
        '
        Me.ProAmount.Dock = System.Windows.Forms.DockStyle.Right
        Me.ProAmount.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ProAmount.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.ProAmount.ForeColor = System.Drawing.Color.Black
        Me.ProAmount.Location = New System.Drawing.Point(837, 2)
        Me.ProAmount.Name = "ProAmount"
        Me.ProAmount.Size = New System.Drawing.Size(104, 32)
        Me.ProAmount.TabIndex = 74
        Me.ProAmount.Text = "0.00"
        Me.ProAmount.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TDate
        '
        Me.TDate.Dock = System.Windows.Forms.DockStyle.Right
        Me.TDate.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TDate.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.TDate.ForeColor = System.Drawing.Color.Black
        Me.TDate.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.TDate.Location = New System.Drawing.Point(941, 2)
        Me.TDate.Name = "TDate"
        Me.TDate.Size = New System.Drawing.Size(138, 32)
        Me.TDate.TabIndex = 73
        Me.TDate.Text = "Date"
        Me.TDate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label2.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(1079, 2)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(28, 32)
        Me.Label2.TabIndex = 72
        Me.Label2.Text = "(T)"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'pnl_LEFT
        '
        Me.pnl_LEFT.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.pnl_LEFT.Appearance.Options.UseFont = True
        Me.pnl_LEFT.Controls.Add(Me.RGrid)
        Me.pnl_LEFT.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnl_LEFT.Location = New System.Drawing.Point(0, 64)
        Me.pnl_LEFT.Name = "pnl_LEFT"
        Me.pnl_LEFT.Padding = New System.Windows.Forms.Padding(5)
        Me.pnl_LEFT.Size = New System.Drawing.Size(456, 376)
        Me.pnl_LEFT.TabIndex = 161
        '
        'RGrid
        '
        Me.RGrid.AccessibleRole = System.Windows.Forms.AccessibleRole.IpAddress
        Me.RGrid.AllowUserToAddRows = False
        DataGridViewCellStyle46.BackColor = System.Drawing.Color.LightYellow
        Me.RGrid.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle46
        Me.RGrid.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.RGrid.BackgroundColor = System.Drawing.Color.Moccasin
        Me.RGrid.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RGrid.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Brown
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.RGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.RGrid.ColumnHeadersHeight = 33
        Me.RGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.RGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.RCompany, Me.RBarcode, Me.RProduct, Me.RBatchNO, Me.RUnit, Me.RDESCRIPTION, Me.RPACKAGE, Me.RQuantity, Me.RUnitQty, Me.RPurchaseRate, Me.RLOCATION, Me.RBALANCEQTY, Me.RSalesRate, Me.RNetAmount})
        Me.RGrid.ContextMenuStrip = Me.CMsOPtion
        Me.RGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RGrid.GridColor = System.Drawing.Color.SteelBlue
        Me.RGrid.Location = New System.Drawing.Point(7, 7)
        Me.RGrid.Name = "RGrid"
        Me.RGrid.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RGrid.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle16.BackColor = System.Drawing.Color.Azure
        DataGridViewCellStyle16.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle16.ForeColor = System.Drawing.Color.SteelBlue
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.RGrid.RowHeadersDefaultCellStyle = DataGridViewCellStyle16
        Me.RGrid.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        DataGridViewCellStyle17.BackColor = System.Drawing.Color.LightCyan
        Me.RGrid.RowsDefaultCellStyle = DataGridViewCellStyle17
        Me.RGrid.RowTemplate.Height = 28
        Me.RGrid.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.RGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.RGrid.Size = New System.Drawing.Size(442, 362)
        Me.RGrid.TabIndex = 154
        '
        'RCompany
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Black
        Me.RCompany.DefaultCellStyle = DataGridViewCellStyle3
        Me.RCompany.HeaderText = "COMPANY"
        Me.RCompany.Name = "RCompany"
        Me.RCompany.ReadOnly = True
        Me.RCompany.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.RCompany.Visible = False
        '
        'RBarcode
        '
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Black
        Me.RBarcode.DefaultCellStyle = DataGridViewCellStyle4
        Me.RBarcode.FillWeight = 669.9999!
        Me.RBarcode.HeaderText = "BARCODE"
        Me.RBarcode.Name = "RBarcode"
        '
        'RProduct
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Black
        Me.RProduct.DefaultCellStyle = DataGridViewCellStyle5
        Me.RProduct.FillWeight = 169.9457!
        Me.RProduct.HeaderText = "PRODUCT"
        Me.RProduct.Name = "RProduct"
        Me.RProduct.ReadOnly = True
        Me.RProduct.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.RProduct.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'RBatchNO
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.Black
        Me.RBatchNO.DefaultCellStyle = DataGridViewCellStyle6
        Me.RBatchNO.FillWeight = 44.70969!
        Me.RBatchNO.HeaderText = "BATCH"
        Me.RBatchNO.Name = "RBatchNO"
        Me.RBatchNO.ReadOnly = True
        Me.RBatchNO.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.RBatchNO.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'RUnit
        '
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle7.ForeColor = System.Drawing.Color.Black
        Me.RUnit.DefaultCellStyle = DataGridViewCellStyle7
        Me.RUnit.FillWeight = 11.34185!
        Me.RUnit.HeaderText = "UNIT"
        Me.RUnit.Name = "RUnit"
        Me.RUnit.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'RDESCRIPTION
        '
        Me.RDESCRIPTION.FillWeight = 2.227659!
        Me.RDESCRIPTION.HeaderText = "DESCRIPTION"
        Me.RDESCRIPTION.Name = "RDESCRIPTION"
        '
        'RPACKAGE
        '
        Me.RPACKAGE.FillWeight = 0.9910511!
        Me.RPACKAGE.HeaderText = "PACKAGE"
        Me.RPACKAGE.Name = "RPACKAGE"
        '
        'RQuantity
        '
        Me.RQuantity.DataPropertyName = "1"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.Black
        Me.RQuantity.DefaultCellStyle = DataGridViewCellStyle8
        Me.RQuantity.FillWeight = 0.5915398!
        Me.RQuantity.HeaderText = "QTY"
        Me.RQuantity.Name = "RQuantity"
        Me.RQuantity.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'RUnitQty
        '
        Me.RUnitQty.DataPropertyName = "1"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle9.ForeColor = System.Drawing.Color.Black
        Me.RUnitQty.DefaultCellStyle = DataGridViewCellStyle9
        Me.RUnitQty.HeaderText = "UNITQTY"
        Me.RUnitQty.Name = "RUnitQty"
        Me.RUnitQty.ReadOnly = True
        Me.RUnitQty.Visible = False
        '
        'RPurchaseRate
        '
        Me.RPurchaseRate.DataPropertyName = "1"
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle10.ForeColor = System.Drawing.Color.Black
        Me.RPurchaseRate.DefaultCellStyle = DataGridViewCellStyle10
        Me.RPurchaseRate.FillWeight = 0.1513472!
        Me.RPurchaseRate.HeaderText = "RATE"
        Me.RPurchaseRate.Name = "RPurchaseRate"
        Me.RPurchaseRate.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'RLOCATION
        '
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle11.ForeColor = System.Drawing.Color.Black
        Me.RLOCATION.DefaultCellStyle = DataGridViewCellStyle11
        Me.RLOCATION.HeaderText = "LOCATION"
        Me.RLOCATION.Name = "RLOCATION"
        Me.RLOCATION.ReadOnly = True
        Me.RLOCATION.Visible = False
        '
        'RBALANCEQTY
        '
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle13.ForeColor = System.Drawing.Color.Black
        Me.RBALANCEQTY.DefaultCellStyle = DataGridViewCellStyle13
        Me.RBALANCEQTY.HeaderText = "BALANCE"
        Me.RBALANCEQTY.Name = "RBALANCEQTY"
        Me.RBALANCEQTY.ReadOnly = True
        Me.RBALANCEQTY.Visible = False
        '
        'RSalesRate
        '
        Me.RSalesRate.DataPropertyName = "1"
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle14.ForeColor = System.Drawing.Color.Black
        Me.RSalesRate.DefaultCellStyle = DataGridViewCellStyle14
        Me.RSalesRate.HeaderText = "SALESRATE"
        Me.RSalesRate.Name = "RSalesRate"
        Me.RSalesRate.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.RSalesRate.Visible = False
        '
        'RNetAmount
        '
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle15.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle15.ForeColor = System.Drawing.Color.Black
        Me.RNetAmount.DefaultCellStyle = DataGridViewCellStyle15
        Me.RNetAmount.FillWeight = 0.04112942!
        Me.RNetAmount.HeaderText = "NETAMOUNT"
        Me.RNetAmount.Name = "RNetAmount"
        Me.RNetAmount.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'PanelControl2
        '
        Me.PanelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PanelControl2.Appearance.Options.UseFont = True
        Me.PanelControl2.Controls.Add(Me.TopPanel)
        Me.PanelControl2.Controls.Add(Me.PGrid)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl2.Location = New System.Drawing.Point(456, 64)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Padding = New System.Windows.Forms.Padding(5)
        Me.PanelControl2.Size = New System.Drawing.Size(653, 376)
        Me.PanelControl2.TabIndex = 162
        '
        'TopPanel
        '
        Me.TopPanel.AutoSize = True
        Me.TopPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.TopPanel.BackgroundImage = My.Resources.Resources.mnuback
        Me.TopPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.TopPanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.TopPanel.ForeColor = System.Drawing.Color.Black
        Me.TopPanel.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TopPanel.Location = New System.Drawing.Point(7, 369)
        Me.TopPanel.Name = "TopPanel"
        Me.TopPanel.Size = New System.Drawing.Size(639, 0)
        Me.TopPanel.TabIndex = 159
        '
        'PGrid
        '
        Me.PGrid.AccessibleRole = System.Windows.Forms.AccessibleRole.IpAddress
        Me.PGrid.AllowUserToAddRows = False
        DataGridViewCellStyle18.BackColor = System.Drawing.Color.LightYellow
        Me.PGrid.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle18
        Me.PGrid.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.PGrid.BackgroundColor = System.Drawing.Color.PaleGreen
        Me.PGrid.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.PGrid.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle19.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle19.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle19.ForeColor = System.Drawing.Color.Brown
        DataGridViewCellStyle19.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle19.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle19.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.PGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle19
        Me.PGrid.ColumnHeadersHeight = 33
        Me.PGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.PGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.PCompany, Me.PBarcode, Me.PProduct, Me.PBatchNO, Me.PUnit, Me.PQuantity, Me.PUnitQty, Me.PPurchaseRate, Me.PLOCATION, Me.PBALANCEQTY, Me.PNetAmount, Me.PSalesRate, Me.PMRPRate, Me.PPackageName, Me.PDescription, Me.PMFDDate, Me.PExpiryDate, Me.PSalesIncluded, Me.BWeight, Me.PVariance})
        Me.PGrid.ContextMenuStrip = Me.CMsOPtion
        Me.PGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PGrid.GridColor = System.Drawing.Color.SteelBlue
        Me.PGrid.Location = New System.Drawing.Point(7, 7)
        Me.PGrid.Name = "PGrid"
        Me.PGrid.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PGrid.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle40.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle40.BackColor = System.Drawing.Color.Azure
        DataGridViewCellStyle40.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle40.ForeColor = System.Drawing.Color.SteelBlue
        DataGridViewCellStyle40.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle40.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle40.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.PGrid.RowHeadersDefaultCellStyle = DataGridViewCellStyle40
        Me.PGrid.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        DataGridViewCellStyle41.BackColor = System.Drawing.Color.LightCyan
        Me.PGrid.RowsDefaultCellStyle = DataGridViewCellStyle41
        Me.PGrid.RowTemplate.Height = 28
        Me.PGrid.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.PGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.PGrid.Size = New System.Drawing.Size(639, 362)
        Me.PGrid.TabIndex = 153
        '
        'PCompany
        '
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle20.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle20.ForeColor = System.Drawing.Color.Black
        Me.PCompany.DefaultCellStyle = DataGridViewCellStyle20
        Me.PCompany.HeaderText = "COMPANY"
        Me.PCompany.Name = "PCompany"
        Me.PCompany.ReadOnly = True
        Me.PCompany.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.PCompany.Visible = False
        '
        'PBarcode
        '
        DataGridViewCellStyle21.ForeColor = System.Drawing.Color.Black
        Me.PBarcode.DefaultCellStyle = DataGridViewCellStyle21
        Me.PBarcode.FillWeight = 146.7153!
        Me.PBarcode.HeaderText = "BARCODE"
        Me.PBarcode.Name = "PBarcode"
        '
        'PProduct
        '
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle22.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle22.ForeColor = System.Drawing.Color.Black
        Me.PProduct.DefaultCellStyle = DataGridViewCellStyle22
        Me.PProduct.FillWeight = 136.434!
        Me.PProduct.HeaderText = "PRODUCT"
        Me.PProduct.Name = "PProduct"
        Me.PProduct.ReadOnly = True
        Me.PProduct.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.PProduct.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'PBatchNO
        '
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle24.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle24.ForeColor = System.Drawing.Color.Black
        Me.PBatchNO.DefaultCellStyle = DataGridViewCellStyle24
        Me.PBatchNO.FillWeight = 125.2603!
        Me.PBatchNO.HeaderText = "BATCH"
        Me.PBatchNO.Name = "PBatchNO"
        Me.PBatchNO.ReadOnly = True
        Me.PBatchNO.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.PBatchNO.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'PUnit
        '
        DataGridViewCellStyle25.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle25.ForeColor = System.Drawing.Color.Black
        Me.PUnit.DefaultCellStyle = DataGridViewCellStyle25
        Me.PUnit.FillWeight = 118.9754!
        Me.PUnit.HeaderText = "UNIT"
        Me.PUnit.Name = "PUnit"
        Me.PUnit.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'PQuantity
        '
        Me.PQuantity.DataPropertyName = "1"
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle26.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle26.ForeColor = System.Drawing.Color.Black
        Me.PQuantity.DefaultCellStyle = DataGridViewCellStyle26
        Me.PQuantity.FillWeight = 111.4072!
        Me.PQuantity.HeaderText = "QTY"
        Me.PQuantity.Name = "PQuantity"
        Me.PQuantity.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'PUnitQty
        '
        Me.PUnitQty.DataPropertyName = "1"
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle27.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle27.ForeColor = System.Drawing.Color.Black
        Me.PUnitQty.DefaultCellStyle = DataGridViewCellStyle27
        Me.PUnitQty.HeaderText = "UNITQTY"
        Me.PUnitQty.Name = "PUnitQty"
        Me.PUnitQty.ReadOnly = True
        Me.PUnitQty.Visible = False
        '
        'PPurchaseRate
        '
        Me.PPurchaseRate.DataPropertyName = "1"
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle28.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle28.ForeColor = System.Drawing.Color.Black
        Me.PPurchaseRate.DefaultCellStyle = DataGridViewCellStyle28
        Me.PPurchaseRate.FillWeight = 104.5793!
        Me.PPurchaseRate.HeaderText = "RATE"
        Me.PPurchaseRate.Name = "PPurchaseRate"
        Me.PPurchaseRate.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'PLOCATION
        '
        DataGridViewCellStyle29.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle29.ForeColor = System.Drawing.Color.Black
        Me.PLOCATION.DefaultCellStyle = DataGridViewCellStyle29
        Me.PLOCATION.HeaderText = "LOCATION"
        Me.PLOCATION.Name = "PLOCATION"
        Me.PLOCATION.ReadOnly = True
        Me.PLOCATION.Visible = False
        '
        'PBALANCEQTY
        '
        DataGridViewCellStyle30.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle30.ForeColor = System.Drawing.Color.Black
        Me.PBALANCEQTY.DefaultCellStyle = DataGridViewCellStyle30
        Me.PBALANCEQTY.HeaderText = "BALANCE"
        Me.PBALANCEQTY.Name = "PBALANCEQTY"
        Me.PBALANCEQTY.ReadOnly = True
        Me.PBALANCEQTY.Visible = False
        '
        'PNetAmount
        '
        DataGridViewCellStyle31.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle31.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle31.ForeColor = System.Drawing.Color.Black
        Me.PNetAmount.DefaultCellStyle = DataGridViewCellStyle31
        Me.PNetAmount.FillWeight = 98.4193!
        Me.PNetAmount.HeaderText = "NETAMOUNT"
        Me.PNetAmount.Name = "PNetAmount"
        Me.PNetAmount.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'PSalesRate
        '
        Me.PSalesRate.DataPropertyName = "1"
        DataGridViewCellStyle32.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle32.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle32.ForeColor = System.Drawing.Color.Black
        Me.PSalesRate.DefaultCellStyle = DataGridViewCellStyle32
        Me.PSalesRate.FillWeight = 91.47577!
        Me.PSalesRate.HeaderText = "Salesrate"
        Me.PSalesRate.Name = "PSalesRate"
        Me.PSalesRate.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'PMRPRate
        '
        DataGridViewCellStyle33.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold)
        Me.PMRPRate.DefaultCellStyle = DataGridViewCellStyle33
        Me.PMRPRate.FillWeight = 87.98341!
        Me.PMRPRate.HeaderText = "MRPRate"
        Me.PMRPRate.Name = "PMRPRate"
        '
        'PPackageName
        '
        DataGridViewCellStyle35.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold)
        Me.PPackageName.DefaultCellStyle = DataGridViewCellStyle35
        Me.PPackageName.FillWeight = 83.44662!
        Me.PPackageName.HeaderText = "Packagename"
        Me.PPackageName.Name = "PPackageName"
        '
        'PDescription
        '
        Me.PDescription.FillWeight = 79.35356!
        Me.PDescription.HeaderText = "Description"
        Me.PDescription.Name = "PDescription"
        '
        'PMFDDate
        '
        DataGridViewCellStyle36.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold)
        Me.PMFDDate.DefaultCellStyle = DataGridViewCellStyle36
        Me.PMFDDate.FillWeight = 74.53159!
        Me.PMFDDate.HeaderText = "MFDDate"
        Me.PMFDDate.Name = "PMFDDate"
        '
        'PExpiryDate
        '
        DataGridViewCellStyle37.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold)
        Me.PExpiryDate.DefaultCellStyle = DataGridViewCellStyle37
        Me.PExpiryDate.FillWeight = 72.4398!
        Me.PExpiryDate.HeaderText = "PExpirydate"
        Me.PExpiryDate.Name = "PExpiryDate"
        '
        'PSalesIncluded
        '
        DataGridViewCellStyle38.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold)
        Me.PSalesIncluded.DefaultCellStyle = DataGridViewCellStyle38
        Me.PSalesIncluded.FillWeight = 69.42333!
        Me.PSalesIncluded.HeaderText = "PSalesIncluded"
        Me.PSalesIncluded.Name = "PSalesIncluded"
        '
        'BWeight
        '
        DataGridViewCellStyle39.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold)
        Me.BWeight.DefaultCellStyle = DataGridViewCellStyle39
        Me.BWeight.FillWeight = 99.55508!
        Me.BWeight.HeaderText = "BWeight"
        Me.BWeight.Name = "BWeight"
        '
        'PVariance
        '
        Me.PVariance.HeaderText = "Variance"
        Me.PVariance.Name = "PVariance"
        '
        'Master_Productions_back
        '
        Me.Appearance.ForeColor = System.Drawing.Color.Black
        Me.Appearance.Options.UseForeColor = True
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1109, 476)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.pnl_LEFT)
        Me.Controls.Add(Me.PanelControl4)
        Me.Controls.Add(Me.PanelControl3)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = "Master_Productions"
        Me.RightToLeftLayout = True
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "SALES"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.TableLayoutPanel5.PerformLayout()
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.CMsOPtion.ResumeLayout(False)
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        CType(Me.pnl_LEFT, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnl_LEFT.ResumeLayout(False)
        CType(Me.RGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.PanelControl2.PerformLayout()
        CType(Me.PGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
