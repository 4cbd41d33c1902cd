Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.XtraBars
Imports DevExpress.XtraSpreadsheet.UI
Imports DevExpress.Utils

Partial Class MAINFORM2
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    Private WithEvents appMenu As DevExpress.XtraBars.Ribbon.ApplicationMenu
    Private WithEvents navbarImageCollection As DevExpress.Utils.ImageCollection
    Private WithEvents navbarImageCollectionLarge As DevExpress.Utils.ImageCollection

    Friend WithEvents SpreadsheetCommandBarSubItem39 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarSubItem
    Friend WithEvents SpreadsheetCommandBarSubItem40 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarSubItem
    Friend WithEvents CellsRibbonPageGroup2 As DevExpress.XtraSpreadsheet.UI.CellsRibbonPageGroup
    Friend WithEvents BarButtonItem4 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem5 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem6 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents TablesRibbonPageGroup1 As DevExpress.XtraSpreadsheet.UI.TablesRibbonPageGroup
    Friend WithEvents IllustrationsRibbonPageGroup1 As DevExpress.XtraSpreadsheet.UI.IllustrationsRibbonPageGroup
    Friend WithEvents ChartsRibbonPageGroup1 As DevExpress.XtraSpreadsheet.UI.ChartsRibbonPageGroup
    Friend WithEvents LinksRibbonPageGroup1 As DevExpress.XtraSpreadsheet.UI.LinksRibbonPageGroup
    Friend WithEvents SymbolsRibbonPageGroup1 As DevExpress.XtraSpreadsheet.UI.SymbolsRibbonPageGroup
    Friend WithEvents CellsRibbonPageGroup3 As DevExpress.XtraSpreadsheet.UI.CellsRibbonPageGroup
    Friend WithEvents CellsRibbonPageGroup4 As DevExpress.XtraSpreadsheet.UI.CellsRibbonPageGroup
    Friend WithEvents CellsRibbonPageGroup5 As DevExpress.XtraSpreadsheet.UI.CellsRibbonPageGroup
    Friend WithEvents CellsRibbonPageGroup6 As DevExpress.XtraSpreadsheet.UI.CellsRibbonPageGroup
    Friend WithEvents CellsRibbonPageGroup7 As DevExpress.XtraSpreadsheet.UI.CellsRibbonPageGroup
    Friend WithEvents CellsRibbonPageGroup8 As DevExpress.XtraSpreadsheet.UI.CellsRibbonPageGroup
    Friend WithEvents RibbonMiniToolbar1 As DevExpress.XtraBars.Ribbon.RibbonMiniToolbar
    Friend WithEvents BarButtonItem12 As DevExpress.XtraBars.BarButtonItem
    Private WithEvents ribbonControl As DevExpress.XtraBars.Ribbon.RibbonControl
    Private WithEvents ribbonImageCollection As DevExpress.Utils.ImageCollection
    Private WithEvents iExit As DevExpress.XtraBars.BarButtonItem
    Private WithEvents HP_HELP As DevExpress.XtraBars.BarButtonItem
    Private WithEvents HP_ABOUT As DevExpress.XtraBars.BarButtonItem
    Private WithEvents siStatus As DevExpress.XtraBars.BarStaticItem
    Private WithEvents siInfo As DevExpress.XtraBars.BarStaticItem
    Private WithEvents SK_SKINS As DevExpress.XtraBars.RibbonGalleryBarItem
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents AC_CUSTOMER As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents AC_SUPPLIER As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents AC_GENERALACCOUNT As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PR_PRODUCT_MASTER As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Menu_Login As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Menu_Dashboard As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Menu_Connection As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Menu_Logout As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SI_PUMB_CLOSING As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents AC_ACCOUNTSENTRY As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Punkdashboard As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SI_SALES_BILL_SUMMARY As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RPT_Purchase As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RPT_Account As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RPT_Product As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BACK_BACKUP As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Dashboard As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SI_SALES_BILL_DETAILED As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem8 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarCompanyText As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents BarSoftware As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents SI_SALES_REPORT As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SI_PRODUCT_SALES As DevExpress.XtraBars.BarButtonItem
End Class
