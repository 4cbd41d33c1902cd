Partial Class MAINFORM2
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MAINFORM2))
        Dim ReduceOperation2 As DevExpress.XtraBars.Ribbon.ReduceOperation = New DevExpress.XtraBars.Ribbon.ReduceOperation()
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
        Me.SI_LOAD_CHART = New DevExpress.XtraBars.BarButtonItem()
        Me.SI_SALES_ORDER_DETAILED = New DevExpress.XtraBars.BarButtonItem()
        Me.SI_SALES_ORDER_SUMMARY = New DevExpress.XtraBars.BarButtonItem()
        Me.appSalesorder = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.SI_SALES_ORDER_SUMMARYS = New DevExpress.XtraBars.BarButtonItem()
        Me.SI_SALES_ORDER_PENDING = New DevExpress.XtraBars.BarButtonItem()
        Me.SI_SALES_SUMMARY_PROFIT = New DevExpress.XtraBars.BarButtonItem()
        Me.appSalesprofit = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.SI_SALES_SUMMARY_PROFITS = New DevExpress.XtraBars.BarButtonItem()
        Me.SI_SALES_DETAILED_PROFIT = New DevExpress.XtraBars.BarButtonItem()
        Me.SI_SALES_PRODUCT_PROFIT = New DevExpress.XtraBars.BarButtonItem()
        Me.PI_PURCHASE_RET_BILL_SUMMARY = New DevExpress.XtraBars.BarButtonItem()
        Me.PI_PURCHASE_RET_BILL_DETAILED = New DevExpress.XtraBars.BarButtonItem()
        Me.PR_STOCKVALUE_SALES = New DevExpress.XtraBars.BarButtonItem()
        Me.PR_STOCKVALUE_PURCHASE = New DevExpress.XtraBars.BarButtonItem()
        Me.PR_PRODUCT_AGE_SALES = New DevExpress.XtraBars.BarButtonItem()
        Me.PR_PRODUCT_INFO = New DevExpress.XtraBars.BarButtonItem()
        Me.appProductinfo = New DevExpress.XtraBars.Ribbon.ApplicationMenu(Me.components)
        Me.PR_PRODUCTINFO = New DevExpress.XtraBars.BarButtonItem()
        Me.PR_PRODUCT_CATEGORY_INFO = New DevExpress.XtraBars.BarButtonItem()
        Me.PR_PRODUCT_GROUP_INFO = New DevExpress.XtraBars.BarButtonItem()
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
        Me.SI_TAX_E_INVOICE = New DevExpress.XtraBars.BarButtonItem()
        Me.SI_SALESPERFORMARETURN_INVOICE = New DevExpress.XtraBars.BarButtonItem()
        Me.AC_CHEQUE_BOOK = New DevExpress.XtraBars.BarButtonItem()
        Me.AC_ACCOUNT_AGE_BOOK = New DevExpress.XtraBars.BarButtonItem()
        Me.PR_ECOMMERCE_ITEMS = New DevExpress.XtraBars.BarButtonItem()
        Me.AC_DEBTORS_BILL_BALANCE = New DevExpress.XtraBars.BarButtonItem()
        Me.AC_CREDITORS_BILL_BALANCE = New DevExpress.XtraBars.BarButtonItem()
        Me.SI_TAX_MANUAL_JSON = New DevExpress.XtraBars.BarButtonItem()
        Me.appTaxManualJson = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.SI_TAX_MANUAL_EINVOICE_JSON = New DevExpress.XtraBars.BarButtonItem()
        Me.SI_TAX_MANUAL_EWAY_JSON = New DevExpress.XtraBars.BarButtonItem()
        Me.PR_ECOMMERCEMEMBERS = New DevExpress.XtraBars.BarButtonItem()
        Me.SI_DAY_CASH_CLEAR = New DevExpress.XtraBars.BarButtonItem()
        Me.SI_SALES_POINTS_SUMMARY = New DevExpress.XtraBars.BarButtonItem()
        Me.SI_POINTSINCENTIVES = New DevExpress.XtraBars.BarButtonItem()
        Me.Tempsales = New DevExpress.XtraBars.BarButtonItem()
        Me.AC_PURCHASERETURN_PERFORMA = New DevExpress.XtraBars.BarButtonItem()
        Me.SI_SALESRETURN_PERFORMA_SUMMARY = New DevExpress.XtraBars.BarButtonItem()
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
        Me.RBN_SALARY_INFO = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RPG_ATTENDANCE_INFO = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RBN_FRONTOFFICE = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RPG_FRONTOFFICE = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RPG_FOREPORTS = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RBN_RESTAURENT = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RPG_RESTAURANT = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RBN_QINVENTORY = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RPG_INVENTORY = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RBN_BACKUP = New DevExpress.XtraSpreadsheet.UI.PageLayoutRibbonPage()
        Me.RPG_BACKUP = New DevExpress.XtraSpreadsheet.UI.ArrangeRibbonPageGroup()
        Me.RBN_SKIN = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RPG_SKIINS = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RBN_HELP = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RPG_HELP = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.ribbonStatusBar = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.BarStaticItem1 = New DevExpress.XtraBars.BarStaticItem()
        Me.BarStaticItem2 = New DevExpress.XtraBars.BarStaticItem()
        Me.BarStaticItem3 = New DevExpress.XtraBars.BarStaticItem()
        Me.BarStaticItem4 = New DevExpress.XtraBars.BarStaticItem()
        Me.BarStaticItem5 = New DevExpress.XtraBars.BarStaticItem()
        Me.BarStaticItem6 = New DevExpress.XtraBars.BarStaticItem()
        Me.BarButtonItem20 = New DevExpress.XtraBars.BarButtonItem()
        Me.Username = New DevExpress.XtraBars.BarStaticItem()
        Me.CompanyName = New DevExpress.XtraBars.BarStaticItem()
        Me.Usertype = New DevExpress.XtraBars.BarStaticItem()
        Me.SERVERNAME = New DevExpress.XtraBars.BarStaticItem()
        Me.Systemname = New DevExpress.XtraBars.BarStaticItem()
        Me.Databasename = New DevExpress.XtraBars.BarStaticItem()
        Me.BTNPrinters = New DevExpress.XtraBars.BarButtonItem()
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
        Me.MainPanel = New DevExpress.XtraEditors.PanelControl()
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem14 = New DevExpress.XtraBars.BarButtonItem()
        Me.RBN_FINALACCOUNT = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        CType(Me.appMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ribbonControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ribbonImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.appSalessummary, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.appSalesorder, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.appSalesprofit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.appProductinfo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.appTaxManualJson, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.appDaybook, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ribbonImageCollectionLarge, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.navbarImageCollectionLarge, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.navbarImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DocumentManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainPanel.SuspendLayout()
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
        Me.Menu_SMS_Settings.Caption = "SMS Settings"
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
        Me.ribbonControl.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.ribbonControl.ExpandCollapseItem, Me.iExit, Me.HP_HELP, Me.HP_ABOUT, Me.siStatus, Me.siInfo, Me.SK_SKINS, Me.BarButtonItem1, Me.AC_CUSTOMER, Me.AC_SUPPLIER, Me.AC_GENERALACCOUNT, Me.PR_PRODUCT_MASTER, Me.Menu_Login, Me.Menu_Dashboard, Me.Menu_Connection, Me.Menu_Logout, Me.SI_PUMB_CLOSING, Me.AC_ACCOUNTSENTRY, Me.Punkdashboard, Me.SI_SALES_BILL_SUMMARY, Me.RPT_Purchase, Me.RPT_Account, Me.RPT_Product, Me.BACK_BACKUP, Me.Dashboard, Me.SI_SALES_BILL_DETAILED, Me.BarButtonItem8, Me.BarCompanyText, Me.BarSoftware, Me.SI_SALES_REPORT, Me.SI_PRODUCT_SALES, Me.SI_CREDIT_SALES, Me.BarButtonItem16, Me.SI_SALES_ANALISIS, Me.PI_PURCHASE_BILL_SUMMARY, Me.PI_PURCHASE_BILL_DETAILED, Me.PI_PRODUCT_PURCHASE, Me.PR_STOCK_LEDGER, Me.PR_STOCK_SUMMARY, Me.AC_DAYBOOK_SUMMARY, Me.AC_CASH_BOOK, Me.AC_BANK_BOOK, Me.AC_ACCOUNTLEDGER, Me.AC_GROUP_LEDGER, Me.AC_ENTRY_SUMMARY, Me.AC_ENTRY_DETAILED, Me.PR_OPENING_STOCK_VALUE, Me.PR_OPENING_STOCK_SUMMARY, Me.BarButtonItem31, Me.AC_CREDITSUMMARY, Me.AC_Closingbalance, Me.AC_EXPENSESUMMARY, Me.AC_DEBITSUMMARY, Me.PR_OPENING_STOCK_DETAILED, Me.Menu_Usersettings, Me.Menu_Settings, Me.Menu_GeneralOption, Me.Menu_Graphics_Bill, Me.Menu_Company, Me.Menu_SMS_Settings, Me.Menu_PrintSettings, Me.Menu_Text_Bill, Me.Menu_Voucher_Settings, Me.Menu_Users, Me.Menu_NewCompany, Me.AC_TRIAL_BALANCE, Me.AC_PROFIT_LOSS, Me.AC_BALANCE_SHEET, Me.AC_OPENING_BALANCE, Me.SI_Tax_Report, Me.SI_TANK_SALES_STOCK_REPORT, Me.SI_SALES_PRODUCT_SUMMARY, Me.SI_SALES_AGE_BALANCE, Me.MENU_Design_Graphics_BILL, Me.MENU_Design_Text_BILL, Me.AC_ACCOUNT_DETAILS, Me.AC_SUPPLIER_DETAILS, Me.AC_GENERAL_ACCOUNTS, Me.AC_JOURNAL_BOOK, Me.SI_SALES_INVOICE, Me.SI_SALESRETURN_INVOICE, Me.PI_PURCHASEINVOICE, Me.PI_PURCHASERETURNINVOICE, Me.BarButtonItem7, Me.PI_PURCHASE_ANALYSIS, Me.PI_PURCHASE_REPORT, Me.AC_ACCOUNT_ANALYSIS, Me.AC_ACCOUNT_REPORT, Me.PR_PRODUCT_ANALYSIS, Me.PR_PRODUCT_REPORT, Me.AC_FINAL_ACCOUNTS, Me.SI_PROFIT_REPORT, Me.BarButtonGroup1, Me.BarButtonItem9, Me.PI_PURCHASEORDERINVOICE, Me.PI_PURCHASEPERFORMAINVOICE, Me.PR_OPENING_STOCK, Me.AC_AGENCY_ORDER, Me.SI_SALESORDER_INVOICE, Me.PR_Production, Me.PR_INTERNALTRANSFER, Me.PR_PHYSICAL_STOCK, Me.BarButtonItem3, Me.SI_SALES_ACCOUNT_SUMMARY, Me.SI_SALES_SHORT_SUMMARY, Me.SI_SALES_USER_SUMMARY, Me.SI_LOAD_CHART, Me.SI_SALES_ORDER_DETAILED, Me.SI_SALES_ORDER_SUMMARY, Me.SI_SALES_SUMMARY_PROFIT, Me.SI_SALES_DETAILED_PROFIT, Me.SI_SALES_PRODUCT_PROFIT, Me.PI_PURCHASE_RET_BILL_SUMMARY, Me.PI_PURCHASE_RET_BILL_DETAILED, Me.PR_STOCKVALUE_SALES, Me.PR_STOCKVALUE_PURCHASE, Me.PR_PRODUCT_AGE_SALES, Me.PR_PRODUCT_INFO, Me.PR_PRODUCTION_STOCK_INFO, Me.PR_PHYSICAL_STOCKINFO, Me.PR_INTERNAL_TRANSFERINFO, Me.SI_CLAIM_SALES, Me.PR_STOCK_LOCATION, Me.BarButtonItem10, Me.AC_CREDITORSUMMARY, Me.AC_OTHERINCEXPSUMMARY, Me.BarButtonItem11, Me.AC_DEBTORSUMMARY, Me.AC_TRANSANCTION_SUMMARY, Me.AC_STAFF, Me.PL_ATTENDANCE, Me.PL_SALARY_INCREMENT, Me.PL_SALARY_PAYMENT, Me.PL_SALARY_DETAILS, Me.PL_SALARY_CREDIT_INFO, Me.PL_SALESMAN_SUMMARY, Me.PL_ATTENDANCE_INFO, Me.Menu_BillSettings, Me.PR_BATCH_STOCKSUMMARY, Me.PR_PRICELIST_INFORMATION, Me.BarButtonItem13, Me.SI_SALESPERFORMA_INVOICE, Me.SI_SALES_PERFORMA_SUMMARY, Me.SI_TAX_E_INVOICE, Me.SI_SALESPERFORMARETURN_INVOICE, Me.AC_CHEQUE_BOOK, Me.AC_ACCOUNT_AGE_BOOK, Me.PR_ECOMMERCE_ITEMS, Me.AC_DEBTORS_BILL_BALANCE, Me.AC_CREDITORS_BILL_BALANCE, Me.SI_TAX_MANUAL_JSON, Me.PR_ECOMMERCEMEMBERS, Me.SI_DAY_CASH_CLEAR, Me.Menu_Voucher, Me.SI_SALES_POINTS_SUMMARY, Me.SI_POINTSINCENTIVES, Me.Tempsales, Me.AC_PURCHASERETURN_PERFORMA, Me.SI_SALESRETURN_PERFORMA_SUMMARY, Me.PI_PURCHASEPERFORMA_BILL_SUMMARY, Me.PI_PURCHASEPERFORMA_BILL_DETAILED, Me.PI_PURCHASERETURNPERFORMA_BILL_SUMMARY, Me.PI_PURCHASERETURNPERFORMA_BILL_DETAILED, Me.BarSubItem1, Me.BTN, Me.PR_PRODUCT_CATEGORYINFO, Me.PR_PRODUCT_GROUPINFO, Me.BarButtonItem15, Me.BarButtonItem17, Me.PR_PRODUCTINFO, Me.PR_PRODUCT_CATEGORY_INFO, Me.PR_PRODUCT_GROUP_INFO, Me.SI_TAX_MANUAL_EINVOICE_JSON, Me.SI_SALES_SHORTS_SUMMARY, Me.SI_SALES_SUMMARY_PROFITS, Me.SI_TAX_MANUAL_EWAY_JSON, Me.AC_DAYBAYBOOK_ENTRY, Me.AC_DAYBOOK_REPORT, Me.BarSubItem2, Me.AC_DAYBOOKLEDGER, Me.AC_DAYBOOK_DAYBOOK, Me.AC_DAYBOOK_ENTRY_SUMMARY, Me.PR_INDENT_ENTRY, Me.FO_FRONTOFFICE, Me.FO_ROOMSMASTER, Me.FO_CHECKOUTSUMMARY, Me.BarButtonItem18, Me.FO_ROOMSUMMARY, Me.RT_KOT, Me.FO_FOSettlement, Me.RT_TABLE, Me.RT_KOT_PRODUCT, Me.QI_PRODUCT_MASTER, Me.QI_STOCK_STATEMENT, Me.BarButtonItem19, Me.SI_SALES_ORDER_SUMMARYS, Me.SI_SALES_ORDER_PENDING})
        Me.ribbonControl.LargeImages = Me.ribbonImageCollectionLarge
        Me.ribbonControl.Location = New System.Drawing.Point(0, 0)
        Me.ribbonControl.MaxItemId = 163
        Me.ribbonControl.Name = "ribbonControl"
        Me.ribbonControl.PageHeaderItemLinks.Add(Me.HP_ABOUT)
        Me.ribbonControl.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RBN_PRODUCT, Me.RBN_ACCOUNT, Me.RBN_PURCHASE, Me.RBN_SALES, Me.RBN_PAYROLL, Me.RBN_FRONTOFFICE, Me.RBN_RESTAURENT, Me.RBN_QINVENTORY, Me.RBN_BACKUP, Me.RBN_SKIN, Me.RBN_HELP})
        Me.ribbonControl.ShowPageHeadersMode = DevExpress.XtraBars.Ribbon.ShowPageHeadersMode.Hide
        Me.ribbonControl.Size = New System.Drawing.Size(1376, 143)
        Me.ribbonControl.StatusBar = Me.ribbonStatusBar
        Me.ribbonControl.Toolbar.ItemLinks.Add(Me.HP_HELP)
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
        Me.ribbonImageCollection.Images.SetKeyName(5, "Ribbon_SaveAs_16x16.png")
        Me.ribbonImageCollection.Images.SetKeyName(6, "Ribbon_Exit_16x16.png")
        Me.ribbonImageCollection.Images.SetKeyName(7, "Ribbon_Content_16x16.png")
        Me.ribbonImageCollection.Images.SetKeyName(8, "Ribbon_Info_16x16.png")
        Me.ribbonImageCollection.Images.SetKeyName(9, "Ribbon_Bold_16x16.png")
        Me.ribbonImageCollection.Images.SetKeyName(10, "Ribbon_Italic_16x16.png")
        Me.ribbonImageCollection.Images.SetKeyName(11, "Ribbon_Underline_16x16.png")
        Me.ribbonImageCollection.Images.SetKeyName(12, "Ribbon_AlignLeft_16x16.png")
        Me.ribbonImageCollection.Images.SetKeyName(13, "Ribbon_AlignCenter_16x16.png")
        Me.ribbonImageCollection.Images.SetKeyName(14, "Ribbon_AlignRight_16x16.png")
        '
        'iExit
        '
        Me.iExit.Caption = "Exit"
        Me.iExit.Description = "Closes this program after prompting you to save unsaved data."
        Me.iExit.Hint = "Closes this program after prompting you to save unsaved data"
        Me.iExit.Id = 20
        Me.iExit.ImageIndex = 6
        Me.iExit.ImageUri.Uri = "Cancel"
        Me.iExit.LargeImageIndex = 6
        Me.iExit.Name = "iExit"
        '
        'HP_HELP
        '
        Me.HP_HELP.Caption = "Help"
        Me.HP_HELP.Description = "Start the program help system."
        Me.HP_HELP.DropDownEnabled = False
        Me.HP_HELP.Hint = "Start the program help system"
        Me.HP_HELP.Id = 22
        Me.HP_HELP.ImageIndex = 7
        Me.HP_HELP.ImageUri.Uri = "Home"
        Me.HP_HELP.LargeImageIndex = 7
        Me.HP_HELP.Name = "HP_HELP"
        '
        'HP_ABOUT
        '
        Me.HP_ABOUT.Caption = "About"
        Me.HP_ABOUT.Description = "Displays general program information."
        Me.HP_ABOUT.Hint = "Displays general program information"
        Me.HP_ABOUT.Id = 24
        Me.HP_ABOUT.ImageIndex = 8
        Me.HP_ABOUT.LargeImageIndex = 8
        Me.HP_ABOUT.Name = "HP_ABOUT"
        '
        'siStatus
        '
        Me.siStatus.Caption = "Some Status Info"
        Me.siStatus.Id = 31
        Me.siStatus.Name = "siStatus"
        Me.siStatus.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'siInfo
        '
        Me.siInfo.Caption = "Some Info"
        Me.siInfo.Id = 32
        Me.siInfo.Name = "siInfo"
        Me.siInfo.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'SK_SKINS
        '
        Me.SK_SKINS.Caption = "Skins"
        Me.SK_SKINS.Gallery.AllowHoverImages = True
        Me.SK_SKINS.Gallery.Appearance.ItemCaptionAppearance.Normal.Options.UseFont = True
        Me.SK_SKINS.Gallery.Appearance.ItemCaptionAppearance.Normal.Options.UseTextOptions = True
        Me.SK_SKINS.Gallery.Appearance.ItemCaptionAppearance.Normal.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.SK_SKINS.Gallery.ColumnCount = 4
        Me.SK_SKINS.Gallery.FixedHoverImageSize = False
        Me.SK_SKINS.Gallery.ImageSize = New System.Drawing.Size(32, 17)
        Me.SK_SKINS.Gallery.ItemImageLocation = DevExpress.Utils.Locations.Right
        Me.SK_SKINS.Gallery.RowCount = 4
        Me.SK_SKINS.Id = 60
        Me.SK_SKINS.Name = "SK_SKINS"
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.ActAsDropDown = True
        Me.BarButtonItem1.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.BarButtonItem1.Caption = "Pump Closing"
        Me.BarButtonItem1.Id = 382
        Me.BarButtonItem1.ImageUri.Uri = "NavigationBar"
        Me.BarButtonItem1.LargeImageIndex = 3
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'AC_CUSTOMER
        '
        Me.AC_CUSTOMER.Caption = "Customer"
        Me.AC_CUSTOMER.Glyph = CType(resources.GetObject("AC_CUSTOMER.Glyph"), System.Drawing.Image)
        Me.AC_CUSTOMER.Id = 401
        Me.AC_CUSTOMER.Name = "AC_CUSTOMER"
        Me.AC_CUSTOMER.RibbonStyle = CType((DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText Or DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithoutText), DevExpress.XtraBars.Ribbon.RibbonItemStyles)
        '
        'AC_SUPPLIER
        '
        Me.AC_SUPPLIER.Caption = "Supplier"
        Me.AC_SUPPLIER.Glyph = CType(resources.GetObject("AC_SUPPLIER.Glyph"), System.Drawing.Image)
        Me.AC_SUPPLIER.Id = 403
        Me.AC_SUPPLIER.LargeGlyph = CType(resources.GetObject("AC_SUPPLIER.LargeGlyph"), System.Drawing.Image)
        Me.AC_SUPPLIER.Name = "AC_SUPPLIER"
        Me.AC_SUPPLIER.RibbonStyle = CType((DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText Or DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithoutText), DevExpress.XtraBars.Ribbon.RibbonItemStyles)
        '
        'AC_GENERALACCOUNT
        '
        Me.AC_GENERALACCOUNT.Caption = "General Account"
        Me.AC_GENERALACCOUNT.Id = 404
        Me.AC_GENERALACCOUNT.ImageUri.Uri = "AlignVerticalCenter"
        Me.AC_GENERALACCOUNT.Name = "AC_GENERALACCOUNT"
        Me.AC_GENERALACCOUNT.RibbonStyle = CType((DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText Or DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithoutText), DevExpress.XtraBars.Ribbon.RibbonItemStyles)
        '
        'PR_PRODUCT_MASTER
        '
        Me.PR_PRODUCT_MASTER.Caption = "Product Master"
        Me.PR_PRODUCT_MASTER.Id = 405
        Me.PR_PRODUCT_MASTER.ImageUri.Uri = "AddNewDataSource"
        Me.PR_PRODUCT_MASTER.Name = "PR_PRODUCT_MASTER"
        '
        'Menu_Dashboard
        '
        Me.Menu_Dashboard.Caption = "Dashboard"
        Me.Menu_Dashboard.Id = 3
        Me.Menu_Dashboard.ImageUri.Uri = "CustomizeGrid"
        Me.Menu_Dashboard.Name = "Menu_Dashboard"
        Me.Menu_Dashboard.Visibility = DevExpress.XtraBars.BarItemVisibility.OnlyInCustomizing
        '
        'SI_PUMB_CLOSING
        '
        Me.SI_PUMB_CLOSING.Caption = "Sales Analysis"
        Me.SI_PUMB_CLOSING.Id = 3
        Me.SI_PUMB_CLOSING.ImageUri.Uri = "Paste"
        Me.SI_PUMB_CLOSING.Name = "SI_PUMB_CLOSING"
        '
        'AC_ACCOUNTSENTRY
        '
        Me.AC_ACCOUNTSENTRY.Caption = "Accounts Entry"
        Me.AC_ACCOUNTSENTRY.Id = 313
        Me.AC_ACCOUNTSENTRY.ImageUri.Uri = "SnapToCells"
        Me.AC_ACCOUNTSENTRY.Name = "AC_ACCOUNTSENTRY"
        '
        'Punkdashboard
        '
        Me.Punkdashboard.Caption = "Punk Dashboard"
        Me.Punkdashboard.Id = 316
        Me.Punkdashboard.ImageUri.Uri = "BringToFrontOfText"
        Me.Punkdashboard.Name = "Punkdashboard"
        '
        'SI_SALES_BILL_SUMMARY
        '
        Me.SI_SALES_BILL_SUMMARY.Caption = "Sales Summary"
        Me.SI_SALES_BILL_SUMMARY.Id = 320
        Me.SI_SALES_BILL_SUMMARY.ImageUri.Uri = "Currency"
        Me.SI_SALES_BILL_SUMMARY.Name = "SI_SALES_BILL_SUMMARY"
        Me.SI_SALES_BILL_SUMMARY.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithoutText
        '
        'RPT_Purchase
        '
        Me.RPT_Purchase.Caption = "Purchase"
        Me.RPT_Purchase.Id = 322
        Me.RPT_Purchase.ImageUri.Uri = "CustomizeGrid"
        Me.RPT_Purchase.Name = "RPT_Purchase"
        '
        'RPT_Account
        '
        Me.RPT_Account.Caption = "Account"
        Me.RPT_Account.Id = 323
        Me.RPT_Account.ImageUri.Uri = "Chart"
        Me.RPT_Account.Name = "RPT_Account"
        '
        'RPT_Product
        '
        Me.RPT_Product.Caption = "Product"
        Me.RPT_Product.Id = 324
        Me.RPT_Product.ImageUri.Uri = "AddNewDataSource"
        Me.RPT_Product.Name = "RPT_Product"
        '
        'BACK_BACKUP
        '
        Me.BACK_BACKUP.Caption = "Backup"
        Me.BACK_BACKUP.Id = 325
        Me.BACK_BACKUP.ImageUri.Uri = "SaveAs"
        Me.BACK_BACKUP.Name = "BACK_BACKUP"
        '
        'Dashboard
        '
        Me.Dashboard.Caption = "Dashboard"
        Me.Dashboard.Id = 329
        Me.Dashboard.Name = "Dashboard"
        '
        'SI_SALES_BILL_DETAILED
        '
        Me.SI_SALES_BILL_DETAILED.Caption = "Sales Detailed"
        Me.SI_SALES_BILL_DETAILED.Id = 331
        Me.SI_SALES_BILL_DETAILED.ImageUri.Uri = "BringForward"
        Me.SI_SALES_BILL_DETAILED.Name = "SI_SALES_BILL_DETAILED"
        Me.SI_SALES_BILL_DETAILED.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithoutText
        '
        'BarButtonItem8
        '
        Me.BarButtonItem8.Caption = "good"
        Me.BarButtonItem8.Id = 2
        Me.BarButtonItem8.Name = "BarButtonItem8"
        '
        'BarCompanyText
        '
        Me.BarCompanyText.Caption = "ElreTro Software"
        Me.BarCompanyText.Id = 8
        Me.BarCompanyText.Name = "BarCompanyText"
        Me.BarCompanyText.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'BarSoftware
        '
        Me.BarSoftware.Caption = "ElreTro Software"
        Me.BarSoftware.Id = 10
        Me.BarSoftware.Name = "BarSoftware"
        Me.BarSoftware.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'SI_SALES_REPORT
        '
        Me.SI_SALES_REPORT.Caption = "Sales Report"
        Me.SI_SALES_REPORT.Id = 11
        Me.SI_SALES_REPORT.ImageUri.Uri = "BringToFrontOfText"
        Me.SI_SALES_REPORT.Name = "SI_SALES_REPORT"
        Me.SI_SALES_REPORT.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'SI_PRODUCT_SALES
        '
        Me.SI_PRODUCT_SALES.Caption = "Product Sales"
        Me.SI_PRODUCT_SALES.Id = 12
        Me.SI_PRODUCT_SALES.ImageUri.Uri = "AddNewDataSource"
        Me.SI_PRODUCT_SALES.Name = "SI_PRODUCT_SALES"
        Me.SI_PRODUCT_SALES.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithoutText
        '
        'SI_CREDIT_SALES
        '
        Me.SI_CREDIT_SALES.Caption = "Credit Sales"
        Me.SI_CREDIT_SALES.Id = 13
        Me.SI_CREDIT_SALES.ImageUri.Uri = "Customization"
        Me.SI_CREDIT_SALES.Name = "SI_CREDIT_SALES"
        Me.SI_CREDIT_SALES.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithoutText
        '
        'BarButtonItem16
        '
        Me.BarButtonItem16.Caption = "AGE Balance"
        Me.BarButtonItem16.Id = 1
        Me.BarButtonItem16.Name = "BarButtonItem16"
        '
        'SI_SALES_ANALISIS
        '
        Me.SI_SALES_ANALISIS.Caption = "Sales Analisis"
        Me.SI_SALES_ANALISIS.Id = 3
        Me.SI_SALES_ANALISIS.ImageUri.Uri = "SnapToCells"
        Me.SI_SALES_ANALISIS.Name = "SI_SALES_ANALISIS"
        Me.SI_SALES_ANALISIS.RibbonStyle = CType((DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText Or DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithoutText), DevExpress.XtraBars.Ribbon.RibbonItemStyles)
        '
        'PI_PURCHASE_BILL_SUMMARY
        '
        Me.PI_PURCHASE_BILL_SUMMARY.Caption = "Purchase Summary"
        Me.PI_PURCHASE_BILL_SUMMARY.Id = 4
        Me.PI_PURCHASE_BILL_SUMMARY.ImageUri.Uri = "SnapToCells"
        Me.PI_PURCHASE_BILL_SUMMARY.Name = "PI_PURCHASE_BILL_SUMMARY"
        Me.PI_PURCHASE_BILL_SUMMARY.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithoutText
        '
        'PI_PURCHASE_BILL_DETAILED
        '
        Me.PI_PURCHASE_BILL_DETAILED.Caption = "Purchase Detailed"
        Me.PI_PURCHASE_BILL_DETAILED.Id = 7
        Me.PI_PURCHASE_BILL_DETAILED.ImageUri.Uri = "SendBackward"
        Me.PI_PURCHASE_BILL_DETAILED.Name = "PI_PURCHASE_BILL_DETAILED"
        Me.PI_PURCHASE_BILL_DETAILED.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithoutText
        '
        'PI_PRODUCT_PURCHASE
        '
        Me.PI_PRODUCT_PURCHASE.Caption = "Product_Purchase"
        Me.PI_PRODUCT_PURCHASE.Id = 10
        Me.PI_PRODUCT_PURCHASE.ImageUri.Uri = "Zoom"
        Me.PI_PRODUCT_PURCHASE.Name = "PI_PRODUCT_PURCHASE"
        Me.PI_PRODUCT_PURCHASE.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithoutText
        '
        'PR_STOCK_LEDGER
        '
        Me.PR_STOCK_LEDGER.Caption = "Stock Ledger"
        Me.PR_STOCK_LEDGER.Id = 406
        Me.PR_STOCK_LEDGER.ImageUri.Uri = "BringForward"
        Me.PR_STOCK_LEDGER.Name = "PR_STOCK_LEDGER"
        Me.PR_STOCK_LEDGER.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithoutText
        '
        'PR_STOCK_SUMMARY
        '
        Me.PR_STOCK_SUMMARY.Caption = "Stock Summary "
        Me.PR_STOCK_SUMMARY.Id = 407
        Me.PR_STOCK_SUMMARY.ImageUri.Uri = "BringToFrontOfText"
        Me.PR_STOCK_SUMMARY.Name = "PR_STOCK_SUMMARY"
        Me.PR_STOCK_SUMMARY.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithoutText
        '
        'AC_DAYBOOK_SUMMARY
        '
        Me.AC_DAYBOOK_SUMMARY.Caption = "Day Book"
        Me.AC_DAYBOOK_SUMMARY.Id = 408
        Me.AC_DAYBOOK_SUMMARY.ImageUri.Uri = "Copy"
        Me.AC_DAYBOOK_SUMMARY.Name = "AC_DAYBOOK_SUMMARY"
        Me.AC_DAYBOOK_SUMMARY.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithoutText
        '
        'AC_CASH_BOOK
        '
        Me.AC_CASH_BOOK.Caption = "Cash Book"
        Me.AC_CASH_BOOK.Glyph = CType(resources.GetObject("AC_CASH_BOOK.Glyph"), System.Drawing.Image)
        Me.AC_CASH_BOOK.Id = 409
        Me.AC_CASH_BOOK.LargeGlyph = CType(resources.GetObject("AC_CASH_BOOK.LargeGlyph"), System.Drawing.Image)
        Me.AC_CASH_BOOK.Name = "AC_CASH_BOOK"
        Me.AC_CASH_BOOK.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithoutText
        '
        'AC_BANK_BOOK
        '
        Me.AC_BANK_BOOK.Caption = "Bank Book"
        Me.AC_BANK_BOOK.Id = 411
        Me.AC_BANK_BOOK.ImageUri.Uri = "Customization"
        Me.AC_BANK_BOOK.Name = "AC_BANK_BOOK"
        Me.AC_BANK_BOOK.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithoutText
        '
        'AC_ACCOUNTLEDGER
        '
        Me.AC_ACCOUNTLEDGER.Caption = "Account Ledger"
        Me.AC_ACCOUNTLEDGER.Id = 412
        Me.AC_ACCOUNTLEDGER.ImageUri.Uri = "Currency"
        Me.AC_ACCOUNTLEDGER.Name = "AC_ACCOUNTLEDGER"
        Me.AC_ACCOUNTLEDGER.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithoutText
        '
        'AC_GROUP_LEDGER
        '
        Me.AC_GROUP_LEDGER.Caption = "Group Ledger"
        Me.AC_GROUP_LEDGER.Id = 413
        Me.AC_GROUP_LEDGER.ImageUri.Uri = "EditDataSource"
        Me.AC_GROUP_LEDGER.Name = "AC_GROUP_LEDGER"
        Me.AC_GROUP_LEDGER.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithoutText
        '
        'AC_ENTRY_SUMMARY
        '
        Me.AC_ENTRY_SUMMARY.Caption = "Entry Summary"
        Me.AC_ENTRY_SUMMARY.Id = 414
        Me.AC_ENTRY_SUMMARY.ImageUri.Uri = "Copy"
        Me.AC_ENTRY_SUMMARY.Name = "AC_ENTRY_SUMMARY"
        Me.AC_ENTRY_SUMMARY.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithoutText
        '
        'AC_ENTRY_DETAILED
        '
        Me.AC_ENTRY_DETAILED.Caption = "Entry Detailed"
        Me.AC_ENTRY_DETAILED.Id = 415
        Me.AC_ENTRY_DETAILED.ImageUri.Uri = "SendBehindText"
        Me.AC_ENTRY_DETAILED.Name = "AC_ENTRY_DETAILED"
        Me.AC_ENTRY_DETAILED.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithoutText
        '
        'PR_OPENING_STOCK_VALUE
        '
        Me.PR_OPENING_STOCK_VALUE.Caption = "Opening Stock Value"
        Me.PR_OPENING_STOCK_VALUE.Id = 416
        Me.PR_OPENING_STOCK_VALUE.ImageUri.Uri = "Customization"
        Me.PR_OPENING_STOCK_VALUE.Name = "PR_OPENING_STOCK_VALUE"
        Me.PR_OPENING_STOCK_VALUE.RibbonStyle = CType((DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText Or DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithoutText), DevExpress.XtraBars.Ribbon.RibbonItemStyles)
        '
        'PR_OPENING_STOCK_SUMMARY
        '
        Me.PR_OPENING_STOCK_SUMMARY.Caption = "Opening Stock Summary"
        Me.PR_OPENING_STOCK_SUMMARY.Id = 417
        Me.PR_OPENING_STOCK_SUMMARY.ImageUri.Uri = "CustomizeGrid"
        Me.PR_OPENING_STOCK_SUMMARY.Name = "PR_OPENING_STOCK_SUMMARY"
        Me.PR_OPENING_STOCK_SUMMARY.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithoutText
        '
        'BarButtonItem31
        '
        Me.BarButtonItem31.Caption = "Opening Balance"
        Me.BarButtonItem31.Id = 418
        Me.BarButtonItem31.ImageUri.Uri = "New"
        Me.BarButtonItem31.Name = "BarButtonItem31"
        Me.BarButtonItem31.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithoutText
        '
        'AC_CREDITSUMMARY
        '
        Me.AC_CREDITSUMMARY.Caption = "Credit Summary"
        Me.AC_CREDITSUMMARY.Id = 419
        Me.AC_CREDITSUMMARY.ImageUri.Uri = "Paste"
        Me.AC_CREDITSUMMARY.Name = "AC_CREDITSUMMARY"
        Me.AC_CREDITSUMMARY.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithoutText
        '
        'AC_Closingbalance
        '
        Me.AC_Closingbalance.Caption = "Closing Balance"
        Me.AC_Closingbalance.Id = 420
        Me.AC_Closingbalance.ImageUri.Uri = "SendBehindText"
        Me.AC_Closingbalance.Name = "AC_Closingbalance"
        Me.AC_Closingbalance.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithoutText
        '
        'AC_EXPENSESUMMARY
        '
        Me.AC_EXPENSESUMMARY.Caption = "Expensesummary"
        Me.AC_EXPENSESUMMARY.Id = 423
        Me.AC_EXPENSESUMMARY.ImageUri.Uri = "BringToFrontOfText"
        Me.AC_EXPENSESUMMARY.Name = "AC_EXPENSESUMMARY"
        Me.AC_EXPENSESUMMARY.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithoutText
        '
        'AC_DEBITSUMMARY
        '
        Me.AC_DEBITSUMMARY.Caption = "Debit Summary"
        Me.AC_DEBITSUMMARY.Id = 424
        Me.AC_DEBITSUMMARY.ImageUri.Uri = "MoreLayoutOptions"
        Me.AC_DEBITSUMMARY.Name = "AC_DEBITSUMMARY"
        Me.AC_DEBITSUMMARY.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithoutText
        '
        'PR_OPENING_STOCK_DETAILED
        '
        Me.PR_OPENING_STOCK_DETAILED.Caption = "Opening Stockdetailed"
        Me.PR_OPENING_STOCK_DETAILED.Id = 425
        Me.PR_OPENING_STOCK_DETAILED.ImageUri.Uri = "BringForward"
        Me.PR_OPENING_STOCK_DETAILED.Name = "PR_OPENING_STOCK_DETAILED"
        Me.PR_OPENING_STOCK_DETAILED.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithoutText
        '
        'AC_TRIAL_BALANCE
        '
        Me.AC_TRIAL_BALANCE.Caption = "Trial Balance"
        Me.AC_TRIAL_BALANCE.Id = 12
        Me.AC_TRIAL_BALANCE.ImageUri.Uri = "BringToFrontOfText"
        Me.AC_TRIAL_BALANCE.Name = "AC_TRIAL_BALANCE"
        Me.AC_TRIAL_BALANCE.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithoutText
        '
        'AC_PROFIT_LOSS
        '
        Me.AC_PROFIT_LOSS.Caption = "Profit Loss"
        Me.AC_PROFIT_LOSS.Id = 13
        Me.AC_PROFIT_LOSS.ImageUri.Uri = "Currency"
        Me.AC_PROFIT_LOSS.Name = "AC_PROFIT_LOSS"
        Me.AC_PROFIT_LOSS.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithoutText
        '
        'AC_BALANCE_SHEET
        '
        Me.AC_BALANCE_SHEET.Caption = "Balance sheet"
        Me.AC_BALANCE_SHEET.Id = 14
        Me.AC_BALANCE_SHEET.ImageUri.Uri = "ClearFormatting"
        Me.AC_BALANCE_SHEET.Name = "AC_BALANCE_SHEET"
        Me.AC_BALANCE_SHEET.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithoutText
        '
        'AC_OPENING_BALANCE
        '
        Me.AC_OPENING_BALANCE.Caption = "Opening Balance"
        Me.AC_OPENING_BALANCE.Id = 15
        Me.AC_OPENING_BALANCE.ImageUri.Uri = "Paste"
        Me.AC_OPENING_BALANCE.Name = "AC_OPENING_BALANCE"
        '
        'SI_Tax_Report
        '
        Me.SI_Tax_Report.Caption = "Tax_Report"
        Me.SI_Tax_Report.Glyph = CType(resources.GetObject("SI_Tax_Report.Glyph"), System.Drawing.Image)
        Me.SI_Tax_Report.Id = 16
        Me.SI_Tax_Report.Name = "SI_Tax_Report"
        Me.SI_Tax_Report.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'SI_TANK_SALES_STOCK_REPORT
        '
        Me.SI_TANK_SALES_STOCK_REPORT.Caption = "Tank Sales Stock Report"
        Me.SI_TANK_SALES_STOCK_REPORT.Id = 17
        Me.SI_TANK_SALES_STOCK_REPORT.ImageUri.Uri = "SendBehindText"
        Me.SI_TANK_SALES_STOCK_REPORT.Name = "SI_TANK_SALES_STOCK_REPORT"
        Me.SI_TANK_SALES_STOCK_REPORT.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithoutText
        '
        'SI_SALES_PRODUCT_SUMMARY
        '
        Me.SI_SALES_PRODUCT_SUMMARY.Caption = "Sales_Product_Summary"
        Me.SI_SALES_PRODUCT_SUMMARY.Glyph = CType(resources.GetObject("SI_SALES_PRODUCT_SUMMARY.Glyph"), System.Drawing.Image)
        Me.SI_SALES_PRODUCT_SUMMARY.Id = 18
        Me.SI_SALES_PRODUCT_SUMMARY.Name = "SI_SALES_PRODUCT_SUMMARY"
        Me.SI_SALES_PRODUCT_SUMMARY.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithoutText
        '
        'SI_SALES_AGE_BALANCE
        '
        Me.SI_SALES_AGE_BALANCE.Caption = "Sales_Age_Balance"
        Me.SI_SALES_AGE_BALANCE.Glyph = CType(resources.GetObject("SI_SALES_AGE_BALANCE.Glyph"), System.Drawing.Image)
        Me.SI_SALES_AGE_BALANCE.Id = 19
        Me.SI_SALES_AGE_BALANCE.Name = "SI_SALES_AGE_BALANCE"
        Me.SI_SALES_AGE_BALANCE.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithoutText
        '
        'AC_ACCOUNT_DETAILS
        '
        Me.AC_ACCOUNT_DETAILS.Caption = "Account Details"
        Me.AC_ACCOUNT_DETAILS.Glyph = CType(resources.GetObject("AC_ACCOUNT_DETAILS.Glyph"), System.Drawing.Image)
        Me.AC_ACCOUNT_DETAILS.Id = 22
        Me.AC_ACCOUNT_DETAILS.Name = "AC_ACCOUNT_DETAILS"
        '
        'AC_SUPPLIER_DETAILS
        '
        Me.AC_SUPPLIER_DETAILS.Caption = "Supplier Details"
        Me.AC_SUPPLIER_DETAILS.Glyph = CType(resources.GetObject("AC_SUPPLIER_DETAILS.Glyph"), System.Drawing.Image)
        Me.AC_SUPPLIER_DETAILS.Id = 23
        Me.AC_SUPPLIER_DETAILS.Name = "AC_SUPPLIER_DETAILS"
        '
        'AC_GENERAL_ACCOUNTS
        '
        Me.AC_GENERAL_ACCOUNTS.Caption = "General_Accounts"
        Me.AC_GENERAL_ACCOUNTS.Glyph = CType(resources.GetObject("AC_GENERAL_ACCOUNTS.Glyph"), System.Drawing.Image)
        Me.AC_GENERAL_ACCOUNTS.Id = 24
        Me.AC_GENERAL_ACCOUNTS.Name = "AC_GENERAL_ACCOUNTS"
        '
        'AC_JOURNAL_BOOK
        '
        Me.AC_JOURNAL_BOOK.Caption = "Journal Book"
        Me.AC_JOURNAL_BOOK.Glyph = CType(resources.GetObject("AC_JOURNAL_BOOK.Glyph"), System.Drawing.Image)
        Me.AC_JOURNAL_BOOK.Id = 25
        Me.AC_JOURNAL_BOOK.Name = "AC_JOURNAL_BOOK"
        '
        'SI_SALES_INVOICE
        '
        Me.SI_SALES_INVOICE.Caption = "Sales " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Invoice"
        Me.SI_SALES_INVOICE.Glyph = CType(resources.GetObject("SI_SALES_INVOICE.Glyph"), System.Drawing.Image)
        Me.SI_SALES_INVOICE.Id = 26
        Me.SI_SALES_INVOICE.Name = "SI_SALES_INVOICE"
        Me.SI_SALES_INVOICE.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'SI_SALESRETURN_INVOICE
        '
        Me.SI_SALESRETURN_INVOICE.Caption = "Sales" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Return"
        Me.SI_SALESRETURN_INVOICE.Glyph = CType(resources.GetObject("SI_SALESRETURN_INVOICE.Glyph"), System.Drawing.Image)
        Me.SI_SALESRETURN_INVOICE.Id = 27
        Me.SI_SALESRETURN_INVOICE.Name = "SI_SALESRETURN_INVOICE"
        Me.SI_SALESRETURN_INVOICE.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'PI_PURCHASEINVOICE
        '
        Me.PI_PURCHASEINVOICE.Caption = "Purchase" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Invoice"
        Me.PI_PURCHASEINVOICE.Glyph = CType(resources.GetObject("PI_PURCHASEINVOICE.Glyph"), System.Drawing.Image)
        Me.PI_PURCHASEINVOICE.Id = 28
        Me.PI_PURCHASEINVOICE.Name = "PI_PURCHASEINVOICE"
        Me.PI_PURCHASEINVOICE.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'PI_PURCHASERETURNINVOICE
        '
        Me.PI_PURCHASERETURNINVOICE.Caption = "Purchase" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Return"
        Me.PI_PURCHASERETURNINVOICE.Glyph = CType(resources.GetObject("PI_PURCHASERETURNINVOICE.Glyph"), System.Drawing.Image)
        Me.PI_PURCHASERETURNINVOICE.Id = 29
        Me.PI_PURCHASERETURNINVOICE.Name = "PI_PURCHASERETURNINVOICE"
        Me.PI_PURCHASERETURNINVOICE.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'BarButtonItem7
        '
        Me.BarButtonItem7.Caption = "BarButtonItem7"
        Me.BarButtonItem7.Id = 30
        Me.BarButtonItem7.Name = "BarButtonItem7"
        '
        'PI_PURCHASE_ANALYSIS
        '
        Me.PI_PURCHASE_ANALYSIS.Caption = "Purchase Analysis"
        Me.PI_PURCHASE_ANALYSIS.Id = 31
        Me.PI_PURCHASE_ANALYSIS.ImageUri.Uri = "SendBackward"
        Me.PI_PURCHASE_ANALYSIS.Name = "PI_PURCHASE_ANALYSIS"
        '
        'PI_PURCHASE_REPORT
        '
        Me.PI_PURCHASE_REPORT.Caption = "Purchase Report"
        Me.PI_PURCHASE_REPORT.Glyph = CType(resources.GetObject("PI_PURCHASE_REPORT.Glyph"), System.Drawing.Image)
        Me.PI_PURCHASE_REPORT.Id = 32
        Me.PI_PURCHASE_REPORT.Name = "PI_PURCHASE_REPORT"
        Me.PI_PURCHASE_REPORT.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'AC_ACCOUNT_ANALYSIS
        '
        Me.AC_ACCOUNT_ANALYSIS.Caption = "Account Analysis"
        Me.AC_ACCOUNT_ANALYSIS.Glyph = CType(resources.GetObject("AC_ACCOUNT_ANALYSIS.Glyph"), System.Drawing.Image)
        Me.AC_ACCOUNT_ANALYSIS.Id = 33
        Me.AC_ACCOUNT_ANALYSIS.Name = "AC_ACCOUNT_ANALYSIS"
        Me.AC_ACCOUNT_ANALYSIS.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'AC_ACCOUNT_REPORT
        '
        Me.AC_ACCOUNT_REPORT.Caption = "Account Report"
        Me.AC_ACCOUNT_REPORT.Glyph = CType(resources.GetObject("AC_ACCOUNT_REPORT.Glyph"), System.Drawing.Image)
        Me.AC_ACCOUNT_REPORT.Id = 35
        Me.AC_ACCOUNT_REPORT.Name = "AC_ACCOUNT_REPORT"
        Me.AC_ACCOUNT_REPORT.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'PR_PRODUCT_ANALYSIS
        '
        Me.PR_PRODUCT_ANALYSIS.Caption = "Product Analysis"
        Me.PR_PRODUCT_ANALYSIS.Glyph = CType(resources.GetObject("PR_PRODUCT_ANALYSIS.Glyph"), System.Drawing.Image)
        Me.PR_PRODUCT_ANALYSIS.Id = 36
        Me.PR_PRODUCT_ANALYSIS.Name = "PR_PRODUCT_ANALYSIS"
        Me.PR_PRODUCT_ANALYSIS.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'PR_PRODUCT_REPORT
        '
        Me.PR_PRODUCT_REPORT.Caption = "Product Report"
        Me.PR_PRODUCT_REPORT.Glyph = CType(resources.GetObject("PR_PRODUCT_REPORT.Glyph"), System.Drawing.Image)
        Me.PR_PRODUCT_REPORT.Id = 37
        Me.PR_PRODUCT_REPORT.Name = "PR_PRODUCT_REPORT"
        Me.PR_PRODUCT_REPORT.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'AC_FINAL_ACCOUNTS
        '
        Me.AC_FINAL_ACCOUNTS.Caption = "Final Accounts"
        Me.AC_FINAL_ACCOUNTS.Glyph = CType(resources.GetObject("AC_FINAL_ACCOUNTS.Glyph"), System.Drawing.Image)
        Me.AC_FINAL_ACCOUNTS.Id = 38
        Me.AC_FINAL_ACCOUNTS.Name = "AC_FINAL_ACCOUNTS"
        Me.AC_FINAL_ACCOUNTS.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.All
        '
        'SI_PROFIT_REPORT
        '
        Me.SI_PROFIT_REPORT.Caption = "Profit Report"
        Me.SI_PROFIT_REPORT.Glyph = CType(resources.GetObject("SI_PROFIT_REPORT.Glyph"), System.Drawing.Image)
        Me.SI_PROFIT_REPORT.Id = 39
        Me.SI_PROFIT_REPORT.Name = "SI_PROFIT_REPORT"
        Me.SI_PROFIT_REPORT.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'BarButtonGroup1
        '
        Me.BarButtonGroup1.Caption = "BarButtonGroup1"
        Me.BarButtonGroup1.Id = 40
        Me.BarButtonGroup1.Name = "BarButtonGroup1"
        '
        'BarButtonItem9
        '
        Me.BarButtonItem9.Caption = "BarButtonItem9"
        Me.BarButtonItem9.Id = 41
        Me.BarButtonItem9.Name = "BarButtonItem9"
        '
        'PI_PURCHASEORDERINVOICE
        '
        Me.PI_PURCHASEORDERINVOICE.Caption = "Purchase Order"
        Me.PI_PURCHASEORDERINVOICE.Glyph = CType(resources.GetObject("PI_PURCHASEORDERINVOICE.Glyph"), System.Drawing.Image)
        Me.PI_PURCHASEORDERINVOICE.Id = 42
        Me.PI_PURCHASEORDERINVOICE.Name = "PI_PURCHASEORDERINVOICE"
        Me.PI_PURCHASEORDERINVOICE.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'PI_PURCHASEPERFORMAINVOICE
        '
        Me.PI_PURCHASEPERFORMAINVOICE.Caption = "Purchase Performa"
        Me.PI_PURCHASEPERFORMAINVOICE.Glyph = CType(resources.GetObject("PI_PURCHASEPERFORMAINVOICE.Glyph"), System.Drawing.Image)
        Me.PI_PURCHASEPERFORMAINVOICE.Id = 43
        Me.PI_PURCHASEPERFORMAINVOICE.Name = "PI_PURCHASEPERFORMAINVOICE"
        Me.PI_PURCHASEPERFORMAINVOICE.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'PR_OPENING_STOCK
        '
        Me.PR_OPENING_STOCK.Caption = "Opening" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Stock"
        Me.PR_OPENING_STOCK.Glyph = CType(resources.GetObject("PR_OPENING_STOCK.Glyph"), System.Drawing.Image)
        Me.PR_OPENING_STOCK.Id = 44
        Me.PR_OPENING_STOCK.Name = "PR_OPENING_STOCK"
        Me.PR_OPENING_STOCK.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'AC_AGENCY_ORDER
        '
        Me.AC_AGENCY_ORDER.Caption = "Agency" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Order"
        Me.AC_AGENCY_ORDER.Glyph = CType(resources.GetObject("AC_AGENCY_ORDER.Glyph"), System.Drawing.Image)
        Me.AC_AGENCY_ORDER.Id = 45
        Me.AC_AGENCY_ORDER.Name = "AC_AGENCY_ORDER"
        Me.AC_AGENCY_ORDER.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'SI_SALESORDER_INVOICE
        '
        Me.SI_SALESORDER_INVOICE.Caption = "Sales Order"
        Me.SI_SALESORDER_INVOICE.Glyph = CType(resources.GetObject("SI_SALESORDER_INVOICE.Glyph"), System.Drawing.Image)
        Me.SI_SALESORDER_INVOICE.Id = 46
        Me.SI_SALESORDER_INVOICE.Name = "SI_SALESORDER_INVOICE"
        Me.SI_SALESORDER_INVOICE.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'PR_Production
        '
        Me.PR_Production.Caption = "Production"
        Me.PR_Production.Glyph = CType(resources.GetObject("PR_Production.Glyph"), System.Drawing.Image)
        Me.PR_Production.Id = 47
        Me.PR_Production.Name = "PR_Production"
        Me.PR_Production.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'PR_INTERNALTRANSFER
        '
        Me.PR_INTERNALTRANSFER.Caption = "Internal Transfer"
        Me.PR_INTERNALTRANSFER.Glyph = CType(resources.GetObject("PR_INTERNALTRANSFER.Glyph"), System.Drawing.Image)
        Me.PR_INTERNALTRANSFER.Id = 48
        Me.PR_INTERNALTRANSFER.Name = "PR_INTERNALTRANSFER"
        Me.PR_INTERNALTRANSFER.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'PR_PHYSICAL_STOCK
        '
        Me.PR_PHYSICAL_STOCK.Caption = "Physical Stock"
        Me.PR_PHYSICAL_STOCK.Glyph = CType(resources.GetObject("PR_PHYSICAL_STOCK.Glyph"), System.Drawing.Image)
        Me.PR_PHYSICAL_STOCK.Id = 49
        Me.PR_PHYSICAL_STOCK.Name = "PR_PHYSICAL_STOCK"
        Me.PR_PHYSICAL_STOCK.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'BarButtonItem3
        '
        Me.BarButtonItem3.Caption = "BarButtonItem3"
        Me.BarButtonItem3.Id = 50
        Me.BarButtonItem3.Name = "BarButtonItem3"
        '
        'SI_SALES_ACCOUNT_SUMMARY
        '
        Me.SI_SALES_ACCOUNT_SUMMARY.Caption = "Sales Acc.summary"
        Me.SI_SALES_ACCOUNT_SUMMARY.Glyph = CType(resources.GetObject("SI_SALES_ACCOUNT_SUMMARY.Glyph"), System.Drawing.Image)
        Me.SI_SALES_ACCOUNT_SUMMARY.Id = 51
        Me.SI_SALES_ACCOUNT_SUMMARY.Name = "SI_SALES_ACCOUNT_SUMMARY"
        '
        'SI_SALES_SHORT_SUMMARY
        '
        Me.SI_SALES_SHORT_SUMMARY.ActAsDropDown = True
        Me.SI_SALES_SHORT_SUMMARY.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.SI_SALES_SHORT_SUMMARY.Caption = "Sales Shortsummary"
        Me.SI_SALES_SHORT_SUMMARY.DropDownControl = Me.appSalessummary
        Me.SI_SALES_SHORT_SUMMARY.Glyph = CType(resources.GetObject("SI_SALES_SHORT_SUMMARY.Glyph"), System.Drawing.Image)
        Me.SI_SALES_SHORT_SUMMARY.Id = 52
        Me.SI_SALES_SHORT_SUMMARY.Name = "SI_SALES_SHORT_SUMMARY"
        '
        'appSalessummary
        '
        Me.appSalessummary.ItemLinks.Add(Me.SI_SALES_SHORTS_SUMMARY)
        Me.appSalessummary.ItemLinks.Add(Me.SI_SALES_USER_SUMMARY)
        Me.appSalessummary.ItemLinks.Add(Me.SI_SALES_ACCOUNT_SUMMARY)
        Me.appSalessummary.ItemLinks.Add(Me.SI_SALES_PRODUCT_SUMMARY)
        Me.appSalessummary.Name = "appSalessummary"
        Me.appSalessummary.Ribbon = Me.ribbonControl
        '
        'SI_SALES_SHORTS_SUMMARY
        '
        Me.SI_SALES_SHORTS_SUMMARY.Caption = "Sales Shortsummary"
        Me.SI_SALES_SHORTS_SUMMARY.Glyph = CType(resources.GetObject("SI_SALES_SHORTS_SUMMARY.Glyph"), System.Drawing.Image)
        Me.SI_SALES_SHORTS_SUMMARY.Id = 139
        Me.SI_SALES_SHORTS_SUMMARY.Name = "SI_SALES_SHORTS_SUMMARY"
        '
        'SI_SALES_USER_SUMMARY
        '
        Me.SI_SALES_USER_SUMMARY.Caption = "Sales User Summary"
        Me.SI_SALES_USER_SUMMARY.Glyph = CType(resources.GetObject("SI_SALES_USER_SUMMARY.Glyph"), System.Drawing.Image)
        Me.SI_SALES_USER_SUMMARY.Id = 53
        Me.SI_SALES_USER_SUMMARY.Name = "SI_SALES_USER_SUMMARY"
        '
        'SI_LOAD_CHART
        '
        Me.SI_LOAD_CHART.Caption = "Load Chart"
        Me.SI_LOAD_CHART.Glyph = CType(resources.GetObject("SI_LOAD_CHART.Glyph"), System.Drawing.Image)
        Me.SI_LOAD_CHART.Id = 54
        Me.SI_LOAD_CHART.Name = "SI_LOAD_CHART"
        '
        'SI_SALES_ORDER_DETAILED
        '
        Me.SI_SALES_ORDER_DETAILED.Caption = "Sales Order Detailed"
        Me.SI_SALES_ORDER_DETAILED.Glyph = CType(resources.GetObject("SI_SALES_ORDER_DETAILED.Glyph"), System.Drawing.Image)
        Me.SI_SALES_ORDER_DETAILED.Id = 55
        Me.SI_SALES_ORDER_DETAILED.Name = "SI_SALES_ORDER_DETAILED"
        '
        'SI_SALES_ORDER_SUMMARY
        '
        Me.SI_SALES_ORDER_SUMMARY.ActAsDropDown = True
        Me.SI_SALES_ORDER_SUMMARY.Caption = "Sales Order Summary"
        Me.SI_SALES_ORDER_SUMMARY.DropDownControl = Me.appSalesorder
        Me.SI_SALES_ORDER_SUMMARY.Glyph = CType(resources.GetObject("SI_SALES_ORDER_SUMMARY.Glyph"), System.Drawing.Image)
        Me.SI_SALES_ORDER_SUMMARY.Id = 56
        Me.SI_SALES_ORDER_SUMMARY.Name = "SI_SALES_ORDER_SUMMARY"
        '
        'appSalesorder
        '
        Me.appSalesorder.ItemLinks.Add(Me.SI_SALES_ORDER_SUMMARYS)
        Me.appSalesorder.ItemLinks.Add(Me.SI_SALES_ORDER_DETAILED)
        Me.appSalesorder.ItemLinks.Add(Me.SI_SALES_ORDER_PENDING)
        Me.appSalesorder.Name = "appSalesorder"
        Me.appSalesorder.Ribbon = Me.ribbonControl
        '
        'SI_SALES_ORDER_SUMMARYS
        '
        Me.SI_SALES_ORDER_SUMMARYS.Caption = "Sales Order Summary"
        Me.SI_SALES_ORDER_SUMMARYS.Glyph = CType(resources.GetObject("SI_SALES_ORDER_SUMMARYS.Glyph"), System.Drawing.Image)
        Me.SI_SALES_ORDER_SUMMARYS.Id = 161
        Me.SI_SALES_ORDER_SUMMARYS.Name = "SI_SALES_ORDER_SUMMARYS"
        '
        'SI_SALES_ORDER_PENDING
        '
        Me.SI_SALES_ORDER_PENDING.Caption = "Sales Order Pending"
        Me.SI_SALES_ORDER_PENDING.Glyph = CType(resources.GetObject("SI_SALES_ORDER_PENDING.Glyph"), System.Drawing.Image)
        Me.SI_SALES_ORDER_PENDING.Id = 162
        Me.SI_SALES_ORDER_PENDING.Name = "SI_SALES_ORDER_PENDING"
        '
        'SI_SALES_SUMMARY_PROFIT
        '
        Me.SI_SALES_SUMMARY_PROFIT.ActAsDropDown = True
        Me.SI_SALES_SUMMARY_PROFIT.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.SI_SALES_SUMMARY_PROFIT.Caption = "Sales Profitsummary"
        Me.SI_SALES_SUMMARY_PROFIT.DropDownControl = Me.appSalesprofit
        Me.SI_SALES_SUMMARY_PROFIT.Glyph = CType(resources.GetObject("SI_SALES_SUMMARY_PROFIT.Glyph"), System.Drawing.Image)
        Me.SI_SALES_SUMMARY_PROFIT.Id = 57
        Me.SI_SALES_SUMMARY_PROFIT.Name = "SI_SALES_SUMMARY_PROFIT"
        '
        'appSalesprofit
        '
        Me.appSalesprofit.ItemLinks.Add(Me.SI_SALES_SUMMARY_PROFITS)
        Me.appSalesprofit.ItemLinks.Add(Me.SI_SALES_DETAILED_PROFIT)
        Me.appSalesprofit.ItemLinks.Add(Me.SI_SALES_PRODUCT_PROFIT)
        Me.appSalesprofit.Name = "appSalesprofit"
        Me.appSalesprofit.Ribbon = Me.ribbonControl
        '
        'SI_SALES_SUMMARY_PROFITS
        '
        Me.SI_SALES_SUMMARY_PROFITS.Caption = "Sales Profitsummary"
        Me.SI_SALES_SUMMARY_PROFITS.Glyph = CType(resources.GetObject("SI_SALES_SUMMARY_PROFITS.Glyph"), System.Drawing.Image)
        Me.SI_SALES_SUMMARY_PROFITS.Id = 140
        Me.SI_SALES_SUMMARY_PROFITS.Name = "SI_SALES_SUMMARY_PROFITS"
        '
        'SI_SALES_DETAILED_PROFIT
        '
        Me.SI_SALES_DETAILED_PROFIT.Caption = "Sales Profitdetailed"
        Me.SI_SALES_DETAILED_PROFIT.Glyph = CType(resources.GetObject("SI_SALES_DETAILED_PROFIT.Glyph"), System.Drawing.Image)
        Me.SI_SALES_DETAILED_PROFIT.Id = 58
        Me.SI_SALES_DETAILED_PROFIT.Name = "SI_SALES_DETAILED_PROFIT"
        '
        'SI_SALES_PRODUCT_PROFIT
        '
        Me.SI_SALES_PRODUCT_PROFIT.Caption = "Sales Productprofit"
        Me.SI_SALES_PRODUCT_PROFIT.Glyph = CType(resources.GetObject("SI_SALES_PRODUCT_PROFIT.Glyph"), System.Drawing.Image)
        Me.SI_SALES_PRODUCT_PROFIT.Id = 59
        Me.SI_SALES_PRODUCT_PROFIT.Name = "SI_SALES_PRODUCT_PROFIT"
        '
        'PI_PURCHASE_RET_BILL_SUMMARY
        '
        Me.PI_PURCHASE_RET_BILL_SUMMARY.Caption = "Purchase Ret Summary"
        Me.PI_PURCHASE_RET_BILL_SUMMARY.Glyph = CType(resources.GetObject("PI_PURCHASE_RET_BILL_SUMMARY.Glyph"), System.Drawing.Image)
        Me.PI_PURCHASE_RET_BILL_SUMMARY.Id = 60
        Me.PI_PURCHASE_RET_BILL_SUMMARY.Name = "PI_PURCHASE_RET_BILL_SUMMARY"
        '
        'PI_PURCHASE_RET_BILL_DETAILED
        '
        Me.PI_PURCHASE_RET_BILL_DETAILED.Caption = "Purchase Ret Detailed"
        Me.PI_PURCHASE_RET_BILL_DETAILED.Glyph = CType(resources.GetObject("PI_PURCHASE_RET_BILL_DETAILED.Glyph"), System.Drawing.Image)
        Me.PI_PURCHASE_RET_BILL_DETAILED.Id = 61
        Me.PI_PURCHASE_RET_BILL_DETAILED.Name = "PI_PURCHASE_RET_BILL_DETAILED"
        '
        'PR_STOCKVALUE_SALES
        '
        Me.PR_STOCKVALUE_SALES.Caption = "Stockvalue(Sales)"
        Me.PR_STOCKVALUE_SALES.Glyph = CType(resources.GetObject("PR_STOCKVALUE_SALES.Glyph"), System.Drawing.Image)
        Me.PR_STOCKVALUE_SALES.Id = 62
        Me.PR_STOCKVALUE_SALES.Name = "PR_STOCKVALUE_SALES"
        '
        'PR_STOCKVALUE_PURCHASE
        '
        Me.PR_STOCKVALUE_PURCHASE.Caption = "Stockvalue(Purchase)"
        Me.PR_STOCKVALUE_PURCHASE.Glyph = CType(resources.GetObject("PR_STOCKVALUE_PURCHASE.Glyph"), System.Drawing.Image)
        Me.PR_STOCKVALUE_PURCHASE.Id = 63
        Me.PR_STOCKVALUE_PURCHASE.Name = "PR_STOCKVALUE_PURCHASE"
        '
        'PR_PRODUCT_AGE_SALES
        '
        Me.PR_PRODUCT_AGE_SALES.Caption = "Product Age Sales"
        Me.PR_PRODUCT_AGE_SALES.Glyph = CType(resources.GetObject("PR_PRODUCT_AGE_SALES.Glyph"), System.Drawing.Image)
        Me.PR_PRODUCT_AGE_SALES.Id = 64
        Me.PR_PRODUCT_AGE_SALES.Name = "PR_PRODUCT_AGE_SALES"
        '
        'PR_PRODUCT_INFO
        '
        Me.PR_PRODUCT_INFO.ActAsDropDown = True
        Me.PR_PRODUCT_INFO.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.PR_PRODUCT_INFO.Caption = "Product Info"
        Me.PR_PRODUCT_INFO.DropDownControl = Me.appProductinfo
        Me.PR_PRODUCT_INFO.Glyph = CType(resources.GetObject("PR_PRODUCT_INFO.Glyph"), System.Drawing.Image)
        Me.PR_PRODUCT_INFO.Id = 65
        Me.PR_PRODUCT_INFO.Name = "PR_PRODUCT_INFO"
        '
        'appProductinfo
        '
        Me.appProductinfo.ItemLinks.Add(Me.PR_PRODUCTINFO)
        Me.appProductinfo.ItemLinks.Add(Me.PR_PRODUCT_CATEGORY_INFO)
        Me.appProductinfo.ItemLinks.Add(Me.PR_PRODUCT_GROUP_INFO)
        Me.appProductinfo.Name = "appProductinfo"
        Me.appProductinfo.Ribbon = Me.ribbonControl
        '
        'PR_PRODUCTINFO
        '
        Me.PR_PRODUCTINFO.Caption = "Product Info"
        Me.PR_PRODUCTINFO.Id = 122
        Me.PR_PRODUCTINFO.ImageUri.Uri = "SendBehindText"
        Me.PR_PRODUCTINFO.Name = "PR_PRODUCTINFO"
        '
        'PR_PRODUCT_CATEGORY_INFO
        '
        Me.PR_PRODUCT_CATEGORY_INFO.Caption = "Category Info"
        Me.PR_PRODUCT_CATEGORY_INFO.Id = 123
        Me.PR_PRODUCT_CATEGORY_INFO.ImageUri.Uri = "Edit"
        Me.PR_PRODUCT_CATEGORY_INFO.Name = "PR_PRODUCT_CATEGORY_INFO"
        '
        'PR_PRODUCT_GROUP_INFO
        '
        Me.PR_PRODUCT_GROUP_INFO.Caption = "Group Info"
        Me.PR_PRODUCT_GROUP_INFO.Id = 124
        Me.PR_PRODUCT_GROUP_INFO.ImageUri.Uri = "Copy"
        Me.PR_PRODUCT_GROUP_INFO.Name = "PR_PRODUCT_GROUP_INFO"
        '
        'PR_PRODUCTION_STOCK_INFO
        '
        Me.PR_PRODUCTION_STOCK_INFO.Caption = "Production Stockinfo"
        Me.PR_PRODUCTION_STOCK_INFO.Glyph = CType(resources.GetObject("PR_PRODUCTION_STOCK_INFO.Glyph"), System.Drawing.Image)
        Me.PR_PRODUCTION_STOCK_INFO.Id = 66
        Me.PR_PRODUCTION_STOCK_INFO.Name = "PR_PRODUCTION_STOCK_INFO"
        '
        'PR_PHYSICAL_STOCKINFO
        '
        Me.PR_PHYSICAL_STOCKINFO.Caption = "Physical Stockinfo"
        Me.PR_PHYSICAL_STOCKINFO.Glyph = CType(resources.GetObject("PR_PHYSICAL_STOCKINFO.Glyph"), System.Drawing.Image)
        Me.PR_PHYSICAL_STOCKINFO.Id = 67
        Me.PR_PHYSICAL_STOCKINFO.Name = "PR_PHYSICAL_STOCKINFO"
        '
        'PR_INTERNAL_TRANSFERINFO
        '
        Me.PR_INTERNAL_TRANSFERINFO.Caption = "Internal Transferinfo"
        Me.PR_INTERNAL_TRANSFERINFO.Glyph = CType(resources.GetObject("PR_INTERNAL_TRANSFERINFO.Glyph"), System.Drawing.Image)
        Me.PR_INTERNAL_TRANSFERINFO.Id = 68
        Me.PR_INTERNAL_TRANSFERINFO.Name = "PR_INTERNAL_TRANSFERINFO"
        '
        'SI_CLAIM_SALES
        '
        Me.SI_CLAIM_SALES.Caption = "Claim Sales"
        Me.SI_CLAIM_SALES.Glyph = CType(resources.GetObject("SI_CLAIM_SALES.Glyph"), System.Drawing.Image)
        Me.SI_CLAIM_SALES.Id = 69
        Me.SI_CLAIM_SALES.Name = "SI_CLAIM_SALES"
        '
        'PR_STOCK_LOCATION
        '
        Me.PR_STOCK_LOCATION.Caption = "Stock Location"
        Me.PR_STOCK_LOCATION.Glyph = CType(resources.GetObject("PR_STOCK_LOCATION.Glyph"), System.Drawing.Image)
        Me.PR_STOCK_LOCATION.Id = 70
        Me.PR_STOCK_LOCATION.Name = "PR_STOCK_LOCATION"
        '
        'BarButtonItem10
        '
        Me.BarButtonItem10.Caption = "BarButtonItem10"
        Me.BarButtonItem10.Id = 71
        Me.BarButtonItem10.Name = "BarButtonItem10"
        '
        'AC_CREDITORSUMMARY
        '
        Me.AC_CREDITORSUMMARY.Caption = "Creditor Summary"
        Me.AC_CREDITORSUMMARY.Glyph = CType(resources.GetObject("AC_CREDITORSUMMARY.Glyph"), System.Drawing.Image)
        Me.AC_CREDITORSUMMARY.Id = 72
        Me.AC_CREDITORSUMMARY.Name = "AC_CREDITORSUMMARY"
        '
        'AC_OTHERINCEXPSUMMARY
        '
        Me.AC_OTHERINCEXPSUMMARY.Caption = "Other Inc/Exp Summary"
        Me.AC_OTHERINCEXPSUMMARY.Glyph = CType(resources.GetObject("AC_OTHERINCEXPSUMMARY.Glyph"), System.Drawing.Image)
        Me.AC_OTHERINCEXPSUMMARY.Id = 73
        Me.AC_OTHERINCEXPSUMMARY.Name = "AC_OTHERINCEXPSUMMARY"
        '
        'BarButtonItem11
        '
        Me.BarButtonItem11.Caption = "BarButtonItem11"
        Me.BarButtonItem11.Id = 74
        Me.BarButtonItem11.Name = "BarButtonItem11"
        '
        'AC_DEBTORSUMMARY
        '
        Me.AC_DEBTORSUMMARY.Caption = "Debtor Summary"
        Me.AC_DEBTORSUMMARY.Glyph = CType(resources.GetObject("AC_DEBTORSUMMARY.Glyph"), System.Drawing.Image)
        Me.AC_DEBTORSUMMARY.Id = 75
        Me.AC_DEBTORSUMMARY.Name = "AC_DEBTORSUMMARY"
        '
        'AC_TRANSANCTION_SUMMARY
        '
        Me.AC_TRANSANCTION_SUMMARY.Caption = "Transanction Summary"
        Me.AC_TRANSANCTION_SUMMARY.Glyph = CType(resources.GetObject("AC_TRANSANCTION_SUMMARY.Glyph"), System.Drawing.Image)
        Me.AC_TRANSANCTION_SUMMARY.Id = 76
        Me.AC_TRANSANCTION_SUMMARY.Name = "AC_TRANSANCTION_SUMMARY"
        '
        'AC_STAFF
        '
        Me.AC_STAFF.Caption = "Staff"
        Me.AC_STAFF.Glyph = CType(resources.GetObject("AC_STAFF.Glyph"), System.Drawing.Image)
        Me.AC_STAFF.Id = 77
        Me.AC_STAFF.Name = "AC_STAFF"
        Me.AC_STAFF.RibbonStyle = CType((DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText Or DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithoutText), DevExpress.XtraBars.Ribbon.RibbonItemStyles)
        '
        'PL_ATTENDANCE
        '
        Me.PL_ATTENDANCE.Caption = "Attendance"
        Me.PL_ATTENDANCE.Glyph = CType(resources.GetObject("PL_ATTENDANCE.Glyph"), System.Drawing.Image)
        Me.PL_ATTENDANCE.Id = 78
        Me.PL_ATTENDANCE.Name = "PL_ATTENDANCE"
        Me.PL_ATTENDANCE.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'PL_SALARY_INCREMENT
        '
        Me.PL_SALARY_INCREMENT.Caption = "Salary Increment"
        Me.PL_SALARY_INCREMENT.Glyph = CType(resources.GetObject("PL_SALARY_INCREMENT.Glyph"), System.Drawing.Image)
        Me.PL_SALARY_INCREMENT.Id = 79
        Me.PL_SALARY_INCREMENT.Name = "PL_SALARY_INCREMENT"
        Me.PL_SALARY_INCREMENT.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'PL_SALARY_PAYMENT
        '
        Me.PL_SALARY_PAYMENT.Caption = "Salary Payment"
        Me.PL_SALARY_PAYMENT.Glyph = CType(resources.GetObject("PL_SALARY_PAYMENT.Glyph"), System.Drawing.Image)
        Me.PL_SALARY_PAYMENT.Id = 80
        Me.PL_SALARY_PAYMENT.Name = "PL_SALARY_PAYMENT"
        Me.PL_SALARY_PAYMENT.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'PL_SALARY_DETAILS
        '
        Me.PL_SALARY_DETAILS.Caption = "Salary Details"
        Me.PL_SALARY_DETAILS.Glyph = CType(resources.GetObject("PL_SALARY_DETAILS.Glyph"), System.Drawing.Image)
        Me.PL_SALARY_DETAILS.Id = 81
        Me.PL_SALARY_DETAILS.Name = "PL_SALARY_DETAILS"
        '
        'PL_SALARY_CREDIT_INFO
        '
        Me.PL_SALARY_CREDIT_INFO.Caption = "Salary Credit info"
        Me.PL_SALARY_CREDIT_INFO.Glyph = CType(resources.GetObject("PL_SALARY_CREDIT_INFO.Glyph"), System.Drawing.Image)
        Me.PL_SALARY_CREDIT_INFO.Id = 82
        Me.PL_SALARY_CREDIT_INFO.Name = "PL_SALARY_CREDIT_INFO"
        '
        'PL_SALESMAN_SUMMARY
        '
        Me.PL_SALESMAN_SUMMARY.Caption = "Salesman Summary"
        Me.PL_SALESMAN_SUMMARY.Glyph = CType(resources.GetObject("PL_SALESMAN_SUMMARY.Glyph"), System.Drawing.Image)
        Me.PL_SALESMAN_SUMMARY.Id = 83
        Me.PL_SALESMAN_SUMMARY.Name = "PL_SALESMAN_SUMMARY"
        '
        'PL_ATTENDANCE_INFO
        '
        Me.PL_ATTENDANCE_INFO.Caption = "Attendance info"
        Me.PL_ATTENDANCE_INFO.Glyph = CType(resources.GetObject("PL_ATTENDANCE_INFO.Glyph"), System.Drawing.Image)
        Me.PL_ATTENDANCE_INFO.Id = 84
        Me.PL_ATTENDANCE_INFO.Name = "PL_ATTENDANCE_INFO"
        '
        'PR_BATCH_STOCKSUMMARY
        '
        Me.PR_BATCH_STOCKSUMMARY.Caption = "Batch Stocksummary"
        Me.PR_BATCH_STOCKSUMMARY.Glyph = CType(resources.GetObject("PR_BATCH_STOCKSUMMARY.Glyph"), System.Drawing.Image)
        Me.PR_BATCH_STOCKSUMMARY.Id = 86
        Me.PR_BATCH_STOCKSUMMARY.Name = "PR_BATCH_STOCKSUMMARY"
        '
        'PR_PRICELIST_INFORMATION
        '
        Me.PR_PRICELIST_INFORMATION.Caption = "Pricelist Info"
        Me.PR_PRICELIST_INFORMATION.Glyph = CType(resources.GetObject("PR_PRICELIST_INFORMATION.Glyph"), System.Drawing.Image)
        Me.PR_PRICELIST_INFORMATION.Id = 87
        Me.PR_PRICELIST_INFORMATION.Name = "PR_PRICELIST_INFORMATION"
        '
        'BarButtonItem13
        '
        Me.BarButtonItem13.Caption = "BarButtonItem13"
        Me.BarButtonItem13.Id = 88
        Me.BarButtonItem13.Name = "BarButtonItem13"
        '
        'SI_SALESPERFORMA_INVOICE
        '
        Me.SI_SALESPERFORMA_INVOICE.Caption = "Sales Performa"
        Me.SI_SALESPERFORMA_INVOICE.Glyph = CType(resources.GetObject("SI_SALESPERFORMA_INVOICE.Glyph"), System.Drawing.Image)
        Me.SI_SALESPERFORMA_INVOICE.Id = 89
        Me.SI_SALESPERFORMA_INVOICE.Name = "SI_SALESPERFORMA_INVOICE"
        Me.SI_SALESPERFORMA_INVOICE.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'SI_SALES_PERFORMA_SUMMARY
        '
        Me.SI_SALES_PERFORMA_SUMMARY.Caption = "Sales Performa Summary"
        Me.SI_SALES_PERFORMA_SUMMARY.Glyph = CType(resources.GetObject("SI_SALES_PERFORMA_SUMMARY.Glyph"), System.Drawing.Image)
        Me.SI_SALES_PERFORMA_SUMMARY.Id = 90
        Me.SI_SALES_PERFORMA_SUMMARY.Name = "SI_SALES_PERFORMA_SUMMARY"
        '
        'SI_TAX_E_INVOICE
        '
        Me.SI_TAX_E_INVOICE.Caption = "Tax E_Invoice"
        Me.SI_TAX_E_INVOICE.Glyph = CType(resources.GetObject("SI_TAX_E_INVOICE.Glyph"), System.Drawing.Image)
        Me.SI_TAX_E_INVOICE.Id = 91
        Me.SI_TAX_E_INVOICE.Name = "SI_TAX_E_INVOICE"
        Me.SI_TAX_E_INVOICE.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'SI_SALESPERFORMARETURN_INVOICE
        '
        Me.SI_SALESPERFORMARETURN_INVOICE.Caption = "Sales PerformaReturn"
        Me.SI_SALESPERFORMARETURN_INVOICE.Glyph = CType(resources.GetObject("SI_SALESPERFORMARETURN_INVOICE.Glyph"), System.Drawing.Image)
        Me.SI_SALESPERFORMARETURN_INVOICE.Id = 92
        Me.SI_SALESPERFORMARETURN_INVOICE.Name = "SI_SALESPERFORMARETURN_INVOICE"
        Me.SI_SALESPERFORMARETURN_INVOICE.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'AC_CHEQUE_BOOK
        '
        Me.AC_CHEQUE_BOOK.Caption = "Cheque Book"
        Me.AC_CHEQUE_BOOK.Glyph = CType(resources.GetObject("AC_CHEQUE_BOOK.Glyph"), System.Drawing.Image)
        Me.AC_CHEQUE_BOOK.Id = 93
        Me.AC_CHEQUE_BOOK.Name = "AC_CHEQUE_BOOK"
        '
        'AC_ACCOUNT_AGE_BOOK
        '
        Me.AC_ACCOUNT_AGE_BOOK.Caption = "Ac Age Bal Book"
        Me.AC_ACCOUNT_AGE_BOOK.Glyph = CType(resources.GetObject("AC_ACCOUNT_AGE_BOOK.Glyph"), System.Drawing.Image)
        Me.AC_ACCOUNT_AGE_BOOK.Id = 94
        Me.AC_ACCOUNT_AGE_BOOK.Name = "AC_ACCOUNT_AGE_BOOK"
        '
        'PR_ECOMMERCE_ITEMS
        '
        Me.PR_ECOMMERCE_ITEMS.Caption = "E Commerce Items"
        Me.PR_ECOMMERCE_ITEMS.Glyph = CType(resources.GetObject("PR_ECOMMERCE_ITEMS.Glyph"), System.Drawing.Image)
        Me.PR_ECOMMERCE_ITEMS.Id = 95
        Me.PR_ECOMMERCE_ITEMS.Name = "PR_ECOMMERCE_ITEMS"
        Me.PR_ECOMMERCE_ITEMS.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'AC_DEBTORS_BILL_BALANCE
        '
        Me.AC_DEBTORS_BILL_BALANCE.Caption = "Debtors Age Bal Book"
        Me.AC_DEBTORS_BILL_BALANCE.Glyph = CType(resources.GetObject("AC_DEBTORS_BILL_BALANCE.Glyph"), System.Drawing.Image)
        Me.AC_DEBTORS_BILL_BALANCE.Id = 96
        Me.AC_DEBTORS_BILL_BALANCE.Name = "AC_DEBTORS_BILL_BALANCE"
        '
        'AC_CREDITORS_BILL_BALANCE
        '
        Me.AC_CREDITORS_BILL_BALANCE.Caption = "Creditors Age Bal Book"
        Me.AC_CREDITORS_BILL_BALANCE.Glyph = CType(resources.GetObject("AC_CREDITORS_BILL_BALANCE.Glyph"), System.Drawing.Image)
        Me.AC_CREDITORS_BILL_BALANCE.Id = 97
        Me.AC_CREDITORS_BILL_BALANCE.Name = "AC_CREDITORS_BILL_BALANCE"
        '
        'SI_TAX_MANUAL_JSON
        '
        Me.SI_TAX_MANUAL_JSON.ActAsDropDown = True
        Me.SI_TAX_MANUAL_JSON.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.SI_TAX_MANUAL_JSON.Caption = "Tax Manual Json"
        Me.SI_TAX_MANUAL_JSON.DropDownControl = Me.appTaxManualJson
        Me.SI_TAX_MANUAL_JSON.Glyph = CType(resources.GetObject("SI_TAX_MANUAL_JSON.Glyph"), System.Drawing.Image)
        Me.SI_TAX_MANUAL_JSON.Id = 98
        Me.SI_TAX_MANUAL_JSON.Name = "SI_TAX_MANUAL_JSON"
        Me.SI_TAX_MANUAL_JSON.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'appTaxManualJson
        '
        Me.appTaxManualJson.ItemLinks.Add(Me.SI_TAX_MANUAL_EINVOICE_JSON)
        Me.appTaxManualJson.ItemLinks.Add(Me.SI_TAX_MANUAL_EWAY_JSON)
        Me.appTaxManualJson.Name = "appTaxManualJson"
        Me.appTaxManualJson.Ribbon = Me.ribbonControl
        '
        'SI_TAX_MANUAL_EINVOICE_JSON
        '
        Me.SI_TAX_MANUAL_EINVOICE_JSON.Caption = "Json E-Invoice"
        Me.SI_TAX_MANUAL_EINVOICE_JSON.Glyph = CType(resources.GetObject("SI_TAX_MANUAL_EINVOICE_JSON.Glyph"), System.Drawing.Image)
        Me.SI_TAX_MANUAL_EINVOICE_JSON.Id = 129
        Me.SI_TAX_MANUAL_EINVOICE_JSON.Name = "SI_TAX_MANUAL_EINVOICE_JSON"
        Me.SI_TAX_MANUAL_EINVOICE_JSON.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'SI_TAX_MANUAL_EWAY_JSON
        '
        Me.SI_TAX_MANUAL_EWAY_JSON.Caption = "Json E-Way"
        Me.SI_TAX_MANUAL_EWAY_JSON.Glyph = CType(resources.GetObject("SI_TAX_MANUAL_EWAY_JSON.Glyph"), System.Drawing.Image)
        Me.SI_TAX_MANUAL_EWAY_JSON.Id = 141
        Me.SI_TAX_MANUAL_EWAY_JSON.Name = "SI_TAX_MANUAL_EWAY_JSON"
        Me.SI_TAX_MANUAL_EWAY_JSON.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'PR_ECOMMERCEMEMBERS
        '
        Me.PR_ECOMMERCEMEMBERS.Caption = "E Commerce Members"
        Me.PR_ECOMMERCEMEMBERS.Glyph = CType(resources.GetObject("PR_ECOMMERCEMEMBERS.Glyph"), System.Drawing.Image)
        Me.PR_ECOMMERCEMEMBERS.Id = 99
        Me.PR_ECOMMERCEMEMBERS.Name = "PR_ECOMMERCEMEMBERS"
        Me.PR_ECOMMERCEMEMBERS.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'SI_DAY_CASH_CLEAR
        '
        Me.SI_DAY_CASH_CLEAR.Caption = "Day Cash Clear"
        Me.SI_DAY_CASH_CLEAR.Glyph = CType(resources.GetObject("SI_DAY_CASH_CLEAR.Glyph"), System.Drawing.Image)
        Me.SI_DAY_CASH_CLEAR.Id = 100
        Me.SI_DAY_CASH_CLEAR.Name = "SI_DAY_CASH_CLEAR"
        Me.SI_DAY_CASH_CLEAR.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'SI_SALES_POINTS_SUMMARY
        '
        Me.SI_SALES_POINTS_SUMMARY.Caption = "Points Summary"
        Me.SI_SALES_POINTS_SUMMARY.Glyph = CType(resources.GetObject("SI_SALES_POINTS_SUMMARY.Glyph"), System.Drawing.Image)
        Me.SI_SALES_POINTS_SUMMARY.Id = 102
        Me.SI_SALES_POINTS_SUMMARY.Name = "SI_SALES_POINTS_SUMMARY"
        '
        'SI_POINTSINCENTIVES
        '
        Me.SI_POINTSINCENTIVES.Caption = "Points Incentives"
        Me.SI_POINTSINCENTIVES.Glyph = CType(resources.GetObject("SI_POINTSINCENTIVES.Glyph"), System.Drawing.Image)
        Me.SI_POINTSINCENTIVES.Id = 103
        Me.SI_POINTSINCENTIVES.Name = "SI_POINTSINCENTIVES"
        '
        'Tempsales
        '
        Me.Tempsales.Caption = "Tempsales"
        Me.Tempsales.Id = 105
        Me.Tempsales.Name = "Tempsales"
        '
        'AC_PURCHASERETURN_PERFORMA
        '
        Me.AC_PURCHASERETURN_PERFORMA.Caption = "Purchasereturn Performa"
        Me.AC_PURCHASERETURN_PERFORMA.Glyph = CType(resources.GetObject("AC_PURCHASERETURN_PERFORMA.Glyph"), System.Drawing.Image)
        Me.AC_PURCHASERETURN_PERFORMA.Id = 106
        Me.AC_PURCHASERETURN_PERFORMA.Name = "AC_PURCHASERETURN_PERFORMA"
        Me.AC_PURCHASERETURN_PERFORMA.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'SI_SALESRETURN_PERFORMA_SUMMARY
        '
        Me.SI_SALESRETURN_PERFORMA_SUMMARY.Caption = "Salesreturn Performa Summary"
        Me.SI_SALESRETURN_PERFORMA_SUMMARY.Glyph = CType(resources.GetObject("SI_SALESRETURN_PERFORMA_SUMMARY.Glyph"), System.Drawing.Image)
        Me.SI_SALESRETURN_PERFORMA_SUMMARY.Id = 107
        Me.SI_SALESRETURN_PERFORMA_SUMMARY.Name = "SI_SALESRETURN_PERFORMA_SUMMARY"
        '
        'PI_PURCHASEPERFORMA_BILL_SUMMARY
        '
        Me.PI_PURCHASEPERFORMA_BILL_SUMMARY.Caption = "Purchaseperforma_Summary"
        Me.PI_PURCHASEPERFORMA_BILL_SUMMARY.Glyph = CType(resources.GetObject("PI_PURCHASEPERFORMA_BILL_SUMMARY.Glyph"), System.Drawing.Image)
        Me.PI_PURCHASEPERFORMA_BILL_SUMMARY.Id = 110
        Me.PI_PURCHASEPERFORMA_BILL_SUMMARY.Name = "PI_PURCHASEPERFORMA_BILL_SUMMARY"
        '
        'PI_PURCHASEPERFORMA_BILL_DETAILED
        '
        Me.PI_PURCHASEPERFORMA_BILL_DETAILED.Caption = "Purchaseperforma Detailed"
        Me.PI_PURCHASEPERFORMA_BILL_DETAILED.Glyph = CType(resources.GetObject("PI_PURCHASEPERFORMA_BILL_DETAILED.Glyph"), System.Drawing.Image)
        Me.PI_PURCHASEPERFORMA_BILL_DETAILED.Id = 111
        Me.PI_PURCHASEPERFORMA_BILL_DETAILED.Name = "PI_PURCHASEPERFORMA_BILL_DETAILED"
        '
        'PI_PURCHASERETURNPERFORMA_BILL_SUMMARY
        '
        Me.PI_PURCHASERETURNPERFORMA_BILL_SUMMARY.Caption = "Purchasereturnperforma_Summary"
        Me.PI_PURCHASERETURNPERFORMA_BILL_SUMMARY.Glyph = CType(resources.GetObject("PI_PURCHASERETURNPERFORMA_BILL_SUMMARY.Glyph"), System.Drawing.Image)
        Me.PI_PURCHASERETURNPERFORMA_BILL_SUMMARY.Id = 112
        Me.PI_PURCHASERETURNPERFORMA_BILL_SUMMARY.Name = "PI_PURCHASERETURNPERFORMA_BILL_SUMMARY"
        '
        'PI_PURCHASERETURNPERFORMA_BILL_DETAILED
        '
        Me.PI_PURCHASERETURNPERFORMA_BILL_DETAILED.Caption = "Purchasereturnperforma Detailed"
        Me.PI_PURCHASERETURNPERFORMA_BILL_DETAILED.Glyph = CType(resources.GetObject("PI_PURCHASERETURNPERFORMA_BILL_DETAILED.Glyph"), System.Drawing.Image)
        Me.PI_PURCHASERETURNPERFORMA_BILL_DETAILED.Id = 113
        Me.PI_PURCHASERETURNPERFORMA_BILL_DETAILED.Name = "PI_PURCHASERETURNPERFORMA_BILL_DETAILED"
        '
        'BarSubItem1
        '
        Me.BarSubItem1.Caption = "BarSubItem1"
        Me.BarSubItem1.Id = 115
        Me.BarSubItem1.Name = "BarSubItem1"
        '
        'BTN
        '
        Me.BTN.Caption = "BarButtonItem15"
        Me.BTN.Id = 116
        Me.BTN.Name = "BTN"
        '
        'PR_PRODUCT_CATEGORYINFO
        '
        Me.PR_PRODUCT_CATEGORYINFO.Caption = "Category Info"
        Me.PR_PRODUCT_CATEGORYINFO.Glyph = CType(resources.GetObject("PR_PRODUCT_CATEGORYINFO.Glyph"), System.Drawing.Image)
        Me.PR_PRODUCT_CATEGORYINFO.Id = 118
        Me.PR_PRODUCT_CATEGORYINFO.Name = "PR_PRODUCT_CATEGORYINFO"
        '
        'PR_PRODUCT_GROUPINFO
        '
        Me.PR_PRODUCT_GROUPINFO.Caption = "Group Wise Info"
        Me.PR_PRODUCT_GROUPINFO.Id = 119
        Me.PR_PRODUCT_GROUPINFO.Name = "PR_PRODUCT_GROUPINFO"
        '
        'BarButtonItem15
        '
        Me.BarButtonItem15.Caption = "BarButtonItem15"
        Me.BarButtonItem15.Id = 120
        Me.BarButtonItem15.Name = "BarButtonItem15"
        '
        'BarButtonItem17
        '
        Me.BarButtonItem17.Caption = "PR_"
        Me.BarButtonItem17.Id = 121
        Me.BarButtonItem17.Name = "BarButtonItem17"
        '
        'AC_DAYBAYBOOK_ENTRY
        '
        Me.AC_DAYBAYBOOK_ENTRY.Caption = "Day Book Entry"
        Me.AC_DAYBAYBOOK_ENTRY.Glyph = CType(resources.GetObject("AC_DAYBAYBOOK_ENTRY.Glyph"), System.Drawing.Image)
        Me.AC_DAYBAYBOOK_ENTRY.Id = 142
        Me.AC_DAYBAYBOOK_ENTRY.Name = "AC_DAYBAYBOOK_ENTRY"
        '
        'AC_DAYBOOK_REPORT
        '
        Me.AC_DAYBOOK_REPORT.ActAsDropDown = True
        Me.AC_DAYBOOK_REPORT.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.AC_DAYBOOK_REPORT.Caption = "Books Report"
        Me.AC_DAYBOOK_REPORT.DropDownControl = Me.appDaybook
        Me.AC_DAYBOOK_REPORT.Glyph = CType(resources.GetObject("AC_DAYBOOK_REPORT.Glyph"), System.Drawing.Image)
        Me.AC_DAYBOOK_REPORT.Id = 143
        Me.AC_DAYBOOK_REPORT.Name = "AC_DAYBOOK_REPORT"
        '
        'appDaybook
        '
        Me.appDaybook.ItemLinks.Add(Me.AC_DAYBOOK_DAYBOOK)
        Me.appDaybook.ItemLinks.Add(Me.AC_DAYBOOKLEDGER)
        Me.appDaybook.ItemLinks.Add(Me.AC_DAYBOOK_ENTRY_SUMMARY)
        Me.appDaybook.Name = "appDaybook"
        Me.appDaybook.Ribbon = Me.ribbonControl
        '
        'AC_DAYBOOK_DAYBOOK
        '
        Me.AC_DAYBOOK_DAYBOOK.Caption = "Day Book"
        Me.AC_DAYBOOK_DAYBOOK.Glyph = CType(resources.GetObject("AC_DAYBOOK_DAYBOOK.Glyph"), System.Drawing.Image)
        Me.AC_DAYBOOK_DAYBOOK.Id = 146
        Me.AC_DAYBOOK_DAYBOOK.Name = "AC_DAYBOOK_DAYBOOK"
        '
        'AC_DAYBOOKLEDGER
        '
        Me.AC_DAYBOOKLEDGER.Caption = "Ledger"
        Me.AC_DAYBOOKLEDGER.Glyph = CType(resources.GetObject("AC_DAYBOOKLEDGER.Glyph"), System.Drawing.Image)
        Me.AC_DAYBOOKLEDGER.Id = 145
        Me.AC_DAYBOOKLEDGER.Name = "AC_DAYBOOKLEDGER"
        '
        'AC_DAYBOOK_ENTRY_SUMMARY
        '
        Me.AC_DAYBOOK_ENTRY_SUMMARY.Caption = "Summary"
        Me.AC_DAYBOOK_ENTRY_SUMMARY.Glyph = CType(resources.GetObject("AC_DAYBOOK_ENTRY_SUMMARY.Glyph"), System.Drawing.Image)
        Me.AC_DAYBOOK_ENTRY_SUMMARY.Id = 147
        Me.AC_DAYBOOK_ENTRY_SUMMARY.Name = "AC_DAYBOOK_ENTRY_SUMMARY"
        '
        'BarSubItem2
        '
        Me.BarSubItem2.Caption = "BarSubItem2"
        Me.BarSubItem2.Id = 144
        Me.BarSubItem2.Name = "BarSubItem2"
        '
        'PR_INDENT_ENTRY
        '
        Me.PR_INDENT_ENTRY.Caption = "Indent" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Entry"
        Me.PR_INDENT_ENTRY.Glyph = CType(resources.GetObject("PR_INDENT_ENTRY.Glyph"), System.Drawing.Image)
        Me.PR_INDENT_ENTRY.Id = 148
        Me.PR_INDENT_ENTRY.Name = "PR_INDENT_ENTRY"
        Me.PR_INDENT_ENTRY.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'FO_FRONTOFFICE
        '
        Me.FO_FRONTOFFICE.Caption = "Front Office"
        Me.FO_FRONTOFFICE.Glyph = CType(resources.GetObject("FO_FRONTOFFICE.Glyph"), System.Drawing.Image)
        Me.FO_FRONTOFFICE.Id = 149
        Me.FO_FRONTOFFICE.Name = "FO_FRONTOFFICE"
        Me.FO_FRONTOFFICE.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'FO_ROOMSMASTER
        '
        Me.FO_ROOMSMASTER.Caption = "Rooms Master"
        Me.FO_ROOMSMASTER.Glyph = CType(resources.GetObject("FO_ROOMSMASTER.Glyph"), System.Drawing.Image)
        Me.FO_ROOMSMASTER.Id = 150
        Me.FO_ROOMSMASTER.Name = "FO_ROOMSMASTER"
        Me.FO_ROOMSMASTER.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'FO_CHECKOUTSUMMARY
        '
        Me.FO_CHECKOUTSUMMARY.Caption = "Checkout Summary"
        Me.FO_CHECKOUTSUMMARY.Glyph = CType(resources.GetObject("FO_CHECKOUTSUMMARY.Glyph"), System.Drawing.Image)
        Me.FO_CHECKOUTSUMMARY.Id = 151
        Me.FO_CHECKOUTSUMMARY.Name = "FO_CHECKOUTSUMMARY"
        '
        'BarButtonItem18
        '
        Me.BarButtonItem18.Caption = "GST Summary"
        Me.BarButtonItem18.Glyph = CType(resources.GetObject("BarButtonItem18.Glyph"), System.Drawing.Image)
        Me.BarButtonItem18.Id = 152
        Me.BarButtonItem18.Name = "BarButtonItem18"
        '
        'FO_ROOMSUMMARY
        '
        Me.FO_ROOMSUMMARY.Caption = "Room Summary"
        Me.FO_ROOMSUMMARY.Glyph = CType(resources.GetObject("FO_ROOMSUMMARY.Glyph"), System.Drawing.Image)
        Me.FO_ROOMSUMMARY.Id = 153
        Me.FO_ROOMSUMMARY.Name = "FO_ROOMSUMMARY"
        '
        'RT_KOT
        '
        Me.RT_KOT.Caption = "KOT Invoice"
        Me.RT_KOT.Glyph = CType(resources.GetObject("RT_KOT.Glyph"), System.Drawing.Image)
        Me.RT_KOT.Id = 154
        Me.RT_KOT.Name = "RT_KOT"
        Me.RT_KOT.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'FO_FOSettlement
        '
        Me.FO_FOSettlement.Caption = "FO " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Settlement"
        Me.FO_FOSettlement.Glyph = CType(resources.GetObject("FO_FOSettlement.Glyph"), System.Drawing.Image)
        Me.FO_FOSettlement.Id = 155
        Me.FO_FOSettlement.Name = "FO_FOSettlement"
        Me.FO_FOSettlement.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'RT_TABLE
        '
        Me.RT_TABLE.Caption = "Table Master"
        Me.RT_TABLE.Glyph = CType(resources.GetObject("RT_TABLE.Glyph"), System.Drawing.Image)
        Me.RT_TABLE.Id = 156
        Me.RT_TABLE.Name = "RT_TABLE"
        Me.RT_TABLE.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'RT_KOT_PRODUCT
        '
        Me.RT_KOT_PRODUCT.Caption = "KOT Product"
        Me.RT_KOT_PRODUCT.Glyph = CType(resources.GetObject("RT_KOT_PRODUCT.Glyph"), System.Drawing.Image)
        Me.RT_KOT_PRODUCT.Id = 157
        Me.RT_KOT_PRODUCT.Name = "RT_KOT_PRODUCT"
        Me.RT_KOT_PRODUCT.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'QI_PRODUCT_MASTER
        '
        Me.QI_PRODUCT_MASTER.Caption = "Product" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Master"
        Me.QI_PRODUCT_MASTER.Glyph = CType(resources.GetObject("QI_PRODUCT_MASTER.Glyph"), System.Drawing.Image)
        Me.QI_PRODUCT_MASTER.Id = 158
        Me.QI_PRODUCT_MASTER.Name = "QI_PRODUCT_MASTER"
        Me.QI_PRODUCT_MASTER.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'QI_STOCK_STATEMENT
        '
        Me.QI_STOCK_STATEMENT.Caption = "Stock Statement"
        Me.QI_STOCK_STATEMENT.Glyph = CType(resources.GetObject("QI_STOCK_STATEMENT.Glyph"), System.Drawing.Image)
        Me.QI_STOCK_STATEMENT.Id = 159
        Me.QI_STOCK_STATEMENT.Name = "QI_STOCK_STATEMENT"
        Me.QI_STOCK_STATEMENT.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'BarButtonItem19
        '
        Me.BarButtonItem19.Caption = "BarButtonItem19"
        Me.BarButtonItem19.Id = 160
        Me.BarButtonItem19.Name = "BarButtonItem19"
        '
        'ribbonImageCollectionLarge
        '
        Me.ribbonImageCollectionLarge.ImageSize = New System.Drawing.Size(32, 32)
        Me.ribbonImageCollectionLarge.ImageStream = CType(resources.GetObject("ribbonImageCollectionLarge.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ribbonImageCollectionLarge.Images.SetKeyName(0, "Ribbon_New_32x32.png")
        Me.ribbonImageCollectionLarge.Images.SetKeyName(1, "Ribbon_Open_32x32.png")
        Me.ribbonImageCollectionLarge.Images.SetKeyName(2, "Ribbon_Close_32x32.png")
        Me.ribbonImageCollectionLarge.Images.SetKeyName(3, "Ribbon_Find_32x32.png")
        Me.ribbonImageCollectionLarge.Images.SetKeyName(4, "Ribbon_Save_32x32.png")
        Me.ribbonImageCollectionLarge.Images.SetKeyName(5, "Ribbon_SaveAs_32x32.png")
        Me.ribbonImageCollectionLarge.Images.SetKeyName(6, "Ribbon_Exit_32x32.png")
        Me.ribbonImageCollectionLarge.Images.SetKeyName(7, "Ribbon_Content_32x32.png")
        Me.ribbonImageCollectionLarge.Images.SetKeyName(8, "Ribbon_Info_32x32.png")
        '
        'RBN_PRODUCT
        '
        Me.RBN_PRODUCT.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RPG_PRODUCT, Me.RPG_STOCKINFO, Me.RPG_STOCK_MOVEMENT, Me.RPG_ECOMMERCE_ITEMS})
        Me.RBN_PRODUCT.Name = "RBN_PRODUCT"
        Me.RBN_PRODUCT.Text = "Product"
        '
        'RPG_PRODUCT
        '
        Me.RPG_PRODUCT.ItemLinks.Add(Me.PR_PRODUCT_MASTER)
        Me.RPG_PRODUCT.ItemLinks.Add(Me.PR_OPENING_STOCK_VALUE)
        Me.RPG_PRODUCT.ItemLinks.Add(Me.PR_OPENING_STOCK)
        Me.RPG_PRODUCT.ItemLinks.Add(Me.PR_Production)
        Me.RPG_PRODUCT.ItemLinks.Add(Me.PR_INTERNALTRANSFER)
        Me.RPG_PRODUCT.ItemLinks.Add(Me.PR_PHYSICAL_STOCK)
        Me.RPG_PRODUCT.ItemLinks.Add(Me.PR_INDENT_ENTRY)
        Me.RPG_PRODUCT.Name = "RPG_PRODUCT"
        Me.RPG_PRODUCT.Text = "Product"
        '
        'RPG_STOCKINFO
        '
        Me.RPG_STOCKINFO.ItemLinks.Add(Me.PR_STOCK_LEDGER)
        Me.RPG_STOCKINFO.ItemLinks.Add(Me.PR_STOCK_SUMMARY)
        Me.RPG_STOCKINFO.ItemLinks.Add(Me.PR_STOCKVALUE_SALES)
        Me.RPG_STOCKINFO.ItemLinks.Add(Me.PR_STOCKVALUE_PURCHASE)
        Me.RPG_STOCKINFO.ItemLinks.Add(Me.PR_PRODUCT_AGE_SALES)
        Me.RPG_STOCKINFO.ItemLinks.Add(Me.PR_PRODUCT_INFO)
        Me.RPG_STOCKINFO.ItemLinks.Add(Me.PR_BATCH_STOCKSUMMARY)
        Me.RPG_STOCKINFO.ItemLinks.Add(Me.PR_PRICELIST_INFORMATION)
        Me.RPG_STOCKINFO.Name = "RPG_STOCKINFO"
        Me.RPG_STOCKINFO.Text = "Stock Info"
        '
        'RPG_STOCK_MOVEMENT
        '
        Me.RPG_STOCK_MOVEMENT.ItemLinks.Add(Me.PR_OPENING_STOCK_DETAILED)
        Me.RPG_STOCK_MOVEMENT.ItemLinks.Add(Me.PR_OPENING_STOCK_SUMMARY)
        Me.RPG_STOCK_MOVEMENT.ItemLinks.Add(Me.PR_PRODUCTION_STOCK_INFO)
        Me.RPG_STOCK_MOVEMENT.ItemLinks.Add(Me.PR_PHYSICAL_STOCKINFO)
        Me.RPG_STOCK_MOVEMENT.ItemLinks.Add(Me.PR_INTERNAL_TRANSFERINFO)
        Me.RPG_STOCK_MOVEMENT.Name = "RPG_STOCK_MOVEMENT"
        Me.RPG_STOCK_MOVEMENT.Text = "Stock Movement"
        '
        'RPG_ECOMMERCE_ITEMS
        '
        Me.RPG_ECOMMERCE_ITEMS.ItemLinks.Add(Me.PR_ECOMMERCE_ITEMS)
        Me.RPG_ECOMMERCE_ITEMS.ItemLinks.Add(Me.PR_ECOMMERCEMEMBERS)
        Me.RPG_ECOMMERCE_ITEMS.Name = "RPG_ECOMMERCE_ITEMS"
        Me.RPG_ECOMMERCE_ITEMS.Tag = "M1_4"
        Me.RPG_ECOMMERCE_ITEMS.Text = "E-Commerces Product"
        '
        'RBN_ACCOUNT
        '
        Me.RBN_ACCOUNT.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RPG_ACCOUNT, Me.RPG_ACCOUNTS_ENTRY, Me.RPG_ACCOUNT_ENTRY_INFO, Me.RPG_ACCOUNT_LEDGER, Me.RPG_ACCOUNT_BOOKS, Me.RPG_ACCOUNT_SUMMARY, Me.RPG_FINALACCOUNT, Me.RPG_ACCOUNTS_DETAILS, Me.RPG_SELF_ACCOUNT_BOOK})
        Me.RBN_ACCOUNT.Name = "RBN_ACCOUNT"
        Me.RBN_ACCOUNT.Text = "Account"
        '
        'RPG_ACCOUNT
        '
        Me.RPG_ACCOUNT.ItemLinks.Add(Me.AC_CUSTOMER)
        Me.RPG_ACCOUNT.ItemLinks.Add(Me.AC_SUPPLIER)
        Me.RPG_ACCOUNT.ItemLinks.Add(Me.AC_STAFF)
        Me.RPG_ACCOUNT.ItemLinks.Add(Me.AC_GENERALACCOUNT)
        Me.RPG_ACCOUNT.ItemLinks.Add(Me.AC_OPENING_BALANCE)
        Me.RPG_ACCOUNT.Name = "RPG_ACCOUNT"
        Me.RPG_ACCOUNT.Text = "Account"
        '
        'RPG_ACCOUNTS_ENTRY
        '
        Me.RPG_ACCOUNTS_ENTRY.ItemLinks.Add(Me.AC_ACCOUNTSENTRY)
        Me.RPG_ACCOUNTS_ENTRY.Name = "RPG_ACCOUNTS_ENTRY"
        Me.RPG_ACCOUNTS_ENTRY.Text = "Accounts_Entry"
        '
        'RPG_ACCOUNT_ENTRY_INFO
        '
        Me.RPG_ACCOUNT_ENTRY_INFO.ItemLinks.Add(Me.AC_ENTRY_SUMMARY)
        Me.RPG_ACCOUNT_ENTRY_INFO.ItemLinks.Add(Me.AC_ENTRY_DETAILED)
        Me.RPG_ACCOUNT_ENTRY_INFO.ItemLinks.Add(Me.AC_TRANSANCTION_SUMMARY)
        Me.RPG_ACCOUNT_ENTRY_INFO.Name = "RPG_ACCOUNT_ENTRY_INFO"
        Me.RPG_ACCOUNT_ENTRY_INFO.Text = "Entry Info"
        '
        'RPG_ACCOUNT_LEDGER
        '
        Me.RPG_ACCOUNT_LEDGER.ItemLinks.Add(Me.AC_ACCOUNTLEDGER)
        Me.RPG_ACCOUNT_LEDGER.ItemLinks.Add(Me.AC_GROUP_LEDGER)
        Me.RPG_ACCOUNT_LEDGER.Name = "RPG_ACCOUNT_LEDGER"
        Me.RPG_ACCOUNT_LEDGER.Text = "Account Ledger"
        '
        'RPG_ACCOUNT_BOOKS
        '
        Me.RPG_ACCOUNT_BOOKS.ItemLinks.Add(Me.AC_DAYBOOK_SUMMARY)
        Me.RPG_ACCOUNT_BOOKS.ItemLinks.Add(Me.AC_CASH_BOOK)
        Me.RPG_ACCOUNT_BOOKS.ItemLinks.Add(Me.AC_BANK_BOOK)
        Me.RPG_ACCOUNT_BOOKS.ItemLinks.Add(Me.AC_DEBTORS_BILL_BALANCE)
        Me.RPG_ACCOUNT_BOOKS.ItemLinks.Add(Me.AC_CREDITORS_BILL_BALANCE)
        Me.RPG_ACCOUNT_BOOKS.ItemLinks.Add(Me.AC_CHEQUE_BOOK)
        Me.RPG_ACCOUNT_BOOKS.Name = "RPG_ACCOUNT_BOOKS"
        Me.RPG_ACCOUNT_BOOKS.Text = "Books"
        '
        'RPG_ACCOUNT_SUMMARY
        '
        Me.RPG_ACCOUNT_SUMMARY.ItemLinks.Add(Me.AC_CREDITORSUMMARY)
        Me.RPG_ACCOUNT_SUMMARY.ItemLinks.Add(Me.AC_DEBTORSUMMARY)
        Me.RPG_ACCOUNT_SUMMARY.ItemLinks.Add(Me.AC_OTHERINCEXPSUMMARY)
        Me.RPG_ACCOUNT_SUMMARY.Name = "RPG_ACCOUNT_SUMMARY"
        Me.RPG_ACCOUNT_SUMMARY.Text = "Account Summary"
        '
        'RPG_FINALACCOUNT
        '
        Me.RPG_FINALACCOUNT.ItemLinks.Add(Me.AC_TRIAL_BALANCE)
        Me.RPG_FINALACCOUNT.ItemLinks.Add(Me.AC_PROFIT_LOSS)
        Me.RPG_FINALACCOUNT.ItemLinks.Add(Me.AC_BALANCE_SHEET)
        Me.RPG_FINALACCOUNT.Name = "RPG_FINALACCOUNT"
        Me.RPG_FINALACCOUNT.Text = "Final Accounts"
        '
        'RPG_ACCOUNTS_DETAILS
        '
        Me.RPG_ACCOUNTS_DETAILS.ItemLinks.Add(Me.AC_ACCOUNT_DETAILS)
        Me.RPG_ACCOUNTS_DETAILS.ItemLinks.Add(Me.AC_GENERAL_ACCOUNTS)
        Me.RPG_ACCOUNTS_DETAILS.Name = "RPG_ACCOUNTS_DETAILS"
        Me.RPG_ACCOUNTS_DETAILS.Text = "Accounts Details"
        '
        'RPG_SELF_ACCOUNT_BOOK
        '
        Me.RPG_SELF_ACCOUNT_BOOK.ItemLinks.Add(Me.AC_DAYBAYBOOK_ENTRY)
        Me.RPG_SELF_ACCOUNT_BOOK.ItemLinks.Add(Me.AC_DAYBOOK_REPORT)
        Me.RPG_SELF_ACCOUNT_BOOK.Name = "RPG_SELF_ACCOUNT_BOOK"
        Me.RPG_SELF_ACCOUNT_BOOK.Text = "Self Acc Book"
        '
        'RBN_PURCHASE
        '
        Me.RBN_PURCHASE.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RPG_PURCHASEINVOICE, Me.RPG_PURCHASE_INFO})
        Me.RBN_PURCHASE.Name = "RBN_PURCHASE"
        Me.RBN_PURCHASE.Text = "Purchase"
        '
        'RPG_PURCHASEINVOICE
        '
        Me.RPG_PURCHASEINVOICE.ItemLinks.Add(Me.PI_PURCHASEINVOICE)
        Me.RPG_PURCHASEINVOICE.ItemLinks.Add(Me.PI_PURCHASERETURNINVOICE)
        Me.RPG_PURCHASEINVOICE.ItemLinks.Add(Me.PI_PURCHASEORDERINVOICE)
        Me.RPG_PURCHASEINVOICE.ItemLinks.Add(Me.PI_PURCHASEPERFORMAINVOICE)
        Me.RPG_PURCHASEINVOICE.ItemLinks.Add(Me.AC_AGENCY_ORDER)
        Me.RPG_PURCHASEINVOICE.ItemLinks.Add(Me.AC_PURCHASERETURN_PERFORMA)
        Me.RPG_PURCHASEINVOICE.Name = "RPG_PURCHASEINVOICE"
        Me.RPG_PURCHASEINVOICE.Text = "Purchase Bill"
        '
        'RPG_PURCHASE_INFO
        '
        Me.RPG_PURCHASE_INFO.ItemLinks.Add(Me.PI_PURCHASE_BILL_SUMMARY)
        Me.RPG_PURCHASE_INFO.ItemLinks.Add(Me.PI_PURCHASE_BILL_DETAILED)
        Me.RPG_PURCHASE_INFO.ItemLinks.Add(Me.PI_PRODUCT_PURCHASE)
        Me.RPG_PURCHASE_INFO.ItemLinks.Add(Me.PI_PURCHASE_RET_BILL_SUMMARY)
        Me.RPG_PURCHASE_INFO.ItemLinks.Add(Me.PI_PURCHASE_RET_BILL_DETAILED)
        Me.RPG_PURCHASE_INFO.ItemLinks.Add(Me.PI_PURCHASEPERFORMA_BILL_SUMMARY)
        Me.RPG_PURCHASE_INFO.ItemLinks.Add(Me.PI_PURCHASEPERFORMA_BILL_DETAILED)
        Me.RPG_PURCHASE_INFO.ItemLinks.Add(Me.PI_PURCHASERETURNPERFORMA_BILL_SUMMARY)
        Me.RPG_PURCHASE_INFO.ItemLinks.Add(Me.PI_PURCHASERETURNPERFORMA_BILL_DETAILED)
        Me.RPG_PURCHASE_INFO.Name = "RPG_PURCHASE_INFO"
        Me.RPG_PURCHASE_INFO.Text = "Purchase Info"
        '
        'RBN_SALES
        '
        Me.RBN_SALES.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RPG_SALES_INVOICE, Me.RPG_SALES_INFO, Me.RPG_TAX_REPORT})
        Me.RBN_SALES.Name = "RBN_SALES"
        ReduceOperation2.Behavior = DevExpress.XtraBars.Ribbon.ReduceOperationBehavior.UntilAvailable
        ReduceOperation2.Group = Nothing
        ReduceOperation2.ItemLinkIndex = 2
        ReduceOperation2.ItemLinksCount = 0
        ReduceOperation2.Operation = DevExpress.XtraBars.Ribbon.ReduceOperationType.LargeButtons
        Me.RBN_SALES.ReduceOperations.Add(ReduceOperation2)
        Me.RBN_SALES.Text = "Sales"
        '
        'RPG_SALES_INVOICE
        '
        Me.RPG_SALES_INVOICE.ItemLinks.Add(Me.SI_SALES_INVOICE)
        Me.RPG_SALES_INVOICE.ItemLinks.Add(Me.SI_SALESRETURN_INVOICE)
        Me.RPG_SALES_INVOICE.ItemLinks.Add(Me.SI_SALESORDER_INVOICE)
        Me.RPG_SALES_INVOICE.ItemLinks.Add(Me.SI_SALESPERFORMA_INVOICE)
        Me.RPG_SALES_INVOICE.ItemLinks.Add(Me.SI_SALESPERFORMARETURN_INVOICE)
        Me.RPG_SALES_INVOICE.ItemLinks.Add(Me.SI_DAY_CASH_CLEAR)
        Me.RPG_SALES_INVOICE.Name = "RPG_SALES_INVOICE"
        Me.RPG_SALES_INVOICE.Text = "Sales Invoice"
        '
        'RPG_SALES_INFO
        '
        Me.RPG_SALES_INFO.ItemLinks.Add(Me.SI_SALES_BILL_SUMMARY)
        Me.RPG_SALES_INFO.ItemLinks.Add(Me.SI_SALES_BILL_DETAILED)
        Me.RPG_SALES_INFO.ItemLinks.Add(Me.SI_SALES_SHORT_SUMMARY)
        Me.RPG_SALES_INFO.ItemLinks.Add(Me.SI_SALES_AGE_BALANCE)
        Me.RPG_SALES_INFO.ItemLinks.Add(Me.SI_LOAD_CHART)
        Me.RPG_SALES_INFO.ItemLinks.Add(Me.SI_SALES_ORDER_SUMMARY)
        Me.RPG_SALES_INFO.ItemLinks.Add(Me.SI_CLAIM_SALES)
        Me.RPG_SALES_INFO.ItemLinks.Add(Me.SI_SALES_PERFORMA_SUMMARY)
        Me.RPG_SALES_INFO.ItemLinks.Add(Me.SI_SALES_POINTS_SUMMARY)
        Me.RPG_SALES_INFO.ItemLinks.Add(Me.SI_SALES_SUMMARY_PROFIT)
        Me.RPG_SALES_INFO.ItemLinks.Add(Me.SI_SALESRETURN_PERFORMA_SUMMARY)
        Me.RPG_SALES_INFO.Name = "RPG_SALES_INFO"
        Me.RPG_SALES_INFO.Text = "Sales Info"
        '
        'RPG_TAX_REPORT
        '
        Me.RPG_TAX_REPORT.ItemLinks.Add(Me.SI_Tax_Report)
        Me.RPG_TAX_REPORT.ItemLinks.Add(Me.SI_TAX_E_INVOICE)
        Me.RPG_TAX_REPORT.ItemLinks.Add(Me.SI_TAX_MANUAL_JSON)
        Me.RPG_TAX_REPORT.Name = "RPG_TAX_REPORT"
        Me.RPG_TAX_REPORT.Text = "Tax Report"
        '
        'RBN_PAYROLL
        '
        Me.RBN_PAYROLL.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RPG_ATTENDANCE, Me.RBN_SALARY_INFO, Me.RPG_ATTENDANCE_INFO})
        Me.RBN_PAYROLL.Name = "RBN_PAYROLL"
        Me.RBN_PAYROLL.Text = "Pay Roll"
        '
        'RPG_ATTENDANCE
        '
        Me.RPG_ATTENDANCE.ItemLinks.Add(Me.PL_ATTENDANCE)
        Me.RPG_ATTENDANCE.ItemLinks.Add(Me.PL_SALARY_INCREMENT)
        Me.RPG_ATTENDANCE.ItemLinks.Add(Me.PL_SALARY_PAYMENT)
        Me.RPG_ATTENDANCE.Name = "RPG_ATTENDANCE"
        Me.RPG_ATTENDANCE.Text = "Attendance"
        '
        'RBN_SALARY_INFO
        '
        Me.RBN_SALARY_INFO.ItemLinks.Add(Me.PL_SALARY_DETAILS)
        Me.RBN_SALARY_INFO.ItemLinks.Add(Me.PL_SALARY_CREDIT_INFO)
        Me.RBN_SALARY_INFO.ItemLinks.Add(Me.PL_SALESMAN_SUMMARY)
        Me.RBN_SALARY_INFO.Name = "RBN_SALARY_INFO"
        Me.RBN_SALARY_INFO.Text = "Salary Info"
        '
        'RPG_ATTENDANCE_INFO
        '
        Me.RPG_ATTENDANCE_INFO.ItemLinks.Add(Me.PL_ATTENDANCE_INFO)
        Me.RPG_ATTENDANCE_INFO.Name = "RPG_ATTENDANCE_INFO"
        Me.RPG_ATTENDANCE_INFO.Text = "Attendance Info"
        '
        'RBN_FRONTOFFICE
        '
        Me.RBN_FRONTOFFICE.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RPG_FRONTOFFICE, Me.RPG_FOREPORTS})
        Me.RBN_FRONTOFFICE.Name = "RBN_FRONTOFFICE"
        Me.RBN_FRONTOFFICE.Tag = "M9"
        Me.RBN_FRONTOFFICE.Text = "Front Office"
        '
        'RPG_FRONTOFFICE
        '
        Me.RPG_FRONTOFFICE.ItemLinks.Add(Me.FO_FRONTOFFICE)
        Me.RPG_FRONTOFFICE.ItemLinks.Add(Me.FO_ROOMSMASTER)
        Me.RPG_FRONTOFFICE.ItemLinks.Add(Me.FO_FOSettlement)
        Me.RPG_FRONTOFFICE.Name = "RPG_FRONTOFFICE"
        Me.RPG_FRONTOFFICE.Text = "Front Office"
        '
        'RPG_FOREPORTS
        '
        Me.RPG_FOREPORTS.ItemLinks.Add(Me.FO_CHECKOUTSUMMARY)
        Me.RPG_FOREPORTS.ItemLinks.Add(Me.BarButtonItem18)
        Me.RPG_FOREPORTS.ItemLinks.Add(Me.FO_ROOMSUMMARY)
        Me.RPG_FOREPORTS.Name = "RPG_FOREPORTS"
        Me.RPG_FOREPORTS.Text = "Reports"
        '
        'RBN_RESTAURENT
        '
        Me.RBN_RESTAURENT.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RPG_RESTAURANT})
        Me.RBN_RESTAURENT.Name = "RBN_RESTAURENT"
        Me.RBN_RESTAURENT.Tag = "M10"
        Me.RBN_RESTAURENT.Text = "Restaurant"
        '
        'RPG_RESTAURANT
        '
        Me.RPG_RESTAURANT.ItemLinks.Add(Me.RT_KOT)
        Me.RPG_RESTAURANT.ItemLinks.Add(Me.RT_TABLE)
        Me.RPG_RESTAURANT.ItemLinks.Add(Me.RT_KOT_PRODUCT)
        Me.RPG_RESTAURANT.Name = "RPG_RESTAURANT"
        Me.RPG_RESTAURANT.Text = "Restaurant"
        '
        'RBN_QINVENTORY
        '
        Me.RBN_QINVENTORY.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RPG_INVENTORY})
        Me.RBN_QINVENTORY.Name = "RBN_QINVENTORY"
        Me.RBN_QINVENTORY.Text = "QInventory"
        '
        'RPG_INVENTORY
        '
        Me.RPG_INVENTORY.ItemLinks.Add(Me.QI_PRODUCT_MASTER)
        Me.RPG_INVENTORY.ItemLinks.Add(Me.QI_STOCK_STATEMENT)
        Me.RPG_INVENTORY.Name = "RPG_INVENTORY"
        Me.RPG_INVENTORY.Text = "Inventory"
        '
        'RBN_BACKUP
        '
        Me.RBN_BACKUP.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RPG_BACKUP})
        Me.RBN_BACKUP.Name = "RBN_BACKUP"
        Me.RBN_BACKUP.Text = "Backup"
        '
        'RPG_BACKUP
        '
        Me.RPG_BACKUP.ItemLinks.Add(Me.BACK_BACKUP)
        Me.RPG_BACKUP.Name = "RPG_BACKUP"
        Me.RPG_BACKUP.Text = "Backup"
        '
        'RBN_SKIN
        '
        Me.RBN_SKIN.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RPG_SKIINS})
        Me.RBN_SKIN.Name = "RBN_SKIN"
        Me.RBN_SKIN.Text = "Skins"
        '
        'RPG_SKIINS
        '
        Me.RPG_SKIINS.ItemLinks.Add(Me.SK_SKINS)
        Me.RPG_SKIINS.Name = "RPG_SKIINS"
        Me.RPG_SKIINS.ShowCaptionButton = False
        Me.RPG_SKIINS.Text = "Skins"
        '
        'RBN_HELP
        '
        Me.RBN_HELP.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RPG_HELP})
        Me.RBN_HELP.Name = "RBN_HELP"
        Me.RBN_HELP.Text = "Help"
        '
        'RPG_HELP
        '
        Me.RPG_HELP.ItemLinks.Add(Me.HP_HELP)
        Me.RPG_HELP.ItemLinks.Add(Me.HP_ABOUT)
        Me.RPG_HELP.Name = "RPG_HELP"
        Me.RPG_HELP.Text = "Help"
        '
        'ribbonStatusBar
        '
        Me.ribbonStatusBar.ItemLinks.Add(Me.BarStaticItem1)
        Me.ribbonStatusBar.ItemLinks.Add(Me.BarStaticItem2)
        Me.ribbonStatusBar.ItemLinks.Add(Me.BarStaticItem3)
        Me.ribbonStatusBar.ItemLinks.Add(Me.BarStaticItem4)
        Me.ribbonStatusBar.ItemLinks.Add(Me.BarStaticItem5)
        Me.ribbonStatusBar.ItemLinks.Add(Me.BarStaticItem6)
        Me.ribbonStatusBar.ItemLinks.Add(Me.BarButtonItem20)
        Me.ribbonStatusBar.Location = New System.Drawing.Point(2, 524)
        Me.ribbonStatusBar.Name = "ribbonStatusBar"
        Me.ribbonStatusBar.Ribbon = Me.ribbonControl
        Me.ribbonStatusBar.Size = New System.Drawing.Size(1372, 27)
        '
        'BarStaticItem1
        '
        Me.BarStaticItem1.Caption = "Username"
        Me.BarStaticItem1.Id = 391
        Me.BarStaticItem1.Name = "BarStaticItem1"
        Me.BarStaticItem1.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'BarStaticItem2
        '
        Me.BarStaticItem2.Caption = "CompanyName"
        Me.BarStaticItem2.Id = 392
        Me.BarStaticItem2.Name = "BarStaticItem2"
        Me.BarStaticItem2.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'BarStaticItem3
        '
        Me.BarStaticItem3.Caption = "Usertype"
        Me.BarStaticItem3.Id = 393
        Me.BarStaticItem3.Name = "BarStaticItem3"
        Me.BarStaticItem3.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'BarStaticItem4
        '
        Me.BarStaticItem4.Caption = "SERVERNAME"
        Me.BarStaticItem4.Id = 394
        Me.BarStaticItem4.Name = "BarStaticItem4"
        Me.BarStaticItem4.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'BarStaticItem5
        '
        Me.BarStaticItem5.Caption = "Systemname"
        Me.BarStaticItem5.Id = 395
        Me.BarStaticItem5.Name = "BarStaticItem5"
        Me.BarStaticItem5.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'BarStaticItem6
        '
        Me.BarStaticItem6.Caption = "Databasename"
        Me.BarStaticItem6.Id = 396
        Me.BarStaticItem6.Name = "BarStaticItem6"
        Me.BarStaticItem6.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'BarButtonItem20
        '
        Me.BarButtonItem20.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.BarButtonItem20.Caption = "Printers"
        Me.BarButtonItem20.Id = 398
        Me.BarButtonItem20.Name = "BarButtonItem20"
        '
        'Username
        '
        Me.Username.Caption = "Username"
        Me.Username.Id = 391
        Me.Username.Name = "Username"
        Me.Username.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'CompanyName
        '
        Me.CompanyName.Caption = "CompanyName"
        Me.CompanyName.Id = 392
        Me.CompanyName.Name = "CompanyName"
        Me.CompanyName.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'Usertype
        '
        Me.Usertype.Caption = "Usertype"
        Me.Usertype.Id = 393
        Me.Usertype.Name = "Usertype"
        Me.Usertype.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'SERVERNAME
        '
        Me.SERVERNAME.Caption = "SERVERNAME"
        Me.SERVERNAME.Id = 394
        Me.SERVERNAME.Name = "SERVERNAME"
        Me.SERVERNAME.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'Systemname
        '
        Me.Systemname.Caption = "Systemname"
        Me.Systemname.Id = 395
        Me.Systemname.Name = "Systemname"
        Me.Systemname.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'Databasename
        '
        Me.Databasename.Caption = "Databasename"
        Me.Databasename.Id = 396
        Me.Databasename.Name = "Databasename"
        Me.Databasename.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'BTNPrinters
        '
        Me.BTNPrinters.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.BTNPrinters.Caption = "Printers"
        Me.BTNPrinters.Id = 398
        Me.BTNPrinters.Name = "BTNPrinters"
        '
        'navbarImageCollectionLarge
        '
        Me.navbarImageCollectionLarge.ImageSize = New System.Drawing.Size(32, 32)
        Me.navbarImageCollectionLarge.ImageStream = CType(resources.GetObject("navbarImageCollectionLarge.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.navbarImageCollectionLarge.TransparentColor = System.Drawing.Color.Transparent
        Me.navbarImageCollectionLarge.Images.SetKeyName(0, "Mail_32x32.png")
        Me.navbarImageCollectionLarge.Images.SetKeyName(1, "Organizer_32x32.png")
        '
        'navbarImageCollection
        '
        Me.navbarImageCollection.ImageStream = CType(resources.GetObject("navbarImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.navbarImageCollection.TransparentColor = System.Drawing.Color.Transparent
        Me.navbarImageCollection.Images.SetKeyName(0, "Inbox_16x16.png")
        Me.navbarImageCollection.Images.SetKeyName(1, "Outbox_16x16.png")
        Me.navbarImageCollection.Images.SetKeyName(2, "Drafts_16x16.png")
        Me.navbarImageCollection.Images.SetKeyName(3, "Trash_16x16.png")
        Me.navbarImageCollection.Images.SetKeyName(4, "Calendar_16x16.png")
        Me.navbarImageCollection.Images.SetKeyName(5, "Tasks_16x16.png")
        '
        'SpreadsheetCommandBarSubItem39
        '
        Me.SpreadsheetCommandBarSubItem39.Caption = "Accounts"
        Me.SpreadsheetCommandBarSubItem39.CommandName = "FormatCommandGroup"
        Me.SpreadsheetCommandBarSubItem39.Enabled = False
        Me.SpreadsheetCommandBarSubItem39.Id = 329
        Me.SpreadsheetCommandBarSubItem39.Name = "SpreadsheetCommandBarSubItem39"
        '
        'SpreadsheetCommandBarSubItem40
        '
        Me.SpreadsheetCommandBarSubItem40.Caption = "Accounts"
        Me.SpreadsheetCommandBarSubItem40.CommandName = "FormatCommandGroup"
        Me.SpreadsheetCommandBarSubItem40.Enabled = False
        Me.SpreadsheetCommandBarSubItem40.Id = 329
        Me.SpreadsheetCommandBarSubItem40.Name = "SpreadsheetCommandBarSubItem40"
        '
        'CellsRibbonPageGroup2
        '
        Me.CellsRibbonPageGroup2.Name = "CellsRibbonPageGroup2"
        Me.CellsRibbonPageGroup2.Text = ""
        '
        'BarButtonItem4
        '
        Me.BarButtonItem4.Caption = "Sales"
        Me.BarButtonItem4.Id = 400
        Me.BarButtonItem4.ImageUri.Uri = "AddItem"
        Me.BarButtonItem4.Name = "BarButtonItem4"
        '
        'BarButtonItem5
        '
        Me.BarButtonItem5.Caption = "Pump Closing"
        Me.BarButtonItem5.Id = 3
        Me.BarButtonItem5.ImageUri.Uri = "Paste"
        Me.BarButtonItem5.Name = "BarButtonItem5"
        '
        'BarButtonItem6
        '
        Me.BarButtonItem6.Caption = "Pump Closing"
        Me.BarButtonItem6.Id = 3
        Me.BarButtonItem6.ImageUri.Uri = "Paste"
        Me.BarButtonItem6.Name = "BarButtonItem6"
        '
        'TablesRibbonPageGroup1
        '
        Me.TablesRibbonPageGroup1.Name = "TablesRibbonPageGroup1"
        Me.TablesRibbonPageGroup1.Text = ""
        '
        'IllustrationsRibbonPageGroup1
        '
        Me.IllustrationsRibbonPageGroup1.Name = "IllustrationsRibbonPageGroup1"
        Me.IllustrationsRibbonPageGroup1.Text = ""
        '
        'ChartsRibbonPageGroup1
        '
        Me.ChartsRibbonPageGroup1.Name = "ChartsRibbonPageGroup1"
        Me.ChartsRibbonPageGroup1.Text = ""
        '
        'LinksRibbonPageGroup1
        '
        Me.LinksRibbonPageGroup1.Name = "LinksRibbonPageGroup1"
        Me.LinksRibbonPageGroup1.Text = ""
        '
        'SymbolsRibbonPageGroup1
        '
        Me.SymbolsRibbonPageGroup1.Name = "SymbolsRibbonPageGroup1"
        Me.SymbolsRibbonPageGroup1.Text = ""
        '
        'CellsRibbonPageGroup3
        '
        Me.CellsRibbonPageGroup3.Name = "CellsRibbonPageGroup3"
        Me.CellsRibbonPageGroup3.Text = ""
        '
        'CellsRibbonPageGroup4
        '
        Me.CellsRibbonPageGroup4.Name = "CellsRibbonPageGroup4"
        Me.CellsRibbonPageGroup4.Text = ""
        '
        'CellsRibbonPageGroup5
        '
        Me.CellsRibbonPageGroup5.Name = "CellsRibbonPageGroup5"
        Me.CellsRibbonPageGroup5.Text = ""
        '
        'CellsRibbonPageGroup6
        '
        Me.CellsRibbonPageGroup6.Name = "CellsRibbonPageGroup6"
        Me.CellsRibbonPageGroup6.Text = ""
        '
        'CellsRibbonPageGroup7
        '
        Me.CellsRibbonPageGroup7.Name = "CellsRibbonPageGroup7"
        Me.CellsRibbonPageGroup7.Text = ""
        '
        'CellsRibbonPageGroup8
        '
        Me.CellsRibbonPageGroup8.Name = "CellsRibbonPageGroup8"
        Me.CellsRibbonPageGroup8.Text = ""
        '
        'BarButtonItem12
        '
        Me.BarButtonItem12.Caption = "Product Sales"
        Me.BarButtonItem12.Id = 12
        Me.BarButtonItem12.Name = "BarButtonItem12"
        '
        'DocumentManager1
        '
        Me.DocumentManager1.MdiParent = Me
        Me.DocumentManager1.MenuManager = Me.ribbonControl
        Me.DocumentManager1.View = Me.TabbedView1
        Me.DocumentManager1.ViewCollection.AddRange(New DevExpress.XtraBars.Docking2010.Views.BaseView() {Me.TabbedView1})
        '
        'TabbedView1
        '
        Me.TabbedView1.DocumentGroupProperties.HeaderLocation = DevExpress.XtraTab.TabHeaderLocation.Bottom
        Me.TabbedView1.DocumentProperties.AllowFloat = False
        Me.TabbedView1.DocumentProperties.AllowFloatOnDoubleClick = False
        '
        'MainPanel
        '
        Me.MainPanel.Controls.Add(Me.ribbonStatusBar)
        Me.MainPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainPanel.Location = New System.Drawing.Point(0, 143)
        Me.MainPanel.Name = "MainPanel"
        Me.MainPanel.Size = New System.Drawing.Size(1376, 553)
        Me.MainPanel.TabIndex = 2
        '
        'BarButtonItem2
        '
        Me.BarButtonItem2.Caption = "Purchase" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Return"
        Me.BarButtonItem2.Glyph = CType(resources.GetObject("BarButtonItem2.Glyph"), System.Drawing.Image)
        Me.BarButtonItem2.Id = 29
        Me.BarButtonItem2.Name = "BarButtonItem2"
        Me.BarButtonItem2.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'BarButtonItem14
        '
        Me.BarButtonItem14.Caption = "Sales Performa Summary"
        Me.BarButtonItem14.Glyph = CType(resources.GetObject("BarButtonItem14.Glyph"), System.Drawing.Image)
        Me.BarButtonItem14.Id = 90
        Me.BarButtonItem14.Name = "BarButtonItem14"
        '
        'RBN_FINALACCOUNT
        '
        Me.RBN_FINALACCOUNT.ItemLinks.Add(Me.AC_TRIAL_BALANCE)
        Me.RBN_FINALACCOUNT.ItemLinks.Add(Me.AC_PROFIT_LOSS)
        Me.RBN_FINALACCOUNT.ItemLinks.Add(Me.AC_BALANCE_SHEET)
        Me.RBN_FINALACCOUNT.Name = "RBN_FINALACCOUNT"
        Me.RBN_FINALACCOUNT.Text = "Final Accounts"
        '
        'MAINFORM2
        '
        Me.AllowDraggingByPageCategory = DevExpress.Utils.DefaultBoolean.[True]
        Me.AllowFormGlass = DevExpress.Utils.DefaultBoolean.[True]
        Me.Appearance.Image = My.Resources.Resources.TELVIRIXLogo
        Me.Appearance.Options.UseImage = True
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1376, 696)
        Me.Controls.Add(Me.MainPanel)
        Me.Controls.Add(Me.ribbonControl)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.Name = "MAINFORM"
        Me.Ribbon = Me.ribbonControl
        Me.StatusBar = Me.ribbonStatusBar
        Me.Text = "TELVIRIX Tech Software"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.appMenu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ribbonControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ribbonImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.appSalessummary, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.appSalesorder, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.appSalesprofit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.appProductinfo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.appTaxManualJson, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.appDaybook, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ribbonImageCollectionLarge, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.navbarImageCollectionLarge, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.navbarImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DocumentManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainPanel.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
