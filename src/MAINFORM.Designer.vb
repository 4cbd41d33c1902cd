Partial Class MAINFORM
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MAINFORM))
        Me.appMenu = New DevExpress.XtraBars.Ribbon.ApplicationMenu(Me.components)
        Me.Menu_Login = New DevExpress.XtraBars.BarButtonItem()
        Me.Menu_Connection = New DevExpress.XtraBars.BarButtonItem()
        Me.Menu_NewCompany = New DevExpress.XtraBars.BarButtonItem()
        Me.Menu_Settings = New DevExpress.XtraBars.BarSubItem()
        Me.Menu_GeneralOption = New DevExpress.XtraBars.BarButtonItem()
        Me.Menu_Usersettings = New DevExpress.XtraBars.BarButtonItem()
        Me.Menu_Users = New DevExpress.XtraBars.BarButtonItem()
        Me.Menu_BillSettings = New DevExpress.XtraBars.BarButtonItem()
        Me.Menu_Voucher = New DevExpress.XtraBars.BarButtonItem()
        Me.Menu_Company = New DevExpress.XtraBars.BarButtonItem()
        Me.Menu_SMS_Settings = New DevExpress.XtraBars.BarButtonItem()
        Me.Menu_PrintSettings = New DevExpress.XtraBars.BarSubItem()
        Me.Menu_Graphics_Bill = New DevExpress.XtraBars.BarButtonItem()
        Me.Menu_Text_Bill = New DevExpress.XtraBars.BarButtonItem()
        Me.Menu_Voucher_Settings = New DevExpress.XtraBars.BarButtonItem()
        Me.MENU_Design_Graphics_BILL = New DevExpress.XtraBars.BarButtonItem()
        Me.MENU_Design_Text_BILL = New DevExpress.XtraBars.BarButtonItem()
        Me.Menu_Logout = New DevExpress.XtraBars.BarButtonItem()
        Me.ribbonControl = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.ribbonImageCollection = New DevExpress.Utils.ImageCollection(Me.components)
        Me.iExit = New DevExpress.XtraBars.BarButtonItem()
        Me.HP_HELP = New DevExpress.XtraBars.BarButtonItem()
        Me.HP_ABOUT = New DevExpress.XtraBars.BarButtonItem()
        Me.siStatus = New DevExpress.XtraBars.BarStaticItem()
        Me.siInfo = New DevExpress.XtraBars.BarStaticItem()
        Me.SK_SKINS = New DevExpress.XtraBars.RibbonGalleryBarItem()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.AC_CUSTOMER = New DevExpress.XtraBars.BarButtonItem()
        Me.AC_SUPPLIER = New DevExpress.XtraBars.BarButtonItem()
        Me.AC_GENERALACCOUNT = New DevExpress.XtraBars.BarButtonItem()
        Me.PR_PRODUCT_MASTER = New DevExpress.XtraBars.BarButtonItem()
        Me.Menu_Dashboard = New DevExpress.XtraBars.BarButtonItem()
        Me.SI_PUMB_CLOSING = New DevExpress.XtraBars.BarButtonItem()
        Me.AC_ACCOUNTSENTRY = New DevExpress.XtraBars.BarButtonItem()
        Me.Punkdashboard = New DevExpress.XtraBars.BarButtonItem()
        Me.SI_SALES_BILL_SUMMARY = New DevExpress.XtraBars.BarButtonItem()
        Me.RPT_Purchase = New DevExpress.XtraBars.BarButtonItem()
        Me.RPT_Account = New DevExpress.XtraBars.BarButtonItem()
        Me.RPT_Product = New DevExpress.XtraBars.BarButtonItem()
        Me.BACK_BACKUP = New DevExpress.XtraBars.BarButtonItem()
        Me.Dashboard = New DevExpress.XtraBars.BarButtonItem()
        Me.SI_SALES_BILL_DETAILED = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem8 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarCompanyText = New DevExpress.XtraBars.BarStaticItem()
        Me.BarSoftware = New DevExpress.XtraBars.BarStaticItem()
        Me.SI_SALES_REPORT = New DevExpress.XtraBars.BarButtonItem()
        Me.SI_PRODUCT_SALES = New DevExpress.XtraBars.BarButtonItem()
        Me.SI_CREDIT_SALES = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem16 = New DevExpress.XtraBars.BarButtonItem()
        Me.SI_SALES_ANALISIS = New DevExpress.XtraBars.BarButtonItem()
        Me.PI_PURCHASE_BILL_SUMMARY = New DevExpress.XtraBars.BarButtonItem()
        Me.PI_PURCHASE_BILL_DETAILED = New DevExpress.XtraBars.BarButtonItem()
        Me.PI_PRODUCT_PURCHASE = New DevExpress.XtraBars.BarButtonItem()
        Me.PR_STOCK_LEDGER = New DevExpress.XtraBars.BarButtonItem()
        Me.PR_STOCK_SUMMARY = New DevExpress.XtraBars.BarButtonItem()
        Me.AC_DAYBOOK_SUMMARY = New DevExpress.XtraBars.BarButtonItem()
        Me.AC_CASH_BOOK = New DevExpress.XtraBars.BarButtonItem()
        Me.appCashbook = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.AC_CASH_BOOK_INFO = New DevExpress.XtraBars.BarButtonItem()
        Me.AC_SHORT_CASH_BOOK = New DevExpress.XtraBars.BarButtonItem()
        Me.AC_BANK_BOOK = New DevExpress.XtraBars.BarButtonItem()
        Me.AC_ACCOUNTLEDGER = New DevExpress.XtraBars.BarButtonItem()
        Me.AC_GROUP_LEDGER = New DevExpress.XtraBars.BarButtonItem()
        Me.AC_ENTRY_SUMMARY = New DevExpress.XtraBars.BarButtonItem()
        Me.AC_ENTRY_DETAILED = New DevExpress.XtraBars.BarButtonItem()
        Me.PR_OPENING_STOCK_VALUE = New DevExpress.XtraBars.BarButtonItem()
        Me.PR_OPENING_STOCK_SUMMARY = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem31 = New DevExpress.XtraBars.BarButtonItem()
        Me.AC_CREDITSUMMARY = New DevExpress.XtraBars.BarButtonItem()
        Me.AC_Closingbalance = New DevExpress.XtraBars.BarButtonItem()
        Me.AC_EXPENSESUMMARY = New DevExpress.XtraBars.BarButtonItem()
        Me.AC_DEBITSUMMARY = New DevExpress.XtraBars.BarButtonItem()
        Me.PR_OPENING_STOCK_DETAILED = New DevExpress.XtraBars.BarButtonItem()
        Me.AC_TRIAL_BALANCE = New DevExpress.XtraBars.BarButtonItem()
        Me.Pop_Trialbalance = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.AC_TRIAL_BALANCE_SUMMARY = New DevExpress.XtraBars.BarButtonItem()
        Me.AC_TRIAL_BALANCE_DETAILED = New DevExpress.XtraBars.BarButtonItem()
        Me.AC_PROFIT_LOSS = New DevExpress.XtraBars.BarButtonItem()
        Me.AC_BALANCE_SHEET = New DevExpress.XtraBars.BarButtonItem()
        Me.AC_OPENING_BALANCE = New DevExpress.XtraBars.BarButtonItem()
        Me.SI_Tax_Report = New DevExpress.XtraBars.BarButtonItem()
        Me.SI_TANK_SALES_STOCK_REPORT = New DevExpress.XtraBars.BarButtonItem()
        Me.SI_SALES_PRODUCT_SUMMARY = New DevExpress.XtraBars.BarButtonItem()
        Me.SI_SALES_AGE_BALANCE = New DevExpress.XtraBars.BarButtonItem()
        Me.AC_ACCOUNT_DETAILS = New DevExpress.XtraBars.BarButtonItem()
        Me.AC_SUPPLIER_DETAILS = New DevExpress.XtraBars.BarButtonItem()
        Me.AC_GENERAL_ACCOUNTS = New DevExpress.XtraBars.BarButtonItem()
        Me.AC_JOURNAL_BOOK = New DevExpress.XtraBars.BarButtonItem()
        Me.SI_SALES_INVOICE = New DevExpress.XtraBars.BarButtonItem()
        Me.SI_SALESRETURN_INVOICE = New DevExpress.XtraBars.BarButtonItem()
        Me.PI_PURCHASEINVOICE = New DevExpress.XtraBars.BarButtonItem()
        Me.PI_PURCHASERETURNINVOICE = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem7 = New DevExpress.XtraBars.BarButtonItem()
        Me.PI_PURCHASE_ANALYSIS = New DevExpress.XtraBars.BarButtonItem()
        Me.PI_PURCHASE_REPORT = New DevExpress.XtraBars.BarButtonItem()
        Me.AC_ACCOUNT_ANALYSIS = New DevExpress.XtraBars.BarButtonItem()
        Me.AC_ACCOUNT_REPORT = New DevExpress.XtraBars.BarButtonItem()
        Me.PR_PRODUCT_ANALYSIS = New DevExpress.XtraBars.BarButtonItem()
        Me.PR_PRODUCT_REPORT = New DevExpress.XtraBars.BarButtonItem()
        Me.AC_FINAL_ACCOUNTS = New DevExpress.XtraBars.BarButtonItem()
        Me.SI_PROFIT_REPORT = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonGroup1 = New DevExpress.XtraBars.BarButtonGroup()
        Me.BarButtonItem9 = New DevExpress.XtraBars.BarButtonItem()
        Me.PI_PURCHASEORDERINVOICE = New DevExpress.XtraBars.BarButtonItem()
        Me.PI_PURCHASEPERFORMAINVOICE = New DevExpress.XtraBars.BarButtonItem()
        Me.PR_OPENING_STOCK = New DevExpress.XtraBars.BarButtonItem()
        Me.AC_AGENCY_ORDER = New DevExpress.XtraBars.BarButtonItem()
        Me.SI_SALESORDER_INVOICE = New DevExpress.XtraBars.BarButtonItem()
        Me.PR_Production = New DevExpress.XtraBars.BarButtonItem()
        Me.PR_INTERNALTRANSFER = New DevExpress.XtraBars.BarButtonItem()
        Me.PR_PHYSICAL_STOCK = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem3 = New DevExpress.XtraBars.BarButtonItem()
        Me.SI_SALES_ACCOUNT_SUMMARY = New DevExpress.XtraBars.BarButtonItem()
        Me.SI_SALES_SHORT_SUMMARY = New DevExpress.XtraBars.BarButtonItem()
        Me.appSalessummary = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.SI_SALES_SHORTS_SUMMARY = New DevExpress.XtraBars.BarButtonItem()
        Me.SI_SALES_USER_SUMMARY = New DevExpress.XtraBars.BarButtonItem()
        Me.SI_SALES_USER_TIME_SUMMARY = New DevExpress.XtraBars.BarButtonItem()
        Me.SI_SALES_MOVEMENT_ANALYSIS = New DevExpress.XtraBars.BarButtonItem()
        Me.SI_SHORT_GROUPSUMMARY = New DevExpress.XtraBars.BarButtonItem()
        Me.SI_INCENTIVE_SUMMARY = New DevExpress.XtraBars.BarButtonItem()
        Me.SI_INCENTIVE_LEDGER = New DevExpress.XtraBars.BarButtonItem()
        Me.SI_SALES_NETCHARGES = New DevExpress.XtraBars.BarButtonItem()
        Me.SI_SALES_FOLLOW_UP = New DevExpress.XtraBars.BarButtonItem()
        Me.SI_LOAD_CHART = New DevExpress.XtraBars.BarButtonItem()
        Me.SI_SALES_ORDER_DETAILED = New DevExpress.XtraBars.BarButtonItem()
        Me.SI_SALES_ORDER_SUMMARY = New DevExpress.XtraBars.BarButtonItem()
        Me.appSalesorder = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.SI_SALES_ORDER_SUMMARYS = New DevExpress.XtraBars.BarButtonItem()
        Me.SI_SALES_ORDER_PENDING = New DevExpress.XtraBars.BarButtonItem()
        Me.SI_SALES_ORDER_PENDING_DETAILED = New DevExpress.XtraBars.BarButtonItem()
        Me.SI_SALES_SUMMARY_PROFIT = New DevExpress.XtraBars.BarButtonItem()
        Me.appSalesprofit = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.SI_SALES_DAYPROFITSUMMARY = New DevExpress.XtraBars.BarButtonItem()
        Me.SI_SALES_SUMMARY_PROFITS = New DevExpress.XtraBars.BarButtonItem()
        Me.SI_SALES_DETAILED_PROFIT = New DevExpress.XtraBars.BarButtonItem()
        Me.SI_SALES_PRODUCT_PROFIT = New DevExpress.XtraBars.BarButtonItem()
        Me.PI_PURCHASE_RET_BILL_SUMMARY = New DevExpress.XtraBars.BarButtonItem()
        Me.PI_PURCHASE_RET_BILL_DETAILED = New DevExpress.XtraBars.BarButtonItem()
        Me.PR_STOCKVALUE_SALES = New DevExpress.XtraBars.BarButtonItem()
        Me.PR_STOCKVALUE_PURCHASE = New DevExpress.XtraBars.BarButtonItem()
        Me.PR_PRODUCT_AGE_SALES = New DevExpress.XtraBars.BarButtonItem()
        Me.ageStock = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.PR_PRODUCT_AGE_PURCHASE = New DevExpress.XtraBars.BarButtonItem()
        Me.PR_PRODUCT_AGE_SALE = New DevExpress.XtraBars.BarButtonItem()
        Me.PR_PRODUCT_MOVENT_ANALYSIS = New DevExpress.XtraBars.BarButtonItem()
        Me.PR_PRODUCT_INFO = New DevExpress.XtraBars.BarButtonItem()
        Me.appProductinfo = New DevExpress.XtraBars.Ribbon.ApplicationMenu(Me.components)
        Me.PR_PRODUCT_LOCATION_INFO = New DevExpress.XtraBars.BarButtonItem()
        Me.PR_PRODUCT_COMPANY_INFO = New DevExpress.XtraBars.BarButtonItem()
        Me.PR_PRODUCTINFO = New DevExpress.XtraBars.BarButtonItem()
        Me.PR_PRODUCT_CATEGORY_INFO = New DevExpress.XtraBars.BarButtonItem()
        Me.PR_PRODUCT_GROUP_INFO = New DevExpress.XtraBars.BarButtonItem()
        Me.PR_STOCK_ANALYSIS = New DevExpress.XtraBars.BarButtonItem()
        Me.PR_PRODUCTION_STOCK_INFO = New DevExpress.XtraBars.BarButtonItem()
        Me.PR_PHYSICAL_STOCKINFO = New DevExpress.XtraBars.BarButtonItem()
        Me.PR_INTERNAL_TRANSFERINFO = New DevExpress.XtraBars.BarButtonItem()
        Me.SI_CLAIM_SALES = New DevExpress.XtraBars.BarButtonItem()
        Me.PR_STOCK_LOCATION = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem10 = New DevExpress.XtraBars.BarButtonItem()
        Me.AC_CREDITORSUMMARY = New DevExpress.XtraBars.BarButtonItem()
        Me.AC_OTHERINCEXPSUMMARY = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem11 = New DevExpress.XtraBars.BarButtonItem()
        Me.AC_DEBTORSUMMARY = New DevExpress.XtraBars.BarButtonItem()
        Me.appDebtorSummary = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.AC_DEBTOR_SUMMARY = New DevExpress.XtraBars.BarButtonItem()
        Me.AC_DEBTOR_DETAILED = New DevExpress.XtraBars.BarButtonItem()
        Me.AC_DEBTORS_DUE_BALANCE = New DevExpress.XtraBars.BarButtonItem()
        Me.AC_TRANSANCTION_SUMMARY = New DevExpress.XtraBars.BarButtonItem()
        Me.AC_STAFF = New DevExpress.XtraBars.BarButtonItem()
        Me.PL_ATTENDANCE = New DevExpress.XtraBars.BarButtonItem()
        Me.PL_SALARY_INCREMENT = New DevExpress.XtraBars.BarButtonItem()
        Me.PL_SALARY_PAYMENT = New DevExpress.XtraBars.BarButtonItem()
        Me.PL_SALARY_DETAILS = New DevExpress.XtraBars.BarButtonItem()
        Me.PL_SALARY_CREDIT_INFO = New DevExpress.XtraBars.BarButtonItem()
        Me.PL_SALESMAN_SUMMARY = New DevExpress.XtraBars.BarButtonItem()
        Me.PL_ATTENDANCE_INFO = New DevExpress.XtraBars.BarButtonItem()
        Me.PR_BATCH_STOCKSUMMARY = New DevExpress.XtraBars.BarButtonItem()
        Me.PR_PRICELIST_INFORMATION = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem13 = New DevExpress.XtraBars.BarButtonItem()
        Me.SI_SALESPERFORMA_INVOICE = New DevExpress.XtraBars.BarButtonItem()
        Me.SI_SALES_PERFORMA_SUMMARY = New DevExpress.XtraBars.BarButtonItem()
        Me.appSalesperforma = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.SI_SALESPERFORMA_SUMMARY = New DevExpress.XtraBars.BarButtonItem()
        Me.SI_SALESRETURN_PERFORMA_SUMMARY = New DevExpress.XtraBars.BarButtonItem()
        Me.SI_TAX_E_INVOICE = New DevExpress.XtraBars.BarButtonItem()
        Me.SI_SALESPERFORMARETURN_INVOICE = New DevExpress.XtraBars.BarButtonItem()
        Me.AC_CHEQUE_BOOK = New DevExpress.XtraBars.BarButtonItem()
        Me.AC_ACCOUNT_AGE_BOOK = New DevExpress.XtraBars.BarButtonItem()
        Me.PR_ECOMMERCE_ITEMS = New DevExpress.XtraBars.BarButtonItem()
        Me.AC_DEBTORS_BILL_BALANCE = New DevExpress.XtraBars.BarButtonItem()
        Me.AC_CREDITORS_BILL_BALANCE = New DevExpress.XtraBars.BarButtonItem()
        Me.appCreditorsBillBook = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.AC_Creditors_Bill_Summary = New DevExpress.XtraBars.BarButtonItem()
        Me.AC_CREDITORS_BILLS_DETAILED = New DevExpress.XtraBars.BarButtonItem()
        Me.AC_CREDITORS_PENDING_BILLS = New DevExpress.XtraBars.BarButtonItem()
        Me.SI_TAX_MANUAL_JSON = New DevExpress.XtraBars.BarButtonItem()
        Me.appTaxManualJson = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.SI_TAX_MANUAL_EINVOICE_JSON = New DevExpress.XtraBars.BarButtonItem()
        Me.SI_TAX_MANUAL_EWAY_JSON = New DevExpress.XtraBars.BarButtonItem()
        Me.PR_ECOMMERCEMEMBERS = New DevExpress.XtraBars.BarButtonItem()
        Me.SI_DAY_CASH_CLEAR = New DevExpress.XtraBars.BarButtonItem()
        Me.SI_SALES_POINTS_SUMMARY = New DevExpress.XtraBars.BarButtonItem()
        Me.appPoints = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.SI_POINTS_LEDGER = New DevExpress.XtraBars.BarButtonItem()
        Me.SI_POINTS_DETAILS = New DevExpress.XtraBars.BarButtonItem()
        Me.SI_POINTS_SUMMARY = New DevExpress.XtraBars.BarButtonItem()
        Me.SI_POINTSINCENTIVES = New DevExpress.XtraBars.BarButtonItem()
        Me.Tempsales = New DevExpress.XtraBars.BarButtonItem()
        Me.AC_PURCHASERETURN_PERFORMA = New DevExpress.XtraBars.BarButtonItem()
        Me.PI_PURCHASEPERFORMA_BILL_SUMMARY = New DevExpress.XtraBars.BarButtonItem()
        Me.PI_PURCHASEPERFORMA_BILL_DETAILED = New DevExpress.XtraBars.BarButtonItem()
        Me.PI_PURCHASERETURNPERFORMA_BILL_SUMMARY = New DevExpress.XtraBars.BarButtonItem()
        Me.PI_PURCHASERETURNPERFORMA_BILL_DETAILED = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem1 = New DevExpress.XtraBars.BarSubItem()
        Me.BTN = New DevExpress.XtraBars.BarButtonItem()
        Me.PR_PRODUCT_CATEGORYINFO = New DevExpress.XtraBars.BarButtonItem()
        Me.PR_PRODUCT_GROUPINFO = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem15 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem17 = New DevExpress.XtraBars.BarButtonItem()
        Me.AC_DAYBAYBOOK_ENTRY = New DevExpress.XtraBars.BarButtonItem()
        Me.AC_DAYBOOK_REPORT = New DevExpress.XtraBars.BarButtonItem()
        Me.appDaybook = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.AC_DAYBOOK_DAYBOOK = New DevExpress.XtraBars.BarButtonItem()
        Me.AC_DAYBOOKLEDGER = New DevExpress.XtraBars.BarButtonItem()
        Me.AC_DAYBOOK_ENTRY_SUMMARY = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem2 = New DevExpress.XtraBars.BarSubItem()
        Me.PR_INDENT_ENTRY = New DevExpress.XtraBars.BarButtonItem()
        Me.FO_FRONTOFFICE = New DevExpress.XtraBars.BarButtonItem()
        Me.FO_ROOMSMASTER = New DevExpress.XtraBars.BarButtonItem()
        Me.FO_CHECKOUTSUMMARY = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem18 = New DevExpress.XtraBars.BarButtonItem()
        Me.FO_ROOMSUMMARY = New DevExpress.XtraBars.BarButtonItem()
        Me.RT_KOT = New DevExpress.XtraBars.BarButtonItem()
        Me.FO_FOSettlement = New DevExpress.XtraBars.BarButtonItem()
        Me.RT_TABLE = New DevExpress.XtraBars.BarButtonItem()
        Me.RT_KOT_PRODUCT = New DevExpress.XtraBars.BarButtonItem()
        Me.QI_PRODUCT_MASTER = New DevExpress.XtraBars.BarButtonItem()
        Me.QI_STOCK_STATEMENT = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem19 = New DevExpress.XtraBars.BarButtonItem()
        Me.AC_POINTOFCUSTOMER = New DevExpress.XtraBars.BarButtonItem()
        Me.AC_ACCOUNT_SUMMARY = New DevExpress.XtraBars.BarButtonItem()
        Me.SI_USER_CASH_CLEAR = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem24 = New DevExpress.XtraBars.BarButtonItem()
        Me.BTNShortcut = New DevExpress.XtraBars.BarButtonItem()
        Me.Menu_SendDsm_Msg = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem25 = New DevExpress.XtraBars.BarButtonItem()
        Me.PR_LOCATIONTRANSFER = New DevExpress.XtraBars.BarButtonItem()
        Me.BTNStock = New DevExpress.XtraBars.BarButtonItem()
        Me.PR_PRODUCT_LOCATION_BATCHINFO = New DevExpress.XtraBars.BarButtonItem()
        Me.PR_OPENINGSTOCK_PERFORMA = New DevExpress.XtraBars.BarButtonItem()
        Me.SI_PU = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem27 = New DevExpress.XtraBars.BarButtonItem()
        Me.PI_DAMAGEDRETURN_INVOICE = New DevExpress.XtraBars.BarButtonItem()
        Me.PL_DAILY_ATTENDANCE = New DevExpress.XtraBars.BarButtonItem()
        Me.BTNENQUIRY_PRODUCT = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem26 = New DevExpress.XtraBars.BarButtonItem()
        Me.SI_POINTSCUSTOMERS = New DevExpress.XtraBars.BarButtonItem()
        Me.ribbonImageCollectionLarge = New DevExpress.Utils.ImageCollection(Me.components)
        Me.RBN_PRODUCT = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RPG_PRODUCT = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RPG_STOCKINFO = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RPG_STOCK_MOVEMENT = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RPG_ECOMMERCE_ITEMS = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RBN_ACCOUNT = New DevExpress.XtraSpreadsheet.UI.FileRibbonPage()
        Me.RPG_ACCOUNT = New DevExpress.XtraSpreadsheet.UI.CommonRibbonPageGroup()
        Me.RPG_ACCOUNTS_ENTRY = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RPG_ACCOUNT_ENTRY_INFO = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RPG_ACCOUNT_LEDGER = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RPG_ACCOUNT_BOOKS = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RPG_ACCOUNT_SUMMARY = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RPG_FINALACCOUNT = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RPG_ACCOUNTS_DETAILS = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RPG_SELF_ACCOUNT_BOOK = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RBN_PURCHASE = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RPG_PURCHASEINVOICE = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RPG_PURCHASE_INFO = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RBN_SALES = New DevExpress.XtraSpreadsheet.UI.HomeRibbonPage()
        Me.RPG_SALES_INVOICE = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RPG_SALES_INFO = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RPG_TAX_REPORT = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RBN_PAYROLL = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RPG_ATTENDANCE = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RPG_SALARY_INFO = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RPG_ATTENDANCE_INFO = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RBN_FRONTOFFICE = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RPG_FRONTOFFICE = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RPG_FOREPORTS = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RBN_RESTAURENT = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RPG_RESTAURANT = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RBN_BACKUP = New DevExpress.XtraSpreadsheet.UI.PageLayoutRibbonPage()
        Me.RPG_BACKUP = New DevExpress.XtraSpreadsheet.UI.ArrangeRibbonPageGroup()
        Me.RBN_SKIN = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RPG_SKIINS = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RBN_HELP = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RPG_HELP = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.ribbonStatusBar = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.Username = New DevExpress.XtraBars.BarStaticItem()
        Me.CompanyName = New DevExpress.XtraBars.BarStaticItem()
        Me.Usertype = New DevExpress.XtraBars.BarStaticItem()
        Me.SERVERNAME = New DevExpress.XtraBars.BarStaticItem()
        Me.Systemname = New DevExpress.XtraBars.BarStaticItem()
        Me.Databasename = New DevExpress.XtraBars.BarStaticItem()
        Me.BTNPrinters = New DevExpress.XtraBars.BarButtonItem()
        Me.BarStaticItem1 = New DevExpress.XtraBars.BarStaticItem()
        Me.BarStaticItem2 = New DevExpress.XtraBars.BarStaticItem()
        Me.BarStaticItem3 = New DevExpress.XtraBars.BarStaticItem()
        Me.BarStaticItem4 = New DevExpress.XtraBars.BarStaticItem()
        Me.BarStaticItem5 = New DevExpress.XtraBars.BarStaticItem()
        Me.BarStaticItem6 = New DevExpress.XtraBars.BarStaticItem()
        Me.BarButtonItem20 = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonMiniToolbar1 = New DevExpress.XtraBars.Ribbon.RibbonMiniToolbar(Me.components)
        Me.navbarImageCollectionLarge = New DevExpress.Utils.ImageCollection(Me.components)
        Me.navbarImageCollection = New DevExpress.Utils.ImageCollection(Me.components)
        Me.SpreadsheetCommandBarSubItem39 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarSubItem()
        Me.SpreadsheetCommandBarSubItem40 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarSubItem()
        Me.CellsRibbonPageGroup2 = New DevExpress.XtraSpreadsheet.UI.CellsRibbonPageGroup()
        Me.BarButtonItem4 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem5 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem6 = New DevExpress.XtraBars.BarButtonItem()
        Me.TablesRibbonPageGroup1 = New DevExpress.XtraSpreadsheet.UI.TablesRibbonPageGroup()
        Me.IllustrationsRibbonPageGroup1 = New DevExpress.XtraSpreadsheet.UI.IllustrationsRibbonPageGroup()
        Me.ChartsRibbonPageGroup1 = New DevExpress.XtraSpreadsheet.UI.ChartsRibbonPageGroup()
        Me.LinksRibbonPageGroup1 = New DevExpress.XtraSpreadsheet.UI.LinksRibbonPageGroup()
        Me.SymbolsRibbonPageGroup1 = New DevExpress.XtraSpreadsheet.UI.SymbolsRibbonPageGroup()
        Me.CellsRibbonPageGroup3 = New DevExpress.XtraSpreadsheet.UI.CellsRibbonPageGroup()
        Me.CellsRibbonPageGroup4 = New DevExpress.XtraSpreadsheet.UI.CellsRibbonPageGroup()
        Me.CellsRibbonPageGroup5 = New DevExpress.XtraSpreadsheet.UI.CellsRibbonPageGroup()
        Me.CellsRibbonPageGroup6 = New DevExpress.XtraSpreadsheet.UI.CellsRibbonPageGroup()
        Me.CellsRibbonPageGroup7 = New DevExpress.XtraSpreadsheet.UI.CellsRibbonPageGroup()
        Me.CellsRibbonPageGroup8 = New DevExpress.XtraSpreadsheet.UI.CellsRibbonPageGroup()
        Me.BarButtonItem12 = New DevExpress.XtraBars.BarButtonItem()
        Me.DocumentManager1 = New DevExpress.XtraBars.Docking2010.DocumentManager(Me.components)
        Me.TabbedView1 = New DevExpress.XtraBars.Docking2010.Views.Tabbed.TabbedView(Me.components)
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem14 = New DevExpress.XtraBars.BarButtonItem()
        Me.RBN_FINALACCOUNT = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.BarStaticItem7 = New DevExpress.XtraBars.BarStaticItem()
        Me.BarStaticItem8 = New DevExpress.XtraBars.BarStaticItem()
        Me.BarStaticItem9 = New DevExpress.XtraBars.BarStaticItem()
        Me.BarStaticItem10 = New DevExpress.XtraBars.BarStaticItem()
        Me.BarStaticItem11 = New DevExpress.XtraBars.BarStaticItem()
        Me.BarStaticItem12 = New DevExpress.XtraBars.BarStaticItem()
        Me.BarButtonItem21 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarStaticItem13 = New DevExpress.XtraBars.BarStaticItem()
        Me.BarStaticItem14 = New DevExpress.XtraBars.BarStaticItem()
        Me.BarStaticItem15 = New DevExpress.XtraBars.BarStaticItem()
        Me.BarStaticItem16 = New DevExpress.XtraBars.BarStaticItem()
        Me.BarStaticItem17 = New DevExpress.XtraBars.BarStaticItem()
        Me.BarStaticItem18 = New DevExpress.XtraBars.BarStaticItem()
        Me.BarButtonItem22 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarStaticItem19 = New DevExpress.XtraBars.BarStaticItem()
        Me.BarStaticItem20 = New DevExpress.XtraBars.BarStaticItem()
        Me.BarStaticItem21 = New DevExpress.XtraBars.BarStaticItem()
        Me.BarStaticItem22 = New DevExpress.XtraBars.BarStaticItem()
        Me.BarStaticItem23 = New DevExpress.XtraBars.BarStaticItem()
        Me.BarStaticItem24 = New DevExpress.XtraBars.BarStaticItem()
        Me.BarButtonItem23 = New DevExpress.XtraBars.BarButtonItem()
        Me.MainPanel = New DevExpress.XtraEditors.PanelControl()
        Me.PopupMenu1 = New DevExpress.XtraBars.PopupMenu(Me.components)
        CType(Me.appMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ribbonControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ribbonImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.appCashbook, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pop_Trialbalance, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.appSalessummary, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.appSalesorder, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.appSalesprofit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ageStock, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.appProductinfo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.appDebtorSummary, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.appSalesperforma, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.appCreditorsBillBook, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.appTaxManualJson, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.appPoints, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.appDaybook, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ribbonImageCollectionLarge, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.navbarImageCollectionLarge, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.navbarImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DocumentManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenu1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'appMenu
        '
        Me.appMenu.ItemLinks.Add(Me.Menu_Login)
        Me.appMenu.ItemLinks.Add(Me.Menu_Connection)
        Me.appMenu.ItemLinks.Add(Me.Menu_NewCompany, True)
        Me.appMenu.ItemLinks.Add(Me.Menu_Settings)
        Me.appMenu.ItemLinks.Add(Me.Menu_Company)
        Me.appMenu.ItemLinks.Add(Me.Menu_SMS_Settings)
        Me.appMenu.ItemLinks.Add(Me.Menu_PrintSettings)
        Me.appMenu.ItemLinks.Add(Me.Menu_Logout)
        Me.appMenu.Name = "appMenu"
        Me.appMenu.Ribbon = Me.ribbonControl
        Me.appMenu.ShowRightPane = True
        '
        'Menu_Login
        '
        Me.Menu_Login.Caption = "Login"
        Me.Menu_Login.Id = 2
        Me.Menu_Login.ImageIndex = 2
        Me.Menu_Login.ImageUri.Uri = "EditDataSource"
        Me.Menu_Login.Name = "Menu_Login"
        '
        'Menu_Connection
        '
        Me.Menu_Connection.Caption = "Connection"
        Me.Menu_Connection.Id = 315
        Me.Menu_Connection.ImageUri.Uri = "Refresh"
        Me.Menu_Connection.Name = "Menu_Connection"
        '
        'Menu_NewCompany
        '
        Me.Menu_NewCompany.Caption = "New Company"
        Me.Menu_NewCompany.Id = 11
        Me.Menu_NewCompany.ImageUri.Uri = "Edit"
        Me.Menu_NewCompany.Name = "Menu_NewCompany"
        '
        'Menu_Settings
        '
        Me.Menu_Settings.Caption = "Settings"
        Me.Menu_Settings.Id = 1
        Me.Menu_Settings.ImageUri.Uri = "Customization"
        Me.Menu_Settings.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.Menu_GeneralOption), New DevExpress.XtraBars.LinkPersistInfo(Me.Menu_Usersettings), New DevExpress.XtraBars.LinkPersistInfo(Me.Menu_Users), New DevExpress.XtraBars.LinkPersistInfo(Me.Menu_BillSettings), New DevExpress.XtraBars.LinkPersistInfo(Me.Menu_Voucher)})
        Me.Menu_Settings.Name = "Menu_Settings"
        '
        'Menu_GeneralOption
        '
        Me.Menu_GeneralOption.Caption = "General Option"
        Me.Menu_GeneralOption.Id = 1
        Me.Menu_GeneralOption.ImageUri.Uri = "SendBehindText"
        Me.Menu_GeneralOption.Name = "Menu_GeneralOption"
        '
        'Menu_Usersettings
        '
        Me.Menu_Usersettings.Caption = "User Settings"
        Me.Menu_Usersettings.Id = 2
        Me.Menu_Usersettings.ImageUri.Uri = "ListBullets"
        Me.Menu_Usersettings.Name = "Menu_Usersettings"
        '
        'Menu_Users
        '
        Me.Menu_Users.Caption = "Users"
        Me.Menu_Users.Id = 10
        Me.Menu_Users.ImageUri.Uri = "Pie"
        Me.Menu_Users.Name = "Menu_Users"
        '
        'Menu_BillSettings
        '
        Me.Menu_BillSettings.Caption = "Bill_Settings"
        Me.Menu_BillSettings.Id = 85
        Me.Menu_BillSettings.ImageUri.Uri = "MoreLayoutOptions"
        Me.Menu_BillSettings.Name = "Menu_BillSettings"
        '
        'Menu_Voucher
        '
        Me.Menu_Voucher.Caption = "Voucher"
        Me.Menu_Voucher.Id = 101
        Me.Menu_Voucher.ImageUri.Uri = "Paste"
        Me.Menu_Voucher.Name = "Menu_Voucher"
        '
        'Menu_Company
        '
        Me.Menu_Company.Caption = "Company"
        Me.Menu_Company.Id = 3
        Me.Menu_Company.ImageUri.Uri = "Zoom2"
        Me.Menu_Company.Name = "Menu_Company"
        '
        'Menu_SMS_Settings
        '
        Me.Menu_SMS_Settings.Caption = "Send SMS"
        Me.Menu_SMS_Settings.Id = 4
        Me.Menu_SMS_Settings.ImageUri.Uri = "SendBackward"
        Me.Menu_SMS_Settings.Name = "Menu_SMS_Settings"
        '
        'Menu_PrintSettings
        '
        Me.Menu_PrintSettings.Caption = "Print Settings"
        Me.Menu_PrintSettings.Id = 7
        Me.Menu_PrintSettings.ImageUri.Uri = "PrintDialog"
        Me.Menu_PrintSettings.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.Menu_Graphics_Bill), New DevExpress.XtraBars.LinkPersistInfo(Me.Menu_Text_Bill), New DevExpress.XtraBars.LinkPersistInfo(Me.Menu_Voucher_Settings), New DevExpress.XtraBars.LinkPersistInfo(Me.MENU_Design_Graphics_BILL), New DevExpress.XtraBars.LinkPersistInfo(Me.MENU_Design_Text_BILL)})
        Me.Menu_PrintSettings.Name = "Menu_PrintSettings"
        '
        'Menu_Graphics_Bill
        '
        Me.Menu_Graphics_Bill.Caption = "Graphics_Bill"
        Me.Menu_Graphics_Bill.Id = 2
        Me.Menu_Graphics_Bill.ImageUri.Uri = "Print"
        Me.Menu_Graphics_Bill.Name = "Menu_Graphics_Bill"
        '
        'Menu_Text_Bill
        '
        Me.Menu_Text_Bill.Caption = "Text_Bill"
        Me.Menu_Text_Bill.Id = 8
        Me.Menu_Text_Bill.ImageUri.Uri = "New"
        Me.Menu_Text_Bill.Name = "Menu_Text_Bill"
        '
        'Menu_Voucher_Settings
        '
        Me.Menu_Voucher_Settings.Caption = "Voucher Settings"
        Me.Menu_Voucher_Settings.Id = 9
        Me.Menu_Voucher_Settings.ImageUri.Uri = "Paste"
        Me.Menu_Voucher_Settings.Name = "Menu_Voucher_Settings"
        '
        'MENU_Design_Graphics_BILL
        '
        Me.MENU_Design_Graphics_BILL.Caption = "Design_Graphics_BILL"
        Me.MENU_Design_Graphics_BILL.Id = 20
        Me.MENU_Design_Graphics_BILL.ImageUri.Uri = "PrintDialog"
        Me.MENU_Design_Graphics_BILL.Name = "MENU_Design_Graphics_BILL"
        '
        'MENU_Design_Text_BILL
        '
        Me.MENU_Design_Text_BILL.Caption = "Design_Text_BILL"
        Me.MENU_Design_Text_BILL.Id = 21
        Me.MENU_Design_Text_BILL.ImageUri.Uri = "SendBehindText"
        Me.MENU_Design_Text_BILL.Name = "MENU_Design_Text_BILL"
        '
        'Menu_Logout
        '
        Me.Menu_Logout.Caption = "Logout"
        Me.Menu_Logout.Id = 1
        Me.Menu_Logout.ImageUri.Uri = "DeleteDataSource"
        Me.Menu_Logout.Name = "Menu_Logout"
        '
        'ribbonControl
        '
        Me.ribbonControl.ApplicationButtonDropDownControl = Me.appMenu
        Me.ribbonControl.ApplicationButtonText = "TELVIRIX"
        Me.ribbonControl.ApplicationIcon = CType(resources.GetObject("ribbonControl.ApplicationIcon"), System.Drawing.Bitmap)
        Me.ribbonControl.ExpandCollapseItem.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.ribbonControl.ExpandCollapseItem.Id = 0
        Me.ribbonControl.Images = Me.ribbonImageCollection
        Me.ribbonControl.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.ribbonControl.ExpandCollapseItem, Me.iExit, Me.HP_HELP, Me.HP_ABOUT, Me.siStatus, Me.siInfo, Me.SK_SKINS, Me.BarButtonItem1, Me.AC_CUSTOMER, Me.AC_SUPPLIER, Me.AC_GENERALACCOUNT, Me.PR_PRODUCT_MASTER, Me.Menu_Login, Me.Menu_Dashboard, Me.Menu_Connection, Me.Menu_Logout, Me.SI_PUMB_CLOSING, Me.AC_ACCOUNTSENTRY, Me.Punkdashboard, Me.SI_SALES_BILL_SUMMARY, Me.RPT_Purchase, Me.RPT_Account, Me.RPT_Product, Me.BACK_BACKUP, Me.Dashboard, Me.SI_SALES_BILL_DETAILED, Me.BarButtonItem8, Me.BarCompanyText, Me.BarSoftware, Me.SI_SALES_REPORT, Me.SI_PRODUCT_SALES, Me.SI_CREDIT_SALES, Me.BarButtonItem16, Me.SI_SALES_ANALISIS, Me.PI_PURCHASE_BILL_SUMMARY, Me.PI_PURCHASE_BILL_DETAILED, Me.PI_PRODUCT_PURCHASE, Me.PR_STOCK_LEDGER, Me.PR_STOCK_SUMMARY, Me.AC_DAYBOOK_SUMMARY, Me.AC_CASH_BOOK, Me.AC_BANK_BOOK, Me.AC_ACCOUNTLEDGER, Me.AC_GROUP_LEDGER, Me.AC_ENTRY_SUMMARY, Me.AC_ENTRY_DETAILED, Me.PR_OPENING_STOCK_VALUE, Me.PR_OPENING_STOCK_SUMMARY, Me.BarButtonItem31, Me.AC_CREDITSUMMARY, Me.AC_Closingbalance, Me.AC_EXPENSESUMMARY, Me.AC_DEBITSUMMARY, Me.PR_OPENING_STOCK_DETAILED, Me.Menu_Usersettings, Me.Menu_Settings, Me.Menu_GeneralOption, Me.Menu_Graphics_Bill, Me.Menu_Company, Me.Menu_SMS_Settings, Me.Menu_PrintSettings, Me.Menu_Text_Bill, Me.Menu_Voucher_Settings, Me.Menu_Users, Me.Menu_NewCompany, Me.AC_TRIAL_BALANCE, Me.AC_PROFIT_LOSS, Me.AC_BALANCE_SHEET, Me.AC_OPENING_BALANCE, Me.SI_Tax_Report, Me.SI_TANK_SALES_STOCK_REPORT, Me.SI_SALES_PRODUCT_SUMMARY, Me.SI_SALES_AGE_BALANCE, Me.MENU_Design_Graphics_BILL, Me.MENU_Design_Text_BILL, Me.AC_ACCOUNT_DETAILS, Me.AC_SUPPLIER_DETAILS, Me.AC_GENERAL_ACCOUNTS, Me.AC_JOURNAL_BOOK, Me.SI_SALES_INVOICE, Me.SI_SALESRETURN_INVOICE, Me.PI_PURCHASEINVOICE, Me.PI_PURCHASERETURNINVOICE, Me.BarButtonItem7, Me.PI_PURCHASE_ANALYSIS, Me.PI_PURCHASE_REPORT, Me.AC_ACCOUNT_ANALYSIS, Me.AC_ACCOUNT_REPORT, Me.PR_PRODUCT_ANALYSIS, Me.PR_PRODUCT_REPORT, Me.AC_FINAL_ACCOUNTS, Me.SI_PROFIT_REPORT, Me.BarButtonGroup1, Me.BarButtonItem9, Me.PI_PURCHASEORDERINVOICE, Me.PI_PURCHASEPERFORMAINVOICE, Me.PR_OPENING_STOCK, Me.AC_AGENCY_ORDER, Me.SI_SALESORDER_INVOICE, Me.PR_Production, Me.PR_INTERNALTRANSFER, Me.PR_PHYSICAL_STOCK, Me.BarButtonItem3, Me.SI_SALES_ACCOUNT_SUMMARY, Me.SI_SALES_SHORT_SUMMARY, Me.SI_SALES_USER_SUMMARY, Me.SI_LOAD_CHART, Me.SI_SALES_ORDER_DETAILED, Me.SI_SALES_ORDER_SUMMARY, Me.SI_SALES_SUMMARY_PROFIT, Me.SI_SALES_DETAILED_PROFIT, Me.SI_SALES_PRODUCT_PROFIT, Me.PI_PURCHASE_RET_BILL_SUMMARY, Me.PI_PURCHASE_RET_BILL_DETAILED, Me.PR_STOCKVALUE_SALES, Me.PR_STOCKVALUE_PURCHASE, Me.PR_PRODUCT_AGE_SALES, Me.PR_PRODUCT_INFO, Me.PR_PRODUCTION_STOCK_INFO, Me.PR_PHYSICAL_STOCKINFO, Me.PR_INTERNAL_TRANSFERINFO, Me.SI_CLAIM_SALES, Me.PR_STOCK_LOCATION, Me.BarButtonItem10, Me.AC_CREDITORSUMMARY, Me.AC_OTHERINCEXPSUMMARY, Me.BarButtonItem11, Me.AC_DEBTORSUMMARY, Me.AC_TRANSANCTION_SUMMARY, Me.AC_STAFF, Me.PL_ATTENDANCE, Me.PL_SALARY_INCREMENT, Me.PL_SALARY_PAYMENT, Me.PL_SALARY_DETAILS, Me.PL_SALARY_CREDIT_INFO, Me.PL_SALESMAN_SUMMARY, Me.PL_ATTENDANCE_INFO, Me.Menu_BillSettings, Me.PR_BATCH_STOCKSUMMARY, Me.PR_PRICELIST_INFORMATION, Me.BarButtonItem13, Me.SI_SALESPERFORMA_INVOICE, Me.SI_SALES_PERFORMA_SUMMARY, Me.SI_TAX_E_INVOICE, Me.SI_SALESPERFORMARETURN_INVOICE, Me.AC_CHEQUE_BOOK, Me.AC_ACCOUNT_AGE_BOOK, Me.PR_ECOMMERCE_ITEMS, Me.AC_DEBTORS_BILL_BALANCE, Me.AC_CREDITORS_BILL_BALANCE, Me.SI_TAX_MANUAL_JSON, Me.PR_ECOMMERCEMEMBERS, Me.SI_DAY_CASH_CLEAR, Me.Menu_Voucher, Me.SI_SALES_POINTS_SUMMARY, Me.SI_POINTSINCENTIVES, Me.Tempsales, Me.AC_PURCHASERETURN_PERFORMA, Me.SI_SALESRETURN_PERFORMA_SUMMARY, Me.PI_PURCHASEPERFORMA_BILL_SUMMARY, Me.PI_PURCHASEPERFORMA_BILL_DETAILED, Me.PI_PURCHASERETURNPERFORMA_BILL_SUMMARY, Me.PI_PURCHASERETURNPERFORMA_BILL_DETAILED, Me.BarSubItem1, Me.BTN, Me.PR_PRODUCT_CATEGORYINFO, Me.PR_PRODUCT_GROUPINFO, Me.BarButtonItem15, Me.BarButtonItem17, Me.PR_PRODUCTINFO, Me.PR_PRODUCT_CATEGORY_INFO, Me.PR_PRODUCT_GROUP_INFO, Me.SI_TAX_MANUAL_EINVOICE_JSON, Me.SI_SALES_SHORTS_SUMMARY, Me.SI_SALES_SUMMARY_PROFITS, Me.SI_TAX_MANUAL_EWAY_JSON, Me.AC_DAYBAYBOOK_ENTRY, Me.AC_DAYBOOK_REPORT, Me.BarSubItem2, Me.AC_DAYBOOKLEDGER, Me.AC_DAYBOOK_DAYBOOK, Me.AC_DAYBOOK_ENTRY_SUMMARY, Me.PR_INDENT_ENTRY, Me.FO_FRONTOFFICE, Me.FO_ROOMSMASTER, Me.FO_CHECKOUTSUMMARY, Me.BarButtonItem18, Me.FO_ROOMSUMMARY, Me.RT_KOT, Me.FO_FOSettlement, Me.RT_TABLE, Me.RT_KOT_PRODUCT, Me.QI_PRODUCT_MASTER, Me.QI_STOCK_STATEMENT, Me.BarButtonItem19, Me.SI_SALES_ORDER_SUMMARYS, Me.SI_SALES_ORDER_PENDING, Me.SI_SALES_ORDER_PENDING_DETAILED, Me.PR_PRODUCT_LOCATION_INFO, Me.AC_POINTOFCUSTOMER, Me.AC_ACCOUNT_SUMMARY, Me.AC_CASH_BOOK_INFO, Me.AC_SHORT_CASH_BOOK, Me.SI_USER_CASH_CLEAR, Me.SI_INCENTIVE_SUMMARY, Me.SI_INCENTIVE_LEDGER, Me.BarButtonItem24, Me.AC_DEBTOR_SUMMARY, Me.AC_DEBTOR_DETAILED, Me.BTNShortcut, Me.PR_PRODUCT_AGE_PURCHASE, Me.PR_PRODUCT_AGE_SALE, Me.AC_DEBTORS_DUE_BALANCE, Me.Menu_SendDsm_Msg, Me.SI_SALES_MOVEMENT_ANALYSIS, Me.SI_SALES_NETCHARGES, Me.BarButtonItem25, Me.PR_LOCATIONTRANSFER, Me.SI_SALES_FOLLOW_UP, Me.BTNStock, Me.SI_POINTS_LEDGER, Me.SI_POINTS_SUMMARY, Me.SI_POINTS_DETAILS, Me.PR_PRODUCT_COMPANY_INFO, Me.PR_PRODUCT_LOCATION_BATCHINFO, Me.PR_STOCK_ANALYSIS, Me.PR_OPENINGSTOCK_PERFORMA, Me.SI_PU, Me.BarButtonItem27, Me.PI_DAMAGEDRETURN_INVOICE, Me.SI_SALESPERFORMA_SUMMARY, Me.SI_SALES_USER_TIME_SUMMARY, Me.AC_Creditors_Bill_Summary, Me.AC_CREDITORS_BILLS_DETAILED, Me.AC_CREDITORS_PENDING_BILLS, Me.PL_DAILY_ATTENDANCE, Me.BTNENQUIRY_PRODUCT, Me.BarButtonItem26, Me.SI_POINTSCUSTOMERS, Me.SI_SHORT_GROUPSUMMARY, Me.PR_PRODUCT_MOVENT_ANALYSIS, Me.AC_TRIAL_BALANCE_SUMMARY, Me.AC_TRIAL_BALANCE_DETAILED, Me.SI_SALES_DAYPROFITSUMMARY})
        Me.ribbonControl.LargeImages = Me.ribbonImageCollectionLarge
        Me.ribbonControl.Location = New System.Drawing.Point(0, 0)
        Me.ribbonControl.MaxItemId = 210
        Me.ribbonControl.Name = "ribbonControl"
        Me.ribbonControl.PageHeaderItemLinks.Add(Me.HP_ABOUT)
        Me.ribbonControl.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RBN_PRODUCT, Me.RBN_ACCOUNT, Me.RBN_PURCHASE, Me.RBN_SALES, Me.RBN_PAYROLL, Me.RBN_FRONTOFFICE, Me.RBN_RESTAURENT, Me.RBN_BACKUP, Me.RBN_SKIN, Me.RBN_HELP})
        Me.ribbonControl.ShowPageHeadersMode = DevExpress.XtraBars.Ribbon.ShowPageHeadersMode.ShowOnMultiplePages
        Me.ribbonControl.Size = New System.Drawing.Size(1376, 143)
        Me.ribbonControl.StatusBar = Me.ribbonStatusBar
        Me.ribbonControl.Toolbar.ItemLinks.Add(Me.HP_HELP)
        Me.ribbonControl.Toolbar.ItemLinks.Add(Me.BTNShortcut)
        Me.ribbonControl.Toolbar.ItemLinks.Add(Me.BTNStock)
        Me.ribbonControl.Toolbar.ItemLinks.Add(Me.BTNENQUIRY_PRODUCT)
        Me.ribbonControl.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Above
        '
        'ribbonImageCollection
        '
        Me.ribbonImageCollection.ImageStream = CType(resources.GetObject("ribbonImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ribbonImageCollection.Images.SetKeyName(0, "Ribbon_New_16x16.png")
        Me.ribbonImageCollection.Images.SetKeyName(1, "Ribbon_Open_16x16.png")
        Me.ribbonImageCollection.Images.SetKeyName(2, "Ribbon_Close_16x16.png")
        Me.ribbonImageCollection.Images.SetKeyName(3, "Ribbon_Find_16x16.png")
        Me.ribbonImageCollection.Images.SetKeyName(4, "Ribbon_Save_16x16.png")
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
    End Sub

End Class
