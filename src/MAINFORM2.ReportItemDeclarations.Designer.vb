Partial Class MAINFORM2
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    Friend WithEvents AC_ACCOUNT_REPORT As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PR_PRODUCT_ANALYSIS As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PR_PRODUCT_REPORT As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents AC_FINAL_ACCOUNTS As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SI_PROFIT_REPORT As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonGroup1 As DevExpress.XtraBars.BarButtonGroup
    Friend WithEvents BarButtonItem9 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RPG_SALES_INFO As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents BarButtonItem2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PI_PURCHASEORDERINVOICE As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PI_PURCHASEPERFORMAINVOICE As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PR_OPENING_STOCK As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents AC_AGENCY_ORDER As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SI_SALESORDER_INVOICE As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PR_Production As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PR_INTERNALTRANSFER As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PR_PHYSICAL_STOCK As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem3 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SI_SALES_ACCOUNT_SUMMARY As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SI_SALES_SHORT_SUMMARY As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SI_SALES_USER_SUMMARY As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SI_LOAD_CHART As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SI_SALES_ORDER_DETAILED As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SI_SALES_ORDER_SUMMARY As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SI_SALES_SUMMARY_PROFIT As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SI_SALES_DETAILED_PROFIT As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SI_SALES_PRODUCT_PROFIT As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PI_PURCHASE_RET_BILL_SUMMARY As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PI_PURCHASE_RET_BILL_DETAILED As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PR_STOCKVALUE_SALES As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PR_STOCKVALUE_PURCHASE As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PR_PRODUCT_AGE_SALES As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PR_PRODUCT_INFO As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PR_PRODUCTION_STOCK_INFO As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PR_PHYSICAL_STOCKINFO As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PR_INTERNAL_TRANSFERINFO As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SI_CLAIM_SALES As DevExpress.XtraBars.BarButtonItem
End Class
