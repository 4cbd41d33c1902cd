Imports DevExpress.XtraBars.Ribbon

Partial Class MAINFORM
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    Friend WithEvents Usertype As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents SERVERNAME As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents Systemname As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents Databasename As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents BTNPrinters As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents DocumentManager1 As DevExpress.XtraBars.Docking2010.DocumentManager
    Friend WithEvents TabbedView1 As DevExpress.XtraBars.Docking2010.Views.Tabbed.TabbedView
    Friend WithEvents Menu_GeneralOption As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Menu_Graphics_Bill As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Menu_Company As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Menu_SMS_Settings As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Menu_PrintSettings As DevExpress.XtraBars.BarSubItem
    Friend WithEvents Menu_Text_Bill As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Menu_Voucher_Settings As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Menu_Users As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Menu_NewCompany As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents AC_TRIAL_BALANCE As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents AC_PROFIT_LOSS As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents AC_BALANCE_SHEET As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents AC_OPENING_BALANCE As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SI_Tax_Report As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RPG_TAX_REPORT As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents SI_TANK_SALES_STOCK_REPORT As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SI_SALES_PRODUCT_SUMMARY As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SI_SALES_AGE_BALANCE As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MENU_Design_Graphics_BILL As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MENU_Design_Text_BILL As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents AC_ACCOUNT_DETAILS As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents AC_SUPPLIER_DETAILS As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents AC_GENERAL_ACCOUNTS As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents AC_JOURNAL_BOOK As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SI_SALES_INVOICE As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SI_SALESRETURN_INVOICE As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PI_PURCHASEINVOICE As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PI_PURCHASERETURNINVOICE As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem7 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PI_PURCHASE_ANALYSIS As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PI_PURCHASE_REPORT As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents AC_ACCOUNT_ANALYSIS As DevExpress.XtraBars.BarButtonItem
End Class
