Partial Class frm_Product_info
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Product_info))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.IDTxt = New DevExpress.XtraEditors.LabelControl()
        Me.BTNDELETE = New DevExpress.XtraEditors.LabelControl()
        Me.BTNEDIT = New DevExpress.XtraEditors.LabelControl()
        Me.BTNSave = New DevExpress.XtraEditors.LabelControl()
        Me.BTNNEW = New DevExpress.XtraEditors.LabelControl()
        Me.BTNCANCEL = New DevExpress.XtraEditors.LabelControl()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ChangeUnitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TemplateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GridAdjustToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BatchChk = New System.Windows.Forms.CheckBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.AutoBatchCHK = New System.Windows.Forms.CheckBox()
        Me.ExpiryDateCHK = New System.Windows.Forms.CheckBox()
        Me.inclratechk = New System.Windows.Forms.CheckBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.weightscalechk = New System.Windows.Forms.CheckBox()
        Me.TImage = New System.Windows.Forms.PictureBox()
        Me.Stopsales = New System.Windows.Forms.CheckBox()
        Me.Pointschk = New System.Windows.Forms.CheckBox()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.LSRepRateTxt = New System.Windows.Forms.Label()
        Me.LSMRateTxt = New System.Windows.Forms.Label()
        Me.LPOSRateTxt = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.SRepRateTxt = New DevExpress.XtraEditors.TextEdit()
        Me.SMRateTxt = New DevExpress.XtraEditors.TextEdit()
        Me.POSRateTxt = New DevExpress.XtraEditors.TextEdit()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ProductType = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lable = New System.Windows.Forms.Label()
        Me.BenefitNametxt = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.Defaultunittxt = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LocationTxt = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.TaxTxt = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.NameTxt = New DevExpress.XtraEditors.TextEdit()
        Me.BarcodeTxt = New DevExpress.XtraEditors.TextEdit()
        Me.ShortNameTxt = New DevExpress.XtraEditors.TextEdit()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.DescriptionTxt = New LanvaTec.Tamiltxt()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.DefaultqtyTxt = New DevExpress.XtraEditors.TextEdit()
        Me.MaxQtytxt = New DevExpress.XtraEditors.TextEdit()
        Me.PackageTxt = New DevExpress.XtraEditors.TextEdit()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.SupplierTxt = New DevExpress.XtraEditors.TextEdit()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.MarginTxt = New System.Windows.Forms.Label()
        Me.MinQtytxt = New DevExpress.XtraEditors.TextEdit()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.BatchPrefixTxt = New DevExpress.XtraEditors.TextEdit()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Manufacturertxt = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.GroupNameTxt = New DevExpress.XtraEditors.ButtonEdit()
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        Me.DGV = New LanvaTec.MyDataGridView()
        Me.UNITTYPE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UNIT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UnderUnit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.QTY = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BasicRate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PurDiscount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PURCHASERATE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SPINCLRATE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MARGINRATE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MARGINAMOUNT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DISCOUNTRATE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DISCOUNTAMOUNT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SALESRATE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SALESRATE1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SALESRATE2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SALESRATE3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MRPRATE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FREEPRODUCT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FREEPRODUCTQTY = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.COMMENTS = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SRatePer = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SRate1Per = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SRate2Per = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SRate3Per = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        CType(Me.TImage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.SRepRateTxt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SMRateTxt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.POSRateTxt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProductType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BenefitNametxt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Defaultunittxt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LocationTxt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TaxTxt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NameTxt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarcodeTxt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ShortNameTxt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DescriptionTxt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DefaultqtyTxt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MaxQtytxt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PackageTxt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SupplierTxt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MinQtytxt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BatchPrefixTxt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Manufacturertxt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupNameTxt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.LabelControl2)
        Me.PanelControl2.Controls.Add(Me.LabelControl1)
        Me.PanelControl2.Controls.Add(Me.IDTxt)
        Me.PanelControl2.Controls.Add(Me.BTNDELETE)
        Me.PanelControl2.Controls.Add(Me.BTNEDIT)
        Me.PanelControl2.Controls.Add(Me.BTNSave)
        Me.PanelControl2.Controls.Add(Me.BTNNEW)
        Me.PanelControl2.Controls.Add(Me.BTNCANCEL)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl2.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(809, 51)
        Me.PanelControl2.TabIndex = 41
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LabelControl2.Appearance.Image = CType(resources.GetObject("LabelControl2.Appearance.Image"), System.Drawing.Image)
        Me.LabelControl2.Appearance.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.LabelControl2.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl2.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Bottom
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl2.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelControl2.Location = New System.Drawing.Point(451, 2)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.LabelControl2.Size = New System.Drawing.Size(84, 47)
        Me.LabelControl2.TabIndex = 71
        Me.LabelControl2.Text = "Incentive"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LabelControl1.Appearance.Image = CType(resources.GetObject("LabelControl1.Appearance.Image"), System.Drawing.Image)
        Me.LabelControl1.Appearance.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.LabelControl1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl1.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Bottom
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl1.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelControl1.Location = New System.Drawing.Point(535, 2)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.LabelControl1.Size = New System.Drawing.Size(84, 47)
        Me.LabelControl1.TabIndex = 70
        Me.LabelControl1.Text = "Sub Items"
        '
        'IDTxt
        '
        Me.IDTxt.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.IDTxt.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IDTxt.Appearance.ForeColor = System.Drawing.Color.Black
        Me.IDTxt.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Bottom
        Me.IDTxt.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.IDTxt.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.IDTxt.Dock = System.Windows.Forms.DockStyle.Left
        Me.IDTxt.Location = New System.Drawing.Point(140, 2)
        Me.IDTxt.Name = "IDTxt"
        Me.IDTxt.Size = New System.Drawing.Size(13, 13)
        Me.IDTxt.TabIndex = 69
        Me.IDTxt.Text = "ID"
        '
        'BTNDELETE
        '
        Me.BTNDELETE.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.BTNDELETE.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTNDELETE.Appearance.ForeColor = System.Drawing.Color.Black
        Me.BTNDELETE.Appearance.Image = CType(resources.GetObject("BTNDELETE.Appearance.Image"), System.Drawing.Image)
        Me.BTNDELETE.Appearance.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BTNDELETE.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BTNDELETE.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Bottom
        Me.BTNDELETE.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.BTNDELETE.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTNDELETE.Location = New System.Drawing.Point(619, 2)
        Me.BTNDELETE.Name = "BTNDELETE"
        Me.BTNDELETE.Size = New System.Drawing.Size(65, 47)
        Me.BTNDELETE.TabIndex = 67
        Me.BTNDELETE.Text = "Delete"
        '
        'BTNEDIT
        '
        Me.BTNEDIT.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.BTNEDIT.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTNEDIT.Appearance.ForeColor = System.Drawing.Color.Black
        Me.BTNEDIT.Appearance.Image = CType(resources.GetObject("BTNEDIT.Appearance.Image"), System.Drawing.Image)
        Me.BTNEDIT.Appearance.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BTNEDIT.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BTNEDIT.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Bottom
        Me.BTNEDIT.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.BTNEDIT.Dock = System.Windows.Forms.DockStyle.Left
        Me.BTNEDIT.Location = New System.Drawing.Point(81, 2)
        Me.BTNEDIT.Name = "BTNEDIT"
        Me.BTNEDIT.Size = New System.Drawing.Size(59, 47)
        Me.BTNEDIT.TabIndex = 66
        Me.BTNEDIT.Text = "Edit"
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
        Me.BTNSave.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.BTNSave.Dock = System.Windows.Forms.DockStyle.Left
        Me.BTNSave.Location = New System.Drawing.Point(2, 2)
        Me.BTNSave.Name = "BTNSave"
        Me.BTNSave.Size = New System.Drawing.Size(79, 47)
        Me.BTNSave.TabIndex = 65
        Me.BTNSave.Text = "Save"
        '
        'BTNNEW
        '
        Me.BTNNEW.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.BTNNEW.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTNNEW.Appearance.ForeColor = System.Drawing.Color.Black
        Me.BTNNEW.Appearance.Image = CType(resources.GetObject("BTNNEW.Appearance.Image"), System.Drawing.Image)
        Me.BTNNEW.Appearance.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BTNNEW.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BTNNEW.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Bottom
        Me.BTNNEW.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.BTNNEW.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTNNEW.Location = New System.Drawing.Point(684, 2)
        Me.BTNNEW.Name = "BTNNEW"
        Me.BTNNEW.Size = New System.Drawing.Size(67, 47)
        Me.BTNNEW.TabIndex = 64
        Me.BTNNEW.Text = "New"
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
        Me.BTNCANCEL.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.BTNCANCEL.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTNCANCEL.Location = New System.Drawing.Point(751, 2)
        Me.BTNCANCEL.Name = "BTNCANCEL"
        Me.BTNCANCEL.Size = New System.Drawing.Size(56, 47)
        Me.BTNCANCEL.TabIndex = 63
        Me.BTNCANCEL.Text = "Cancel"
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ChangeUnitToolStripMenuItem, Me.TemplateToolStripMenuItem, Me.GridAdjustToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(138, 70)
        Me.ContextMenuStrip1.Text = "Change Unit"
        '
        'ChangeUnitToolStripMenuItem
        '
        Me.ChangeUnitToolStripMenuItem.Name = "ChangeUnitToolStripMenuItem"
        Me.ChangeUnitToolStripMenuItem.Size = New System.Drawing.Size(137, 22)
        Me.ChangeUnitToolStripMenuItem.Text = "ChangeUnit"
        '
        'TemplateToolStripMenuItem
        '
        Me.TemplateToolStripMenuItem.Name = "TemplateToolStripMenuItem"
        Me.TemplateToolStripMenuItem.Size = New System.Drawing.Size(137, 22)
        Me.TemplateToolStripMenuItem.Text = "Grid Update"
        '
        'GridAdjustToolStripMenuItem
        '
        Me.GridAdjustToolStripMenuItem.Name = "GridAdjustToolStripMenuItem"
        Me.GridAdjustToolStripMenuItem.Size = New System.Drawing.Size(137, 22)
        Me.GridAdjustToolStripMenuItem.Text = "Grid Adjust"
        '
        'BatchChk
        '
        Me.BatchChk.AutoSize = True
        Me.BatchChk.BackColor = System.Drawing.Color.Transparent
        Me.BatchChk.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BatchChk.ForeColor = System.Drawing.Color.Black
        Me.BatchChk.Location = New System.Drawing.Point(647, 5)
        Me.BatchChk.Name = "BatchChk"
        Me.BatchChk.Size = New System.Drawing.Size(118, 22)
        Me.BatchChk.TabIndex = 16
        Me.BatchChk.Text = "Batch product"
        Me.BatchChk.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BatchChk.UseVisualStyleBackColor = False
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(2, 163)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(68, 24)
        Me.Label9.TabIndex = 32
        Me.Label9.Text = "Category"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'AutoBatchCHK
        '
        Me.AutoBatchCHK.AutoSize = True
        Me.AutoBatchCHK.BackColor = System.Drawing.Color.Transparent
        Me.AutoBatchCHK.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AutoBatchCHK.ForeColor = System.Drawing.Color.Black
        Me.AutoBatchCHK.Location = New System.Drawing.Point(647, 33)
        Me.AutoBatchCHK.Name = "AutoBatchCHK"
        Me.AutoBatchCHK.Size = New System.Drawing.Size(93, 22)
        Me.AutoBatchCHK.TabIndex = 16
        Me.AutoBatchCHK.Text = "Autobatch"
        Me.AutoBatchCHK.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.AutoBatchCHK.UseVisualStyleBackColor = False
        '
        'ExpiryDateCHK
        '
        Me.ExpiryDateCHK.AutoSize = True
        Me.ExpiryDateCHK.BackColor = System.Drawing.Color.Transparent
        Me.ExpiryDateCHK.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExpiryDateCHK.ForeColor = System.Drawing.Color.Black
        Me.ExpiryDateCHK.Location = New System.Drawing.Point(647, 61)
        Me.ExpiryDateCHK.Name = "ExpiryDateCHK"
        Me.ExpiryDateCHK.Size = New System.Drawing.Size(95, 22)
        Me.ExpiryDateCHK.TabIndex = 16
        Me.ExpiryDateCHK.Text = "Expirydate"
        Me.ExpiryDateCHK.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ExpiryDateCHK.UseVisualStyleBackColor = False
        '
        'inclratechk
        '
        Me.inclratechk.AutoSize = True
        Me.inclratechk.BackColor = System.Drawing.Color.Transparent
        Me.inclratechk.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.inclratechk.ForeColor = System.Drawing.Color.Black
        Me.inclratechk.Location = New System.Drawing.Point(647, 88)
        Me.inclratechk.Name = "inclratechk"
        Me.inclratechk.Size = New System.Drawing.Size(132, 22)
        Me.inclratechk.TabIndex = 0
        Me.inclratechk.Text = "Inclusive of rate"
        Me.inclratechk.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.inclratechk.UseVisualStyleBackColor = False
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(5, 295)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(97, 27)
        Me.Label10.TabIndex = 33
        Me.Label10.Text = "Location"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'weightscalechk
        '
        Me.weightscalechk.AutoSize = True
        Me.weightscalechk.BackColor = System.Drawing.Color.Transparent
        Me.weightscalechk.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.weightscalechk.ForeColor = System.Drawing.Color.Black
        Me.weightscalechk.Location = New System.Drawing.Point(648, 116)
        Me.weightscalechk.Name = "weightscalechk"
        Me.weightscalechk.Size = New System.Drawing.Size(110, 22)
        Me.weightscalechk.TabIndex = 16
        Me.weightscalechk.Text = "Weight Scale"
        Me.weightscalechk.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.weightscalechk.UseVisualStyleBackColor = False
        '
        'TImage
        '
        Me.TImage.BackColor = System.Drawing.Color.Transparent
        Me.TImage.BackgroundImage = CType(resources.GetObject("TImage.BackgroundImage"), System.Drawing.Image)
        Me.TImage.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.TImage.Location = New System.Drawing.Point(447, 5)
        Me.TImage.Name = "TImage"
        Me.TImage.Size = New System.Drawing.Size(193, 183)
        Me.TImage.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.TImage.TabIndex = 24
        Me.TImage.TabStop = False
        '
        'Stopsales
        '
        Me.Stopsales.AutoSize = True
        Me.Stopsales.BackColor = System.Drawing.Color.Transparent
        Me.Stopsales.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Stopsales.ForeColor = System.Drawing.Color.Black
        Me.Stopsales.Location = New System.Drawing.Point(647, 144)
        Me.Stopsales.Name = "Stopsales"
        Me.Stopsales.Size = New System.Drawing.Size(56, 22)
        Me.Stopsales.TabIndex = 17
        Me.Stopsales.Text = "Stop"
        Me.Stopsales.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Stopsales.UseVisualStyleBackColor = False
        '
        'Pointschk
        '
        Me.Pointschk.AutoSize = True
        Me.Pointschk.BackColor = System.Drawing.Color.Transparent
        Me.Pointschk.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Pointschk.ForeColor = System.Drawing.Color.Black
        Me.Pointschk.Location = New System.Drawing.Point(647, 170)
        Me.Pointschk.Name = "Pointschk"
        Me.Pointschk.Size = New System.Drawing.Size(65, 22)
        Me.Pointschk.TabIndex = 18
        Me.Pointschk.Text = "Points"
        Me.Pointschk.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Pointschk.UseVisualStyleBackColor = False
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.LSRepRateTxt)
        Me.PanelControl1.Controls.Add(Me.LSMRateTxt)
        Me.PanelControl1.Controls.Add(Me.LPOSRateTxt)
        Me.PanelControl1.Controls.Add(Me.Label15)
        Me.PanelControl1.Controls.Add(Me.Label13)
        Me.PanelControl1.Controls.Add(Me.Label2)
        Me.PanelControl1.Controls.Add(Me.SRepRateTxt)
        Me.PanelControl1.Controls.Add(Me.SMRateTxt)
        Me.PanelControl1.Controls.Add(Me.POSRateTxt)
        Me.PanelControl1.Controls.Add(Me.Label1)
        Me.PanelControl1.Controls.Add(Me.ProductType)
        Me.PanelControl1.Controls.Add(Me.lable)
        Me.PanelControl1.Controls.Add(Me.BenefitNametxt)
        Me.PanelControl1.Controls.Add(Me.Defaultunittxt)
        Me.PanelControl1.Controls.Add(Me.LocationTxt)
        Me.PanelControl1.Controls.Add(Me.TaxTxt)
        Me.PanelControl1.Controls.Add(Me.BatchChk)
        Me.PanelControl1.Controls.Add(Me.AutoBatchCHK)
        Me.PanelControl1.Controls.Add(Me.ExpiryDateCHK)
        Me.PanelControl1.Controls.Add(Me.NameTxt)
        Me.PanelControl1.Controls.Add(Me.TImage)
        Me.PanelControl1.Controls.Add(Me.inclratechk)
        Me.PanelControl1.Controls.Add(Me.Label9)
        Me.PanelControl1.Controls.Add(Me.Label10)
        Me.PanelControl1.Controls.Add(Me.BarcodeTxt)
        Me.PanelControl1.Controls.Add(Me.Pointschk)
        Me.PanelControl1.Controls.Add(Me.weightscalechk)
        Me.PanelControl1.Controls.Add(Me.ShortNameTxt)
        Me.PanelControl1.Controls.Add(Me.Stopsales)
        Me.PanelControl1.Controls.Add(Me.Label19)
        Me.PanelControl1.Controls.Add(Me.Label7)
        Me.PanelControl1.Controls.Add(Me.Label4)
        Me.PanelControl1.Controls.Add(Me.Label25)
        Me.PanelControl1.Controls.Add(Me.Label20)
        Me.PanelControl1.Controls.Add(Me.Label8)
        Me.PanelControl1.Controls.Add(Me.DescriptionTxt)
        Me.PanelControl1.Controls.Add(Me.Label3)
        Me.PanelControl1.Controls.Add(Me.DefaultqtyTxt)
        Me.PanelControl1.Controls.Add(Me.MaxQtytxt)
        Me.PanelControl1.Controls.Add(Me.PackageTxt)
        Me.PanelControl1.Controls.Add(Me.Label12)
        Me.PanelControl1.Controls.Add(Me.Label18)
        Me.PanelControl1.Controls.Add(Me.SupplierTxt)
        Me.PanelControl1.Controls.Add(Me.Label11)
        Me.PanelControl1.Controls.Add(Me.MarginTxt)
        Me.PanelControl1.Controls.Add(Me.MinQtytxt)
        Me.PanelControl1.Controls.Add(Me.Label14)
        Me.PanelControl1.Controls.Add(Me.BatchPrefixTxt)
        Me.PanelControl1.Controls.Add(Me.Label5)
        Me.PanelControl1.Controls.Add(Me.Label6)
        Me.PanelControl1.Controls.Add(Me.Manufacturertxt)
        Me.PanelControl1.Controls.Add(Me.GroupNameTxt)
        Me.PanelControl1.Location = New System.Drawing.Point(2, 57)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(804, 335)
        Me.PanelControl1.TabIndex = 1
        '
        'LSRepRateTxt
        '
        Me.LSRepRateTxt.BackColor = System.Drawing.Color.Transparent
        Me.LSRepRateTxt.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LSRepRateTxt.ForeColor = System.Drawing.Color.Black
        Me.LSRepRateTxt.Location = New System.Drawing.Point(758, 318)
        Me.LSRepRateTxt.Name = "LSRepRateTxt"
        Me.LSRepRateTxt.Size = New System.Drawing.Size(35, 17)
        Me.LSRepRateTxt.TabIndex = 79
        Me.LSRepRateTxt.Text = "0.00"
        Me.LSRepRateTxt.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LSMRateTxt
        '
        Me.LSMRateTxt.BackColor = System.Drawing.Color.Transparent
        Me.LSMRateTxt.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LSMRateTxt.ForeColor = System.Drawing.Color.Black
        Me.LSMRateTxt.Location = New System.Drawing.Point(627, 315)
        Me.LSMRateTxt.Name = "LSMRateTxt"
        Me.LSMRateTxt.Size = New System.Drawing.Size(35, 17)
        Me.LSMRateTxt.TabIndex = 78
        Me.LSMRateTxt.Text = "0.00"
        Me.LSMRateTxt.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LPOSRateTxt
        '
        Me.LPOSRateTxt.BackColor = System.Drawing.Color.Transparent
        Me.LPOSRateTxt.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LPOSRateTxt.ForeColor = System.Drawing.Color.Black
        Me.LPOSRateTxt.Location = New System.Drawing.Point(521, 316)
        Me.LPOSRateTxt.Name = "LPOSRateTxt"
        Me.LPOSRateTxt.Size = New System.Drawing.Size(35, 17)
        Me.LPOSRateTxt.TabIndex = 77
        Me.LPOSRateTxt.Text = "0.00"
        Me.LPOSRateTxt.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(452, 292)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(35, 17)
        Me.Label15.TabIndex = 76
        Me.Label15.Text = "POS:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(662, 292)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(45, 17)
        Me.Label13.TabIndex = 75
        Me.Label13.Text = "S Rep:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(559, 292)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(28, 17)
        Me.Label2.TabIndex = 74
        Me.Label2.Text = "SM:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SRepRateTxt
        '
        Me.SRepRateTxt.Location = New System.Drawing.Point(713, 288)
        Me.SRepRateTxt.Name = "SRepRateTxt"
        Me.SRepRateTxt.Properties.Appearance.BackColor = System.Drawing.SystemColors.Window
        Me.SRepRateTxt.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SRepRateTxt.Properties.Appearance.Options.UseBackColor = True
        Me.SRepRateTxt.Properties.Appearance.Options.UseFont = True
        Me.SRepRateTxt.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Green
        Me.SRepRateTxt.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.White
        Me.SRepRateTxt.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.SRepRateTxt.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.SRepRateTxt.Size = New System.Drawing.Size(80, 24)
        Me.SRepRateTxt.TabIndex = 73
        '
        'SMRateTxt
        '
        Me.SMRateTxt.Location = New System.Drawing.Point(590, 288)
        Me.SMRateTxt.Name = "SMRateTxt"
        Me.SMRateTxt.Properties.Appearance.BackColor = System.Drawing.SystemColors.Window
        Me.SMRateTxt.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SMRateTxt.Properties.Appearance.Options.UseBackColor = True
        Me.SMRateTxt.Properties.Appearance.Options.UseFont = True
        Me.SMRateTxt.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Green
        Me.SMRateTxt.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.White
        Me.SMRateTxt.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.SMRateTxt.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.SMRateTxt.Size = New System.Drawing.Size(72, 24)
        Me.SMRateTxt.TabIndex = 72
        '
        'POSRateTxt
        '
        Me.POSRateTxt.Location = New System.Drawing.Point(494, 288)
        Me.POSRateTxt.Name = "POSRateTxt"
        Me.POSRateTxt.Properties.Appearance.BackColor = System.Drawing.SystemColors.Window
        Me.POSRateTxt.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.POSRateTxt.Properties.Appearance.Options.UseBackColor = True
        Me.POSRateTxt.Properties.Appearance.Options.UseFont = True
        Me.POSRateTxt.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Green
        Me.POSRateTxt.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.White
        Me.POSRateTxt.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.POSRateTxt.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.POSRateTxt.Size = New System.Drawing.Size(62, 24)
        Me.POSRateTxt.TabIndex = 71
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(5, 43)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(97, 27)
        Me.Label1.TabIndex = 70
        Me.Label1.Text = "Item Group"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ProductType
        '
        Me.ProductType.EditValue = "Goods"
        Me.ProductType.Location = New System.Drawing.Point(494, 258)
        Me.ProductType.Name = "ProductType"
        Me.ProductType.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold)
        Me.ProductType.Properties.Appearance.Options.UseFont = True
        Me.ProductType.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Green
        Me.ProductType.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.White
        Me.ProductType.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.ProductType.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.ProductType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ProductType.Properties.Items.AddRange(New Object() {"Goods", "Service"})
        Me.ProductType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.ProductType.Size = New System.Drawing.Size(109, 24)
        Me.ProductType.TabIndex = 15
        '
        'lable
        '
        Me.lable.BackColor = System.Drawing.Color.Transparent
        Me.lable.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lable.ForeColor = System.Drawing.Color.Black
        Me.lable.Location = New System.Drawing.Point(431, 259)
        Me.lable.Name = "lable"
        Me.lable.Size = New System.Drawing.Size(57, 24)
        Me.lable.TabIndex = 38
        Me.lable.Text = "Type"
        Me.lable.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BenefitNametxt
        '
        Me.BenefitNametxt.Location = New System.Drawing.Point(108, 163)
        Me.BenefitNametxt.Name = "BenefitNametxt"
        Me.BenefitNametxt.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold)
        Me.BenefitNametxt.Properties.Appearance.Options.UseFont = True
        Me.BenefitNametxt.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Green
        Me.BenefitNametxt.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.White
        Me.BenefitNametxt.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BenefitNametxt.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.BenefitNametxt.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BenefitNametxt.Size = New System.Drawing.Size(308, 24)
        Me.BenefitNametxt.TabIndex = 5
        '
        'Defaultunittxt
        '
        Me.Defaultunittxt.Location = New System.Drawing.Point(108, 263)
        Me.Defaultunittxt.Name = "Defaultunittxt"
        Me.Defaultunittxt.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold)
        Me.Defaultunittxt.Properties.Appearance.Options.UseFont = True
        Me.Defaultunittxt.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Green
        Me.Defaultunittxt.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.White
        Me.Defaultunittxt.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.Defaultunittxt.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.Defaultunittxt.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.Defaultunittxt.Size = New System.Drawing.Size(156, 24)
        Me.Defaultunittxt.TabIndex = 9
        '
        'LocationTxt
        '
        Me.LocationTxt.Location = New System.Drawing.Point(108, 296)
        Me.LocationTxt.Name = "LocationTxt"
        Me.LocationTxt.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold)
        Me.LocationTxt.Properties.Appearance.Options.UseFont = True
        Me.LocationTxt.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Green
        Me.LocationTxt.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.White
        Me.LocationTxt.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.LocationTxt.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.LocationTxt.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LocationTxt.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.LocationTxt.Size = New System.Drawing.Size(308, 24)
        Me.LocationTxt.TabIndex = 11
        '
        'TaxTxt
        '
        Me.TaxTxt.Location = New System.Drawing.Point(312, 226)
        Me.TaxTxt.Name = "TaxTxt"
        Me.TaxTxt.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold)
        Me.TaxTxt.Properties.Appearance.Options.UseFont = True
        Me.TaxTxt.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Green
        Me.TaxTxt.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.White
        Me.TaxTxt.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.TaxTxt.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.TaxTxt.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TaxTxt.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.TaxTxt.Size = New System.Drawing.Size(104, 24)
        Me.TaxTxt.TabIndex = 8
        '
        'NameTxt
        '
        Me.NameTxt.Location = New System.Drawing.Point(108, 12)
        Me.NameTxt.Name = "NameTxt"
        Me.NameTxt.Properties.Appearance.BackColor = System.Drawing.SystemColors.Window
        Me.NameTxt.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NameTxt.Properties.Appearance.Options.UseBackColor = True
        Me.NameTxt.Properties.Appearance.Options.UseFont = True
        Me.NameTxt.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Green
        Me.NameTxt.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.White
        Me.NameTxt.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.NameTxt.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.NameTxt.Size = New System.Drawing.Size(308, 24)
        Me.NameTxt.TabIndex = 0
        '
        'BarcodeTxt
        '
        Me.BarcodeTxt.Location = New System.Drawing.Point(108, 73)
        Me.BarcodeTxt.Name = "BarcodeTxt"
        Me.BarcodeTxt.Properties.Appearance.BackColor = System.Drawing.SystemColors.Window
        Me.BarcodeTxt.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BarcodeTxt.Properties.Appearance.Options.UseBackColor = True
        Me.BarcodeTxt.Properties.Appearance.Options.UseFont = True
        Me.BarcodeTxt.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Green
        Me.BarcodeTxt.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.White
        Me.BarcodeTxt.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BarcodeTxt.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.BarcodeTxt.Size = New System.Drawing.Size(308, 24)
        Me.BarcodeTxt.TabIndex = 2
        '
        'ShortNameTxt
        '
        Me.ShortNameTxt.Location = New System.Drawing.Point(108, 103)
        Me.ShortNameTxt.Name = "ShortNameTxt"
        Me.ShortNameTxt.Properties.Appearance.BackColor = System.Drawing.SystemColors.Window
        Me.ShortNameTxt.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ShortNameTxt.Properties.Appearance.Options.UseBackColor = True
        Me.ShortNameTxt.Properties.Appearance.Options.UseFont = True
        Me.ShortNameTxt.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Green
        Me.ShortNameTxt.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.White
        Me.ShortNameTxt.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.ShortNameTxt.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.ShortNameTxt.Size = New System.Drawing.Size(308, 24)
        Me.ShortNameTxt.TabIndex = 3
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(5, 100)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(97, 27)
        Me.Label19.TabIndex = 9
        Me.Label19.Text = "Shortname"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(270, 226)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(36, 27)
        Me.Label7.TabIndex = 36
        Me.Label7.Text = "GST"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(5, 73)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(97, 27)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Code"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(5, 131)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(97, 27)
        Me.Label25.TabIndex = 15
        Me.Label25.Text = "Description"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(5, 12)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(97, 27)
        Me.Label20.TabIndex = 8
        Me.Label20.Text = "Product"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(270, 259)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(35, 27)
        Me.Label8.TabIndex = 3
        Me.Label8.Text = "Qty"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DescriptionTxt
        '
        Me.DescriptionTxt.Location = New System.Drawing.Point(108, 133)
        Me.DescriptionTxt.Name = "DescriptionTxt"
        Me.DescriptionTxt.Properties.Appearance.BackColor = System.Drawing.SystemColors.Window
        Me.DescriptionTxt.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DescriptionTxt.Properties.Appearance.Options.UseBackColor = True
        Me.DescriptionTxt.Properties.Appearance.Options.UseFont = True
        Me.DescriptionTxt.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Green
        Me.DescriptionTxt.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.White
        Me.DescriptionTxt.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.DescriptionTxt.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.DescriptionTxt.Size = New System.Drawing.Size(308, 24)
        Me.DescriptionTxt.TabIndex = 4
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(5, 226)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(97, 27)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "HSN/SAC"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DefaultqtyTxt
        '
        Me.DefaultqtyTxt.Location = New System.Drawing.Point(312, 260)
        Me.DefaultqtyTxt.Name = "DefaultqtyTxt"
        Me.DefaultqtyTxt.Properties.Appearance.BackColor = System.Drawing.SystemColors.Window
        Me.DefaultqtyTxt.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold)
        Me.DefaultqtyTxt.Properties.Appearance.Options.UseBackColor = True
        Me.DefaultqtyTxt.Properties.Appearance.Options.UseFont = True
        Me.DefaultqtyTxt.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Green
        Me.DefaultqtyTxt.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.White
        Me.DefaultqtyTxt.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.DefaultqtyTxt.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.DefaultqtyTxt.Size = New System.Drawing.Size(104, 24)
        Me.DefaultqtyTxt.TabIndex = 10
        '
        'MaxQtytxt
        '
        Me.MaxQtytxt.Location = New System.Drawing.Point(673, 226)
        Me.MaxQtytxt.Name = "MaxQtytxt"
        Me.MaxQtytxt.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.MaxQtytxt.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold)
        Me.MaxQtytxt.Properties.Appearance.Options.UseBackColor = True
        Me.MaxQtytxt.Properties.Appearance.Options.UseFont = True
        Me.MaxQtytxt.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Green
        Me.MaxQtytxt.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.White
        Me.MaxQtytxt.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.MaxQtytxt.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.MaxQtytxt.Size = New System.Drawing.Size(120, 24)
        Me.MaxQtytxt.TabIndex = 14
        '
        'PackageTxt
        '
        Me.PackageTxt.Location = New System.Drawing.Point(108, 227)
        Me.PackageTxt.Name = "PackageTxt"
        Me.PackageTxt.Properties.Appearance.BackColor = System.Drawing.SystemColors.Window
        Me.PackageTxt.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PackageTxt.Properties.Appearance.Options.UseBackColor = True
        Me.PackageTxt.Properties.Appearance.Options.UseFont = True
        Me.PackageTxt.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Green
        Me.PackageTxt.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.White
        Me.PackageTxt.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.PackageTxt.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.PackageTxt.Size = New System.Drawing.Size(156, 24)
        Me.PackageTxt.TabIndex = 7
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(422, 197)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(65, 27)
        Me.Label12.TabIndex = 7
        Me.Label12.Text = "Supplier"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(623, 253)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(44, 31)
        Me.Label18.TabIndex = 23
        Me.Label18.Text = "Prefix"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SupplierTxt
        '
        Me.SupplierTxt.Location = New System.Drawing.Point(494, 196)
        Me.SupplierTxt.Name = "SupplierTxt"
        Me.SupplierTxt.Properties.Appearance.BackColor = System.Drawing.SystemColors.Window
        Me.SupplierTxt.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SupplierTxt.Properties.Appearance.Options.UseBackColor = True
        Me.SupplierTxt.Properties.Appearance.Options.UseFont = True
        Me.SupplierTxt.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Green
        Me.SupplierTxt.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.White
        Me.SupplierTxt.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.SupplierTxt.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.SupplierTxt.Properties.ReadOnly = True
        Me.SupplierTxt.Size = New System.Drawing.Size(299, 24)
        Me.SupplierTxt.TabIndex = 12
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(630, 224)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(37, 25)
        Me.Label11.TabIndex = 21
        Me.Label11.Text = "Max"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MarginTxt
        '
        Me.MarginTxt.AutoSize = True
        Me.MarginTxt.BackColor = System.Drawing.Color.Transparent
        Me.MarginTxt.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MarginTxt.ForeColor = System.Drawing.Color.Black
        Me.MarginTxt.Location = New System.Drawing.Point(106, 322)
        Me.MarginTxt.Name = "MarginTxt"
        Me.MarginTxt.Size = New System.Drawing.Size(28, 11)
        Me.MarginTxt.TabIndex = 11
        Me.MarginTxt.Text = "POS:"
        Me.MarginTxt.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MinQtytxt
        '
        Me.MinQtytxt.Location = New System.Drawing.Point(494, 226)
        Me.MinQtytxt.Name = "MinQtytxt"
        Me.MinQtytxt.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.MinQtytxt.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold)
        Me.MinQtytxt.Properties.Appearance.Options.UseBackColor = True
        Me.MinQtytxt.Properties.Appearance.Options.UseFont = True
        Me.MinQtytxt.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Green
        Me.MinQtytxt.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.White
        Me.MinQtytxt.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.MinQtytxt.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.MinQtytxt.Size = New System.Drawing.Size(109, 24)
        Me.MinQtytxt.TabIndex = 13
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(5, 195)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(97, 27)
        Me.Label14.TabIndex = 17
        Me.Label14.Text = "Brand"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BatchPrefixTxt
        '
        Me.BatchPrefixTxt.Location = New System.Drawing.Point(673, 258)
        Me.BatchPrefixTxt.Name = "BatchPrefixTxt"
        Me.BatchPrefixTxt.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.BatchPrefixTxt.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold)
        Me.BatchPrefixTxt.Properties.Appearance.Options.UseBackColor = True
        Me.BatchPrefixTxt.Properties.Appearance.Options.UseFont = True
        Me.BatchPrefixTxt.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Green
        Me.BatchPrefixTxt.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.White
        Me.BatchPrefixTxt.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BatchPrefixTxt.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.BatchPrefixTxt.Size = New System.Drawing.Size(120, 24)
        Me.BatchPrefixTxt.TabIndex = 16
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(420, 229)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(68, 25)
        Me.Label5.TabIndex = 19
        Me.Label5.Text = "Min Qty"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(5, 261)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(97, 27)
        Me.Label6.TabIndex = 37
        Me.Label6.Text = "Default Unit"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Manufacturertxt
        '
        Me.Manufacturertxt.Location = New System.Drawing.Point(108, 196)
        Me.Manufacturertxt.Name = "Manufacturertxt"
        Me.Manufacturertxt.Properties.Appearance.BackColor = System.Drawing.SystemColors.Window
        Me.Manufacturertxt.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Manufacturertxt.Properties.Appearance.Options.UseBackColor = True
        Me.Manufacturertxt.Properties.Appearance.Options.UseFont = True
        Me.Manufacturertxt.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Green
        Me.Manufacturertxt.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.White
        Me.Manufacturertxt.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.Manufacturertxt.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.Manufacturertxt.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.Manufacturertxt.Size = New System.Drawing.Size(308, 24)
        Me.Manufacturertxt.TabIndex = 6
        '
        'GroupNameTxt
        '
        Me.GroupNameTxt.EditValue = ""
        Me.GroupNameTxt.Location = New System.Drawing.Point(108, 43)
        Me.GroupNameTxt.Name = "GroupNameTxt"
        Me.GroupNameTxt.Properties.Appearance.BackColor = System.Drawing.SystemColors.Window
        Me.GroupNameTxt.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupNameTxt.Properties.Appearance.Options.UseBackColor = True
        Me.GroupNameTxt.Properties.Appearance.Options.UseFont = True
        Me.GroupNameTxt.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Green
        Me.GroupNameTxt.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.White
        Me.GroupNameTxt.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.GroupNameTxt.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.GroupNameTxt.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.GroupNameTxt.Properties.ReadOnly = True
        Me.GroupNameTxt.Size = New System.Drawing.Size(308, 24)
        Me.GroupNameTxt.TabIndex = 1
        '
        'PanelControl4
        '
        Me.PanelControl4.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PanelControl4.Appearance.Options.UseFont = True
        Me.PanelControl4.Controls.Add(Me.DGV)
        Me.PanelControl4.Location = New System.Drawing.Point(0, 398)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Padding = New System.Windows.Forms.Padding(5)
        Me.PanelControl4.Size = New System.Drawing.Size(806, 286)
        Me.PanelControl4.TabIndex = 48
        '
        'DGV
        '
        Me.DGV.AllowUserToAddRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.LightYellow
        Me.DGV.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DGV.BackgroundColor = System.Drawing.Color.AliceBlue
        Me.DGV.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Blue
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGV.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.DGV.ColumnHeadersHeight = 33
        Me.DGV.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.UNITTYPE, Me.UNIT, Me.UnderUnit, Me.QTY, Me.BasicRate, Me.PurDiscount, Me.PURCHASERATE, Me.SPINCLRATE, Me.MARGINRATE, Me.MARGINAMOUNT, Me.DISCOUNTRATE, Me.DISCOUNTAMOUNT, Me.SALESRATE, Me.SALESRATE1, Me.SALESRATE2, Me.SALESRATE3, Me.MRPRATE, Me.FREEPRODUCT, Me.FREEPRODUCTQTY, Me.COMMENTS, Me.SRatePer, Me.SRate1Per, Me.SRate2Per, Me.SRate3Per})
        Me.DGV.ContextMenuStrip = Me.ContextMenuStrip1
        Me.DGV.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DGV.GridColor = System.Drawing.Color.SteelBlue
        Me.DGV.Location = New System.Drawing.Point(7, 7)
        Me.DGV.Name = "DGV"
        Me.DGV.RowHeadersVisible = False
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.LightCyan
        Me.DGV.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.DGV.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DGV.RowTemplate.DefaultCellStyle.ForeColor = System.Drawing.Color.Black
        Me.DGV.RowTemplate.Height = 25
        Me.DGV.Size = New System.Drawing.Size(792, 272)
        Me.DGV.TabIndex = 48
        '
        'UNITTYPE
        '
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomLeft
        Me.UNITTYPE.DefaultCellStyle = DataGridViewCellStyle24
        Me.UNITTYPE.HeaderText = "TYPE"
        Me.UNITTYPE.Name = "UNITTYPE"
        Me.UNITTYPE.ReadOnly = True
        Me.UNITTYPE.Width = 50
        '
        'UNIT
        '
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomLeft
        Me.UNIT.DefaultCellStyle = DataGridViewCellStyle25
        Me.UNIT.HeaderText = "UNIT"
        Me.UNIT.Name = "UNIT"
        Me.UNIT.ReadOnly = True
        '
        'UnderUnit
        '
        Me.UnderUnit.HeaderText = "UNDERUNIT"
        Me.UnderUnit.Name = "UnderUnit"
        Me.UnderUnit.ReadOnly = True
        '
        'QTY
        '
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        Me.QTY.DefaultCellStyle = DataGridViewCellStyle26
        Me.QTY.HeaderText = "QTY"
        Me.QTY.Name = "QTY"
        Me.QTY.Width = 50
        '
        'BasicRate
        '
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        Me.BasicRate.DefaultCellStyle = DataGridViewCellStyle27
        Me.BasicRate.HeaderText = "BasicRate"
        Me.BasicRate.Name = "BasicRate"
        '
        'PurDiscount
        '
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        Me.PurDiscount.DefaultCellStyle = DataGridViewCellStyle28
        Me.PurDiscount.HeaderText = "PurDiscount"
        Me.PurDiscount.Name = "PurDiscount"
        '
        'PURCHASERATE
        '
        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        Me.PURCHASERATE.DefaultCellStyle = DataGridViewCellStyle29
        Me.PURCHASERATE.HeaderText = "PRate"
        Me.PURCHASERATE.Name = "PURCHASERATE"
        Me.PURCHASERATE.Width = 50
        '
        'SPINCLRATE
        '
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        Me.SPINCLRATE.DefaultCellStyle = DataGridViewCellStyle30
        Me.SPINCLRATE.HeaderText = "COST"
        Me.SPINCLRATE.Name = "SPINCLRATE"
        '
        'MARGINRATE
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        Me.MARGINRATE.DefaultCellStyle = DataGridViewCellStyle4
        Me.MARGINRATE.HeaderText = "MAR%"
        Me.MARGINRATE.Name = "MARGINRATE"
        Me.MARGINRATE.Width = 50
        '
        'MARGINAMOUNT
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        Me.MARGINAMOUNT.DefaultCellStyle = DataGridViewCellStyle5
        Me.MARGINAMOUNT.HeaderText = "MAR(RS)"
        Me.MARGINAMOUNT.Name = "MARGINAMOUNT"
        Me.MARGINAMOUNT.Width = 50
        '
        'DISCOUNTRATE
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        Me.DISCOUNTRATE.DefaultCellStyle = DataGridViewCellStyle6
        Me.DISCOUNTRATE.HeaderText = "DISC%"
        Me.DISCOUNTRATE.Name = "DISCOUNTRATE"
        Me.DISCOUNTRATE.Width = 50
        '
        'DISCOUNTAMOUNT
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        Me.DISCOUNTAMOUNT.DefaultCellStyle = DataGridViewCellStyle7
        Me.DISCOUNTAMOUNT.HeaderText = "DISC(RS)"
        Me.DISCOUNTAMOUNT.Name = "DISCOUNTAMOUNT"
        Me.DISCOUNTAMOUNT.Width = 60
        '
        'SALESRATE
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        Me.SALESRATE.DefaultCellStyle = DataGridViewCellStyle8
        Me.SALESRATE.HeaderText = "SRATE"
        Me.SALESRATE.Name = "SALESRATE"
        Me.SALESRATE.Width = 50
        '
        'SALESRATE1
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        Me.SALESRATE1.DefaultCellStyle = DataGridViewCellStyle9
        Me.SALESRATE1.HeaderText = "SRATE1"
        Me.SALESRATE1.Name = "SALESRATE1"
        '
        'SALESRATE2
        '
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        Me.SALESRATE2.DefaultCellStyle = DataGridViewCellStyle10
        Me.SALESRATE2.HeaderText = "SRATE2"
        Me.SALESRATE2.Name = "SALESRATE2"
        '
        'SALESRATE3
        '
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        Me.SALESRATE3.DefaultCellStyle = DataGridViewCellStyle11
        Me.SALESRATE3.HeaderText = "SRATE3"
        Me.SALESRATE3.Name = "SALESRATE3"
        '
        'MRPRATE
        '
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        Me.MRPRATE.DefaultCellStyle = DataGridViewCellStyle12
        Me.MRPRATE.HeaderText = "MRP"
        Me.MRPRATE.Name = "MRPRATE"
        Me.MRPRATE.Width = 50
        '
        'FREEPRODUCT
        '
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        Me.FREEPRODUCT.DefaultCellStyle = DataGridViewCellStyle13
        Me.FREEPRODUCT.HeaderText = "FPRODUCT"
        Me.FREEPRODUCT.Name = "FREEPRODUCT"
        '
        'FREEPRODUCTQTY
        '
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        Me.FREEPRODUCTQTY.DefaultCellStyle = DataGridViewCellStyle14
        Me.FREEPRODUCTQTY.HeaderText = "FPRODUCTQTY"
        Me.FREEPRODUCTQTY.Name = "FREEPRODUCTQTY"
        '
        'COMMENTS
        '
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomLeft
        Me.COMMENTS.DefaultCellStyle = DataGridViewCellStyle15
        Me.COMMENTS.HeaderText = "COMMENTS"
        Me.COMMENTS.Name = "COMMENTS"
        '
        'SRatePer
        '
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomCenter
        DataGridViewCellStyle16.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SRatePer.DefaultCellStyle = DataGridViewCellStyle16
        Me.SRatePer.HeaderText = "SRate(%)"
        Me.SRatePer.Name = "SRatePer"
        '
        'SRate1Per
        '
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomCenter
        DataGridViewCellStyle17.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SRate1Per.DefaultCellStyle = DataGridViewCellStyle17
        Me.SRate1Per.HeaderText = "SRate1(%)"
        Me.SRate1Per.Name = "SRate1Per"
        '
        'SRate2Per
        '
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomCenter
        DataGridViewCellStyle18.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SRate2Per.DefaultCellStyle = DataGridViewCellStyle18
        Me.SRate2Per.HeaderText = "SRate2(%)"
        Me.SRate2Per.Name = "SRate2Per"
        '
        'SRate3Per
        '
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomCenter
        DataGridViewCellStyle19.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SRate3Per.DefaultCellStyle = DataGridViewCellStyle19
        Me.SRate3Per.HeaderText = "SRate3(%)"
        Me.SRate3Per.Name = "SRate3Per"
        '
        'frm_Product_info
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(809, 696)
        Me.Controls.Add(Me.PanelControl4)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.PanelControl2)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Product_info"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Product_info"
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.PanelControl2.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        CType(Me.TImage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.SRepRateTxt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SMRateTxt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.POSRateTxt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProductType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BenefitNametxt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Defaultunittxt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LocationTxt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TaxTxt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NameTxt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarcodeTxt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ShortNameTxt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DescriptionTxt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DefaultqtyTxt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MaxQtytxt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PackageTxt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SupplierTxt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MinQtytxt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BatchPrefixTxt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Manufacturertxt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupNameTxt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
