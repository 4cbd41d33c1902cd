Partial Class MAINFORM
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    Friend WithEvents BarButtonItem10 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents AC_CREDITORSUMMARY As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents AC_OTHERINCEXPSUMMARY As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem11 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RPG_ACCOUNT_LEDGER As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RPG_ACCOUNT_BOOKS As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RPG_ACCOUNT_SUMMARY As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RPG_ACCOUNTS_DETAILS As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents AC_DEBTORSUMMARY As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents AC_TRANSANCTION_SUMMARY As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents AC_STAFF As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PL_ATTENDANCE As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RBN_PAYROLL As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RPG_ATTENDANCE As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents PL_SALARY_INCREMENT As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PL_SALARY_PAYMENT As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PL_SALARY_DETAILS As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RPG_SALARY_INFO As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents PL_SALARY_CREDIT_INFO As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PL_SALESMAN_SUMMARY As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PL_ATTENDANCE_INFO As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RPG_ATTENDANCE_INFO As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents Menu_BillSettings As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PR_BATCH_STOCKSUMMARY As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PR_PRICELIST_INFORMATION As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem13 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RPG_FINALACCOUNT As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents SI_SALESPERFORMA_INVOICE As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SI_SALES_PERFORMA_SUMMARY As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SI_TAX_E_INVOICE As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SI_SALESPERFORMARETURN_INVOICE As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents AC_CHEQUE_BOOK As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents AC_ACCOUNT_AGE_BOOK As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PR_ECOMMERCE_ITEMS As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RPG_ECOMMERCE_ITEMS As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents AC_DEBTORS_BILL_BALANCE As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents AC_CREDITORS_BILL_BALANCE As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SI_TAX_MANUAL_JSON As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PR_ECOMMERCEMEMBERS As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SI_DAY_CASH_CLEAR As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Menu_Voucher As DevExpress.XtraBars.BarButtonItem
End Class
