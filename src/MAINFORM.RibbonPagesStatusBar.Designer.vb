Partial Class MAINFORM
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MAINFORM))
        Dim ReduceOperation1 As DevExpress.XtraBars.Ribbon.ReduceOperation = New DevExpress.XtraBars.Ribbon.ReduceOperation()
        Me.RBN_ACCOUNT.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RPG_ACCOUNT, Me.RPG_ACCOUNTS_ENTRY, Me.RPG_ACCOUNT_ENTRY_INFO, Me.RPG_ACCOUNT_LEDGER, Me.RPG_ACCOUNT_BOOKS, Me.RPG_ACCOUNT_SUMMARY, Me.RPG_FINALACCOUNT, Me.RPG_ACCOUNTS_DETAILS, Me.RPG_SELF_ACCOUNT_BOOK})
        Me.RBN_ACCOUNT.Name = "RBN_ACCOUNT"
        Me.RBN_ACCOUNT.Text = "Account"
        '
        'RPG_ACCOUNT
        '
        Me.RPG_ACCOUNT.ItemLinks.Add(Me.AC_CUSTOMER)
        Me.RPG_ACCOUNT.ItemLinks.Add(Me.AC_SUPPLIER)
        Me.RPG_ACCOUNT.ItemLinks.Add(Me.AC_STAFF)
        Me.RPG_ACCOUNT.ItemLinks.Add(Me.AC_POINTOFCUSTOMER)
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
        Me.RPG_ACCOUNTS_DETAILS.ItemLinks.Add(Me.AC_ACCOUNT_SUMMARY)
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
        Me.RPG_PURCHASEINVOICE.ItemLinks.Add(Me.PI_DAMAGEDRETURN_INVOICE)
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
        ReduceOperation1.Behavior = DevExpress.XtraBars.Ribbon.ReduceOperationBehavior.UntilAvailable
        ReduceOperation1.Group = Nothing
        ReduceOperation1.ItemLinkIndex = 2
        ReduceOperation1.ItemLinksCount = 0
        ReduceOperation1.Operation = DevExpress.XtraBars.Ribbon.ReduceOperationType.ButtonGroups
        Me.RBN_SALES.ReduceOperations.Add(ReduceOperation1)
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
        Me.RPG_SALES_INVOICE.ItemLinks.Add(Me.SI_USER_CASH_CLEAR)
        Me.RPG_SALES_INVOICE.ItemLinks.Add(Me.SI_POINTSCUSTOMERS)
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
        Me.RPG_SALES_INFO.ItemLinks.Add(Me.SI_SHORT_GROUPSUMMARY)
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
        Me.RBN_PAYROLL.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RPG_ATTENDANCE, Me.RPG_SALARY_INFO, Me.RPG_ATTENDANCE_INFO})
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
        'RPG_SALARY_INFO
        '
        Me.RPG_SALARY_INFO.ItemLinks.Add(Me.PL_SALARY_DETAILS)
        Me.RPG_SALARY_INFO.ItemLinks.Add(Me.PL_SALARY_CREDIT_INFO)
        Me.RPG_SALARY_INFO.ItemLinks.Add(Me.PL_SALESMAN_SUMMARY)
        Me.RPG_SALARY_INFO.Name = "RPG_SALARY_INFO"
        Me.RPG_SALARY_INFO.Text = "Salary Info"
        '
        'RPG_ATTENDANCE_INFO
        '
        Me.RPG_ATTENDANCE_INFO.ItemLinks.Add(Me.PL_ATTENDANCE_INFO)
        Me.RPG_ATTENDANCE_INFO.ItemLinks.Add(Me.PL_DAILY_ATTENDANCE)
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
        Me.ribbonStatusBar.ItemLinks.Add(Me.Username)
        Me.ribbonStatusBar.ItemLinks.Add(Me.CompanyName)
        Me.ribbonStatusBar.ItemLinks.Add(Me.Usertype)
        Me.ribbonStatusBar.ItemLinks.Add(Me.SERVERNAME)
        Me.ribbonStatusBar.ItemLinks.Add(Me.Systemname)
        Me.ribbonStatusBar.ItemLinks.Add(Me.Databasename)
        Me.ribbonStatusBar.ItemLinks.Add(Me.BTNPrinters)
        Me.ribbonStatusBar.Location = New System.Drawing.Point(0, 669)
        Me.ribbonStatusBar.Name = "ribbonStatusBar"
        Me.ribbonStatusBar.Ribbon = Me.ribbonControl
        Me.ribbonStatusBar.Size = New System.Drawing.Size(1376, 27)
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
        'BarButtonItem2
        '
        Me.BarButtonItem2.Caption = "Purchase" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Return"
        Me.BarButtonItem2.Glyph = CType(resources.GetObject("BarButtonItem2.Glyph"), System.Drawing.Image)
        Me.BarButtonItem2.Id = 29
        Me.BarButtonItem2.Name = "BarButtonItem2"
        Me.BarButtonItem2.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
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
        'BarStaticItem7
        '
        Me.BarStaticItem7.Id = -1
        Me.BarStaticItem7.Name = "BarStaticItem7"
        Me.BarStaticItem7.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'BarStaticItem8
        '
        Me.BarStaticItem8.Id = -1
        Me.BarStaticItem8.Name = "BarStaticItem8"
        Me.BarStaticItem8.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'BarStaticItem9
        '
        Me.BarStaticItem9.Id = -1
        Me.BarStaticItem9.Name = "BarStaticItem9"
        Me.BarStaticItem9.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'BarStaticItem10
        '
        Me.BarStaticItem10.Id = -1
        Me.BarStaticItem10.Name = "BarStaticItem10"
        Me.BarStaticItem10.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'BarStaticItem11
        '
        Me.BarStaticItem11.Id = -1
        Me.BarStaticItem11.Name = "BarStaticItem11"
        Me.BarStaticItem11.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'BarStaticItem12
        '
        Me.BarStaticItem12.Id = -1
        Me.BarStaticItem12.Name = "BarStaticItem12"
        Me.BarStaticItem12.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'BarButtonItem21
        '
        Me.BarButtonItem21.Id = -1
        Me.BarButtonItem21.Name = "BarButtonItem21"
        '
        'BarStaticItem13
        '
        Me.BarStaticItem13.Id = -1
        Me.BarStaticItem13.Name = "BarStaticItem13"
        Me.BarStaticItem13.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'BarStaticItem14
        '
        Me.BarStaticItem14.Id = -1
        Me.BarStaticItem14.Name = "BarStaticItem14"
        Me.BarStaticItem14.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'BarStaticItem15
        '
        Me.BarStaticItem15.Id = -1
        Me.BarStaticItem15.Name = "BarStaticItem15"
        Me.BarStaticItem15.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'BarStaticItem16
        '
        Me.BarStaticItem16.Id = -1
        Me.BarStaticItem16.Name = "BarStaticItem16"
        Me.BarStaticItem16.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'BarStaticItem17
        '
        Me.BarStaticItem17.Id = -1
        Me.BarStaticItem17.Name = "BarStaticItem17"
        Me.BarStaticItem17.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'BarStaticItem18
        '
        Me.BarStaticItem18.Id = -1
        Me.BarStaticItem18.Name = "BarStaticItem18"
        Me.BarStaticItem18.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'BarButtonItem22
        '
        Me.BarButtonItem22.Id = -1
        Me.BarButtonItem22.Name = "BarButtonItem22"
        '
        'BarStaticItem19
        '
        Me.BarStaticItem19.Caption = "Username"
        Me.BarStaticItem19.Id = 391
        Me.BarStaticItem19.Name = "BarStaticItem19"
        Me.BarStaticItem19.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'BarStaticItem20
        '
        Me.BarStaticItem20.Caption = "CompanyName"
        Me.BarStaticItem20.Id = 392
        Me.BarStaticItem20.Name = "BarStaticItem20"
        Me.BarStaticItem20.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'BarStaticItem21
        '
        Me.BarStaticItem21.Caption = "Usertype"
        Me.BarStaticItem21.Id = 393
        Me.BarStaticItem21.Name = "BarStaticItem21"
        Me.BarStaticItem21.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'BarStaticItem22
        '
        Me.BarStaticItem22.Caption = "SERVERNAME"
        Me.BarStaticItem22.Id = 394
        Me.BarStaticItem22.Name = "BarStaticItem22"
        Me.BarStaticItem22.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'BarStaticItem23
        '
        Me.BarStaticItem23.Caption = "Systemname"
        Me.BarStaticItem23.Id = 395
        Me.BarStaticItem23.Name = "BarStaticItem23"
        Me.BarStaticItem23.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'BarStaticItem24
        '
        Me.BarStaticItem24.Caption = "Databasename"
        Me.BarStaticItem24.Id = 396
        Me.BarStaticItem24.Name = "BarStaticItem24"
        Me.BarStaticItem24.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'BarButtonItem23
        '
        Me.BarButtonItem23.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.BarButtonItem23.Caption = "Printers"
        Me.BarButtonItem23.Id = 398
        Me.BarButtonItem23.Name = "BarButtonItem23"
        '
        'MainPanel
        '
        Me.MainPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainPanel.Location = New System.Drawing.Point(0, 143)
        Me.MainPanel.Name = "MainPanel"
        Me.MainPanel.Size = New System.Drawing.Size(1376, 526)
        Me.MainPanel.TabIndex = 7
        '
        'PopupMenu1
        '
        Me.PopupMenu1.Name = "PopupMenu1"
        Me.PopupMenu1.Ribbon = Me.ribbonControl
        '
        'MAINFORM
        '
        Me.AllowDraggingByPageCategory = DevExpress.Utils.DefaultBoolean.[True]
        Me.AllowFormGlass = DevExpress.Utils.DefaultBoolean.[True]
        Me.Appearance.Image = My.Resources.Resources.TELVIRIXLogo
        Me.Appearance.Options.UseImage = True
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1376, 696)
        Me.Controls.Add(Me.MainPanel)
        Me.Controls.Add(Me.ribbonStatusBar)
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
        CType(Me.appCashbook, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pop_Trialbalance, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.appSalessummary, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.appSalesorder, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.appSalesprofit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ageStock, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.appProductinfo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.appDebtorSummary, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.appSalesperforma, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.appCreditorsBillBook, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.appTaxManualJson, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.appPoints, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.appDaybook, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ribbonImageCollectionLarge, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.navbarImageCollectionLarge, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.navbarImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DocumentManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainPanel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenu1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
