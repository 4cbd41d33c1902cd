Partial Class MAINFORM
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    Friend WithEvents ageStock As DevExpress.XtraBars.PopupMenu
    Friend WithEvents AC_DEBTOR_SUMMARY As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents AC_DEBTOR_DETAILED As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BTNShortcut As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PR_PRODUCT_AGE_PURCHASE As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PR_PRODUCT_AGE_SALE As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents AC_DEBTORS_DUE_BALANCE As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Menu_SendDsm_Msg As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SI_SALES_MOVEMENT_ANALYSIS As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SI_SALES_NETCHARGES As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem25 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PR_LOCATIONTRANSFER As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SI_SALES_FOLLOW_UP As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BTNStock As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SI_POINTS_LEDGER As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SI_POINTS_SUMMARY As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents appPoints As DevExpress.XtraBars.PopupMenu
    Friend WithEvents SI_POINTS_DETAILS As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PR_PRODUCT_COMPANY_INFO As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PR_PRODUCT_LOCATION_BATCHINFO As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PR_STOCK_ANALYSIS As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PR_OPENINGSTOCK_PERFORMA As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SI_PU As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem27 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PI_DAMAGEDRETURN_INVOICE As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SI_SALESPERFORMA_SUMMARY As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents appSalesperforma As DevExpress.XtraBars.PopupMenu
    Friend WithEvents SI_SALES_USER_TIME_SUMMARY As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents AC_Creditors_Bill_Summary As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents AC_CREDITORS_BILLS_DETAILED As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents appCreditorsBillBook As DevExpress.XtraBars.PopupMenu
    Friend WithEvents AC_CREDITORS_PENDING_BILLS As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PL_DAILY_ATTENDANCE As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BTNENQUIRY_PRODUCT As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem26 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SI_POINTSCUSTOMERS As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SI_SHORT_GROUPSUMMARY As DevExpress.XtraBars.BarButtonItem
End Class
