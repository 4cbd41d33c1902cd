Partial Class MASTER_SALES_GST_NEWS
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle33 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle34 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle35 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle36 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MASTER_SALES_GST_NEWS))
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
        Me.BTNSaveTemplate = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.EditProduct = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditBatch = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.CMSDelete = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.BTNGridadjust = New System.Windows.Forms.ToolStripMenuItem()
        Me.ChangeunitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BTNChangeuser = New System.Windows.Forms.ToolStripMenuItem()
        Me.LocationAdjustmentToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CenterPanel = New System.Windows.Forms.Panel()
        Me.Panel29 = New System.Windows.Forms.Panel()
        Me.TopPanel = New System.Windows.Forms.Panel()
        Me.Panel16 = New System.Windows.Forms.Panel()
        Me.Lstatus2 = New System.Windows.Forms.Label()
        Me.Lstatus = New System.Windows.Forms.Label()
        Me.Panel27 = New System.Windows.Forms.Panel()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.BTNSearch = New DevExpress.XtraEditors.LabelControl()
        Me.BTN_Refresh = New DevExpress.XtraEditors.LabelControl()
        Me.BTNCancel = New DevExpress.XtraEditors.LabelControl()
        Me.BTNReprint = New DevExpress.XtraEditors.LabelControl()
        Me.BTNPrint = New DevExpress.XtraEditors.LabelControl()
        Me.BTNDELETE = New DevExpress.XtraEditors.LabelControl()
        Me.BTNSave = New DevExpress.XtraEditors.LabelControl()
        Me.BTNNEW = New DevExpress.XtraEditors.LabelControl()
        Me.Panel28 = New System.Windows.Forms.Panel()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Panel30 = New System.Windows.Forms.Panel()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ToolsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BTN_Purchaseorder = New System.Windows.Forms.ToolStripMenuItem()
        Me.BTN_Materialreceipt = New System.Windows.Forms.ToolStripMenuItem()
        Me.BTN_Estimateamount = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnincentives = New System.Windows.Forms.ToolStripMenuItem()
        Me.BTN_Templateupdate = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.Salestype = New System.Windows.Forms.ToolStripMenuItem()
        Me.BTN_ChangeVNo = New System.Windows.Forms.ToolStripMenuItem()
        Me.BTN_Username = New System.Windows.Forms.ToolStripMenuItem()
        Me.BTN_Sales_Order = New System.Windows.Forms.ToolStripMenuItem()
        Me.BTN_Sales_Tax_In_Basic_Rate = New System.Windows.Forms.ToolStripMenuItem()
        Me.BTN_Doctor_Consultant = New System.Windows.Forms.ToolStripMenuItem()
        Me.ErrorLable = New System.Windows.Forms.Label()
        Me.PNL_SUMMARY = New System.Windows.Forms.Panel()
        Me.PNL = New System.Windows.Forms.Panel()
        Me.PP7 = New System.Windows.Forms.Panel()
        Me.LInvoicevalue = New System.Windows.Forms.Label()
        Me.p9 = New System.Windows.Forms.Panel()
        Me.LTERM = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.PP8 = New System.Windows.Forms.Panel()
        Me.TMessage = New System.Windows.Forms.Label()
        Me.PPoints = New System.Windows.Forms.Panel()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.LPoint1 = New System.Windows.Forms.Label()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.LG4 = New System.Windows.Forms.Panel()
        Me.PP6 = New System.Windows.Forms.Panel()
        Me.PDoctor = New System.Windows.Forms.Panel()
        Me.LDoctor = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.EWayBilltxt = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.LOrderTaken = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Pointscustomer = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.LSalesman = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.TPricelist = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.P8 = New System.Windows.Forms.Panel()
        Me.TDate = New System.Windows.Forms.Label()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.LC4 = New System.Windows.Forms.Panel()
        Me.PP5 = New System.Windows.Forms.Panel()
        Me.Lc2 = New System.Windows.Forms.Panel()
        Me.LCBalance = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.LRefund = New System.Windows.Forms.Label()
        Me.LC21 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.LC1 = New System.Windows.Forms.Panel()
        Me.TCashreceipt = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.PP4 = New System.Windows.Forms.Panel()
        Me.LCARDPANEL = New System.Windows.Forms.Panel()
        Me.LabelCard = New System.Windows.Forms.Label()
        Me.LCard = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.LInvoiceamount = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Panel20 = New System.Windows.Forms.Panel()
        Me.LNetAmount = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.P5 = New System.Windows.Forms.Panel()
        Me.BTNNetcharges = New System.Windows.Forms.Label()
        Me.NetchargeLBL = New System.Windows.Forms.Label()
        Me.LG3 = New System.Windows.Forms.Panel()
        Me.PP3 = New System.Windows.Forms.Panel()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.LTax = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.panel39 = New System.Windows.Forms.Panel()
        Me.LDiscount_II = New System.Windows.Forms.Label()
        Me.LBL_Discount_II = New System.Windows.Forms.Label()
        Me.Panel34 = New System.Windows.Forms.Panel()
        Me.LTaxable = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.LGross = New System.Windows.Forms.Label()
        Me.LMrpValue = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.P3 = New System.Windows.Forms.Panel()
        Me.LAdditional = New System.Windows.Forms.Label()
        Me.LTaxType = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.LG2 = New System.Windows.Forms.Panel()
        Me.PP2 = New System.Windows.Forms.Panel()
        Me.Panel26 = New System.Windows.Forms.Panel()
        Me.LDiscount = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Panel35 = New System.Windows.Forms.Panel()
        Me.LQty = New System.Windows.Forms.Label()
        Me.UnitqtyLBL = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Panel18 = New System.Windows.Forms.Panel()
        Me.LFreeQty = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.P2 = New System.Windows.Forms.Panel()
        Me.TInvoice = New System.Windows.Forms.Label()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.InsertManualBillToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ChangeBillPrefixToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.LG1 = New System.Windows.Forms.Panel()
        Me.PP1 = New System.Windows.Forms.Panel()
        Me.LAcccountinformation = New System.Windows.Forms.Label()
        Me.Panel22 = New System.Windows.Forms.Panel()
        Me.LBalance = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.P1 = New System.Windows.Forms.Panel()
        Me.TAccount = New System.Windows.Forms.Label()
        Me.LAccount = New System.Windows.Forms.Label()
        Me.CID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Company = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Barcode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Quantity = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UnitQty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PurchaseRate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LOCATION = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BALANCEQTY = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CODE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SalesRate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Inclrate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MRPRate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Package = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FreeProductQty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DiscountRate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DiscountAmount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Deductionrate1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Deductionamount1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Weight = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Deductionrate2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Deductionamount2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Weightscale = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Description = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ExDuty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ExDutyAmount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Variance = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OrderDeliveryVNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Gross = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Othercostrate1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.othercostrate2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Othercostamount1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.othercostamount2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TAXAmount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NetAmount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BSize = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BColor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BStyle = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BPattern = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Remarks1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Remarks2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BDescription = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BWeight = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Salesinclrate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.WeightPlusQty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Inc_GrossVat = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Inc_GrossDiscount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Inc_Rate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SP_Rate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OldQty = New System.Windows.Forms.DataGridViewTextBoxColumn()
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
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn22 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn23 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn24 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn25 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn26 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn27 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TableLayoutPanel5.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.CMsOPtion.SuspendLayout()
        Me.CenterPanel.SuspendLayout()
        Me.TopPanel.SuspendLayout()
        Me.Panel16.SuspendLayout()
        Me.Panel27.SuspendLayout()
        Me.Panel28.SuspendLayout()
        Me.Panel30.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.PNL_SUMMARY.SuspendLayout()
        Me.PNL.SuspendLayout()
        Me.PP7.SuspendLayout()
        Me.p9.SuspendLayout()
        Me.PP8.SuspendLayout()
        Me.PPoints.SuspendLayout()
        Me.PP6.SuspendLayout()
        Me.PDoctor.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.P8.SuspendLayout()
        Me.PP5.SuspendLayout()
        Me.Lc2.SuspendLayout()
        Me.LC1.SuspendLayout()
        Me.PP4.SuspendLayout()
        Me.LCARDPANEL.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.Panel20.SuspendLayout()
        Me.P5.SuspendLayout()
        Me.PP3.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.panel39.SuspendLayout()
        Me.Panel34.SuspendLayout()
        Me.Panel15.SuspendLayout()
        Me.P3.SuspendLayout()
        Me.PP2.SuspendLayout()
        Me.Panel26.SuspendLayout()
        Me.Panel35.SuspendLayout()
        Me.Panel18.SuspendLayout()
        Me.P2.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.PP1.SuspendLayout()
        Me.Panel22.SuspendLayout()
        Me.P1.SuspendLayout()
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
        Me.TextBox1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(91, 3)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(106, 23)
        Me.TextBox1.TabIndex = 22
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox2.Location = New System.Drawing.Point(3, 3)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(107, 23)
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
        Me.Label16.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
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
        Me.TextBox3.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox3.Location = New System.Drawing.Point(71, 3)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(121, 23)
        Me.TextBox3.TabIndex = 10
        Me.TextBox3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CMsOPtion
        '
        Me.CMsOPtion.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BTNBarcodePrint, Me.ToolStripSeparator1, Me.BTNSaveTemplate, Me.ToolStripSeparator4, Me.EditProduct, Me.EditBatch, Me.ToolStripSeparator2, Me.CMSDelete, Me.ToolStripSeparator3, Me.BTNGridadjust, Me.ChangeunitToolStripMenuItem, Me.BTNChangeuser, Me.LocationAdjustmentToolStripMenuItem})
        Me.CMsOPtion.Name = "Goto_CMS"
        Me.CMsOPtion.Size = New System.Drawing.Size(188, 226)
        '
        'BTNBarcodePrint
        '
        Me.BTNBarcodePrint.Name = "BTNBarcodePrint"
        Me.BTNBarcodePrint.Size = New System.Drawing.Size(187, 22)
        Me.BTNBarcodePrint.Text = "Barcode Print"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(184, 6)
        '
        'BTNSaveTemplate
        '
        Me.BTNSaveTemplate.Name = "BTNSaveTemplate"
        Me.BTNSaveTemplate.Size = New System.Drawing.Size(187, 22)
        Me.BTNSaveTemplate.Text = "Template"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(184, 6)
        '
        'EditProduct
        '
        Me.EditProduct.Name = "EditProduct"
        Me.EditProduct.Size = New System.Drawing.Size(187, 22)
        Me.EditProduct.Text = "Edit Product"
        '
        'EditBatch
        '
        Me.EditBatch.Name = "EditBatch"
        Me.EditBatch.Size = New System.Drawing.Size(187, 22)
        Me.EditBatch.Text = "Edit Batch"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(184, 6)
        '
        'CMSDelete
        '
        Me.CMSDelete.Name = "CMSDelete"
        Me.CMSDelete.Size = New System.Drawing.Size(187, 22)
        Me.CMSDelete.Text = "DELETE"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(184, 6)
        '
        'BTNGridadjust
        '
        Me.BTNGridadjust.Name = "BTNGridadjust"
        Me.BTNGridadjust.Size = New System.Drawing.Size(187, 22)
        Me.BTNGridadjust.Text = "Grid Adjust"
        '
        'ChangeunitToolStripMenuItem
        '
        Me.ChangeunitToolStripMenuItem.Name = "ChangeunitToolStripMenuItem"
        Me.ChangeunitToolStripMenuItem.Size = New System.Drawing.Size(187, 22)
        Me.ChangeunitToolStripMenuItem.Text = "Changeunit"
        '
        'BTNChangeuser
        '
        Me.BTNChangeuser.Name = "BTNChangeuser"
        Me.BTNChangeuser.Size = New System.Drawing.Size(187, 22)
        Me.BTNChangeuser.Text = "Changeuser"
        '
        'LocationAdjustmentToolStripMenuItem
        '
        Me.LocationAdjustmentToolStripMenuItem.Name = "LocationAdjustmentToolStripMenuItem"
        Me.LocationAdjustmentToolStripMenuItem.Size = New System.Drawing.Size(187, 22)
        Me.LocationAdjustmentToolStripMenuItem.Text = "Location_Adjustment"
        '
        'CenterPanel
        '
        Me.CenterPanel.AutoSize = True
        Me.CenterPanel.BackColor = System.Drawing.Color.Transparent
        Me.CenterPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.CenterPanel.Controls.Add(Me.Panel29)
        Me.CenterPanel.Controls.Add(Me.TopPanel)
        Me.CenterPanel.Controls.Add(Me.PNL_SUMMARY)
        Me.CenterPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CenterPanel.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CenterPanel.Location = New System.Drawing.Point(0, 0)
        Me.CenterPanel.Margin = New System.Windows.Forms.Padding(4)
        Me.CenterPanel.Name = "CenterPanel"
        Me.CenterPanel.Size = New System.Drawing.Size(1146, 748)
        Me.CenterPanel.TabIndex = 45
        '
        'Panel29
        '
        Me.Panel29.BackColor = System.Drawing.Color.Transparent
        Me.Panel29.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel29.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel29.Location = New System.Drawing.Point(0, 53)
        Me.Panel29.Name = "Panel29"
        Me.Panel29.Padding = New System.Windows.Forms.Padding(5, 5, 0, 5)
        Me.Panel29.Size = New System.Drawing.Size(882, 695)
        Me.Panel29.TabIndex = 142
        '
        'TopPanel
        '
        Me.TopPanel.BackColor = System.Drawing.Color.Transparent
        Me.TopPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.TopPanel.Controls.Add(Me.Panel16)
        Me.TopPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopPanel.Location = New System.Drawing.Point(0, 0)
        Me.TopPanel.Margin = New System.Windows.Forms.Padding(4)
        Me.TopPanel.Name = "TopPanel"
        Me.TopPanel.Padding = New System.Windows.Forms.Padding(5, 5, 0, 0)
        Me.TopPanel.Size = New System.Drawing.Size(882, 53)
        Me.TopPanel.TabIndex = 138
        '
        'Panel16
        '
        Me.Panel16.BackColor = System.Drawing.Color.White
        Me.Panel16.Controls.Add(Me.Lstatus2)
        Me.Panel16.Controls.Add(Me.Lstatus)
        Me.Panel16.Controls.Add(Me.Panel27)
        Me.Panel16.Controls.Add(Me.BTNSearch)
        Me.Panel16.Controls.Add(Me.BTN_Refresh)
        Me.Panel16.Controls.Add(Me.BTNCancel)
        Me.Panel16.Controls.Add(Me.BTNReprint)
        Me.Panel16.Controls.Add(Me.BTNPrint)
        Me.Panel16.Controls.Add(Me.BTNDELETE)
        Me.Panel16.Controls.Add(Me.BTNSave)
        Me.Panel16.Controls.Add(Me.BTNNEW)
        Me.Panel16.Controls.Add(Me.Panel28)
        Me.Panel16.Controls.Add(Me.Panel30)
        Me.Panel16.Controls.Add(Me.ErrorLable)
        Me.Panel16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel16.Location = New System.Drawing.Point(5, 5)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(877, 48)
        Me.Panel16.TabIndex = 2
        '
        'Lstatus2
        '
        Me.Lstatus2.BackColor = System.Drawing.Color.Transparent
        Me.Lstatus2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Lstatus2.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.Lstatus2.ForeColor = System.Drawing.Color.Brown
        Me.Lstatus2.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Lstatus2.Location = New System.Drawing.Point(380, 0)
        Me.Lstatus2.Name = "Lstatus2"
        Me.Lstatus2.Size = New System.Drawing.Size(426, 24)
        Me.Lstatus2.TabIndex = 176
        Me.Lstatus2.Text = "Refresh"
        Me.Lstatus2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Lstatus
        '
        Me.Lstatus.BackColor = System.Drawing.Color.Transparent
        Me.Lstatus.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Lstatus.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.Lstatus.ForeColor = System.Drawing.Color.Brown
        Me.Lstatus.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Lstatus.Location = New System.Drawing.Point(380, 24)
        Me.Lstatus.Name = "Lstatus"
        Me.Lstatus.Size = New System.Drawing.Size(426, 24)
        Me.Lstatus.TabIndex = 175
        Me.Lstatus.Text = "Refresh"
        Me.Lstatus.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Panel27
        '
        Me.Panel27.BackColor = System.Drawing.Color.LightGreen
        Me.Panel27.Controls.Add(Me.Label20)
        Me.Panel27.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel27.Location = New System.Drawing.Point(377, 0)
        Me.Panel27.Name = "Panel27"
        Me.Panel27.Size = New System.Drawing.Size(3, 48)
        Me.Panel27.TabIndex = 174
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label20.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label20.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.Label20.ForeColor = System.Drawing.Color.White
        Me.Label20.Location = New System.Drawing.Point(0, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(0, 16)
        Me.Label20.TabIndex = 56
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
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
        Me.BTNSearch.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.BTNSearch.Dock = System.Windows.Forms.DockStyle.Left
        Me.BTNSearch.Location = New System.Drawing.Point(314, 0)
        Me.BTNSearch.Name = "BTNSearch"
        Me.BTNSearch.Size = New System.Drawing.Size(63, 48)
        Me.BTNSearch.TabIndex = 171
        Me.BTNSearch.Text = "Search"
        '
        'BTN_Refresh
        '
        Me.BTN_Refresh.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.BTN_Refresh.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Refresh.Appearance.ForeColor = System.Drawing.Color.Black
        Me.BTN_Refresh.Appearance.Image = CType(resources.GetObject("BTN_Refresh.Appearance.Image"), System.Drawing.Image)
        Me.BTN_Refresh.Appearance.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BTN_Refresh.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BTN_Refresh.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Bottom
        Me.BTN_Refresh.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.BTN_Refresh.Dock = System.Windows.Forms.DockStyle.Left
        Me.BTN_Refresh.Location = New System.Drawing.Point(261, 0)
        Me.BTN_Refresh.Name = "BTN_Refresh"
        Me.BTN_Refresh.Size = New System.Drawing.Size(53, 48)
        Me.BTN_Refresh.TabIndex = 170
        Me.BTN_Refresh.Text = "Refresh"
        '
        'BTNCancel
        '
        Me.BTNCancel.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.BTNCancel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTNCancel.Appearance.ForeColor = System.Drawing.Color.Black
        Me.BTNCancel.Appearance.Image = CType(resources.GetObject("BTNCancel.Appearance.Image"), System.Drawing.Image)
        Me.BTNCancel.Appearance.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BTNCancel.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BTNCancel.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Bottom
        Me.BTNCancel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.BTNCancel.Dock = System.Windows.Forms.DockStyle.Left
        Me.BTNCancel.Location = New System.Drawing.Point(213, 0)
        Me.BTNCancel.Name = "BTNCancel"
        Me.BTNCancel.Size = New System.Drawing.Size(48, 48)
        Me.BTNCancel.TabIndex = 169
        Me.BTNCancel.Text = "Cancel"
        '
        'BTNReprint
        '
        Me.BTNReprint.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.BTNReprint.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTNReprint.Appearance.ForeColor = System.Drawing.Color.Black
        Me.BTNReprint.Appearance.Image = CType(resources.GetObject("BTNReprint.Appearance.Image"), System.Drawing.Image)
        Me.BTNReprint.Appearance.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BTNReprint.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BTNReprint.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Bottom
        Me.BTNReprint.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.BTNReprint.Dock = System.Windows.Forms.DockStyle.Left
        Me.BTNReprint.Location = New System.Drawing.Point(160, 0)
        Me.BTNReprint.Name = "BTNReprint"
        Me.BTNReprint.Size = New System.Drawing.Size(53, 48)
        Me.BTNReprint.TabIndex = 168
        Me.BTNReprint.Text = "Re-Print"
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
        Me.BTNPrint.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.BTNPrint.Dock = System.Windows.Forms.DockStyle.Left
        Me.BTNPrint.Location = New System.Drawing.Point(120, 0)
        Me.BTNPrint.Name = "BTNPrint"
        Me.BTNPrint.Size = New System.Drawing.Size(40, 48)
        Me.BTNPrint.TabIndex = 167
        Me.BTNPrint.Text = "Print"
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
        Me.BTNDELETE.Dock = System.Windows.Forms.DockStyle.Left
        Me.BTNDELETE.Location = New System.Drawing.Point(80, 0)
        Me.BTNDELETE.Name = "BTNDELETE"
        Me.BTNDELETE.Size = New System.Drawing.Size(40, 48)
        Me.BTNDELETE.TabIndex = 166
        Me.BTNDELETE.Text = "Delete"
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
        Me.BTNSave.Location = New System.Drawing.Point(40, 0)
        Me.BTNSave.Name = "BTNSave"
        Me.BTNSave.Size = New System.Drawing.Size(40, 48)
        Me.BTNSave.TabIndex = 165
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
        Me.BTNNEW.Dock = System.Windows.Forms.DockStyle.Left
        Me.BTNNEW.Location = New System.Drawing.Point(0, 0)
        Me.BTNNEW.Name = "BTNNEW"
        Me.BTNNEW.Size = New System.Drawing.Size(40, 48)
        Me.BTNNEW.TabIndex = 164
        Me.BTNNEW.Text = "New"
        '
        'Panel28
        '
        Me.Panel28.BackColor = System.Drawing.Color.LightGreen
        Me.Panel28.Controls.Add(Me.Label53)
        Me.Panel28.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel28.Location = New System.Drawing.Point(806, 0)
        Me.Panel28.Name = "Panel28"
        Me.Panel28.Size = New System.Drawing.Size(3, 48)
        Me.Panel28.TabIndex = 153
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label53.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label53.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.Label53.ForeColor = System.Drawing.Color.White
        Me.Label53.Location = New System.Drawing.Point(0, 0)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(0, 16)
        Me.Label53.TabIndex = 56
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel30
        '
        Me.Panel30.Controls.Add(Me.MenuStrip1)
        Me.Panel30.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel30.Location = New System.Drawing.Point(809, 0)
        Me.Panel30.Name = "Panel30"
        Me.Panel30.Size = New System.Drawing.Size(68, 48)
        Me.Panel30.TabIndex = 152
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.MenuStrip1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolsToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(68, 48)
        Me.MenuStrip1.TabIndex = 1
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ToolsToolStripMenuItem
        '
        Me.ToolsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BTN_Purchaseorder, Me.BTN_Materialreceipt, Me.BTN_Estimateamount, Me.btnincentives, Me.BTN_Templateupdate, Me.ToolStripSeparator5, Me.Salestype, Me.BTN_ChangeVNo, Me.BTN_Username, Me.BTN_Sales_Order, Me.BTN_Sales_Tax_In_Basic_Rate, Me.BTN_Doctor_Consultant})
        Me.ToolsToolStripMenuItem.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolsToolStripMenuItem.Image = CType(resources.GetObject("ToolsToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ToolsToolStripMenuItem.Name = "ToolsToolStripMenuItem"
        Me.ToolsToolStripMenuItem.Size = New System.Drawing.Size(48, 44)
        Me.ToolsToolStripMenuItem.Text = "Tools"
        Me.ToolsToolStripMenuItem.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'BTN_Purchaseorder
        '
        Me.BTN_Purchaseorder.BackColor = System.Drawing.Color.BlanchedAlmond
        Me.BTN_Purchaseorder.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Purchaseorder.Image = CType(resources.GetObject("BTN_Purchaseorder.Image"), System.Drawing.Image)
        Me.BTN_Purchaseorder.Name = "BTN_Purchaseorder"
        Me.BTN_Purchaseorder.Size = New System.Drawing.Size(275, 22)
        Me.BTN_Purchaseorder.Text = "Purchase Order"
        '
        'BTN_Materialreceipt
        '
        Me.BTN_Materialreceipt.BackColor = System.Drawing.Color.BlanchedAlmond
        Me.BTN_Materialreceipt.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Materialreceipt.Image = CType(resources.GetObject("BTN_Materialreceipt.Image"), System.Drawing.Image)
        Me.BTN_Materialreceipt.Name = "BTN_Materialreceipt"
        Me.BTN_Materialreceipt.Size = New System.Drawing.Size(275, 22)
        Me.BTN_Materialreceipt.Text = "Material Receipt"
        '
        'BTN_Estimateamount
        '
        Me.BTN_Estimateamount.BackColor = System.Drawing.Color.BlanchedAlmond
        Me.BTN_Estimateamount.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Estimateamount.Image = CType(resources.GetObject("BTN_Estimateamount.Image"), System.Drawing.Image)
        Me.BTN_Estimateamount.Name = "BTN_Estimateamount"
        Me.BTN_Estimateamount.Size = New System.Drawing.Size(275, 22)
        Me.BTN_Estimateamount.Text = "Estimateamount"
        '
        'btnincentives
        '
        Me.btnincentives.BackColor = System.Drawing.Color.BlanchedAlmond
        Me.btnincentives.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnincentives.Name = "btnincentives"
        Me.btnincentives.Size = New System.Drawing.Size(275, 22)
        Me.btnincentives.Text = "Incentives"
        '
        'BTN_Templateupdate
        '
        Me.BTN_Templateupdate.BackColor = System.Drawing.Color.BlanchedAlmond
        Me.BTN_Templateupdate.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Templateupdate.Image = CType(resources.GetObject("BTN_Templateupdate.Image"), System.Drawing.Image)
        Me.BTN_Templateupdate.Name = "BTN_Templateupdate"
        Me.BTN_Templateupdate.Size = New System.Drawing.Size(275, 22)
        Me.BTN_Templateupdate.Text = "Update Templates"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(272, 6)
        '
        'Salestype
        '
        Me.Salestype.BackColor = System.Drawing.Color.BlanchedAlmond
        Me.Salestype.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Salestype.Image = CType(resources.GetObject("Salestype.Image"), System.Drawing.Image)
        Me.Salestype.Name = "Salestype"
        Me.Salestype.Size = New System.Drawing.Size(275, 22)
        Me.Salestype.Text = "Salestype"
        '
        'BTN_ChangeVNo
        '
        Me.BTN_ChangeVNo.BackColor = System.Drawing.Color.BlanchedAlmond
        Me.BTN_ChangeVNo.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_ChangeVNo.Image = CType(resources.GetObject("BTN_ChangeVNo.Image"), System.Drawing.Image)
        Me.BTN_ChangeVNo.Name = "BTN_ChangeVNo"
        Me.BTN_ChangeVNo.Size = New System.Drawing.Size(275, 22)
        Me.BTN_ChangeVNo.Text = "ChangeVNo"
        Me.BTN_ChangeVNo.Visible = False
        '
        'BTN_Username
        '
        Me.BTN_Username.BackColor = System.Drawing.Color.BlanchedAlmond
        Me.BTN_Username.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Username.Image = CType(resources.GetObject("BTN_Username.Image"), System.Drawing.Image)
        Me.BTN_Username.Name = "BTN_Username"
        Me.BTN_Username.Size = New System.Drawing.Size(275, 22)
        Me.BTN_Username.Text = "Username"
        '
        'BTN_Sales_Order
        '
        Me.BTN_Sales_Order.BackColor = System.Drawing.Color.BlanchedAlmond
        Me.BTN_Sales_Order.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Sales_Order.Image = CType(resources.GetObject("BTN_Sales_Order.Image"), System.Drawing.Image)
        Me.BTN_Sales_Order.Name = "BTN_Sales_Order"
        Me.BTN_Sales_Order.Size = New System.Drawing.Size(275, 22)
        Me.BTN_Sales_Order.Text = "Sales_Order"
        '
        'BTN_Sales_Tax_In_Basic_Rate
        '
        Me.BTN_Sales_Tax_In_Basic_Rate.BackColor = System.Drawing.Color.BlanchedAlmond
        Me.BTN_Sales_Tax_In_Basic_Rate.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Sales_Tax_In_Basic_Rate.Image = CType(resources.GetObject("BTN_Sales_Tax_In_Basic_Rate.Image"), System.Drawing.Image)
        Me.BTN_Sales_Tax_In_Basic_Rate.Name = "BTN_Sales_Tax_In_Basic_Rate"
        Me.BTN_Sales_Tax_In_Basic_Rate.Size = New System.Drawing.Size(275, 22)
        Me.BTN_Sales_Tax_In_Basic_Rate.Text = "SET_Sales_Tax_In_Basic_Rate"
        '
        'BTN_Doctor_Consultant
        '
        Me.BTN_Doctor_Consultant.BackColor = System.Drawing.Color.BlanchedAlmond
        Me.BTN_Doctor_Consultant.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Doctor_Consultant.Image = CType(resources.GetObject("BTN_Doctor_Consultant.Image"), System.Drawing.Image)
        Me.BTN_Doctor_Consultant.Name = "BTN_Doctor_Consultant"
        Me.BTN_Doctor_Consultant.Size = New System.Drawing.Size(275, 22)
        Me.BTN_Doctor_Consultant.Text = "Doctor_Consultant"
        '
        'ErrorLable
        '
        Me.ErrorLable.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ErrorLable.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ErrorLable.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.ErrorLable.ForeColor = System.Drawing.Color.Black
        Me.ErrorLable.Location = New System.Drawing.Point(0, 0)
        Me.ErrorLable.Name = "ErrorLable"
        Me.ErrorLable.Size = New System.Drawing.Size(877, 48)
        Me.ErrorLable.TabIndex = 64
        Me.ErrorLable.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PNL_SUMMARY
        '
        Me.PNL_SUMMARY.BackColor = System.Drawing.Color.Transparent
        Me.PNL_SUMMARY.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PNL_SUMMARY.Controls.Add(Me.PNL)
        Me.PNL_SUMMARY.Dock = System.Windows.Forms.DockStyle.Right
        Me.PNL_SUMMARY.Location = New System.Drawing.Point(882, 0)
        Me.PNL_SUMMARY.Name = "PNL_SUMMARY"
        Me.PNL_SUMMARY.Padding = New System.Windows.Forms.Padding(5)
        Me.PNL_SUMMARY.Size = New System.Drawing.Size(264, 748)
        Me.PNL_SUMMARY.TabIndex = 40
        '
        'PNL
        '
        Me.PNL.Controls.Add(Me.PP7)
        Me.PNL.Controls.Add(Me.Panel7)
        Me.PNL.Controls.Add(Me.PP8)
        Me.PNL.Controls.Add(Me.Panel2)
        Me.PNL.Controls.Add(Me.LG4)
        Me.PNL.Controls.Add(Me.PP6)
        Me.PNL.Controls.Add(Me.LC4)
        Me.PNL.Controls.Add(Me.PP5)
        Me.PNL.Controls.Add(Me.Panel14)
        Me.PNL.Controls.Add(Me.PP4)
        Me.PNL.Controls.Add(Me.LG3)
        Me.PNL.Controls.Add(Me.PP3)
        Me.PNL.Controls.Add(Me.LG2)
        Me.PNL.Controls.Add(Me.PP2)
        Me.PNL.Controls.Add(Me.LG1)
        Me.PNL.Controls.Add(Me.PP1)
        Me.PNL.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PNL.Location = New System.Drawing.Point(5, 5)
        Me.PNL.Name = "PNL"
        Me.PNL.Size = New System.Drawing.Size(254, 738)
        Me.PNL.TabIndex = 50
        '
        'PP7
        '
        Me.PP7.BackColor = System.Drawing.Color.White
        Me.PP7.Controls.Add(Me.LInvoicevalue)
        Me.PP7.Controls.Add(Me.p9)
        Me.PP7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PP7.Location = New System.Drawing.Point(0, 522)
        Me.PP7.Name = "PP7"
        Me.PP7.Size = New System.Drawing.Size(254, 145)
        Me.PP7.TabIndex = 73
        '
        'LInvoicevalue
        '
        Me.LInvoicevalue.BackColor = System.Drawing.Color.Transparent
        Me.LInvoicevalue.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LInvoicevalue.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LInvoicevalue.Font = New System.Drawing.Font("Tahoma", 39.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LInvoicevalue.ForeColor = System.Drawing.Color.Brown
        Me.LInvoicevalue.Location = New System.Drawing.Point(0, 20)
        Me.LInvoicevalue.Name = "LInvoicevalue"
        Me.LInvoicevalue.Size = New System.Drawing.Size(254, 125)
        Me.LInvoicevalue.TabIndex = 455
        Me.LInvoicevalue.Text = "0.00"
        Me.LInvoicevalue.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'p9
        '
        Me.p9.BackColor = System.Drawing.Color.LimeGreen
        Me.p9.Controls.Add(Me.LTERM)
        Me.p9.Controls.Add(Me.Label31)
        Me.p9.Controls.Add(Me.Label48)
        Me.p9.Dock = System.Windows.Forms.DockStyle.Top
        Me.p9.Location = New System.Drawing.Point(0, 0)
        Me.p9.Name = "p9"
        Me.p9.Size = New System.Drawing.Size(254, 20)
        Me.p9.TabIndex = 453
        '
        'LTERM
        '
        Me.LTERM.BackColor = System.Drawing.Color.Transparent
        Me.LTERM.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LTERM.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LTERM.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LTERM.ForeColor = System.Drawing.Color.White
        Me.LTERM.Location = New System.Drawing.Point(75, 0)
        Me.LTERM.Name = "LTERM"
        Me.LTERM.Size = New System.Drawing.Size(179, 20)
        Me.LTERM.TabIndex = 85
        Me.LTERM.Text = "CASH"
        Me.LTERM.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label31
        '
        Me.Label31.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label31.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label31.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.White
        Me.Label31.Location = New System.Drawing.Point(0, 0)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(75, 20)
        Me.Label31.TabIndex = 84
        Me.Label31.Text = "Term (F3)"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label48.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label48.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.Label48.ForeColor = System.Drawing.Color.White
        Me.Label48.Location = New System.Drawing.Point(0, 0)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(0, 16)
        Me.Label48.TabIndex = 56
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.Transparent
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel7.Location = New System.Drawing.Point(0, 667)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(254, 3)
        Me.Panel7.TabIndex = 72
        '
        'PP8
        '
        Me.PP8.BackColor = System.Drawing.Color.White
        Me.PP8.Controls.Add(Me.TMessage)
        Me.PP8.Controls.Add(Me.PPoints)
        Me.PP8.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PP8.Location = New System.Drawing.Point(0, 670)
        Me.PP8.Name = "PP8"
        Me.PP8.Size = New System.Drawing.Size(254, 68)
        Me.PP8.TabIndex = 71
        '
        'TMessage
        '
        Me.TMessage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TMessage.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TMessage.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.TMessage.ForeColor = System.Drawing.Color.Black
        Me.TMessage.Location = New System.Drawing.Point(0, 19)
        Me.TMessage.Name = "TMessage"
        Me.TMessage.Size = New System.Drawing.Size(254, 49)
        Me.TMessage.TabIndex = 409
        Me.TMessage.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PPoints
        '
        Me.PPoints.BackColor = System.Drawing.Color.LimeGreen
        Me.PPoints.Controls.Add(Me.Label29)
        Me.PPoints.Controls.Add(Me.LPoint1)
        Me.PPoints.Controls.Add(Me.Label77)
        Me.PPoints.Dock = System.Windows.Forms.DockStyle.Top
        Me.PPoints.Location = New System.Drawing.Point(0, 0)
        Me.PPoints.Name = "PPoints"
        Me.PPoints.Size = New System.Drawing.Size(254, 19)
        Me.PPoints.TabIndex = 120
        '
        'Label29
        '
        Me.Label29.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label29.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label29.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.Label29.ForeColor = System.Drawing.Color.White
        Me.Label29.Location = New System.Drawing.Point(33, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(221, 19)
        Me.Label29.TabIndex = 73
        Me.Label29.Text = "Message"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LPoint1
        '
        Me.LPoint1.Dock = System.Windows.Forms.DockStyle.Left
        Me.LPoint1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LPoint1.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.LPoint1.ForeColor = System.Drawing.Color.White
        Me.LPoint1.Location = New System.Drawing.Point(0, 0)
        Me.LPoint1.Name = "LPoint1"
        Me.LPoint1.Size = New System.Drawing.Size(33, 19)
        Me.LPoint1.TabIndex = 71
        Me.LPoint1.Text = "(F1)"
        Me.LPoint1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label77.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label77.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.Label77.ForeColor = System.Drawing.Color.White
        Me.Label77.Location = New System.Drawing.Point(0, 0)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(0, 16)
        Me.Label77.TabIndex = 56
        Me.Label77.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 519)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(254, 3)
        Me.Panel2.TabIndex = 70
        '
        'LG4
        '
        Me.LG4.BackColor = System.Drawing.Color.Transparent
        Me.LG4.Dock = System.Windows.Forms.DockStyle.Top
        Me.LG4.Location = New System.Drawing.Point(0, 516)
        Me.LG4.Name = "LG4"
        Me.LG4.Size = New System.Drawing.Size(254, 3)
        Me.LG4.TabIndex = 68
        '
        'PP6
        '
        Me.PP6.AutoSize = True
        Me.PP6.BackColor = System.Drawing.Color.White
        Me.PP6.Controls.Add(Me.PDoctor)
        Me.PP6.Controls.Add(Me.Panel10)
        Me.PP6.Controls.Add(Me.Panel13)
        Me.PP6.Controls.Add(Me.Panel9)
        Me.PP6.Controls.Add(Me.Panel8)
        Me.PP6.Controls.Add(Me.Panel4)
        Me.PP6.Controls.Add(Me.P8)
        Me.PP6.Dock = System.Windows.Forms.DockStyle.Top
        Me.PP6.Location = New System.Drawing.Point(0, 406)
        Me.PP6.Name = "PP6"
        Me.PP6.Size = New System.Drawing.Size(254, 110)
        Me.PP6.TabIndex = 67
        '
        'PDoctor
        '
        Me.PDoctor.BackColor = System.Drawing.Color.Transparent
        Me.PDoctor.Controls.Add(Me.LDoctor)
        Me.PDoctor.Controls.Add(Me.Label9)
        Me.PDoctor.Controls.Add(Me.Label18)
        Me.PDoctor.Controls.Add(Me.Label21)
        Me.PDoctor.Dock = System.Windows.Forms.DockStyle.Top
        Me.PDoctor.Location = New System.Drawing.Point(0, 95)
        Me.PDoctor.Name = "PDoctor"
        Me.PDoctor.Size = New System.Drawing.Size(254, 15)
        Me.PDoctor.TabIndex = 458
        '
        'LDoctor
        '
        Me.LDoctor.BackColor = System.Drawing.Color.Transparent
        Me.LDoctor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LDoctor.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LDoctor.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LDoctor.ForeColor = System.Drawing.Color.Red
        Me.LDoctor.Location = New System.Drawing.Point(98, 0)
        Me.LDoctor.Name = "LDoctor"
        Me.LDoctor.Size = New System.Drawing.Size(156, 15)
        Me.LDoctor.TabIndex = 80
        Me.LDoctor.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(98, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(156, 15)
        Me.Label9.TabIndex = 79
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label18
        '
        Me.Label18.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label18.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label18.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Italic)
        Me.Label18.ForeColor = System.Drawing.Color.Red
        Me.Label18.Location = New System.Drawing.Point(0, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(98, 15)
        Me.Label18.TabIndex = 77
        Me.Label18.Text = "&Doctor(C+K):"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label21.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label21.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.Label21.ForeColor = System.Drawing.Color.White
        Me.Label21.Location = New System.Drawing.Point(0, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(0, 16)
        Me.Label21.TabIndex = 56
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel10
        '
        Me.Panel10.BackColor = System.Drawing.Color.Transparent
        Me.Panel10.Controls.Add(Me.EWayBilltxt)
        Me.Panel10.Controls.Add(Me.Label1)
        Me.Panel10.Controls.Add(Me.Label2)
        Me.Panel10.Controls.Add(Me.Label3)
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel10.Location = New System.Drawing.Point(0, 80)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(254, 15)
        Me.Panel10.TabIndex = 457
        '
        'EWayBilltxt
        '
        Me.EWayBilltxt.BackColor = System.Drawing.Color.Transparent
        Me.EWayBilltxt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.EWayBilltxt.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.EWayBilltxt.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EWayBilltxt.ForeColor = System.Drawing.Color.Black
        Me.EWayBilltxt.Location = New System.Drawing.Point(98, 0)
        Me.EWayBilltxt.Name = "EWayBilltxt"
        Me.EWayBilltxt.Size = New System.Drawing.Size(156, 15)
        Me.EWayBilltxt.TabIndex = 80
        Me.EWayBilltxt.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(98, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(156, 15)
        Me.Label1.TabIndex = 79
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Italic)
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(0, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(98, 15)
        Me.Label2.TabIndex = 77
        Me.Label2.Text = "&Eway Bill(C+E):"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(0, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(0, 16)
        Me.Label3.TabIndex = 56
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel13
        '
        Me.Panel13.BackColor = System.Drawing.Color.Transparent
        Me.Panel13.Controls.Add(Me.LOrderTaken)
        Me.Panel13.Controls.Add(Me.Label13)
        Me.Panel13.Controls.Add(Me.Label17)
        Me.Panel13.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel13.Location = New System.Drawing.Point(0, 65)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(254, 15)
        Me.Panel13.TabIndex = 456
        '
        'LOrderTaken
        '
        Me.LOrderTaken.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LOrderTaken.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LOrderTaken.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LOrderTaken.ForeColor = System.Drawing.Color.Black
        Me.LOrderTaken.Location = New System.Drawing.Point(99, 0)
        Me.LOrderTaken.Name = "LOrderTaken"
        Me.LOrderTaken.Size = New System.Drawing.Size(155, 15)
        Me.LOrderTaken.TabIndex = 79
        Me.LOrderTaken.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label13
        '
        Me.Label13.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Italic)
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(0, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(99, 15)
        Me.Label13.TabIndex = 77
        Me.Label13.Text = "&Order (C+O):"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label17.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label17.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.Label17.ForeColor = System.Drawing.Color.White
        Me.Label17.Location = New System.Drawing.Point(0, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(0, 16)
        Me.Label17.TabIndex = 56
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.Transparent
        Me.Panel9.Controls.Add(Me.Pointscustomer)
        Me.Panel9.Controls.Add(Me.Label15)
        Me.Panel9.Controls.Add(Me.Label5)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel9.Location = New System.Drawing.Point(0, 50)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(254, 15)
        Me.Panel9.TabIndex = 455
        '
        'Pointscustomer
        '
        Me.Pointscustomer.BackColor = System.Drawing.Color.Transparent
        Me.Pointscustomer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Pointscustomer.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Pointscustomer.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Pointscustomer.ForeColor = System.Drawing.Color.Purple
        Me.Pointscustomer.Location = New System.Drawing.Point(99, 0)
        Me.Pointscustomer.Name = "Pointscustomer"
        Me.Pointscustomer.Size = New System.Drawing.Size(155, 15)
        Me.Pointscustomer.TabIndex = 75
        Me.Pointscustomer.Text = "Points Customers"
        Me.Pointscustomer.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label15.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(0, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(99, 15)
        Me.Label15.TabIndex = 74
        Me.Label15.Text = "POS Man (F4):"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(0, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(0, 16)
        Me.Label5.TabIndex = 56
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.Transparent
        Me.Panel8.Controls.Add(Me.LSalesman)
        Me.Panel8.Controls.Add(Me.Label22)
        Me.Panel8.Controls.Add(Me.Label4)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel8.Location = New System.Drawing.Point(0, 35)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(254, 15)
        Me.Panel8.TabIndex = 454
        '
        'LSalesman
        '
        Me.LSalesman.BackColor = System.Drawing.Color.Transparent
        Me.LSalesman.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LSalesman.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LSalesman.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LSalesman.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LSalesman.Location = New System.Drawing.Point(99, 0)
        Me.LSalesman.Name = "LSalesman"
        Me.LSalesman.Size = New System.Drawing.Size(155, 15)
        Me.LSalesman.TabIndex = 78
        Me.LSalesman.Text = "Salesman"
        Me.LSalesman.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label22.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label22.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(0, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(99, 15)
        Me.Label22.TabIndex = 77
        Me.Label22.Text = "S Man (F11):"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(0, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(0, 16)
        Me.Label4.TabIndex = 56
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.TPricelist)
        Me.Panel4.Controls.Add(Me.Label27)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(0, 20)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(254, 15)
        Me.Panel4.TabIndex = 452
        '
        'TPricelist
        '
        Me.TPricelist.BackColor = System.Drawing.Color.Transparent
        Me.TPricelist.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TPricelist.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TPricelist.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TPricelist.ForeColor = System.Drawing.Color.Brown
        Me.TPricelist.Location = New System.Drawing.Point(99, 0)
        Me.TPricelist.Name = "TPricelist"
        Me.TPricelist.Size = New System.Drawing.Size(155, 15)
        Me.TPricelist.TabIndex = 75
        Me.TPricelist.Text = "STANDARD"
        Me.TPricelist.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label27
        '
        Me.Label27.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label27.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label27.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.Black
        Me.Label27.Location = New System.Drawing.Point(0, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(99, 15)
        Me.Label27.TabIndex = 74
        Me.Label27.Text = "Price (F6):"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'P8
        '
        Me.P8.BackColor = System.Drawing.Color.LimeGreen
        Me.P8.Controls.Add(Me.TDate)
        Me.P8.Controls.Add(Me.Label81)
        Me.P8.Controls.Add(Me.Label45)
        Me.P8.Dock = System.Windows.Forms.DockStyle.Top
        Me.P8.Location = New System.Drawing.Point(0, 0)
        Me.P8.Name = "P8"
        Me.P8.Size = New System.Drawing.Size(254, 20)
        Me.P8.TabIndex = 451
        '
        'TDate
        '
        Me.TDate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TDate.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TDate.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.TDate.ForeColor = System.Drawing.Color.White
        Me.TDate.Location = New System.Drawing.Point(51, 0)
        Me.TDate.Name = "TDate"
        Me.TDate.Size = New System.Drawing.Size(203, 20)
        Me.TDate.TabIndex = 72
        Me.TDate.Text = "Sunday , 17 , May , 2015"
        Me.TDate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label81
        '
        Me.Label81.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label81.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label81.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.Label81.ForeColor = System.Drawing.Color.White
        Me.Label81.Location = New System.Drawing.Point(0, 0)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(51, 20)
        Me.Label81.TabIndex = 71
        Me.Label81.Text = "(C+T)  "
        Me.Label81.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label45.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label45.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.Label45.ForeColor = System.Drawing.Color.White
        Me.Label45.Location = New System.Drawing.Point(0, 0)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(0, 16)
        Me.Label45.TabIndex = 56
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LC4
        '
        Me.LC4.BackColor = System.Drawing.Color.Transparent
        Me.LC4.Dock = System.Windows.Forms.DockStyle.Top
        Me.LC4.Location = New System.Drawing.Point(0, 403)
        Me.LC4.Name = "LC4"
        Me.LC4.Size = New System.Drawing.Size(254, 3)
        Me.LC4.TabIndex = 66
        '
        'PP5
        '
        Me.PP5.AutoSize = True
        Me.PP5.BackColor = System.Drawing.Color.White
        Me.PP5.Controls.Add(Me.Lc2)
        Me.PP5.Controls.Add(Me.LC1)
        Me.PP5.Dock = System.Windows.Forms.DockStyle.Top
        Me.PP5.Location = New System.Drawing.Point(0, 348)
        Me.PP5.Name = "PP5"
        Me.PP5.Size = New System.Drawing.Size(254, 55)
        Me.PP5.TabIndex = 65
        '
        'Lc2
        '
        Me.Lc2.BackColor = System.Drawing.Color.Transparent
        Me.Lc2.Controls.Add(Me.LCBalance)
        Me.Lc2.Controls.Add(Me.Label42)
        Me.Lc2.Controls.Add(Me.LRefund)
        Me.Lc2.Controls.Add(Me.LC21)
        Me.Lc2.Controls.Add(Me.Label39)
        Me.Lc2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Lc2.Location = New System.Drawing.Point(0, 35)
        Me.Lc2.Name = "Lc2"
        Me.Lc2.Size = New System.Drawing.Size(254, 20)
        Me.Lc2.TabIndex = 445
        '
        'LCBalance
        '
        Me.LCBalance.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LCBalance.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LCBalance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LCBalance.ForeColor = System.Drawing.Color.Red
        Me.LCBalance.Location = New System.Drawing.Point(184, 0)
        Me.LCBalance.Name = "LCBalance"
        Me.LCBalance.Size = New System.Drawing.Size(70, 20)
        Me.LCBalance.TabIndex = 72
        Me.LCBalance.Text = "0.00"
        Me.LCBalance.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label42
        '
        Me.Label42.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label42.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label42.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.Color.Black
        Me.Label42.Location = New System.Drawing.Point(126, 0)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(58, 20)
        Me.Label42.TabIndex = 71
        Me.Label42.Text = "Balance:"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LRefund
        '
        Me.LRefund.Dock = System.Windows.Forms.DockStyle.Left
        Me.LRefund.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LRefund.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LRefund.ForeColor = System.Drawing.Color.Green
        Me.LRefund.Location = New System.Drawing.Point(53, 0)
        Me.LRefund.Name = "LRefund"
        Me.LRefund.Size = New System.Drawing.Size(73, 20)
        Me.LRefund.TabIndex = 70
        Me.LRefund.Text = "0.00"
        Me.LRefund.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LC21
        '
        Me.LC21.Dock = System.Windows.Forms.DockStyle.Left
        Me.LC21.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LC21.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LC21.ForeColor = System.Drawing.Color.Black
        Me.LC21.Location = New System.Drawing.Point(0, 0)
        Me.LC21.Name = "LC21"
        Me.LC21.Size = New System.Drawing.Size(53, 20)
        Me.LC21.TabIndex = 69
        Me.LC21.Text = "Refund:"
        Me.LC21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label39.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label39.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.Label39.ForeColor = System.Drawing.Color.White
        Me.Label39.Location = New System.Drawing.Point(0, 0)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(0, 16)
        Me.Label39.TabIndex = 56
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LC1
        '
        Me.LC1.BackColor = System.Drawing.Color.LimeGreen
        Me.LC1.Controls.Add(Me.TCashreceipt)
        Me.LC1.Controls.Add(Me.Label25)
        Me.LC1.Controls.Add(Me.Label35)
        Me.LC1.Dock = System.Windows.Forms.DockStyle.Top
        Me.LC1.Location = New System.Drawing.Point(0, 0)
        Me.LC1.Name = "LC1"
        Me.LC1.Size = New System.Drawing.Size(254, 35)
        Me.LC1.TabIndex = 444
        '
        'TCashreceipt
        '
        Me.TCashreceipt.BackColor = System.Drawing.Color.Azure
        Me.TCashreceipt.Dock = System.Windows.Forms.DockStyle.Top
        Me.TCashreceipt.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TCashreceipt.ForeColor = System.Drawing.Color.Black
        Me.TCashreceipt.Location = New System.Drawing.Point(75, 0)
        Me.TCashreceipt.Name = "TCashreceipt"
        Me.TCashreceipt.Size = New System.Drawing.Size(179, 33)
        Me.TCashreceipt.TabIndex = 75
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label25.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label25.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.Label25.ForeColor = System.Drawing.Color.White
        Me.Label25.Location = New System.Drawing.Point(0, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(75, 35)
        Me.Label25.TabIndex = 74
        Me.Label25.Text = "Cash"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label35.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label35.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.Label35.ForeColor = System.Drawing.Color.White
        Me.Label35.Location = New System.Drawing.Point(0, 0)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(0, 16)
        Me.Label35.TabIndex = 56
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel14
        '
        Me.Panel14.BackColor = System.Drawing.Color.Transparent
        Me.Panel14.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel14.Location = New System.Drawing.Point(0, 345)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(254, 3)
        Me.Panel14.TabIndex = 64
        '
        'PP4
        '
        Me.PP4.AutoSize = True
        Me.PP4.BackColor = System.Drawing.Color.White
        Me.PP4.Controls.Add(Me.LCARDPANEL)
        Me.PP4.Controls.Add(Me.Panel11)
        Me.PP4.Controls.Add(Me.Panel20)
        Me.PP4.Controls.Add(Me.P5)
        Me.PP4.Dock = System.Windows.Forms.DockStyle.Top
        Me.PP4.Location = New System.Drawing.Point(0, 272)
        Me.PP4.Name = "PP4"
        Me.PP4.Size = New System.Drawing.Size(254, 73)
        Me.PP4.TabIndex = 63
        '
        'LCARDPANEL
        '
        Me.LCARDPANEL.BackColor = System.Drawing.Color.Transparent
        Me.LCARDPANEL.Controls.Add(Me.LabelCard)
        Me.LCARDPANEL.Controls.Add(Me.LCard)
        Me.LCARDPANEL.Controls.Add(Me.Label47)
        Me.LCARDPANEL.Dock = System.Windows.Forms.DockStyle.Top
        Me.LCARDPANEL.Location = New System.Drawing.Point(0, 56)
        Me.LCARDPANEL.Name = "LCARDPANEL"
        Me.LCARDPANEL.Size = New System.Drawing.Size(254, 17)
        Me.LCARDPANEL.TabIndex = 455
        '
        'LabelCard
        '
        Me.LabelCard.BackColor = System.Drawing.Color.Transparent
        Me.LabelCard.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelCard.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LabelCard.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.LabelCard.ForeColor = System.Drawing.Color.Purple
        Me.LabelCard.Location = New System.Drawing.Point(0, 0)
        Me.LabelCard.Name = "LabelCard"
        Me.LabelCard.Size = New System.Drawing.Size(94, 17)
        Me.LabelCard.TabIndex = 456
        Me.LabelCard.Text = "Card (C+B):"
        Me.LabelCard.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LCard
        '
        Me.LCard.BackColor = System.Drawing.Color.Transparent
        Me.LCard.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LCard.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LCard.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.LCard.ForeColor = System.Drawing.Color.Purple
        Me.LCard.Location = New System.Drawing.Point(0, 0)
        Me.LCard.Name = "LCard"
        Me.LCard.Size = New System.Drawing.Size(254, 17)
        Me.LCard.TabIndex = 78
        Me.LCard.Text = "0.00"
        Me.LCard.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label47.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label47.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.Label47.ForeColor = System.Drawing.Color.White
        Me.Label47.Location = New System.Drawing.Point(0, 0)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(0, 16)
        Me.Label47.TabIndex = 56
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel11
        '
        Me.Panel11.BackColor = System.Drawing.Color.Transparent
        Me.Panel11.Controls.Add(Me.Label11)
        Me.Panel11.Controls.Add(Me.LInvoiceamount)
        Me.Panel11.Controls.Add(Me.Label6)
        Me.Panel11.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel11.Location = New System.Drawing.Point(0, 39)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(254, 17)
        Me.Panel11.TabIndex = 454
        '
        'Label11
        '
        Me.Label11.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(0, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(94, 17)
        Me.Label11.TabIndex = 79
        Me.Label11.Text = "Invoicevalue:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LInvoiceamount
        '
        Me.LInvoiceamount.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LInvoiceamount.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LInvoiceamount.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LInvoiceamount.ForeColor = System.Drawing.Color.Blue
        Me.LInvoiceamount.Location = New System.Drawing.Point(0, 0)
        Me.LInvoiceamount.Name = "LInvoiceamount"
        Me.LInvoiceamount.Size = New System.Drawing.Size(254, 17)
        Me.LInvoiceamount.TabIndex = 78
        Me.LInvoiceamount.Text = "0.00"
        Me.LInvoiceamount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(0, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(0, 16)
        Me.Label6.TabIndex = 56
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel20
        '
        Me.Panel20.BackColor = System.Drawing.Color.Transparent
        Me.Panel20.Controls.Add(Me.LNetAmount)
        Me.Panel20.Controls.Add(Me.Label46)
        Me.Panel20.Controls.Add(Me.Label32)
        Me.Panel20.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel20.Location = New System.Drawing.Point(0, 22)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Size = New System.Drawing.Size(254, 17)
        Me.Panel20.TabIndex = 442
        '
        'LNetAmount
        '
        Me.LNetAmount.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LNetAmount.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LNetAmount.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LNetAmount.ForeColor = System.Drawing.Color.Black
        Me.LNetAmount.Location = New System.Drawing.Point(94, 0)
        Me.LNetAmount.Name = "LNetAmount"
        Me.LNetAmount.Size = New System.Drawing.Size(160, 17)
        Me.LNetAmount.TabIndex = 73
        Me.LNetAmount.Text = "0.00"
        Me.LNetAmount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label46
        '
        Me.Label46.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label46.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label46.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.Label46.ForeColor = System.Drawing.Color.Black
        Me.Label46.Location = New System.Drawing.Point(0, 0)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(94, 17)
        Me.Label46.TabIndex = 71
        Me.Label46.Text = "Netamount:"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label32.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label32.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.Label32.ForeColor = System.Drawing.Color.White
        Me.Label32.Location = New System.Drawing.Point(0, 0)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(0, 16)
        Me.Label32.TabIndex = 56
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'P5
        '
        Me.P5.BackColor = System.Drawing.Color.LimeGreen
        Me.P5.Controls.Add(Me.BTNNetcharges)
        Me.P5.Controls.Add(Me.NetchargeLBL)
        Me.P5.Dock = System.Windows.Forms.DockStyle.Top
        Me.P5.ForeColor = System.Drawing.Color.White
        Me.P5.Location = New System.Drawing.Point(0, 0)
        Me.P5.Name = "P5"
        Me.P5.Size = New System.Drawing.Size(254, 22)
        Me.P5.TabIndex = 441
        '
        'BTNNetcharges
        '
        Me.BTNNetcharges.Dock = System.Windows.Forms.DockStyle.Left
        Me.BTNNetcharges.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTNNetcharges.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.BTNNetcharges.ForeColor = System.Drawing.Color.White
        Me.BTNNetcharges.Location = New System.Drawing.Point(0, 0)
        Me.BTNNetcharges.Name = "BTNNetcharges"
        Me.BTNNetcharges.Size = New System.Drawing.Size(134, 22)
        Me.BTNNetcharges.TabIndex = 73
        Me.BTNNetcharges.Text = "F12_Netcharges:"
        Me.BTNNetcharges.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'NetchargeLBL
        '
        Me.NetchargeLBL.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NetchargeLBL.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.NetchargeLBL.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NetchargeLBL.ForeColor = System.Drawing.Color.White
        Me.NetchargeLBL.Location = New System.Drawing.Point(0, 0)
        Me.NetchargeLBL.Name = "NetchargeLBL"
        Me.NetchargeLBL.Size = New System.Drawing.Size(254, 22)
        Me.NetchargeLBL.TabIndex = 74
        Me.NetchargeLBL.Text = "0.00"
        Me.NetchargeLBL.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LG3
        '
        Me.LG3.BackColor = System.Drawing.Color.Transparent
        Me.LG3.Dock = System.Windows.Forms.DockStyle.Top
        Me.LG3.Location = New System.Drawing.Point(0, 269)
        Me.LG3.Name = "LG3"
        Me.LG3.Size = New System.Drawing.Size(254, 3)
        Me.LG3.TabIndex = 62
        '
        'PP3
        '
        Me.PP3.BackColor = System.Drawing.Color.White
        Me.PP3.Controls.Add(Me.Panel12)
        Me.PP3.Controls.Add(Me.panel39)
        Me.PP3.Controls.Add(Me.Panel34)
        Me.PP3.Controls.Add(Me.Panel15)
        Me.PP3.Controls.Add(Me.P3)
        Me.PP3.Dock = System.Windows.Forms.DockStyle.Top
        Me.PP3.Location = New System.Drawing.Point(0, 185)
        Me.PP3.Name = "PP3"
        Me.PP3.Size = New System.Drawing.Size(254, 84)
        Me.PP3.TabIndex = 61
        '
        'Panel12
        '
        Me.Panel12.BackColor = System.Drawing.Color.Transparent
        Me.Panel12.Controls.Add(Me.LTax)
        Me.Panel12.Controls.Add(Me.Label38)
        Me.Panel12.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel12.Location = New System.Drawing.Point(0, 65)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(254, 16)
        Me.Panel12.TabIndex = 444
        '
        'LTax
        '
        Me.LTax.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LTax.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LTax.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LTax.ForeColor = System.Drawing.Color.Black
        Me.LTax.Location = New System.Drawing.Point(94, 0)
        Me.LTax.Name = "LTax"
        Me.LTax.Size = New System.Drawing.Size(160, 16)
        Me.LTax.TabIndex = 82
        Me.LTax.Text = "0.00"
        Me.LTax.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label38
        '
        Me.Label38.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label38.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label38.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.Label38.ForeColor = System.Drawing.Color.Black
        Me.Label38.Location = New System.Drawing.Point(0, 0)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(94, 16)
        Me.Label38.TabIndex = 74
        Me.Label38.Text = "Tax:"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'panel39
        '
        Me.panel39.BackColor = System.Drawing.Color.Transparent
        Me.panel39.Controls.Add(Me.LDiscount_II)
        Me.panel39.Controls.Add(Me.LBL_Discount_II)
        Me.panel39.Dock = System.Windows.Forms.DockStyle.Top
        Me.panel39.Location = New System.Drawing.Point(0, 49)
        Me.panel39.Name = "panel39"
        Me.panel39.Size = New System.Drawing.Size(254, 16)
        Me.panel39.TabIndex = 443
        '
        'LDiscount_II
        '
        Me.LDiscount_II.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LDiscount_II.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LDiscount_II.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LDiscount_II.ForeColor = System.Drawing.Color.Black
        Me.LDiscount_II.Location = New System.Drawing.Point(94, 0)
        Me.LDiscount_II.Name = "LDiscount_II"
        Me.LDiscount_II.Size = New System.Drawing.Size(160, 16)
        Me.LDiscount_II.TabIndex = 75
        Me.LDiscount_II.Text = "0.00"
        Me.LDiscount_II.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LBL_Discount_II
        '
        Me.LBL_Discount_II.Dock = System.Windows.Forms.DockStyle.Left
        Me.LBL_Discount_II.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LBL_Discount_II.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.LBL_Discount_II.ForeColor = System.Drawing.Color.Black
        Me.LBL_Discount_II.Location = New System.Drawing.Point(0, 0)
        Me.LBL_Discount_II.Name = "LBL_Discount_II"
        Me.LBL_Discount_II.Size = New System.Drawing.Size(94, 16)
        Me.LBL_Discount_II.TabIndex = 74
        Me.LBL_Discount_II.Text = "(F9)    Disc_II:"
        Me.LBL_Discount_II.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel34
        '
        Me.Panel34.BackColor = System.Drawing.Color.Transparent
        Me.Panel34.Controls.Add(Me.LTaxable)
        Me.Panel34.Controls.Add(Me.Label8)
        Me.Panel34.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel34.Location = New System.Drawing.Point(0, 33)
        Me.Panel34.Name = "Panel34"
        Me.Panel34.Size = New System.Drawing.Size(254, 16)
        Me.Panel34.TabIndex = 442
        '
        'LTaxable
        '
        Me.LTaxable.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LTaxable.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LTaxable.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LTaxable.ForeColor = System.Drawing.Color.Blue
        Me.LTaxable.Location = New System.Drawing.Point(94, 0)
        Me.LTaxable.Name = "LTaxable"
        Me.LTaxable.Size = New System.Drawing.Size(160, 16)
        Me.LTaxable.TabIndex = 75
        Me.LTaxable.Text = "0.00"
        Me.LTaxable.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(0, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(94, 16)
        Me.Label8.TabIndex = 74
        Me.Label8.Text = "Taxable:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel15
        '
        Me.Panel15.BackColor = System.Drawing.Color.Transparent
        Me.Panel15.Controls.Add(Me.LGross)
        Me.Panel15.Controls.Add(Me.LMrpValue)
        Me.Panel15.Controls.Add(Me.Label23)
        Me.Panel15.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel15.Location = New System.Drawing.Point(0, 17)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(254, 16)
        Me.Panel15.TabIndex = 441
        '
        'LGross
        '
        Me.LGross.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LGross.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LGross.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.LGross.ForeColor = System.Drawing.Color.Black
        Me.LGross.Location = New System.Drawing.Point(94, 0)
        Me.LGross.Name = "LGross"
        Me.LGross.Size = New System.Drawing.Size(160, 16)
        Me.LGross.TabIndex = 73
        Me.LGross.Text = "0.00"
        Me.LGross.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LMrpValue
        '
        Me.LMrpValue.Dock = System.Windows.Forms.DockStyle.Left
        Me.LMrpValue.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LMrpValue.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.LMrpValue.ForeColor = System.Drawing.Color.Black
        Me.LMrpValue.Location = New System.Drawing.Point(0, 0)
        Me.LMrpValue.Name = "LMrpValue"
        Me.LMrpValue.Size = New System.Drawing.Size(94, 16)
        Me.LMrpValue.TabIndex = 72
        Me.LMrpValue.Text = "Gross:"
        Me.LMrpValue.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label23.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label23.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.Label23.ForeColor = System.Drawing.Color.White
        Me.Label23.Location = New System.Drawing.Point(0, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(0, 16)
        Me.Label23.TabIndex = 56
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'P3
        '
        Me.P3.BackColor = System.Drawing.Color.LimeGreen
        Me.P3.Controls.Add(Me.LAdditional)
        Me.P3.Controls.Add(Me.LTaxType)
        Me.P3.Controls.Add(Me.Label30)
        Me.P3.Controls.Add(Me.Label19)
        Me.P3.Dock = System.Windows.Forms.DockStyle.Top
        Me.P3.Location = New System.Drawing.Point(0, 0)
        Me.P3.Name = "P3"
        Me.P3.Size = New System.Drawing.Size(254, 17)
        Me.P3.TabIndex = 1
        '
        'LAdditional
        '
        Me.LAdditional.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LAdditional.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LAdditional.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LAdditional.ForeColor = System.Drawing.Color.LightYellow
        Me.LAdditional.Location = New System.Drawing.Point(62, 0)
        Me.LAdditional.Name = "LAdditional"
        Me.LAdditional.Size = New System.Drawing.Size(74, 17)
        Me.LAdditional.TabIndex = 85
        Me.LAdditional.Text = "0.00"
        Me.LAdditional.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LTaxType
        '
        Me.LTaxType.Dock = System.Windows.Forms.DockStyle.Right
        Me.LTaxType.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LTaxType.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LTaxType.ForeColor = System.Drawing.Color.Yellow
        Me.LTaxType.Location = New System.Drawing.Point(136, 0)
        Me.LTaxType.Name = "LTaxType"
        Me.LTaxType.Size = New System.Drawing.Size(78, 17)
        Me.LTaxType.TabIndex = 84
        Me.LTaxType.Text = "STATE TAX"
        Me.LTaxType.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label30
        '
        Me.Label30.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label30.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label30.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.Label30.ForeColor = System.Drawing.Color.White
        Me.Label30.Location = New System.Drawing.Point(214, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(40, 17)
        Me.Label30.TabIndex = 83
        Me.Label30.Text = "(C+I)"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label19
        '
        Me.Label19.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label19.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label19.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.White
        Me.Label19.Location = New System.Drawing.Point(0, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(62, 17)
        Me.Label19.TabIndex = 72
        Me.Label19.Text = "(F5):Extra:"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LG2
        '
        Me.LG2.BackColor = System.Drawing.Color.Transparent
        Me.LG2.Dock = System.Windows.Forms.DockStyle.Top
        Me.LG2.Location = New System.Drawing.Point(0, 182)
        Me.LG2.Name = "LG2"
        Me.LG2.Size = New System.Drawing.Size(254, 3)
        Me.LG2.TabIndex = 60
        '
        'PP2
        '
        Me.PP2.BackColor = System.Drawing.Color.White
        Me.PP2.Controls.Add(Me.Panel26)
        Me.PP2.Controls.Add(Me.Panel35)
        Me.PP2.Controls.Add(Me.Panel18)
        Me.PP2.Controls.Add(Me.P2)
        Me.PP2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PP2.Location = New System.Drawing.Point(0, 103)
        Me.PP2.Name = "PP2"
        Me.PP2.Size = New System.Drawing.Size(254, 79)
        Me.PP2.TabIndex = 59
        '
        'Panel26
        '
        Me.Panel26.BackColor = System.Drawing.Color.Transparent
        Me.Panel26.Controls.Add(Me.LDiscount)
        Me.Panel26.Controls.Add(Me.Label51)
        Me.Panel26.Controls.Add(Me.Label52)
        Me.Panel26.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel26.Location = New System.Drawing.Point(0, 64)
        Me.Panel26.Name = "Panel26"
        Me.Panel26.Size = New System.Drawing.Size(254, 16)
        Me.Panel26.TabIndex = 434
        '
        'LDiscount
        '
        Me.LDiscount.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LDiscount.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LDiscount.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LDiscount.ForeColor = System.Drawing.Color.Black
        Me.LDiscount.Location = New System.Drawing.Point(94, 0)
        Me.LDiscount.Name = "LDiscount"
        Me.LDiscount.Size = New System.Drawing.Size(160, 16)
        Me.LDiscount.TabIndex = 76
        Me.LDiscount.Text = "0.00"
        Me.LDiscount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label51
        '
        Me.Label51.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label51.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label51.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.Label51.ForeColor = System.Drawing.Color.Black
        Me.Label51.Location = New System.Drawing.Point(0, 0)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(94, 16)
        Me.Label51.TabIndex = 72
        Me.Label51.Text = "(^w)Disc:"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label52.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label52.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.Label52.ForeColor = System.Drawing.Color.White
        Me.Label52.Location = New System.Drawing.Point(0, 0)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(0, 16)
        Me.Label52.TabIndex = 56
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel35
        '
        Me.Panel35.BackColor = System.Drawing.Color.Transparent
        Me.Panel35.Controls.Add(Me.LQty)
        Me.Panel35.Controls.Add(Me.UnitqtyLBL)
        Me.Panel35.Controls.Add(Me.Label26)
        Me.Panel35.Controls.Add(Me.Label37)
        Me.Panel35.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel35.Location = New System.Drawing.Point(0, 48)
        Me.Panel35.Name = "Panel35"
        Me.Panel35.Size = New System.Drawing.Size(254, 16)
        Me.Panel35.TabIndex = 433
        '
        'LQty
        '
        Me.LQty.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LQty.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LQty.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LQty.ForeColor = System.Drawing.Color.Black
        Me.LQty.Location = New System.Drawing.Point(94, 0)
        Me.LQty.Name = "LQty"
        Me.LQty.Size = New System.Drawing.Size(150, 16)
        Me.LQty.TabIndex = 85
        Me.LQty.Text = "0.00"
        Me.LQty.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'UnitqtyLBL
        '
        Me.UnitqtyLBL.Dock = System.Windows.Forms.DockStyle.Right
        Me.UnitqtyLBL.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.UnitqtyLBL.Font = New System.Drawing.Font("Tahoma", 1.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UnitqtyLBL.ForeColor = System.Drawing.Color.Transparent
        Me.UnitqtyLBL.Location = New System.Drawing.Point(244, 0)
        Me.UnitqtyLBL.Name = "UnitqtyLBL"
        Me.UnitqtyLBL.Size = New System.Drawing.Size(10, 16)
        Me.UnitqtyLBL.TabIndex = 84
        Me.UnitqtyLBL.Text = "0.00"
        Me.UnitqtyLBL.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.UnitqtyLBL.Visible = False
        '
        'Label26
        '
        Me.Label26.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label26.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label26.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.Location = New System.Drawing.Point(0, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(94, 16)
        Me.Label26.TabIndex = 82
        Me.Label26.Text = "Qty:"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label37.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label37.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.Label37.ForeColor = System.Drawing.Color.White
        Me.Label37.Location = New System.Drawing.Point(0, 0)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(0, 16)
        Me.Label37.TabIndex = 56
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel18
        '
        Me.Panel18.BackColor = System.Drawing.Color.Transparent
        Me.Panel18.Controls.Add(Me.LFreeQty)
        Me.Panel18.Controls.Add(Me.Label33)
        Me.Panel18.Controls.Add(Me.Label41)
        Me.Panel18.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel18.Location = New System.Drawing.Point(0, 32)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(254, 16)
        Me.Panel18.TabIndex = 432
        '
        'LFreeQty
        '
        Me.LFreeQty.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LFreeQty.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LFreeQty.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LFreeQty.ForeColor = System.Drawing.Color.Black
        Me.LFreeQty.Location = New System.Drawing.Point(94, 0)
        Me.LFreeQty.Name = "LFreeQty"
        Me.LFreeQty.Size = New System.Drawing.Size(160, 16)
        Me.LFreeQty.TabIndex = 81
        Me.LFreeQty.Text = "0.00"
        Me.LFreeQty.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label33
        '
        Me.Label33.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label33.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label33.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.Label33.ForeColor = System.Drawing.Color.Black
        Me.Label33.Location = New System.Drawing.Point(0, 0)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(94, 16)
        Me.Label33.TabIndex = 80
        Me.Label33.Text = "Free:"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label41.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label41.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.Label41.ForeColor = System.Drawing.Color.White
        Me.Label41.Location = New System.Drawing.Point(0, 0)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(0, 16)
        Me.Label41.TabIndex = 56
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'P2
        '
        Me.P2.BackColor = System.Drawing.Color.LimeGreen
        Me.P2.Controls.Add(Me.TInvoice)
        Me.P2.Controls.Add(Me.Label10)
        Me.P2.Dock = System.Windows.Forms.DockStyle.Top
        Me.P2.Location = New System.Drawing.Point(0, 0)
        Me.P2.Name = "P2"
        Me.P2.Size = New System.Drawing.Size(254, 32)
        Me.P2.TabIndex = 430
        '
        'TInvoice
        '
        Me.TInvoice.BackColor = System.Drawing.Color.Transparent
        Me.TInvoice.ContextMenuStrip = Me.ContextMenuStrip1
        Me.TInvoice.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TInvoice.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TInvoice.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TInvoice.ForeColor = System.Drawing.Color.White
        Me.TInvoice.Location = New System.Drawing.Point(0, 0)
        Me.TInvoice.Name = "TInvoice"
        Me.TInvoice.Size = New System.Drawing.Size(254, 32)
        Me.TInvoice.TabIndex = 71
        Me.TInvoice.Text = "vno"
        Me.TInvoice.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.InsertManualBillToolStripMenuItem, Me.ChangeBillPrefixToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(167, 48)
        '
        'InsertManualBillToolStripMenuItem
        '
        Me.InsertManualBillToolStripMenuItem.Name = "InsertManualBillToolStripMenuItem"
        Me.InsertManualBillToolStripMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.InsertManualBillToolStripMenuItem.Text = "Insert Manual Bill"
        '
        'ChangeBillPrefixToolStripMenuItem
        '
        Me.ChangeBillPrefixToolStripMenuItem.Name = "ChangeBillPrefixToolStripMenuItem"
        Me.ChangeBillPrefixToolStripMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.ChangeBillPrefixToolStripMenuItem.Text = "Change Bill Prefix"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(0, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(0, 16)
        Me.Label10.TabIndex = 56
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LG1
        '
        Me.LG1.BackColor = System.Drawing.Color.Transparent
        Me.LG1.Dock = System.Windows.Forms.DockStyle.Top
        Me.LG1.Location = New System.Drawing.Point(0, 100)
        Me.LG1.Name = "LG1"
        Me.LG1.Size = New System.Drawing.Size(254, 3)
        Me.LG1.TabIndex = 58
        '
        'PP1
        '
        Me.PP1.BackColor = System.Drawing.Color.White
        Me.PP1.Controls.Add(Me.LAcccountinformation)
        Me.PP1.Controls.Add(Me.Panel22)
        Me.PP1.Controls.Add(Me.P1)
        Me.PP1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PP1.Location = New System.Drawing.Point(0, 0)
        Me.PP1.Name = "PP1"
        Me.PP1.Size = New System.Drawing.Size(254, 100)
        Me.PP1.TabIndex = 0
        '
        'LAcccountinformation
        '
        Me.LAcccountinformation.BackColor = System.Drawing.Color.Transparent
        Me.LAcccountinformation.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LAcccountinformation.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LAcccountinformation.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LAcccountinformation.ForeColor = System.Drawing.Color.Black
        Me.LAcccountinformation.Location = New System.Drawing.Point(0, 24)
        Me.LAcccountinformation.Name = "LAcccountinformation"
        Me.LAcccountinformation.Size = New System.Drawing.Size(254, 55)
        Me.LAcccountinformation.TabIndex = 450
        Me.LAcccountinformation.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel22
        '
        Me.Panel22.BackColor = System.Drawing.Color.Transparent
        Me.Panel22.Controls.Add(Me.LBalance)
        Me.Panel22.Controls.Add(Me.Label14)
        Me.Panel22.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel22.Location = New System.Drawing.Point(0, 79)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Size = New System.Drawing.Size(254, 21)
        Me.Panel22.TabIndex = 449
        '
        'LBalance
        '
        Me.LBalance.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LBalance.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LBalance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBalance.ForeColor = System.Drawing.Color.Red
        Me.LBalance.Location = New System.Drawing.Point(86, 0)
        Me.LBalance.Name = "LBalance"
        Me.LBalance.Size = New System.Drawing.Size(168, 21)
        Me.LBalance.TabIndex = 81
        Me.LBalance.Text = "0.00"
        Me.LBalance.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label14
        '
        Me.Label14.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label14.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label14.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(0, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(86, 21)
        Me.Label14.TabIndex = 80
        Me.Label14.Text = "Balance:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'P1
        '
        Me.P1.BackColor = System.Drawing.Color.LimeGreen
        Me.P1.Controls.Add(Me.TAccount)
        Me.P1.Controls.Add(Me.LAccount)
        Me.P1.Dock = System.Windows.Forms.DockStyle.Top
        Me.P1.Location = New System.Drawing.Point(0, 0)
        Me.P1.Name = "P1"
        Me.P1.Size = New System.Drawing.Size(254, 24)
        Me.P1.TabIndex = 1
        '
        'TAccount
        '
        Me.TAccount.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TAccount.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TAccount.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.TAccount.ForeColor = System.Drawing.Color.White
        Me.TAccount.Location = New System.Drawing.Point(105, 0)
        Me.TAccount.Name = "TAccount"
        Me.TAccount.Size = New System.Drawing.Size(149, 24)
        Me.TAccount.TabIndex = 71
        Me.TAccount.Text = "CASH IN HAND"
        Me.TAccount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LAccount
        '
        Me.LAccount.Dock = System.Windows.Forms.DockStyle.Left
        Me.LAccount.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LAccount.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.LAccount.ForeColor = System.Drawing.Color.White
        Me.LAccount.Location = New System.Drawing.Point(0, 0)
        Me.LAccount.Name = "LAccount"
        Me.LAccount.Size = New System.Drawing.Size(105, 24)
        Me.LAccount.TabIndex = 70
        Me.LAccount.Text = "(F7):Customer:"
        Me.LAccount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CID
        '
        DataGridViewCellStyle17.ForeColor = System.Drawing.Color.Black
        Me.CID.DefaultCellStyle = DataGridViewCellStyle17
        Me.CID.HeaderText = "CID"
        Me.CID.Name = "CID"
        Me.CID.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.CID.Visible = False
        '
        'PID
        '
        DataGridViewCellStyle18.ForeColor = System.Drawing.Color.Black
        Me.PID.DefaultCellStyle = DataGridViewCellStyle18
        Me.PID.HeaderText = "PID"
        Me.PID.Name = "PID"
        Me.PID.Visible = False
        '
        'Company
        '
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle23.ForeColor = System.Drawing.Color.Black
        Me.Company.DefaultCellStyle = DataGridViewCellStyle23
        Me.Company.HeaderText = "COMPANY"
        Me.Company.Name = "Company"
        Me.Company.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Barcode
        '
        DataGridViewCellStyle29.ForeColor = System.Drawing.Color.Black
        Me.Barcode.DefaultCellStyle = DataGridViewCellStyle29
        Me.Barcode.HeaderText = "BARCODE"
        Me.Barcode.Name = "Barcode"
        '
        'Quantity
        '
        Me.Quantity.DataPropertyName = "1"
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle30.BackColor = System.Drawing.Color.LightYellow
        DataGridViewCellStyle30.ForeColor = System.Drawing.Color.Black
        Me.Quantity.DefaultCellStyle = DataGridViewCellStyle30
        Me.Quantity.HeaderText = "QTY"
        Me.Quantity.Name = "Quantity"
        Me.Quantity.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'UnitQty
        '
        Me.UnitQty.DataPropertyName = "1"
        DataGridViewCellStyle31.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle31.BackColor = System.Drawing.Color.LimeGreen
        DataGridViewCellStyle31.Font = New System.Drawing.Font("Arial Rounded MT Bold", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle31.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle31.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle31.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle31.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.UnitQty.DefaultCellStyle = DataGridViewCellStyle31
        Me.UnitQty.HeaderText = "UNITQTY"
        Me.UnitQty.Name = "UnitQty"
        '
        'PurchaseRate
        '
        Me.PurchaseRate.DataPropertyName = "1"
        DataGridViewCellStyle32.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle32.ForeColor = System.Drawing.Color.Black
        Me.PurchaseRate.DefaultCellStyle = DataGridViewCellStyle32
        Me.PurchaseRate.HeaderText = "PurchaseRate"
        Me.PurchaseRate.Name = "PurchaseRate"
        Me.PurchaseRate.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.PurchaseRate.Visible = False
        '
        'LOCATION
        '
        DataGridViewCellStyle33.ForeColor = System.Drawing.Color.Black
        Me.LOCATION.DefaultCellStyle = DataGridViewCellStyle33
        Me.LOCATION.HeaderText = "LOCATION"
        Me.LOCATION.Name = "LOCATION"
        '
        'BALANCEQTY
        '
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        Me.BALANCEQTY.DefaultCellStyle = DataGridViewCellStyle1
        Me.BALANCEQTY.HeaderText = "BALANCE"
        Me.BALANCEQTY.Name = "BALANCEQTY"
        '
        'CODE
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        Me.CODE.DefaultCellStyle = DataGridViewCellStyle2
        Me.CODE.HeaderText = "CODE"
        Me.CODE.Name = "CODE"
        Me.CODE.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'SalesRate
        '
        Me.SalesRate.DataPropertyName = "1"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Black
        Me.SalesRate.DefaultCellStyle = DataGridViewCellStyle3
        Me.SalesRate.HeaderText = "RATE"
        Me.SalesRate.Name = "SalesRate"
        Me.SalesRate.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Inclrate
        '
        Me.Inclrate.HeaderText = "Inclrate"
        Me.Inclrate.Name = "Inclrate"
        '
        'MRPRate
        '
        Me.MRPRate.DataPropertyName = "1"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Black
        Me.MRPRate.DefaultCellStyle = DataGridViewCellStyle4
        Me.MRPRate.HeaderText = "MRP"
        Me.MRPRate.Name = "MRPRate"
        Me.MRPRate.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Package
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Black
        Me.Package.DefaultCellStyle = DataGridViewCellStyle5
        Me.Package.HeaderText = "PACKAGE"
        Me.Package.Name = "Package"
        Me.Package.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'FreeProductQty
        '
        Me.FreeProductQty.DataPropertyName = "0"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.Black
        Me.FreeProductQty.DefaultCellStyle = DataGridViewCellStyle6
        Me.FreeProductQty.HeaderText = "FREE"
        Me.FreeProductQty.Name = "FreeProductQty"
        Me.FreeProductQty.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DiscountRate
        '
        Me.DiscountRate.DataPropertyName = "0"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle7.ForeColor = System.Drawing.Color.Black
        Me.DiscountRate.DefaultCellStyle = DataGridViewCellStyle7
        Me.DiscountRate.HeaderText = "DISC%"
        Me.DiscountRate.Name = "DiscountRate"
        Me.DiscountRate.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DiscountAmount
        '
        Me.DiscountAmount.DataPropertyName = "0"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.Black
        Me.DiscountAmount.DefaultCellStyle = DataGridViewCellStyle8
        Me.DiscountAmount.HeaderText = "DISC"
        Me.DiscountAmount.Name = "DiscountAmount"
        Me.DiscountAmount.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Deductionrate1
        '
        Me.Deductionrate1.HeaderText = "Deductionrate1"
        Me.Deductionrate1.Name = "Deductionrate1"
        '
        'Deductionamount1
        '
        Me.Deductionamount1.HeaderText = "Deductionamount1"
        Me.Deductionamount1.Name = "Deductionamount1"
        '
        'Weight
        '
        Me.Weight.HeaderText = "Weight"
        Me.Weight.Name = "Weight"
        '
        'Deductionrate2
        '
        Me.Deductionrate2.HeaderText = "Deductionrate2"
        Me.Deductionrate2.Name = "Deductionrate2"
        '
        'Deductionamount2
        '
        Me.Deductionamount2.HeaderText = "Deductionamount2"
        Me.Deductionamount2.Name = "Deductionamount2"
        '
        'Weightscale
        '
        Me.Weightscale.HeaderText = "Weightscale"
        Me.Weightscale.Name = "Weightscale"
        '
        'Description
        '
        Me.Description.HeaderText = "Description"
        Me.Description.Name = "Description"
        '
        'ExDuty
        '
        Me.ExDuty.HeaderText = "ExDuty"
        Me.ExDuty.Name = "ExDuty"
        '
        'ExDutyAmount
        '
        Me.ExDutyAmount.HeaderText = "ExDutyAmount"
        Me.ExDutyAmount.Name = "ExDutyAmount"
        '
        'Variance
        '
        Me.Variance.DataPropertyName = "0"
        DataGridViewCellStyle9.ForeColor = System.Drawing.Color.Black
        Me.Variance.DefaultCellStyle = DataGridViewCellStyle9
        Me.Variance.HeaderText = "Variance"
        Me.Variance.Name = "Variance"
        '
        'OrderDeliveryVNo
        '
        DataGridViewCellStyle10.ForeColor = System.Drawing.Color.Black
        Me.OrderDeliveryVNo.DefaultCellStyle = DataGridViewCellStyle10
        Me.OrderDeliveryVNo.HeaderText = "OrderVNo"
        Me.OrderDeliveryVNo.Name = "OrderDeliveryVNo"
        '
        'Gross
        '
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle11.ForeColor = System.Drawing.Color.Black
        Me.Gross.DefaultCellStyle = DataGridViewCellStyle11
        Me.Gross.HeaderText = "GROSS"
        Me.Gross.Name = "Gross"
        Me.Gross.ToolTipText = "0"
        '
        'Othercostrate1
        '
        Me.Othercostrate1.HeaderText = "Othercostrate1"
        Me.Othercostrate1.Name = "Othercostrate1"
        '
        'othercostrate2
        '
        Me.othercostrate2.HeaderText = "othercostrate2"
        Me.othercostrate2.Name = "othercostrate2"
        '
        'Othercostamount1
        '
        Me.Othercostamount1.HeaderText = "Othercostamount1"
        Me.Othercostamount1.Name = "Othercostamount1"
        '
        'othercostamount2
        '
        Me.othercostamount2.HeaderText = "othercostamount2"
        Me.othercostamount2.Name = "othercostamount2"
        '
        'TAXAmount
        '
        Me.TAXAmount.DataPropertyName = "1"
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle13.ForeColor = System.Drawing.Color.Black
        Me.TAXAmount.DefaultCellStyle = DataGridViewCellStyle13
        Me.TAXAmount.HeaderText = "TAXAmount"
        Me.TAXAmount.Name = "TAXAmount"
        '
        'NetAmount
        '
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle14.ForeColor = System.Drawing.Color.Black
        Me.NetAmount.DefaultCellStyle = DataGridViewCellStyle14
        Me.NetAmount.HeaderText = "NETAMOUNT"
        Me.NetAmount.Name = "NetAmount"
        Me.NetAmount.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'BSize
        '
        Me.BSize.HeaderText = "Size"
        Me.BSize.Name = "BSize"
        '
        'BColor
        '
        Me.BColor.HeaderText = "Color"
        Me.BColor.Name = "BColor"
        '
        'BStyle
        '
        Me.BStyle.HeaderText = "Style"
        Me.BStyle.Name = "BStyle"
        '
        'BPattern
        '
        Me.BPattern.HeaderText = "Pattern"
        Me.BPattern.Name = "BPattern"
        '
        'Remarks1
        '
        Me.Remarks1.HeaderText = "Remarks1"
        Me.Remarks1.Name = "Remarks1"
        '
        'Remarks2
        '
        Me.Remarks2.HeaderText = "Remarks2"
        Me.Remarks2.Name = "Remarks2"
        '
        'BDescription
        '
        Me.BDescription.HeaderText = "BDescription"
        Me.BDescription.Name = "BDescription"
        '
        'BWeight
        '
        Me.BWeight.HeaderText = "BWeight"
        Me.BWeight.Name = "BWeight"
        '
        'Salesinclrate
        '
        Me.Salesinclrate.HeaderText = "Salesinclrate"
        Me.Salesinclrate.Name = "Salesinclrate"
        '
        'WeightPlusQty
        '
        Me.WeightPlusQty.HeaderText = "WeightPlusQty"
        Me.WeightPlusQty.Name = "WeightPlusQty"
        '
        'Inc_GrossVat
        '
        Me.Inc_GrossVat.HeaderText = "Inc_GrossVat"
        Me.Inc_GrossVat.Name = "Inc_GrossVat"
        '
        'Inc_GrossDiscount
        '
        Me.Inc_GrossDiscount.HeaderText = "Inc_GrossDiscount"
        Me.Inc_GrossDiscount.Name = "Inc_GrossDiscount"
        '
        'Inc_Rate
        '
        Me.Inc_Rate.HeaderText = "Inc_Rate"
        Me.Inc_Rate.Name = "Inc_Rate"
        '
        'SP_Rate
        '
        Me.SP_Rate.HeaderText = "SP_Rate"
        Me.SP_Rate.Name = "SP_Rate"
        '
        'OldQty
        '
        Me.OldQty.HeaderText = "OldQty"
        Me.OldQty.Name = "OldQty"
        Me.OldQty.ReadOnly = True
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
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle15
        Me.DataGridViewTextBoxColumn9.HeaderText = "Rate"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.Width = 60
        '
        'DataGridViewTextBoxColumn10
        '
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        Me.DataGridViewTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle16
        Me.DataGridViewTextBoxColumn10.HeaderText = "Qty"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.Width = 50
        '
        'DataGridViewTextBoxColumn11
        '
        DataGridViewCellStyle34.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        Me.DataGridViewTextBoxColumn11.DefaultCellStyle = DataGridViewCellStyle34
        Me.DataGridViewTextBoxColumn11.HeaderText = "Free"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.Width = 40
        '
        'DataGridViewTextBoxColumn12
        '
        DataGridViewCellStyle35.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        Me.DataGridViewTextBoxColumn12.DefaultCellStyle = DataGridViewCellStyle35
        Me.DataGridViewTextBoxColumn12.HeaderText = "Tax"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.Width = 45
        '
        'DataGridViewTextBoxColumn13
        '
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        Me.DataGridViewTextBoxColumn13.DefaultCellStyle = DataGridViewCellStyle19
        Me.DataGridViewTextBoxColumn13.HeaderText = "NetAmount"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.Width = 75
        '
        'DataGridViewTextBoxColumn14
        '
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        Me.DataGridViewTextBoxColumn14.DefaultCellStyle = DataGridViewCellStyle20
        Me.DataGridViewTextBoxColumn14.HeaderText = "NetAmount"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.Width = 120
        '
        'DataGridViewTextBoxColumn15
        '
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        Me.DataGridViewTextBoxColumn15.DefaultCellStyle = DataGridViewCellStyle21
        Me.DataGridViewTextBoxColumn15.HeaderText = "NetAmount"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.Width = 120
        '
        'DataGridViewTextBoxColumn16
        '
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        Me.DataGridViewTextBoxColumn16.DefaultCellStyle = DataGridViewCellStyle22
        Me.DataGridViewTextBoxColumn16.HeaderText = "NETAMOUNT"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.Width = 120
        '
        'DataGridViewTextBoxColumn17
        '
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn17.DefaultCellStyle = DataGridViewCellStyle24
        Me.DataGridViewTextBoxColumn17.HeaderText = "Received Amount"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.Width = 150
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.HeaderText = "Status"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.ReadOnly = True
        Me.DataGridViewTextBoxColumn18.Width = 113
        '
        'DataGridViewTextBoxColumn19
        '
        Me.DataGridViewTextBoxColumn19.HeaderText = "ChequeNo"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.Width = 112
        '
        'DataGridViewTextBoxColumn20
        '
        Me.DataGridViewTextBoxColumn20.HeaderText = "BankName"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.ReadOnly = True
        Me.DataGridViewTextBoxColumn20.Width = 113
        '
        'DataGridViewTextBoxColumn21
        '
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn21.DefaultCellStyle = DataGridViewCellStyle25
        Me.DataGridViewTextBoxColumn21.HeaderText = "Pending Amount"
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.ReadOnly = True
        Me.DataGridViewTextBoxColumn21.Width = 150
        '
        'DataGridViewTextBoxColumn22
        '
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomLeft
        Me.DataGridViewTextBoxColumn22.DefaultCellStyle = DataGridViewCellStyle26
        Me.DataGridViewTextBoxColumn22.HeaderText = "Description"
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.ReadOnly = True
        Me.DataGridViewTextBoxColumn22.Width = 250
        '
        'DataGridViewTextBoxColumn23
        '
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomLeft
        Me.DataGridViewTextBoxColumn23.DefaultCellStyle = DataGridViewCellStyle27
        Me.DataGridViewTextBoxColumn23.HeaderText = "TowardVNO"
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        Me.DataGridViewTextBoxColumn23.ReadOnly = True
        Me.DataGridViewTextBoxColumn23.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn23.Width = 150
        '
        'DataGridViewTextBoxColumn24
        '
        DataGridViewCellStyle36.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn24.DefaultCellStyle = DataGridViewCellStyle36
        Me.DataGridViewTextBoxColumn24.HeaderText = "ID"
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        Me.DataGridViewTextBoxColumn24.Visible = False
        '
        'DataGridViewTextBoxColumn25
        '
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomLeft
        Me.DataGridViewTextBoxColumn25.DefaultCellStyle = DataGridViewCellStyle28
        Me.DataGridViewTextBoxColumn25.HeaderText = "CID"
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        Me.DataGridViewTextBoxColumn25.ReadOnly = True
        Me.DataGridViewTextBoxColumn25.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn25.Visible = False
        Me.DataGridViewTextBoxColumn25.Width = 113
        '
        'DataGridViewTextBoxColumn26
        '
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomLeft
        DataGridViewCellStyle12.BackColor = System.Drawing.Color.LimeGreen
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Arial Rounded MT Bold", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn26.DefaultCellStyle = DataGridViewCellStyle12
        Me.DataGridViewTextBoxColumn26.HeaderText = "PID"
        Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        Me.DataGridViewTextBoxColumn26.ReadOnly = True
        Me.DataGridViewTextBoxColumn26.Visible = False
        Me.DataGridViewTextBoxColumn26.Width = 112
        '
        'DataGridViewTextBoxColumn27
        '
        Me.DataGridViewTextBoxColumn27.HeaderText = "CollectionDate"
        Me.DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
        Me.DataGridViewTextBoxColumn27.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn27.Width = 112
        '
        'MASTER_SALES_GST_NEWS
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1146, 748)
        Me.Controls.Add(Me.CenterPanel)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = "MASTER_SALES_GST_NEWS"
        Me.RightToLeftLayout = True
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "PURCHASE"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.TableLayoutPanel5.PerformLayout()
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.CMsOPtion.ResumeLayout(False)
        Me.CenterPanel.ResumeLayout(False)
        Me.TopPanel.ResumeLayout(False)
        Me.Panel16.ResumeLayout(False)
        Me.Panel27.ResumeLayout(False)
        Me.Panel27.PerformLayout()
        Me.Panel28.ResumeLayout(False)
        Me.Panel28.PerformLayout()
        Me.Panel30.ResumeLayout(False)
        Me.Panel30.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.PNL_SUMMARY.ResumeLayout(False)
        Me.PNL.ResumeLayout(False)
        Me.PNL.PerformLayout()
        Me.PP7.ResumeLayout(False)
        Me.p9.ResumeLayout(False)
        Me.p9.PerformLayout()
        Me.PP8.ResumeLayout(False)
        Me.PPoints.ResumeLayout(False)
        Me.PPoints.PerformLayout()
        Me.PP6.ResumeLayout(False)
        Me.PDoctor.ResumeLayout(False)
        Me.PDoctor.PerformLayout()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.P8.ResumeLayout(False)
        Me.P8.PerformLayout()
        Me.PP5.ResumeLayout(False)
        Me.Lc2.ResumeLayout(False)
        Me.Lc2.PerformLayout()
        Me.LC1.ResumeLayout(False)
        Me.LC1.PerformLayout()
        Me.PP4.ResumeLayout(False)
        Me.LCARDPANEL.ResumeLayout(False)
        Me.LCARDPANEL.PerformLayout()
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        Me.Panel20.ResumeLayout(False)
        Me.Panel20.PerformLayout()
        Me.P5.ResumeLayout(False)
        Me.PP3.ResumeLayout(False)
        Me.Panel12.ResumeLayout(False)
        Me.panel39.ResumeLayout(False)
        Me.Panel34.ResumeLayout(False)
        Me.Panel15.ResumeLayout(False)
        Me.Panel15.PerformLayout()
        Me.P3.ResumeLayout(False)
        Me.PP2.ResumeLayout(False)
        Me.Panel26.ResumeLayout(False)
        Me.Panel26.PerformLayout()
        Me.Panel35.ResumeLayout(False)
        Me.Panel35.PerformLayout()
        Me.Panel18.ResumeLayout(False)
        Me.Panel18.PerformLayout()
        Me.P2.ResumeLayout(False)
        Me.P2.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.PP1.ResumeLayout(False)
        Me.Panel22.ResumeLayout(False)
        Me.P1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
