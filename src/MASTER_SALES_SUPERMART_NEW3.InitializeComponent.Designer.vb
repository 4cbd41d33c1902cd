Partial Class MASTER_SALES_SUPERMART_NEW3
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.BTNSaveTemplate = New System.Windows.Forms.ToolStripMenuItem()
        Me.BTNFill = New System.Windows.Forms.ToolStripMenuItem()
        Me.GridAdjustToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.RPnl = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel29 = New System.Windows.Forms.Panel()
        Me.Salestype = New System.Windows.Forms.Label()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.TPrinter = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.LSalesman = New System.Windows.Forms.Label()
        Me.Ls22 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.P7 = New System.Windows.Forms.Panel()
        Me.SECONDPRICE = New System.Windows.Forms.Label()
        Me.TPricelist = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.PPoints3 = New System.Windows.Forms.Panel()
        Me.LCurrentpoints = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.LBalancepoint = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.PLPhone = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.PLPlace = New System.Windows.Forms.Label()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.P9 = New System.Windows.Forms.Panel()
        Me.LPointsCustomer = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.P8 = New System.Windows.Forms.Panel()
        Me.LLocation = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.PShipping = New System.Windows.Forms.Panel()
        Me.Panel31 = New System.Windows.Forms.Panel()
        Me.LTaxType = New System.Windows.Forms.Label()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.P6 = New System.Windows.Forms.Panel()
        Me.LName = New System.Windows.Forms.Label()
        Me.LShipping = New System.Windows.Forms.Label()
        Me.Panel21 = New System.Windows.Forms.Panel()
        Me.PPoints2 = New System.Windows.Forms.Panel()
        Me.CrLimit = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.ClBalance = New System.Windows.Forms.Label()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.Panel49 = New System.Windows.Forms.Panel()
        Me.LPhone = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.LPlace = New System.Windows.Forms.Label()
        Me.Label95 = New System.Windows.Forms.Label()
        Me.Label96 = New System.Windows.Forms.Label()
        Me.P5 = New System.Windows.Forms.Panel()
        Me.TAccount = New System.Windows.Forms.Label()
        Me.Label98 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Panel20 = New System.Windows.Forms.Panel()
        Me.LBalance = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.LRefund = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Panel19 = New System.Windows.Forms.Panel()
        Me.TCashreceipt = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.P4 = New System.Windows.Forms.Panel()
        Me.LCInvoicevalue = New System.Windows.Forms.Label()
        Me.PL4 = New System.Windows.Forms.Panel()
        Me.PCoupen = New System.Windows.Forms.Panel()
        Me.CoupenValue = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.PPoints1 = New System.Windows.Forms.Panel()
        Me.LPointsDiscount = New System.Windows.Forms.Label()
        Me.LPdisc = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Panel40 = New System.Windows.Forms.Panel()
        Me.LVoucher = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.Panel39 = New System.Windows.Forms.Panel()
        Me.LCard = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.P3 = New System.Windows.Forms.Panel()
        Me.LInvoicevalue = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.PL3 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.LNetamount = New System.Windows.Forms.Label()
        Me.LDiscount_II = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.LTax = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Panel16 = New System.Windows.Forms.Panel()
        Me.LFreeQty = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.LDiscount = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.LUnitQty = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.LQty = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.P2 = New System.Windows.Forms.Panel()
        Me.TInvoice = New System.Windows.Forms.Label()
        Me.ContextMenuStrip3 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.InsertManualBillToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ChangeBillPrefixToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PL2 = New System.Windows.Forms.Panel()
        Me.SRPanel2 = New System.Windows.Forms.Panel()
        Me.LSalesbill = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Panel26 = New System.Windows.Forms.Panel()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Panel25 = New System.Windows.Forms.Panel()
        Me.LLastInvoice = New System.Windows.Forms.Label()
        Me.LLastBill = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.P1 = New System.Windows.Forms.Panel()
        Me.TDate = New System.Windows.Forms.Label()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.Panel44 = New System.Windows.Forms.Panel()
        Me.TabPane1 = New DevExpress.XtraBars.Navigation.TabPane()
        Me.TabNavigationPage4 = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.LAcccountinformation = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Panel34 = New System.Windows.Forms.Panel()
        Me.LPointsvalue = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Panel33 = New System.Windows.Forms.Panel()
        Me.LIssuedpoints = New System.Windows.Forms.Label()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Panel32 = New System.Windows.Forms.Panel()
        Me.LEditpoints = New System.Windows.Forms.Label()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.LOldpoints = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.TabNavigationPage3 = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.LPointscustomerdetails = New System.Windows.Forms.Label()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.LPoint1 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TabNavigationPage1 = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.Panel43 = New System.Windows.Forms.Panel()
        Me.LMrpValue = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Panel17 = New System.Windows.Forms.Panel()
        Me.LInvoiceamount = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Panel35 = New System.Windows.Forms.Panel()
        Me.Panel46 = New System.Windows.Forms.Panel()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.CoupenQty = New System.Windows.Forms.Label()
        Me.TopPanel = New System.Windows.Forms.Panel()
        Me.TP1 = New System.Windows.Forms.Panel()
        Me.TBatchNo = New System.Windows.Forms.TextBox()
        Me.TLQty = New System.Windows.Forms.Label()
        Me.TQuantity = New System.Windows.Forms.TextBox()
        Me.TLRate = New System.Windows.Forms.Label()
        Me.TRate = New System.Windows.Forms.TextBox()
        Me.TLDisc = New System.Windows.Forms.Label()
        Me.TDiscount = New System.Windows.Forms.TextBox()
        Me.TLMRP = New System.Windows.Forms.Label()
        Me.TMrp = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel18 = New System.Windows.Forms.Panel()
        Me.ErrorLable = New System.Windows.Forms.Label()
        Me.LStatus = New System.Windows.Forms.Label()
        Me.Panel24 = New System.Windows.Forms.Panel()
        Me.BTNSearch = New DevExpress.XtraEditors.LabelControl()
        Me.BTNMultiprint = New System.Windows.Forms.Label()
        Me.BTN_WeightSticker = New System.Windows.Forms.Label()
        Me.BTN_Refresh = New DevExpress.XtraEditors.LabelControl()
        Me.BTNCancel = New DevExpress.XtraEditors.LabelControl()
        Me.BTNReprint = New DevExpress.XtraEditors.LabelControl()
        Me.BTNPrint = New DevExpress.XtraEditors.LabelControl()
        Me.BTNDELETE = New DevExpress.XtraEditors.LabelControl()
        Me.BTNSave = New DevExpress.XtraEditors.LabelControl()
        Me.BTNNew = New DevExpress.XtraEditors.LabelControl()
        Me.Panel28 = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Panel30 = New System.Windows.Forms.Panel()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ToolsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SalesOrder = New System.Windows.Forms.ToolStripMenuItem()
        Me.OnlineOrder = New System.Windows.Forms.ToolStripMenuItem()
        Me.ChangeUser = New System.Windows.Forms.ToolStripMenuItem()
        Me.Salesbill = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.CenterPanel = New System.Windows.Forms.Panel()
        Me.CGrid = New System.Windows.Forms.DataGridView()
        Me.PGrid = New System.Windows.Forms.DataGridView()
        Me.CID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cess = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cessamount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SP_Rate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Company = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Barcode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BENEFIT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Product = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BatchNO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Unit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Quantity = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PRICELIST = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UnitQty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PurchaseRate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Locations = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BALANCEQTY = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CODE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SalesRate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Inclrate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MRPRate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Package = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FreeProduct = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FreeProductQty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DiscountRate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DiscountAmount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Weight = New System.Windows.Forms.DataGridViewTextBoxColumn()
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
        Me.TAX = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TAXAmount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NetAmount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Salesman = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BSize = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BColor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BStyle = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BPattern = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Remarks1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BDescription = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BWeight = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SPLInclrate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DeliveryItem = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OwnDescription = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SDMessage = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BPnl = New System.Windows.Forms.Panel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.hold1 = New System.Windows.Forms.Label()
        Me.hold4 = New System.Windows.Forms.Label()
        Me.hold2 = New System.Windows.Forms.Label()
        Me.hold3 = New System.Windows.Forms.Label()
        Me.hold5 = New System.Windows.Forms.Label()
        Me.hold6 = New System.Windows.Forms.Label()
        Me.hold10 = New System.Windows.Forms.Label()
        Me.hold9 = New System.Windows.Forms.Label()
        Me.hold8 = New System.Windows.Forms.Label()
        Me.hold7 = New System.Windows.Forms.Label()
        Me.hold11 = New System.Windows.Forms.Label()
        Me.TLG = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.ContextMenuStrip2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.miniToolStrip = New System.Windows.Forms.MenuStrip()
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
        Me.DataGridViewTextBoxColumn28 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn29 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn30 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn31 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn32 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn33 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn34 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn35 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn36 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn37 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn38 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn39 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn40 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn41 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn42 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn43 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn44 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn45 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn46 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn47 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn48 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn49 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn50 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn51 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn52 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn53 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn54 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LPrinter = New System.Windows.Forms.Label()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.RPnl.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel29.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.P7.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.PPoints3.SuspendLayout()
        Me.Panel15.SuspendLayout()
        Me.P9.SuspendLayout()
        Me.P8.SuspendLayout()
        Me.PShipping.SuspendLayout()
        Me.Panel31.SuspendLayout()
        Me.P6.SuspendLayout()
        Me.Panel21.SuspendLayout()
        Me.PPoints2.SuspendLayout()
        Me.Panel49.SuspendLayout()
        Me.P5.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel20.SuspendLayout()
        Me.Panel19.SuspendLayout()
        Me.P4.SuspendLayout()
        Me.PL4.SuspendLayout()
        Me.PCoupen.SuspendLayout()
        Me.PPoints1.SuspendLayout()
        Me.Panel40.SuspendLayout()
        Me.Panel39.SuspendLayout()
        Me.P3.SuspendLayout()
        Me.PL3.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.Panel16.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.P2.SuspendLayout()
        Me.ContextMenuStrip3.SuspendLayout()
        Me.PL2.SuspendLayout()
        Me.SRPanel2.SuspendLayout()
        Me.Panel26.SuspendLayout()
        Me.Panel25.SuspendLayout()
        Me.P1.SuspendLayout()
        Me.Panel44.SuspendLayout()
        Me.TabPane1.SuspendLayout()
        Me.TabNavigationPage4.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel34.SuspendLayout()
        Me.Panel33.SuspendLayout()
        Me.Panel32.SuspendLayout()
        Me.TabNavigationPage3.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.TabNavigationPage1.SuspendLayout()
        Me.Panel43.SuspendLayout()
        Me.Panel17.SuspendLayout()
        Me.Panel46.SuspendLayout()
        Me.TopPanel.SuspendLayout()
        Me.TP1.SuspendLayout()
        Me.Panel18.SuspendLayout()
        Me.Panel28.SuspendLayout()
        Me.Panel30.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.CenterPanel.SuspendLayout()
        CType(Me.CGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BPnl.SuspendLayout()
        Me.Panel5.SuspendLayout()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.TLG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BTNSaveTemplate, Me.BTNFill, Me.GridAdjustToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(134, 70)
        '
        'BTNSaveTemplate
        '
        Me.BTNSaveTemplate.Name = "BTNSaveTemplate"
        Me.BTNSaveTemplate.Size = New System.Drawing.Size(133, 22)
        Me.BTNSaveTemplate.Text = "Template"
        '
        'BTNFill
        '
        Me.BTNFill.Name = "BTNFill"
        Me.BTNFill.Size = New System.Drawing.Size(133, 22)
        Me.BTNFill.Text = "Fill"
        '
        'GridAdjustToolStripMenuItem
        '
        Me.GridAdjustToolStripMenuItem.Name = "GridAdjustToolStripMenuItem"
        Me.GridAdjustToolStripMenuItem.Size = New System.Drawing.Size(133, 22)
        Me.GridAdjustToolStripMenuItem.Text = "Grid Adjust"
        '
        'RPnl
        '
        Me.RPnl.BackColor = System.Drawing.Color.Transparent
        Me.RPnl.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.RPnl.Controls.Add(Me.Panel2)
        Me.RPnl.Dock = System.Windows.Forms.DockStyle.Right
        Me.RPnl.Location = New System.Drawing.Point(863, 0)
        Me.RPnl.Name = "RPnl"
        Me.RPnl.Padding = New System.Windows.Forms.Padding(4, 5, 5, 5)
        Me.RPnl.Size = New System.Drawing.Size(331, 742)
        Me.RPnl.TabIndex = 41
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Panel29)
        Me.Panel2.Controls.Add(Me.Panel9)
        Me.Panel2.Controls.Add(Me.P8)
        Me.Panel2.Controls.Add(Me.PShipping)
        Me.Panel2.Controls.Add(Me.Panel21)
        Me.Panel2.Controls.Add(Me.Panel4)
        Me.Panel2.Controls.Add(Me.PL4)
        Me.Panel2.Controls.Add(Me.PL3)
        Me.Panel2.Controls.Add(Me.PL2)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(4, 5)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(322, 732)
        Me.Panel2.TabIndex = 132
        '
        'Panel29
        '
        Me.Panel29.BackColor = System.Drawing.Color.Transparent
        Me.Panel29.Controls.Add(Me.Salestype)
        Me.Panel29.Controls.Add(Me.Panel14)
        Me.Panel29.Controls.Add(Me.Panel10)
        Me.Panel29.Controls.Add(Me.P7)
        Me.Panel29.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel29.Location = New System.Drawing.Point(0, 597)
        Me.Panel29.Name = "Panel29"
        Me.Panel29.Padding = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.Panel29.Size = New System.Drawing.Size(322, 116)
        Me.Panel29.TabIndex = 140
        '
        'Salestype
        '
        Me.Salestype.BackColor = System.Drawing.Color.White
        Me.Salestype.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Salestype.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Salestype.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.Salestype.ForeColor = System.Drawing.Color.Black
        Me.Salestype.Location = New System.Drawing.Point(0, 21)
        Me.Salestype.Name = "Salestype"
        Me.Salestype.Size = New System.Drawing.Size(322, 53)
        Me.Salestype.TabIndex = 83
        Me.Salestype.Text = "SUPERMART"
        Me.Salestype.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel14
        '
        Me.Panel14.BackColor = System.Drawing.Color.White
        Me.Panel14.Controls.Add(Me.TPrinter)
        Me.Panel14.Controls.Add(Me.Label7)
        Me.Panel14.Controls.Add(Me.Label26)
        Me.Panel14.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel14.Location = New System.Drawing.Point(0, 74)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(322, 20)
        Me.Panel14.TabIndex = 82
        '
        'TPrinter
        '
        Me.TPrinter.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TPrinter.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TPrinter.Font = New System.Drawing.Font("Arial Rounded MT Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TPrinter.ForeColor = System.Drawing.Color.Black
        Me.TPrinter.Location = New System.Drawing.Point(114, 0)
        Me.TPrinter.Name = "TPrinter"
        Me.TPrinter.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.TPrinter.Size = New System.Drawing.Size(208, 20)
        Me.TPrinter.TabIndex = 77
        Me.TPrinter.Text = "0.00"
        Me.TPrinter.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label7.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(0, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(114, 20)
        Me.Label7.TabIndex = 76
        Me.Label7.Text = "(A+P).Printer:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label26.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label26.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.Label26.ForeColor = System.Drawing.Color.White
        Me.Label26.Location = New System.Drawing.Point(0, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(0, 15)
        Me.Label26.TabIndex = 56
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel10
        '
        Me.Panel10.BackColor = System.Drawing.Color.White
        Me.Panel10.Controls.Add(Me.LSalesman)
        Me.Panel10.Controls.Add(Me.Ls22)
        Me.Panel10.Controls.Add(Me.Label24)
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel10.Location = New System.Drawing.Point(0, 94)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(322, 20)
        Me.Panel10.TabIndex = 80
        '
        'LSalesman
        '
        Me.LSalesman.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LSalesman.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LSalesman.Font = New System.Drawing.Font("Arial Rounded MT Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LSalesman.ForeColor = System.Drawing.Color.Black
        Me.LSalesman.Location = New System.Drawing.Point(114, 0)
        Me.LSalesman.Name = "LSalesman"
        Me.LSalesman.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.LSalesman.Size = New System.Drawing.Size(208, 20)
        Me.LSalesman.TabIndex = 77
        Me.LSalesman.Text = "0.00"
        Me.LSalesman.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Ls22
        '
        Me.Ls22.Dock = System.Windows.Forms.DockStyle.Left
        Me.Ls22.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Ls22.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.Ls22.ForeColor = System.Drawing.Color.Black
        Me.Ls22.Location = New System.Drawing.Point(0, 0)
        Me.Ls22.Name = "Ls22"
        Me.Ls22.Size = New System.Drawing.Size(114, 20)
        Me.Ls22.TabIndex = 76
        Me.Ls22.Text = "(C+I).Salesman:"
        Me.Ls22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label24.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label24.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.Label24.ForeColor = System.Drawing.Color.White
        Me.Label24.Location = New System.Drawing.Point(0, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(0, 15)
        Me.Label24.TabIndex = 56
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'P7
        '
        Me.P7.BackColor = System.Drawing.Color.LimeGreen
        Me.P7.Controls.Add(Me.SECONDPRICE)
        Me.P7.Controls.Add(Me.TPricelist)
        Me.P7.Controls.Add(Me.Label1)
        Me.P7.Dock = System.Windows.Forms.DockStyle.Top
        Me.P7.Location = New System.Drawing.Point(0, 2)
        Me.P7.Name = "P7"
        Me.P7.Size = New System.Drawing.Size(322, 19)
        Me.P7.TabIndex = 2
        '
        'SECONDPRICE
        '
        Me.SECONDPRICE.BackColor = System.Drawing.Color.Transparent
        Me.SECONDPRICE.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SECONDPRICE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SECONDPRICE.Font = New System.Drawing.Font("Arial Rounded MT Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SECONDPRICE.ForeColor = System.Drawing.Color.Yellow
        Me.SECONDPRICE.Location = New System.Drawing.Point(172, 0)
        Me.SECONDPRICE.Name = "SECONDPRICE"
        Me.SECONDPRICE.Size = New System.Drawing.Size(150, 19)
        Me.SECONDPRICE.TabIndex = 79
        Me.SECONDPRICE.Text = "STANDARD"
        Me.SECONDPRICE.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TPricelist
        '
        Me.TPricelist.BackColor = System.Drawing.Color.Transparent
        Me.TPricelist.Dock = System.Windows.Forms.DockStyle.Left
        Me.TPricelist.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TPricelist.Font = New System.Drawing.Font("Arial Rounded MT Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TPricelist.ForeColor = System.Drawing.Color.Yellow
        Me.TPricelist.Location = New System.Drawing.Point(50, 0)
        Me.TPricelist.Name = "TPricelist"
        Me.TPricelist.Size = New System.Drawing.Size(122, 19)
        Me.TPricelist.TabIndex = 78
        Me.TPricelist.Text = "STANDARD"
        Me.TPricelist.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.TPricelist.Visible = False
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label1.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(50, 19)
        Me.Label1.TabIndex = 77
        Me.Label1.Text = "(C+H)"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel9
        '
        Me.Panel9.AutoSize = True
        Me.Panel9.BackColor = System.Drawing.Color.Transparent
        Me.Panel9.Controls.Add(Me.PPoints3)
        Me.Panel9.Controls.Add(Me.Panel15)
        Me.Panel9.Controls.Add(Me.P9)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel9.Location = New System.Drawing.Point(0, 539)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(322, 58)
        Me.Panel9.TabIndex = 139
        '
        'PPoints3
        '
        Me.PPoints3.BackColor = System.Drawing.Color.White
        Me.PPoints3.Controls.Add(Me.LCurrentpoints)
        Me.PPoints3.Controls.Add(Me.Label12)
        Me.PPoints3.Controls.Add(Me.Label89)
        Me.PPoints3.Controls.Add(Me.LBalancepoint)
        Me.PPoints3.Controls.Add(Me.Label27)
        Me.PPoints3.Dock = System.Windows.Forms.DockStyle.Top
        Me.PPoints3.Location = New System.Drawing.Point(0, 38)
        Me.PPoints3.Name = "PPoints3"
        Me.PPoints3.Size = New System.Drawing.Size(322, 20)
        Me.PPoints3.TabIndex = 78
        '
        'LCurrentpoints
        '
        Me.LCurrentpoints.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LCurrentpoints.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LCurrentpoints.Font = New System.Drawing.Font("Arial Rounded MT Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LCurrentpoints.ForeColor = System.Drawing.Color.Black
        Me.LCurrentpoints.Location = New System.Drawing.Point(58, 0)
        Me.LCurrentpoints.Name = "LCurrentpoints"
        Me.LCurrentpoints.Size = New System.Drawing.Size(96, 20)
        Me.LCurrentpoints.TabIndex = 85
        Me.LCurrentpoints.Text = "0.00"
        Me.LCurrentpoints.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label12.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(0, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(58, 20)
        Me.Label12.TabIndex = 84
        Me.Label12.Text = "Curpnt:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label89
        '
        Me.Label89.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label89.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label89.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.Label89.ForeColor = System.Drawing.Color.Black
        Me.Label89.Location = New System.Drawing.Point(154, 0)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(55, 20)
        Me.Label89.TabIndex = 83
        Me.Label89.Text = "Balpnt:"
        Me.Label89.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LBalancepoint
        '
        Me.LBalancepoint.Dock = System.Windows.Forms.DockStyle.Right
        Me.LBalancepoint.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LBalancepoint.Font = New System.Drawing.Font("Arial Rounded MT Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBalancepoint.ForeColor = System.Drawing.Color.Black
        Me.LBalancepoint.Location = New System.Drawing.Point(209, 0)
        Me.LBalancepoint.Name = "LBalancepoint"
        Me.LBalancepoint.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.LBalancepoint.Size = New System.Drawing.Size(113, 20)
        Me.LBalancepoint.TabIndex = 82
        Me.LBalancepoint.Text = "0.00"
        Me.LBalancepoint.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label27.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label27.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.Label27.ForeColor = System.Drawing.Color.White
        Me.Label27.Location = New System.Drawing.Point(0, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(0, 15)
        Me.Label27.TabIndex = 56
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel15
        '
        Me.Panel15.BackColor = System.Drawing.Color.White
        Me.Panel15.Controls.Add(Me.PLPhone)
        Me.Panel15.Controls.Add(Me.Label67)
        Me.Panel15.Controls.Add(Me.PLPlace)
        Me.Panel15.Controls.Add(Me.Label77)
        Me.Panel15.Controls.Add(Me.Label78)
        Me.Panel15.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel15.Location = New System.Drawing.Point(0, 22)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(322, 16)
        Me.Panel15.TabIndex = 62
        '
        'PLPhone
        '
        Me.PLPhone.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PLPhone.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.PLPhone.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PLPhone.ForeColor = System.Drawing.Color.Brown
        Me.PLPhone.Location = New System.Drawing.Point(30, 0)
        Me.PLPhone.Name = "PLPhone"
        Me.PLPhone.Size = New System.Drawing.Size(84, 16)
        Me.PLPhone.TabIndex = 94
        Me.PLPhone.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label67
        '
        Me.Label67.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label67.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label67.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.Label67.ForeColor = System.Drawing.Color.Black
        Me.Label67.Location = New System.Drawing.Point(114, 0)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(58, 16)
        Me.Label67.TabIndex = 93
        Me.Label67.Text = "Place:"
        Me.Label67.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PLPlace
        '
        Me.PLPlace.Dock = System.Windows.Forms.DockStyle.Right
        Me.PLPlace.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.PLPlace.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.PLPlace.ForeColor = System.Drawing.Color.Brown
        Me.PLPlace.Location = New System.Drawing.Point(172, 0)
        Me.PLPlace.Name = "PLPlace"
        Me.PLPlace.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.PLPlace.Size = New System.Drawing.Size(150, 16)
        Me.PLPlace.TabIndex = 89
        Me.PLPlace.Text = " "
        Me.PLPlace.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label77
        '
        Me.Label77.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label77.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label77.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.Label77.ForeColor = System.Drawing.Color.Black
        Me.Label77.Location = New System.Drawing.Point(0, 0)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(30, 16)
        Me.Label77.TabIndex = 82
        Me.Label77.Text = "Ph:"
        Me.Label77.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label78.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label78.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.Label78.ForeColor = System.Drawing.Color.White
        Me.Label78.Location = New System.Drawing.Point(0, 0)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(0, 15)
        Me.Label78.TabIndex = 56
        Me.Label78.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'P9
        '
        Me.P9.BackColor = System.Drawing.Color.LimeGreen
        Me.P9.Controls.Add(Me.LPointsCustomer)
        Me.P9.Controls.Add(Me.Label6)
        Me.P9.Dock = System.Windows.Forms.DockStyle.Top
        Me.P9.Location = New System.Drawing.Point(0, 0)
        Me.P9.Name = "P9"
        Me.P9.Size = New System.Drawing.Size(322, 22)
        Me.P9.TabIndex = 2
        '
        'LPointsCustomer
        '
        Me.LPointsCustomer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LPointsCustomer.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LPointsCustomer.Font = New System.Drawing.Font("Arial Rounded MT Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LPointsCustomer.ForeColor = System.Drawing.Color.White
        Me.LPointsCustomer.Location = New System.Drawing.Point(78, 0)
        Me.LPointsCustomer.Name = "LPointsCustomer"
        Me.LPointsCustomer.Size = New System.Drawing.Size(244, 22)
        Me.LPointsCustomer.TabIndex = 76
        Me.LPointsCustomer.Text = "Points Customer"
        Me.LPointsCustomer.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label6.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(0, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(78, 22)
        Me.Label6.TabIndex = 75
        Me.Label6.Text = "F1. Points"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'P8
        '
        Me.P8.BackColor = System.Drawing.Color.LimeGreen
        Me.P8.Controls.Add(Me.LLocation)
        Me.P8.Controls.Add(Me.Label34)
        Me.P8.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.P8.Location = New System.Drawing.Point(0, 713)
        Me.P8.Name = "P8"
        Me.P8.Size = New System.Drawing.Size(322, 19)
        Me.P8.TabIndex = 137
        '
        'LLocation
        '
        Me.LLocation.BackColor = System.Drawing.Color.Transparent
        Me.LLocation.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LLocation.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LLocation.Font = New System.Drawing.Font("Arial Rounded MT Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LLocation.ForeColor = System.Drawing.Color.Yellow
        Me.LLocation.Location = New System.Drawing.Point(129, 0)
        Me.LLocation.Name = "LLocation"
        Me.LLocation.Size = New System.Drawing.Size(193, 19)
        Me.LLocation.TabIndex = 78
        Me.LLocation.Text = "STANDARD"
        Me.LLocation.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label34
        '
        Me.Label34.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label34.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label34.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.Label34.ForeColor = System.Drawing.Color.White
        Me.Label34.Location = New System.Drawing.Point(0, 0)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(129, 19)
        Me.Label34.TabIndex = 77
        Me.Label34.Text = "Location (C+L) :"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PShipping
        '
        Me.PShipping.AutoSize = True
        Me.PShipping.BackColor = System.Drawing.Color.Transparent
        Me.PShipping.Controls.Add(Me.Panel31)
        Me.PShipping.Controls.Add(Me.P6)
        Me.PShipping.Dock = System.Windows.Forms.DockStyle.Top
        Me.PShipping.Location = New System.Drawing.Point(0, 497)
        Me.PShipping.Name = "PShipping"
        Me.PShipping.Size = New System.Drawing.Size(322, 42)
        Me.PShipping.TabIndex = 135
        '
        'Panel31
        '
        Me.Panel31.BackColor = System.Drawing.Color.White
        Me.Panel31.Controls.Add(Me.LTaxType)
        Me.Panel31.Controls.Add(Me.Label83)
        Me.Panel31.Controls.Add(Me.Label84)
        Me.Panel31.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel31.Location = New System.Drawing.Point(0, 22)
        Me.Panel31.Name = "Panel31"
        Me.Panel31.Size = New System.Drawing.Size(322, 20)
        Me.Panel31.TabIndex = 77
        '
        'LTaxType
        '
        Me.LTaxType.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LTaxType.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LTaxType.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.LTaxType.ForeColor = System.Drawing.Color.Black
        Me.LTaxType.Location = New System.Drawing.Point(90, 0)
        Me.LTaxType.Name = "LTaxType"
        Me.LTaxType.Size = New System.Drawing.Size(232, 20)
        Me.LTaxType.TabIndex = 79
        Me.LTaxType.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label83
        '
        Me.Label83.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label83.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label83.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.Label83.ForeColor = System.Drawing.Color.Black
        Me.Label83.Location = New System.Drawing.Point(0, 0)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(90, 20)
        Me.Label83.TabIndex = 78
        Me.Label83.Text = "Tax Type:"
        Me.Label83.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label84.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label84.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.Label84.ForeColor = System.Drawing.Color.White
        Me.Label84.Location = New System.Drawing.Point(0, 0)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(0, 15)
        Me.Label84.TabIndex = 56
        Me.Label84.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'P6
        '
        Me.P6.BackColor = System.Drawing.Color.LimeGreen
        Me.P6.Controls.Add(Me.LName)
        Me.P6.Controls.Add(Me.LShipping)
        Me.P6.Dock = System.Windows.Forms.DockStyle.Top
        Me.P6.Location = New System.Drawing.Point(0, 0)
        Me.P6.Name = "P6"
        Me.P6.Size = New System.Drawing.Size(322, 22)
        Me.P6.TabIndex = 2
        '
        'LName
        '
        Me.LName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LName.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LName.Font = New System.Drawing.Font("Arial Rounded MT Bold", 12.0!)
        Me.LName.ForeColor = System.Drawing.Color.White
        Me.LName.Location = New System.Drawing.Point(96, 0)
        Me.LName.Name = "LName"
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
    End Sub
End Class
