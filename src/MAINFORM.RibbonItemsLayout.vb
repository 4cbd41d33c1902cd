Imports System.ComponentModel
Imports DevExpress.XtraBars
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraSpreadsheet.Commands
Imports DevExpress.Spreadsheet
Imports Newtonsoft.Json
Imports System.Data.Sql

Partial Public Class MAINFORM
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MAINFORM))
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
        Me.HP_ABOUT.Hint = "25110001"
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
        Me.SK_SKINS.Gallery.ItemImageLocation = DevExpress.Utils.Locations.Top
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
        Me.AC_CUSTOMER.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large Or DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'AC_SUPPLIER
        '
        Me.AC_SUPPLIER.Caption = "Supplier"
        Me.AC_SUPPLIER.Glyph = CType(resources.GetObject("AC_SUPPLIER.Glyph"), System.Drawing.Image)
        Me.AC_SUPPLIER.Id = 403
        Me.AC_SUPPLIER.LargeGlyph = CType(resources.GetObject("AC_SUPPLIER.LargeGlyph"), System.Drawing.Image)
        Me.AC_SUPPLIER.Name = "AC_SUPPLIER"
        Me.AC_SUPPLIER.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'AC_GENERALACCOUNT
        '
        Me.AC_GENERALACCOUNT.Caption = "General Account"
        Me.AC_GENERALACCOUNT.Id = 404
        Me.AC_GENERALACCOUNT.ImageUri.Uri = "AlignVerticalCenter"
        Me.AC_GENERALACCOUNT.Name = "AC_GENERALACCOUNT"
        Me.AC_GENERALACCOUNT.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large Or DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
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
        Me.SI_SALES_BILL_SUMMARY.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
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
        Me.SI_SALES_BILL_DETAILED.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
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
        Me.SI_SALES_REPORT.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'SI_PRODUCT_SALES
        '
        Me.SI_PRODUCT_SALES.Caption = "Product Sales"
        Me.SI_PRODUCT_SALES.Id = 12
        Me.SI_PRODUCT_SALES.ImageUri.Uri = "AddNewDataSource"
        Me.SI_PRODUCT_SALES.Name = "SI_PRODUCT_SALES"
        Me.SI_PRODUCT_SALES.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'SI_CREDIT_SALES
        '
        Me.SI_CREDIT_SALES.Caption = "Credit Sales"
        Me.SI_CREDIT_SALES.Id = 13
        Me.SI_CREDIT_SALES.ImageUri.Uri = "Customization"
        Me.SI_CREDIT_SALES.Name = "SI_CREDIT_SALES"
        Me.SI_CREDIT_SALES.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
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
        Me.SI_SALES_ANALISIS.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large Or DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'PI_PURCHASE_BILL_SUMMARY
        '
        Me.PI_PURCHASE_BILL_SUMMARY.Caption = "Purchase Summary"
        Me.PI_PURCHASE_BILL_SUMMARY.Id = 4
        Me.PI_PURCHASE_BILL_SUMMARY.ImageUri.Uri = "SnapToCells"
        Me.PI_PURCHASE_BILL_SUMMARY.Name = "PI_PURCHASE_BILL_SUMMARY"
        Me.PI_PURCHASE_BILL_SUMMARY.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'PI_PURCHASE_BILL_DETAILED
        '
        Me.PI_PURCHASE_BILL_DETAILED.Caption = "Purchase Detailed"
        Me.PI_PURCHASE_BILL_DETAILED.Id = 7
        Me.PI_PURCHASE_BILL_DETAILED.ImageUri.Uri = "SendBackward"
        Me.PI_PURCHASE_BILL_DETAILED.Name = "PI_PURCHASE_BILL_DETAILED"
        Me.PI_PURCHASE_BILL_DETAILED.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'PI_PRODUCT_PURCHASE
        '
        Me.PI_PRODUCT_PURCHASE.Caption = "Product_Purchase"
        Me.PI_PRODUCT_PURCHASE.Id = 10
        Me.PI_PRODUCT_PURCHASE.ImageUri.Uri = "Zoom"
        Me.PI_PRODUCT_PURCHASE.Name = "PI_PRODUCT_PURCHASE"
        Me.PI_PRODUCT_PURCHASE.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'PR_STOCK_LEDGER
        '
        Me.PR_STOCK_LEDGER.Caption = "Stock Ledger"
        Me.PR_STOCK_LEDGER.Id = 406
        Me.PR_STOCK_LEDGER.ImageUri.Uri = "BringForward"
        Me.PR_STOCK_LEDGER.Name = "PR_STOCK_LEDGER"
        Me.PR_STOCK_LEDGER.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'PR_STOCK_SUMMARY
        '
        Me.PR_STOCK_SUMMARY.Caption = "Stock Summary "
        Me.PR_STOCK_SUMMARY.Id = 407
        Me.PR_STOCK_SUMMARY.ImageUri.Uri = "BringToFrontOfText"
        Me.PR_STOCK_SUMMARY.Name = "PR_STOCK_SUMMARY"
        Me.PR_STOCK_SUMMARY.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'AC_DAYBOOK_SUMMARY
        '
        Me.AC_DAYBOOK_SUMMARY.Caption = "Day Book"
        Me.AC_DAYBOOK_SUMMARY.Id = 408
        Me.AC_DAYBOOK_SUMMARY.ImageUri.Uri = "Copy"
        Me.AC_DAYBOOK_SUMMARY.Name = "AC_DAYBOOK_SUMMARY"
        Me.AC_DAYBOOK_SUMMARY.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'AC_CASH_BOOK
        '
        Me.AC_CASH_BOOK.ActAsDropDown = True
        Me.AC_CASH_BOOK.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.AC_CASH_BOOK.Caption = "Cash Book"
        Me.AC_CASH_BOOK.DropDownControl = Me.appCashbook
        Me.AC_CASH_BOOK.Glyph = CType(resources.GetObject("AC_CASH_BOOK.Glyph"), System.Drawing.Image)
        Me.AC_CASH_BOOK.Id = 409
        Me.AC_CASH_BOOK.LargeGlyph = CType(resources.GetObject("AC_CASH_BOOK.LargeGlyph"), System.Drawing.Image)
        Me.AC_CASH_BOOK.Name = "AC_CASH_BOOK"
        Me.AC_CASH_BOOK.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'appCashbook
        '
        Me.appCashbook.ItemLinks.Add(Me.AC_CASH_BOOK_INFO)
        Me.appCashbook.ItemLinks.Add(Me.AC_SHORT_CASH_BOOK)
        Me.appCashbook.Name = "appCashbook"
        Me.appCashbook.Ribbon = Me.ribbonControl
        '
        'AC_CASH_BOOK_INFO
        '
        Me.AC_CASH_BOOK_INFO.Caption = "Cash Book"
        Me.AC_CASH_BOOK_INFO.Glyph = CType(resources.GetObject("AC_CASH_BOOK_INFO.Glyph"), System.Drawing.Image)
        Me.AC_CASH_BOOK_INFO.Id = 167
        Me.AC_CASH_BOOK_INFO.Name = "AC_CASH_BOOK_INFO"
        '
        'AC_SHORT_CASH_BOOK
        '
        Me.AC_SHORT_CASH_BOOK.Caption = "Short Cash"
        Me.AC_SHORT_CASH_BOOK.Glyph = CType(resources.GetObject("AC_SHORT_CASH_BOOK.Glyph"), System.Drawing.Image)
        Me.AC_SHORT_CASH_BOOK.Id = 168
        Me.AC_SHORT_CASH_BOOK.Name = "AC_SHORT_CASH_BOOK"
        '
        'AC_BANK_BOOK
        '
        Me.AC_BANK_BOOK.Caption = "Bank Book"
        Me.AC_BANK_BOOK.Id = 411
        Me.AC_BANK_BOOK.ImageUri.Uri = "Customization"
        Me.AC_BANK_BOOK.Name = "AC_BANK_BOOK"
        Me.AC_BANK_BOOK.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'AC_ACCOUNTLEDGER
        '
        Me.AC_ACCOUNTLEDGER.Caption = "Account Ledger"
        Me.AC_ACCOUNTLEDGER.Id = 412
        Me.AC_ACCOUNTLEDGER.ImageUri.Uri = "Currency"
        Me.AC_ACCOUNTLEDGER.Name = "AC_ACCOUNTLEDGER"
        Me.AC_ACCOUNTLEDGER.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'AC_GROUP_LEDGER
        '
        Me.AC_GROUP_LEDGER.Caption = "Group Ledger"
        Me.AC_GROUP_LEDGER.Id = 413
        Me.AC_GROUP_LEDGER.ImageUri.Uri = "EditDataSource"
        Me.AC_GROUP_LEDGER.Name = "AC_GROUP_LEDGER"
        Me.AC_GROUP_LEDGER.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'AC_ENTRY_SUMMARY
        '
        Me.AC_ENTRY_SUMMARY.Caption = "Entry Summary"
        Me.AC_ENTRY_SUMMARY.Id = 414
        Me.AC_ENTRY_SUMMARY.ImageUri.Uri = "Copy"
        Me.AC_ENTRY_SUMMARY.Name = "AC_ENTRY_SUMMARY"
        Me.AC_ENTRY_SUMMARY.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'AC_ENTRY_DETAILED
        '
        Me.AC_ENTRY_DETAILED.Caption = "Entry Detailed"
        Me.AC_ENTRY_DETAILED.Id = 415
        Me.AC_ENTRY_DETAILED.ImageUri.Uri = "SendBehindText"
        Me.AC_ENTRY_DETAILED.Name = "AC_ENTRY_DETAILED"
        Me.AC_ENTRY_DETAILED.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'PR_OPENING_STOCK_VALUE
        '
        Me.PR_OPENING_STOCK_VALUE.Caption = "Opening Stock Value"
        Me.PR_OPENING_STOCK_VALUE.Id = 416
        Me.PR_OPENING_STOCK_VALUE.ImageUri.Uri = "Customization"
        Me.PR_OPENING_STOCK_VALUE.Name = "PR_OPENING_STOCK_VALUE"
        Me.PR_OPENING_STOCK_VALUE.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large Or DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'PR_OPENING_STOCK_SUMMARY
        '
        Me.PR_OPENING_STOCK_SUMMARY.Caption = "Opening Stock Summary"
        Me.PR_OPENING_STOCK_SUMMARY.Id = 417
        Me.PR_OPENING_STOCK_SUMMARY.ImageUri.Uri = "CustomizeGrid"
        Me.PR_OPENING_STOCK_SUMMARY.Name = "PR_OPENING_STOCK_SUMMARY"
        Me.PR_OPENING_STOCK_SUMMARY.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'BarButtonItem31
        '
        Me.BarButtonItem31.Caption = "Opening Balance"
        Me.BarButtonItem31.Id = 418
        Me.BarButtonItem31.ImageUri.Uri = "New"
        Me.BarButtonItem31.Name = "BarButtonItem31"
        Me.BarButtonItem31.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'AC_CREDITSUMMARY
        '
        Me.AC_CREDITSUMMARY.Caption = "Credit Summary"
        Me.AC_CREDITSUMMARY.Id = 419
        Me.AC_CREDITSUMMARY.ImageUri.Uri = "Paste"
        Me.AC_CREDITSUMMARY.Name = "AC_CREDITSUMMARY"
        Me.AC_CREDITSUMMARY.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'AC_Closingbalance
        '
        Me.AC_Closingbalance.Caption = "Closing Balance"
        Me.AC_Closingbalance.Id = 420
        Me.AC_Closingbalance.ImageUri.Uri = "SendBehindText"
        Me.AC_Closingbalance.Name = "AC_Closingbalance"
        Me.AC_Closingbalance.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'AC_EXPENSESUMMARY
        '
        Me.AC_EXPENSESUMMARY.Caption = "Expensesummary"
        Me.AC_EXPENSESUMMARY.Id = 423
        Me.AC_EXPENSESUMMARY.ImageUri.Uri = "BringToFrontOfText"
        Me.AC_EXPENSESUMMARY.Name = "AC_EXPENSESUMMARY"
        Me.AC_EXPENSESUMMARY.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'AC_DEBITSUMMARY
        '
        Me.AC_DEBITSUMMARY.Caption = "Debit Summary"
        Me.AC_DEBITSUMMARY.Id = 424
        Me.AC_DEBITSUMMARY.ImageUri.Uri = "MoreLayoutOptions"
        Me.AC_DEBITSUMMARY.Name = "AC_DEBITSUMMARY"
        Me.AC_DEBITSUMMARY.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'PR_OPENING_STOCK_DETAILED
        '
        Me.PR_OPENING_STOCK_DETAILED.Caption = "Opening Stockdetailed"
        Me.PR_OPENING_STOCK_DETAILED.Id = 425
        Me.PR_OPENING_STOCK_DETAILED.ImageUri.Uri = "BringForward"
        Me.PR_OPENING_STOCK_DETAILED.Name = "PR_OPENING_STOCK_DETAILED"
        Me.PR_OPENING_STOCK_DETAILED.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'AC_TRIAL_BALANCE
        '
        Me.AC_TRIAL_BALANCE.ActAsDropDown = True
        Me.AC_TRIAL_BALANCE.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.AC_TRIAL_BALANCE.Caption = "Trial Balance"
        Me.AC_TRIAL_BALANCE.DropDownControl = Me.Pop_Trialbalance
        Me.AC_TRIAL_BALANCE.Id = 12
        Me.AC_TRIAL_BALANCE.ImageUri.Uri = "BringToFrontOfText"
        Me.AC_TRIAL_BALANCE.Name = "AC_TRIAL_BALANCE"
        Me.AC_TRIAL_BALANCE.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'Pop_Trialbalance
        '
        Me.Pop_Trialbalance.ItemLinks.Add(Me.AC_TRIAL_BALANCE_SUMMARY)
        Me.Pop_Trialbalance.ItemLinks.Add(Me.AC_TRIAL_BALANCE_DETAILED)
        Me.Pop_Trialbalance.Name = "Pop_Trialbalance"
        Me.Pop_Trialbalance.Ribbon = Me.ribbonControl
        '
        'AC_TRIAL_BALANCE_SUMMARY
        '
        Me.AC_TRIAL_BALANCE_SUMMARY.Caption = "Trial_Balance"
        Me.AC_TRIAL_BALANCE_SUMMARY.Glyph = CType(resources.GetObject("AC_TRIAL_BALANCE_SUMMARY.Glyph"), System.Drawing.Image)
        Me.AC_TRIAL_BALANCE_SUMMARY.Id = 207
        Me.AC_TRIAL_BALANCE_SUMMARY.Name = "AC_TRIAL_BALANCE_SUMMARY"
        '
        'AC_TRIAL_BALANCE_DETAILED
        '
        Me.AC_TRIAL_BALANCE_DETAILED.Caption = "Trial_Balance_Detailed"
        Me.AC_TRIAL_BALANCE_DETAILED.Glyph = CType(resources.GetObject("AC_TRIAL_BALANCE_DETAILED.Glyph"), System.Drawing.Image)
        Me.AC_TRIAL_BALANCE_DETAILED.Id = 208
        Me.AC_TRIAL_BALANCE_DETAILED.Name = "AC_TRIAL_BALANCE_DETAILED"
        '
        'AC_PROFIT_LOSS
        '
        Me.AC_PROFIT_LOSS.Caption = "Profit Loss"
        Me.AC_PROFIT_LOSS.Id = 13
        Me.AC_PROFIT_LOSS.ImageUri.Uri = "Currency"
        Me.AC_PROFIT_LOSS.Name = "AC_PROFIT_LOSS"
        Me.AC_PROFIT_LOSS.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'AC_BALANCE_SHEET
        '
        Me.AC_BALANCE_SHEET.Caption = "Balance sheet"
        Me.AC_BALANCE_SHEET.Id = 14
        Me.AC_BALANCE_SHEET.ImageUri.Uri = "ClearFormatting"
        Me.AC_BALANCE_SHEET.Name = "AC_BALANCE_SHEET"
        Me.AC_BALANCE_SHEET.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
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
        Me.SI_Tax_Report.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'SI_TANK_SALES_STOCK_REPORT
        '
        Me.SI_TANK_SALES_STOCK_REPORT.Caption = "Tank Sales Stock Report"
        Me.SI_TANK_SALES_STOCK_REPORT.Id = 17
        Me.SI_TANK_SALES_STOCK_REPORT.ImageUri.Uri = "SendBehindText"
        Me.SI_TANK_SALES_STOCK_REPORT.Name = "SI_TANK_SALES_STOCK_REPORT"
        Me.SI_TANK_SALES_STOCK_REPORT.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'SI_SALES_PRODUCT_SUMMARY
        '
        Me.SI_SALES_PRODUCT_SUMMARY.Caption = "Sales_Product_Summary"
        Me.SI_SALES_PRODUCT_SUMMARY.Glyph = CType(resources.GetObject("SI_SALES_PRODUCT_SUMMARY.Glyph"), System.Drawing.Image)
        Me.SI_SALES_PRODUCT_SUMMARY.Id = 18
        Me.SI_SALES_PRODUCT_SUMMARY.Name = "SI_SALES_PRODUCT_SUMMARY"
        Me.SI_SALES_PRODUCT_SUMMARY.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'SI_SALES_AGE_BALANCE
        '
        Me.SI_SALES_AGE_BALANCE.Caption = "Sales_Age_Balance"
        Me.SI_SALES_AGE_BALANCE.Glyph = CType(resources.GetObject("SI_SALES_AGE_BALANCE.Glyph"), System.Drawing.Image)
        Me.SI_SALES_AGE_BALANCE.Id = 19
        Me.SI_SALES_AGE_BALANCE.Name = "SI_SALES_AGE_BALANCE"
        Me.SI_SALES_AGE_BALANCE.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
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
        Me.SI_SALES_INVOICE.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'SI_SALESRETURN_INVOICE
        '
        Me.SI_SALESRETURN_INVOICE.Caption = "Sales" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Return"
        Me.SI_SALESRETURN_INVOICE.Glyph = CType(resources.GetObject("SI_SALESRETURN_INVOICE.Glyph"), System.Drawing.Image)
        Me.SI_SALESRETURN_INVOICE.Id = 27
        Me.SI_SALESRETURN_INVOICE.Name = "SI_SALESRETURN_INVOICE"
        Me.SI_SALESRETURN_INVOICE.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'PI_PURCHASEINVOICE
        '
        Me.PI_PURCHASEINVOICE.Caption = "Purchase" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Invoice"
        Me.PI_PURCHASEINVOICE.Glyph = CType(resources.GetObject("PI_PURCHASEINVOICE.Glyph"), System.Drawing.Image)
        Me.PI_PURCHASEINVOICE.Id = 28
        Me.PI_PURCHASEINVOICE.Name = "PI_PURCHASEINVOICE"
        Me.PI_PURCHASEINVOICE.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'PI_PURCHASERETURNINVOICE
        '
        Me.PI_PURCHASERETURNINVOICE.Caption = "Purchase" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Return"
        Me.PI_PURCHASERETURNINVOICE.Glyph = CType(resources.GetObject("PI_PURCHASERETURNINVOICE.Glyph"), System.Drawing.Image)
        Me.PI_PURCHASERETURNINVOICE.Id = 29
        Me.PI_PURCHASERETURNINVOICE.Name = "PI_PURCHASERETURNINVOICE"
        Me.PI_PURCHASERETURNINVOICE.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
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
        Me.PI_PURCHASE_REPORT.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'AC_ACCOUNT_ANALYSIS
        '
        Me.AC_ACCOUNT_ANALYSIS.Caption = "Account Analysis"
        Me.AC_ACCOUNT_ANALYSIS.Glyph = CType(resources.GetObject("AC_ACCOUNT_ANALYSIS.Glyph"), System.Drawing.Image)
        Me.AC_ACCOUNT_ANALYSIS.Id = 33
        Me.AC_ACCOUNT_ANALYSIS.Name = "AC_ACCOUNT_ANALYSIS"
        Me.AC_ACCOUNT_ANALYSIS.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'AC_ACCOUNT_REPORT
        '
        Me.AC_ACCOUNT_REPORT.Caption = "Account Report"
        Me.AC_ACCOUNT_REPORT.Glyph = CType(resources.GetObject("AC_ACCOUNT_REPORT.Glyph"), System.Drawing.Image)
        Me.AC_ACCOUNT_REPORT.Id = 35
        Me.AC_ACCOUNT_REPORT.Name = "AC_ACCOUNT_REPORT"
        Me.AC_ACCOUNT_REPORT.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'PR_PRODUCT_ANALYSIS
        '
        Me.PR_PRODUCT_ANALYSIS.Caption = "Product Analysis"
        Me.PR_PRODUCT_ANALYSIS.Glyph = CType(resources.GetObject("PR_PRODUCT_ANALYSIS.Glyph"), System.Drawing.Image)
        Me.PR_PRODUCT_ANALYSIS.Id = 36
        Me.PR_PRODUCT_ANALYSIS.Name = "PR_PRODUCT_ANALYSIS"
        Me.PR_PRODUCT_ANALYSIS.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'PR_PRODUCT_REPORT
        '
        Me.PR_PRODUCT_REPORT.Caption = "Product Report"
        Me.PR_PRODUCT_REPORT.Glyph = CType(resources.GetObject("PR_PRODUCT_REPORT.Glyph"), System.Drawing.Image)
        Me.PR_PRODUCT_REPORT.Id = 37
        Me.PR_PRODUCT_REPORT.Name = "PR_PRODUCT_REPORT"
        Me.PR_PRODUCT_REPORT.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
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
        Me.SI_PROFIT_REPORT.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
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
        Me.PI_PURCHASEORDERINVOICE.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'PI_PURCHASEPERFORMAINVOICE
        '
        Me.PI_PURCHASEPERFORMAINVOICE.Caption = "Purchase Performa"
        Me.PI_PURCHASEPERFORMAINVOICE.Glyph = CType(resources.GetObject("PI_PURCHASEPERFORMAINVOICE.Glyph"), System.Drawing.Image)
        Me.PI_PURCHASEPERFORMAINVOICE.Id = 43
        Me.PI_PURCHASEPERFORMAINVOICE.Name = "PI_PURCHASEPERFORMAINVOICE"
        Me.PI_PURCHASEPERFORMAINVOICE.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'PR_OPENING_STOCK
        '
        Me.PR_OPENING_STOCK.Caption = "Opening" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Stock"
        Me.PR_OPENING_STOCK.Glyph = CType(resources.GetObject("PR_OPENING_STOCK.Glyph"), System.Drawing.Image)
        Me.PR_OPENING_STOCK.Id = 44
        Me.PR_OPENING_STOCK.Name = "PR_OPENING_STOCK"
        Me.PR_OPENING_STOCK.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'AC_AGENCY_ORDER
        '
        Me.AC_AGENCY_ORDER.Caption = "Agency" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Order"
        Me.AC_AGENCY_ORDER.Glyph = CType(resources.GetObject("AC_AGENCY_ORDER.Glyph"), System.Drawing.Image)
        Me.AC_AGENCY_ORDER.Id = 45
        Me.AC_AGENCY_ORDER.Name = "AC_AGENCY_ORDER"
        Me.AC_AGENCY_ORDER.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'SI_SALESORDER_INVOICE
        '
        Me.SI_SALESORDER_INVOICE.Caption = "Sales Order"
        Me.SI_SALESORDER_INVOICE.Glyph = CType(resources.GetObject("SI_SALESORDER_INVOICE.Glyph"), System.Drawing.Image)
        Me.SI_SALESORDER_INVOICE.Id = 46
        Me.SI_SALESORDER_INVOICE.Name = "SI_SALESORDER_INVOICE"
        Me.SI_SALESORDER_INVOICE.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'PR_Production
        '
        Me.PR_Production.Caption = "Production"
        Me.PR_Production.Glyph = CType(resources.GetObject("PR_Production.Glyph"), System.Drawing.Image)
        Me.PR_Production.Id = 47
        Me.PR_Production.Name = "PR_Production"
        Me.PR_Production.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'PR_INTERNALTRANSFER
        '
        Me.PR_INTERNALTRANSFER.Caption = "Internal Transfer"
        Me.PR_INTERNALTRANSFER.Glyph = CType(resources.GetObject("PR_INTERNALTRANSFER.Glyph"), System.Drawing.Image)
        Me.PR_INTERNALTRANSFER.Id = 48
        Me.PR_INTERNALTRANSFER.Name = "PR_INTERNALTRANSFER"
        Me.PR_INTERNALTRANSFER.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'PR_PHYSICAL_STOCK
        '
        Me.PR_PHYSICAL_STOCK.Caption = "Physical Stock"
        Me.PR_PHYSICAL_STOCK.Glyph = CType(resources.GetObject("PR_PHYSICAL_STOCK.Glyph"), System.Drawing.Image)
        Me.PR_PHYSICAL_STOCK.Id = 49
        Me.PR_PHYSICAL_STOCK.Name = "PR_PHYSICAL_STOCK"
        Me.PR_PHYSICAL_STOCK.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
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
        Me.appSalessummary.ItemLinks.Add(Me.SI_SALES_USER_TIME_SUMMARY)
        Me.appSalessummary.ItemLinks.Add(Me.SI_SALES_ACCOUNT_SUMMARY)
        Me.appSalessummary.ItemLinks.Add(Me.SI_SALES_MOVEMENT_ANALYSIS)
        Me.appSalessummary.ItemLinks.Add(Me.SI_SHORT_GROUPSUMMARY)
        Me.appSalessummary.ItemLinks.Add(Me.SI_SALES_PRODUCT_SUMMARY)
        Me.appSalessummary.ItemLinks.Add(Me.SI_INCENTIVE_SUMMARY)
        Me.appSalessummary.ItemLinks.Add(Me.SI_INCENTIVE_LEDGER)
        Me.appSalessummary.ItemLinks.Add(Me.SI_SALES_NETCHARGES)
        Me.appSalessummary.ItemLinks.Add(Me.SI_SALES_FOLLOW_UP)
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
        'SI_SALES_USER_TIME_SUMMARY
        '
        Me.SI_SALES_USER_TIME_SUMMARY.Caption = "Sales User Time Summary"
        Me.SI_SALES_USER_TIME_SUMMARY.Glyph = CType(resources.GetObject("SI_SALES_USER_TIME_SUMMARY.Glyph"), System.Drawing.Image)
        Me.SI_SALES_USER_TIME_SUMMARY.Id = 197
        Me.SI_SALES_USER_TIME_SUMMARY.Name = "SI_SALES_USER_TIME_SUMMARY"
        '
        'SI_SALES_MOVEMENT_ANALYSIS
        '
        Me.SI_SALES_MOVEMENT_ANALYSIS.Caption = "Sales Move Analysis"
        Me.SI_SALES_MOVEMENT_ANALYSIS.Glyph = CType(resources.GetObject("SI_SALES_MOVEMENT_ANALYSIS.Glyph"), System.Drawing.Image)
        Me.SI_SALES_MOVEMENT_ANALYSIS.Id = 180
        Me.SI_SALES_MOVEMENT_ANALYSIS.Name = "SI_SALES_MOVEMENT_ANALYSIS"
        '
        'SI_SHORT_GROUPSUMMARY
        '
        Me.SI_SHORT_GROUPSUMMARY.Caption = "Short Groupsummary"
        Me.SI_SHORT_GROUPSUMMARY.Glyph = CType(resources.GetObject("SI_SHORT_GROUPSUMMARY.Glyph"), System.Drawing.Image)
        Me.SI_SHORT_GROUPSUMMARY.Id = 205
        Me.SI_SHORT_GROUPSUMMARY.Name = "SI_SHORT_GROUPSUMMARY"
        '
        'SI_INCENTIVE_SUMMARY
        '
        Me.SI_INCENTIVE_SUMMARY.Caption = "Incentive Summary"
        Me.SI_INCENTIVE_SUMMARY.Glyph = CType(resources.GetObject("SI_INCENTIVE_SUMMARY.Glyph"), System.Drawing.Image)
        Me.SI_INCENTIVE_SUMMARY.Id = 170
        Me.SI_INCENTIVE_SUMMARY.Name = "SI_INCENTIVE_SUMMARY"
        '
        'SI_INCENTIVE_LEDGER
        '
        Me.SI_INCENTIVE_LEDGER.Caption = "Incentive Ledger"
        Me.SI_INCENTIVE_LEDGER.Glyph = CType(resources.GetObject("SI_INCENTIVE_LEDGER.Glyph"), System.Drawing.Image)
        Me.SI_INCENTIVE_LEDGER.Id = 171
        Me.SI_INCENTIVE_LEDGER.Name = "SI_INCENTIVE_LEDGER"
        '
        'SI_SALES_NETCHARGES
        '
        Me.SI_SALES_NETCHARGES.Caption = "Sales_Netcharges"
        Me.SI_SALES_NETCHARGES.Glyph = CType(resources.GetObject("SI_SALES_NETCHARGES.Glyph"), System.Drawing.Image)
        Me.SI_SALES_NETCHARGES.Id = 181
        Me.SI_SALES_NETCHARGES.Name = "SI_SALES_NETCHARGES"
        '
        'SI_SALES_FOLLOW_UP
        '
        Me.SI_SALES_FOLLOW_UP.Caption = "Sales Follow up"
        Me.SI_SALES_FOLLOW_UP.Glyph = CType(resources.GetObject("SI_SALES_FOLLOW_UP.Glyph"), System.Drawing.Image)
        Me.SI_SALES_FOLLOW_UP.Id = 184
        Me.SI_SALES_FOLLOW_UP.Name = "SI_SALES_FOLLOW_UP"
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
        Me.SI_SALES_ORDER_SUMMARY.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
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
        Me.appSalesorder.ItemLinks.Add(Me.SI_SALES_ORDER_PENDING_DETAILED)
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
        'SI_SALES_ORDER_PENDING_DETAILED
        '
        Me.SI_SALES_ORDER_PENDING_DETAILED.Caption = "Sales Order Pen Detailed"
        Me.SI_SALES_ORDER_PENDING_DETAILED.Glyph = CType(resources.GetObject("SI_SALES_ORDER_PENDING_DETAILED.Glyph"), System.Drawing.Image)
        Me.SI_SALES_ORDER_PENDING_DETAILED.Id = 163
        Me.SI_SALES_ORDER_PENDING_DETAILED.Name = "SI_SALES_ORDER_PENDING_DETAILED"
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
        Me.appSalesprofit.ItemLinks.Add(Me.SI_SALES_DAYPROFITSUMMARY)
        Me.appSalesprofit.ItemLinks.Add(Me.SI_SALES_SUMMARY_PROFITS)
        Me.appSalesprofit.ItemLinks.Add(Me.SI_SALES_DETAILED_PROFIT)
        Me.appSalesprofit.ItemLinks.Add(Me.SI_SALES_PRODUCT_PROFIT)
        Me.appSalesprofit.Name = "appSalesprofit"
        Me.appSalesprofit.Ribbon = Me.ribbonControl
        '
        'SI_SALES_DAYPROFITSUMMARY
        '
        Me.SI_SALES_DAYPROFITSUMMARY.Caption = "Sales DayProfitsummary"
        Me.SI_SALES_DAYPROFITSUMMARY.Glyph = CType(resources.GetObject("SI_SALES_DAYPROFITSUMMARY.Glyph"), System.Drawing.Image)
        Me.SI_SALES_DAYPROFITSUMMARY.Id = 209
        Me.SI_SALES_DAYPROFITSUMMARY.Name = "SI_SALES_DAYPROFITSUMMARY"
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
        Me.PR_PRODUCT_AGE_SALES.ActAsDropDown = True
        Me.PR_PRODUCT_AGE_SALES.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.PR_PRODUCT_AGE_SALES.Caption = "Product Age Stock"
    End Sub

End Class
