Partial Class Sales_Supermarket
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.C_N_New = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        Me.C_D_Delete = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl5 = New DevExpress.XtraEditors.PanelControl()
        Me.C_S_Save = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl6 = New DevExpress.XtraEditors.PanelControl()
        Me.C_P_Print = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl7 = New DevExpress.XtraEditors.PanelControl()
        Me.C_R_Reprint = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl8 = New DevExpress.XtraEditors.PanelControl()
        Me.C_H_Search = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl9 = New DevExpress.XtraEditors.PanelControl()
        Me.BTNEDIT = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl10 = New DevExpress.XtraEditors.PanelControl()
        Me.C_J_WeightSticker = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl11 = New DevExpress.XtraEditors.PanelControl()
        Me.C_G_Refresh = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl12 = New DevExpress.XtraEditors.PanelControl()
        Me.C_T_Date = New DevExpress.XtraEditors.SimpleButton()
        Me.BPanel = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.BTNSaveTemplate = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl31 = New DevExpress.XtraEditors.PanelControl()
        Me.C_B_Location = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl30 = New DevExpress.XtraEditors.PanelControl()
        Me.C_K_Pricelist = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl29 = New DevExpress.XtraEditors.PanelControl()
        Me.C_L_LastBill = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl28 = New DevExpress.XtraEditors.PanelControl()
        Me.C_Y_DeliveryInfo = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl16 = New DevExpress.XtraEditors.PanelControl()
        Me.C_U_Salesman = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl22 = New DevExpress.XtraEditors.PanelControl()
        Me.F12_Hold = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl24 = New DevExpress.XtraEditors.PanelControl()
        Me.F11_PointsDiscount = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl23 = New DevExpress.XtraEditors.PanelControl()
        Me.F10_Coupen = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl21 = New DevExpress.XtraEditors.PanelControl()
        Me.F9_Wallet = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl20 = New DevExpress.XtraEditors.PanelControl()
        Me.F8_Sales_return = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl19 = New DevExpress.XtraEditors.PanelControl()
        Me.F7_Cheque = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl18 = New DevExpress.XtraEditors.PanelControl()
        Me.F6_UPI = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl17 = New DevExpress.XtraEditors.PanelControl()
        Me.F5_ProductSearch = New DevExpress.XtraEditors.SimpleButton()
        Me.P_F4_Credit = New DevExpress.XtraEditors.PanelControl()
        Me.F4_Credit = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl15 = New DevExpress.XtraEditors.PanelControl()
        Me.F3_Card = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl14 = New DevExpress.XtraEditors.PanelControl()
        Me.F2_Cash = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl13 = New DevExpress.XtraEditors.PanelControl()
        Me.F1_Customer = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl32 = New DevExpress.XtraEditors.PanelControl()
        Me.SimpleButton2 = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl27 = New DevExpress.XtraEditors.PanelControl()
        Me.BTN_User = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl26 = New DevExpress.XtraEditors.PanelControl()
        Me.C_J_SchemeDiscount = New DevExpress.XtraEditors.SimpleButton()
        Me.Salestype = New DevExpress.XtraEditors.GroupControl()
        Me.TDate = New DevExpress.XtraEditors.LabelControl()
        Me.TInvoice = New DevExpress.XtraEditors.LabelControl()
        Me.TPricelist = New DevExpress.XtraEditors.GroupControl()
        Me.Panel17 = New System.Windows.Forms.Panel()
        Me.LRoundoff = New DevExpress.XtraEditors.LabelControl()
        Me.Label2 = New DevExpress.XtraEditors.LabelControl()
        Me.LInvoiceamount = New DevExpress.XtraEditors.LabelControl()
        Me.Label40 = New DevExpress.XtraEditors.LabelControl()
        Me.Label32 = New DevExpress.XtraEditors.LabelControl()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.LOtherCharges = New DevExpress.XtraEditors.LabelControl()
        Me.Label33 = New DevExpress.XtraEditors.LabelControl()
        Me.LDiscount_II = New DevExpress.XtraEditors.LabelControl()
        Me.Label10 = New DevExpress.XtraEditors.LabelControl()
        Me.Label42 = New DevExpress.XtraEditors.LabelControl()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.LNetamount = New DevExpress.XtraEditors.LabelControl()
        Me.Label46 = New DevExpress.XtraEditors.LabelControl()
        Me.Label26 = New DevExpress.XtraEditors.LabelControl()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.LTax = New DevExpress.XtraEditors.LabelControl()
        Me.Label31 = New DevExpress.XtraEditors.LabelControl()
        Me.LTaxable = New DevExpress.XtraEditors.LabelControl()
        Me.Label25 = New DevExpress.XtraEditors.LabelControl()
        Me.Label20 = New DevExpress.XtraEditors.LabelControl()
        Me.Panel16 = New System.Windows.Forms.Panel()
        Me.LFreeQty = New DevExpress.XtraEditors.LabelControl()
        Me.Label19 = New DevExpress.XtraEditors.LabelControl()
        Me.LDiscount = New DevExpress.XtraEditors.LabelControl()
        Me.Label22 = New DevExpress.XtraEditors.LabelControl()
        Me.Label29 = New DevExpress.XtraEditors.LabelControl()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.LUnitQty = New DevExpress.XtraEditors.LabelControl()
        Me.Label16 = New DevExpress.XtraEditors.LabelControl()
        Me.LQty = New DevExpress.XtraEditors.LabelControl()
        Me.Label28 = New DevExpress.XtraEditors.LabelControl()
        Me.Label17 = New DevExpress.XtraEditors.LabelControl()
        Me.PUtilities = New DevExpress.XtraEditors.GroupControl()
        Me.PLocation = New System.Windows.Forms.Panel()
        Me.LLocation = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.PLastBill = New System.Windows.Forms.Panel()
        Me.LLastInvoice = New DevExpress.XtraEditors.LabelControl()
        Me.Label30 = New DevExpress.XtraEditors.LabelControl()
        Me.Label38 = New DevExpress.XtraEditors.LabelControl()
        Me.PSalesman = New System.Windows.Forms.Panel()
        Me.LSalesman = New DevExpress.XtraEditors.LabelControl()
        Me.Label39 = New DevExpress.XtraEditors.LabelControl()
        Me.Label43 = New DevExpress.XtraEditors.LabelControl()
        Me.PDeliveryBoy = New System.Windows.Forms.Panel()
        Me.LName = New DevExpress.XtraEditors.LabelControl()
        Me.Label27 = New DevExpress.XtraEditors.LabelControl()
        Me.LDeliveryBoy = New DevExpress.XtraEditors.LabelControl()
        Me.Label34 = New DevExpress.XtraEditors.LabelControl()
        Me.Label35 = New DevExpress.XtraEditors.LabelControl()
        Me.TAccount = New DevExpress.XtraEditors.GroupControl()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.LBalance = New DevExpress.XtraEditors.LabelControl()
        Me.Label14 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl()
        Me.LAddress3 = New DevExpress.XtraEditors.LabelControl()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.LCreditlimit = New DevExpress.XtraEditors.LabelControl()
        Me.Label7 = New DevExpress.XtraEditors.LabelControl()
        Me.Label15 = New DevExpress.XtraEditors.LabelControl()
        Me.Panel32 = New System.Windows.Forms.Panel()
        Me.LBalancepoint = New DevExpress.XtraEditors.LabelControl()
        Me.Label13 = New DevExpress.XtraEditors.LabelControl()
        Me.LCurrentpoints = New DevExpress.XtraEditors.LabelControl()
        Me.Label1 = New DevExpress.XtraEditors.LabelControl()
        Me.LOldpoints = New DevExpress.XtraEditors.LabelControl()
        Me.Label65 = New DevExpress.XtraEditors.LabelControl()
        Me.Label66 = New DevExpress.XtraEditors.LabelControl()
        Me.LAddress2 = New DevExpress.XtraEditors.LabelControl()
        Me.LAddress1 = New DevExpress.XtraEditors.LabelControl()
        Me.BGroup = New DevExpress.XtraEditors.GroupControl()
        Me.LRefund = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me.PPointsdiscount = New System.Windows.Forms.Panel()
        Me.LPointsDiscount = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl()
        Me.PReturn = New System.Windows.Forms.Panel()
        Me.LReturnvalue = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.LReturnVNO = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.PCoupen = New System.Windows.Forms.Panel()
        Me.LCoupenValue = New DevExpress.XtraEditors.LabelControl()
        Me.Label41 = New DevExpress.XtraEditors.LabelControl()
        Me.CoupenQty = New DevExpress.XtraEditors.LabelControl()
        Me.Label67 = New DevExpress.XtraEditors.LabelControl()
        Me.Label68 = New DevExpress.XtraEditors.LabelControl()
        Me.PWallet = New System.Windows.Forms.Panel()
        Me.Label23 = New DevExpress.XtraEditors.LabelControl()
        Me.LWallet = New DevExpress.XtraEditors.LabelControl()
        Me.Label12 = New DevExpress.XtraEditors.LabelControl()
        Me.LVoucher = New DevExpress.XtraEditors.LabelControl()
        Me.Label36 = New DevExpress.XtraEditors.LabelControl()
        Me.PCheque = New System.Windows.Forms.Panel()
        Me.LCheque = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.PCredit = New System.Windows.Forms.Panel()
        Me.LCredit = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.PCard = New System.Windows.Forms.Panel()
        Me.LCard = New DevExpress.XtraEditors.LabelControl()
        Me.Label48 = New DevExpress.XtraEditors.LabelControl()
        Me.Label51 = New DevExpress.XtraEditors.LabelControl()
        Me.PUPI = New System.Windows.Forms.Panel()
        Me.LUPI = New DevExpress.XtraEditors.LabelControl()
        Me.LUPIName = New DevExpress.XtraEditors.LabelControl()
        Me.PTender = New System.Windows.Forms.Panel()
        Me.LTender = New DevExpress.XtraEditors.LabelControl()
        Me.Label61 = New DevExpress.XtraEditors.LabelControl()
        Me.PCash = New System.Windows.Forms.Panel()
        Me.LCash = New DevExpress.XtraEditors.LabelControl()
        Me.Label11 = New DevExpress.XtraEditors.LabelControl()
        Me.Label47 = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.LInvoicevalue = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.LStatus = New DevExpress.XtraEditors.GroupControl()
        Me.PGrid = New System.Windows.Forms.DataGridView()
        Me.CID = New System.Windows.Forms.DataGridViewTextBoxColumn()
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
        Me.LOCATION = New System.Windows.Forms.DataGridViewTextBoxColumn()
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
        Me.S = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.S1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.S2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.S3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.WSQty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SP_Rate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PanelControl25 = New DevExpress.XtraEditors.PanelControl()
        Me.TBatchNo = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.TWeight = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.TQuantity = New DevExpress.XtraEditors.TextEdit()
        Me.Rate = New DevExpress.XtraEditors.LabelControl()
        Me.TRate = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.BTNSalesreturn = New DevExpress.XtraEditors.SimpleButton()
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
        Me.DataGridViewTextBoxColumn55 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl5.SuspendLayout()
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl6.SuspendLayout()
        CType(Me.PanelControl7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl7.SuspendLayout()
        CType(Me.PanelControl8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl8.SuspendLayout()
        CType(Me.PanelControl9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl9.SuspendLayout()
        CType(Me.PanelControl10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl10.SuspendLayout()
        CType(Me.PanelControl11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl11.SuspendLayout()
        CType(Me.PanelControl12, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl12.SuspendLayout()
        Me.BPanel.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.PanelControl31, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl31.SuspendLayout()
        CType(Me.PanelControl30, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl30.SuspendLayout()
        CType(Me.PanelControl29, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl29.SuspendLayout()
        CType(Me.PanelControl28, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl28.SuspendLayout()
        CType(Me.PanelControl16, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl16.SuspendLayout()
        CType(Me.PanelControl22, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl22.SuspendLayout()
        CType(Me.PanelControl24, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl24.SuspendLayout()
        CType(Me.PanelControl23, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl23.SuspendLayout()
        CType(Me.PanelControl21, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl21.SuspendLayout()
        CType(Me.PanelControl20, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl20.SuspendLayout()
        CType(Me.PanelControl19, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl19.SuspendLayout()
        CType(Me.PanelControl18, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl18.SuspendLayout()
        CType(Me.PanelControl17, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl17.SuspendLayout()
        CType(Me.P_F4_Credit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.P_F4_Credit.SuspendLayout()
        CType(Me.PanelControl15, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl15.SuspendLayout()
        CType(Me.PanelControl14, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl14.SuspendLayout()
        CType(Me.PanelControl13, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl13.SuspendLayout()
        CType(Me.PanelControl32, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl32.SuspendLayout()
        CType(Me.PanelControl27, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl27.SuspendLayout()
        CType(Me.PanelControl26, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl26.SuspendLayout()
        CType(Me.Salestype, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Salestype.SuspendLayout()
        CType(Me.TPricelist, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TPricelist.SuspendLayout()
        Me.Panel17.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel15.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.Panel16.SuspendLayout()
        Me.Panel12.SuspendLayout()
        CType(Me.PUtilities, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PUtilities.SuspendLayout()
        Me.PLocation.SuspendLayout()
        Me.PLastBill.SuspendLayout()
        Me.PSalesman.SuspendLayout()
        Me.PDeliveryBoy.SuspendLayout()
        CType(Me.TAccount, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TAccount.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel32.SuspendLayout()
        CType(Me.BGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BGroup.SuspendLayout()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl3.SuspendLayout()
        Me.PPointsdiscount.SuspendLayout()
        Me.PReturn.SuspendLayout()
        Me.PCoupen.SuspendLayout()
        Me.PWallet.SuspendLayout()
        Me.PCheque.SuspendLayout()
        Me.PCredit.SuspendLayout()
        Me.PCard.SuspendLayout()
        Me.PUPI.SuspendLayout()
        Me.PTender.SuspendLayout()
        Me.PCash.SuspendLayout()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.LStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LStatus.SuspendLayout()
        CType(Me.PGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl25, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl25.SuspendLayout()
        CType(Me.TBatchNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TWeight.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TQuantity.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TRate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl3
        '
        Me.PanelControl3.AutoSize = True
        Me.PanelControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl3.Controls.Add(Me.C_N_New)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelControl3.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Padding = New System.Windows.Forms.Padding(3)
        Me.PanelControl3.Size = New System.Drawing.Size(45, 45)
        Me.PanelControl3.TabIndex = 1
        '
        'C_N_New
        '
        Me.C_N_New.Appearance.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C_N_New.Appearance.Options.UseFont = True
        Me.C_N_New.Dock = System.Windows.Forms.DockStyle.Left
        Me.C_N_New.Location = New System.Drawing.Point(3, 3)
        Me.C_N_New.Name = "C_N_New"
        Me.C_N_New.Size = New System.Drawing.Size(39, 39)
        Me.C_N_New.TabIndex = 1
        Me.C_N_New.Text = "C+N" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " New"
        '
        'PanelControl4
        '
        Me.PanelControl4.AutoSize = True
        Me.PanelControl4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl4.Controls.Add(Me.C_D_Delete)
        Me.PanelControl4.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelControl4.Location = New System.Drawing.Point(45, 0)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Padding = New System.Windows.Forms.Padding(3)
        Me.PanelControl4.Size = New System.Drawing.Size(51, 45)
        Me.PanelControl4.TabIndex = 2
        '
        'C_D_Delete
        '
        Me.C_D_Delete.Appearance.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C_D_Delete.Appearance.Options.UseFont = True
        Me.C_D_Delete.Dock = System.Windows.Forms.DockStyle.Left
        Me.C_D_Delete.Location = New System.Drawing.Point(3, 3)
        Me.C_D_Delete.Name = "C_D_Delete"
        Me.C_D_Delete.Size = New System.Drawing.Size(45, 39)
        Me.C_D_Delete.TabIndex = 1
        Me.C_D_Delete.Text = "C+D" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " Delete"
        '
        'PanelControl5
        '
        Me.PanelControl5.AutoSize = True
        Me.PanelControl5.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl5.Controls.Add(Me.C_S_Save)
        Me.PanelControl5.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelControl5.Location = New System.Drawing.Point(96, 0)
        Me.PanelControl5.Name = "PanelControl5"
        Me.PanelControl5.Padding = New System.Windows.Forms.Padding(3)
        Me.PanelControl5.Size = New System.Drawing.Size(53, 45)
        Me.PanelControl5.TabIndex = 3
        '
        'C_S_Save
        '
        Me.C_S_Save.Appearance.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C_S_Save.Appearance.Options.UseFont = True
        Me.C_S_Save.Dock = System.Windows.Forms.DockStyle.Left
        Me.C_S_Save.Location = New System.Drawing.Point(3, 3)
        Me.C_S_Save.Name = "C_S_Save"
        Me.C_S_Save.Size = New System.Drawing.Size(47, 39)
        Me.C_S_Save.TabIndex = 1
        Me.C_S_Save.Text = "C+S" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Home)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " Save"
        '
        'PanelControl6
        '
        Me.PanelControl6.AutoSize = True
        Me.PanelControl6.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl6.Controls.Add(Me.C_P_Print)
        Me.PanelControl6.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelControl6.Location = New System.Drawing.Point(149, 0)
        Me.PanelControl6.Name = "PanelControl6"
        Me.PanelControl6.Padding = New System.Windows.Forms.Padding(3)
        Me.PanelControl6.Size = New System.Drawing.Size(48, 45)
        Me.PanelControl6.TabIndex = 4
        '
        'C_P_Print
        '
        Me.C_P_Print.Appearance.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C_P_Print.Appearance.Options.UseFont = True
        Me.C_P_Print.Dock = System.Windows.Forms.DockStyle.Left
        Me.C_P_Print.Location = New System.Drawing.Point(3, 3)
        Me.C_P_Print.Name = "C_P_Print"
        Me.C_P_Print.Size = New System.Drawing.Size(42, 39)
        Me.C_P_Print.TabIndex = 1
        Me.C_P_Print.Text = "C+P" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(End)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " Print"
        '
        'PanelControl7
        '
        Me.PanelControl7.AutoSize = True
        Me.PanelControl7.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl7.Controls.Add(Me.C_R_Reprint)
        Me.PanelControl7.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelControl7.Location = New System.Drawing.Point(197, 0)
        Me.PanelControl7.Name = "PanelControl7"
        Me.PanelControl7.Padding = New System.Windows.Forms.Padding(3)
        Me.PanelControl7.Size = New System.Drawing.Size(45, 45)
        Me.PanelControl7.TabIndex = 5
        '
        'C_R_Reprint
        '
        Me.C_R_Reprint.Appearance.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C_R_Reprint.Appearance.Options.UseFont = True
        Me.C_R_Reprint.Dock = System.Windows.Forms.DockStyle.Left
        Me.C_R_Reprint.Location = New System.Drawing.Point(3, 3)
        Me.C_R_Reprint.Name = "C_R_Reprint"
        Me.C_R_Reprint.Size = New System.Drawing.Size(39, 39)
        Me.C_R_Reprint.TabIndex = 1
        Me.C_R_Reprint.Text = "C+R" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "-Re-" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Print"
        '
        'PanelControl8
        '
        Me.PanelControl8.AutoSize = True
        Me.PanelControl8.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl8.Controls.Add(Me.C_H_Search)
        Me.PanelControl8.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelControl8.Location = New System.Drawing.Point(242, 0)
        Me.PanelControl8.Name = "PanelControl8"
        Me.PanelControl8.Padding = New System.Windows.Forms.Padding(3)
        Me.PanelControl8.Size = New System.Drawing.Size(48, 45)
        Me.PanelControl8.TabIndex = 6
        '
        'C_H_Search
        '
        Me.C_H_Search.Appearance.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C_H_Search.Appearance.Options.UseFont = True
        Me.C_H_Search.Dock = System.Windows.Forms.DockStyle.Left
        Me.C_H_Search.Location = New System.Drawing.Point(3, 3)
        Me.C_H_Search.Name = "C_H_Search"
        Me.C_H_Search.Size = New System.Drawing.Size(42, 39)
        Me.C_H_Search.TabIndex = 1
        Me.C_H_Search.Text = "(C+H)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Search"
        '
        'PanelControl9
        '
        Me.PanelControl9.AutoSize = True
        Me.PanelControl9.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl9.Controls.Add(Me.BTNEDIT)
        Me.PanelControl9.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelControl9.Location = New System.Drawing.Point(290, 0)
        Me.PanelControl9.Name = "PanelControl9"
        Me.PanelControl9.Padding = New System.Windows.Forms.Padding(3)
        Me.PanelControl9.Size = New System.Drawing.Size(35, 45)
        Me.PanelControl9.TabIndex = 7
        '
        'BTNEDIT
        '
        Me.BTNEDIT.Appearance.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTNEDIT.Appearance.Options.UseFont = True
        Me.BTNEDIT.Dock = System.Windows.Forms.DockStyle.Left
        Me.BTNEDIT.Location = New System.Drawing.Point(3, 3)
        Me.BTNEDIT.Name = "BTNEDIT"
        Me.BTNEDIT.Size = New System.Drawing.Size(29, 39)
        Me.BTNEDIT.TabIndex = 1
        Me.BTNEDIT.Text = "C+E" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Edit"
        '
        'PanelControl10
        '
        Me.PanelControl10.AutoSize = True
        Me.PanelControl10.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl10.Controls.Add(Me.C_J_WeightSticker)
        Me.PanelControl10.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelControl10.Location = New System.Drawing.Point(325, 0)
        Me.PanelControl10.Name = "PanelControl10"
        Me.PanelControl10.Padding = New System.Windows.Forms.Padding(3)
        Me.PanelControl10.Size = New System.Drawing.Size(49, 45)
        Me.PanelControl10.TabIndex = 8
        '
        'C_J_WeightSticker
        '
        Me.C_J_WeightSticker.Appearance.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C_J_WeightSticker.Appearance.Options.UseFont = True
        Me.C_J_WeightSticker.Dock = System.Windows.Forms.DockStyle.Left
        Me.C_J_WeightSticker.Location = New System.Drawing.Point(3, 3)
        Me.C_J_WeightSticker.Name = "C_J_WeightSticker"
        Me.C_J_WeightSticker.Size = New System.Drawing.Size(43, 39)
        Me.C_J_WeightSticker.TabIndex = 1
        Me.C_J_WeightSticker.Text = "C+J" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Weight" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Sticker"
        '
        'PanelControl11
        '
        Me.PanelControl11.AutoSize = True
        Me.PanelControl11.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl11.Controls.Add(Me.C_G_Refresh)
        Me.PanelControl11.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelControl11.Location = New System.Drawing.Point(374, 0)
        Me.PanelControl11.Name = "PanelControl11"
        Me.PanelControl11.Padding = New System.Windows.Forms.Padding(3)
        Me.PanelControl11.Size = New System.Drawing.Size(45, 45)
        Me.PanelControl11.TabIndex = 9
        '
        'C_G_Refresh
        '
        Me.C_G_Refresh.Appearance.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C_G_Refresh.Appearance.Options.UseFont = True
        Me.C_G_Refresh.Dock = System.Windows.Forms.DockStyle.Left
        Me.C_G_Refresh.Location = New System.Drawing.Point(3, 3)
        Me.C_G_Refresh.Name = "C_G_Refresh"
        Me.C_G_Refresh.Size = New System.Drawing.Size(39, 39)
        Me.C_G_Refresh.TabIndex = 1
        Me.C_G_Refresh.Text = "C+G" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "-Re-" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "fresh"
        '
        'PanelControl12
        '
        Me.PanelControl12.AutoSize = True
        Me.PanelControl12.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl12.Controls.Add(Me.C_T_Date)
        Me.PanelControl12.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelControl12.Location = New System.Drawing.Point(419, 0)
        Me.PanelControl12.Name = "PanelControl12"
        Me.PanelControl12.Padding = New System.Windows.Forms.Padding(3)
        Me.PanelControl12.Size = New System.Drawing.Size(37, 45)
        Me.PanelControl12.TabIndex = 10
        '
        'C_T_Date
        '
        Me.C_T_Date.Appearance.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C_T_Date.Appearance.Options.UseFont = True
        Me.C_T_Date.Dock = System.Windows.Forms.DockStyle.Left
        Me.C_T_Date.Location = New System.Drawing.Point(3, 3)
        Me.C_T_Date.Name = "C_T_Date"
        Me.C_T_Date.Size = New System.Drawing.Size(31, 39)
        Me.C_T_Date.TabIndex = 1
        Me.C_T_Date.Text = "C+T" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Date"
        '
        'BPanel
        '
        Me.BPanel.AllowTouchScroll = True
        Me.BPanel.Controls.Add(Me.PanelControl2)
        Me.BPanel.Controls.Add(Me.PanelControl31)
        Me.BPanel.Controls.Add(Me.PanelControl30)
        Me.BPanel.Controls.Add(Me.PanelControl29)
        Me.BPanel.Controls.Add(Me.PanelControl28)
        Me.BPanel.Controls.Add(Me.PanelControl16)
        Me.BPanel.Controls.Add(Me.PanelControl22)
        Me.BPanel.Controls.Add(Me.PanelControl24)
        Me.BPanel.Controls.Add(Me.PanelControl23)
        Me.BPanel.Controls.Add(Me.PanelControl21)
        Me.BPanel.Controls.Add(Me.PanelControl20)
        Me.BPanel.Controls.Add(Me.PanelControl19)
        Me.BPanel.Controls.Add(Me.PanelControl18)
        Me.BPanel.Controls.Add(Me.PanelControl17)
        Me.BPanel.Controls.Add(Me.P_F4_Credit)
        Me.BPanel.Controls.Add(Me.PanelControl15)
        Me.BPanel.Controls.Add(Me.PanelControl14)
        Me.BPanel.Controls.Add(Me.PanelControl13)
        Me.BPanel.Controls.Add(Me.PanelControl32)
        Me.BPanel.Controls.Add(Me.PanelControl27)
        Me.BPanel.Controls.Add(Me.PanelControl26)
        Me.BPanel.Controls.Add(Me.PanelControl12)
        Me.BPanel.Controls.Add(Me.PanelControl11)
        Me.BPanel.Controls.Add(Me.PanelControl10)
        Me.BPanel.Controls.Add(Me.PanelControl9)
        Me.BPanel.Controls.Add(Me.PanelControl8)
        Me.BPanel.Controls.Add(Me.PanelControl7)
        Me.BPanel.Controls.Add(Me.PanelControl6)
        Me.BPanel.Controls.Add(Me.PanelControl5)
        Me.BPanel.Controls.Add(Me.PanelControl4)
        Me.BPanel.Controls.Add(Me.PanelControl3)
        Me.BPanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BPanel.FireScrollEventOnMouseWheel = True
        Me.BPanel.InvertTouchScroll = True
        Me.BPanel.Location = New System.Drawing.Point(0, 704)
        Me.BPanel.Name = "BPanel"
        Me.BPanel.Size = New System.Drawing.Size(1363, 45)
        Me.BPanel.TabIndex = 152
        '
        'PanelControl2
        '
        Me.PanelControl2.AutoSize = True
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.BTNSaveTemplate)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelControl2.Location = New System.Drawing.Point(1239, 0)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Padding = New System.Windows.Forms.Padding(3)
        Me.PanelControl2.Size = New System.Drawing.Size(40, 45)
        Me.PanelControl2.TabIndex = 71
        '
        'BTNSaveTemplate
        '
        Me.BTNSaveTemplate.Appearance.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTNSaveTemplate.Appearance.Options.UseFont = True
        Me.BTNSaveTemplate.Dock = System.Windows.Forms.DockStyle.Left
        Me.BTNSaveTemplate.Location = New System.Drawing.Point(3, 3)
        Me.BTNSaveTemplate.Name = "BTNSaveTemplate"
        Me.BTNSaveTemplate.Size = New System.Drawing.Size(34, 39)
        Me.BTNSaveTemplate.TabIndex = 1
        Me.BTNSaveTemplate.Text = "Save" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Grid" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Size"
        '
        'PanelControl31
        '
        Me.PanelControl31.AutoSize = True
        Me.PanelControl31.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl31.Controls.Add(Me.C_B_Location)
        Me.PanelControl31.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelControl31.Location = New System.Drawing.Point(1202, 0)
        Me.PanelControl31.Name = "PanelControl31"
        Me.PanelControl31.Padding = New System.Windows.Forms.Padding(3)
        Me.PanelControl31.Size = New System.Drawing.Size(37, 45)
        Me.PanelControl31.TabIndex = 70
        '
        'C_B_Location
        '
        Me.C_B_Location.Appearance.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C_B_Location.Appearance.Options.UseFont = True
        Me.C_B_Location.Dock = System.Windows.Forms.DockStyle.Left
        Me.C_B_Location.Location = New System.Drawing.Point(3, 3)
        Me.C_B_Location.Name = "C_B_Location"
        Me.C_B_Location.Size = New System.Drawing.Size(31, 39)
        Me.C_B_Location.TabIndex = 1
        Me.C_B_Location.Text = "C+B" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Loca" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "-tion"
        '
        'PanelControl30
        '
        Me.PanelControl30.AutoSize = True
        Me.PanelControl30.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl30.Controls.Add(Me.C_K_Pricelist)
        Me.PanelControl30.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelControl30.Location = New System.Drawing.Point(1162, 0)
        Me.PanelControl30.Name = "PanelControl30"
        Me.PanelControl30.Padding = New System.Windows.Forms.Padding(3)
        Me.PanelControl30.Size = New System.Drawing.Size(40, 45)
        Me.PanelControl30.TabIndex = 69
        '
        'C_K_Pricelist
        '
        Me.C_K_Pricelist.Appearance.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C_K_Pricelist.Appearance.Options.UseFont = True
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
    End Sub

End Class
