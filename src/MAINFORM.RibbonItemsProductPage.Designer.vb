Partial Class MAINFORM
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MAINFORM))
        '
        'PR_PRODUCT_AGE_SALES
        '
        PR_PRODUCT_AGE_SALES.DropDownControl = Me.ageStock
        PR_PRODUCT_AGE_SALES.Glyph = CType(resources.GetObject("PR_PRODUCT_AGE_SALES.Glyph"), System.Drawing.Image)
        Me.PR_PRODUCT_AGE_SALES.Id = 64
        Me.PR_PRODUCT_AGE_SALES.Name = "PR_PRODUCT_AGE_SALES"
        '
        'ageStock
        '
        Me.ageStock.ItemLinks.Add(Me.PR_PRODUCT_AGE_PURCHASE)
        Me.ageStock.ItemLinks.Add(Me.PR_PRODUCT_AGE_SALE)
        Me.ageStock.ItemLinks.Add(Me.PR_PRODUCT_MOVENT_ANALYSIS)
        Me.ageStock.Name = "ageStock"
        Me.ageStock.Ribbon = Me.ribbonControl
        '
        'PR_PRODUCT_AGE_PURCHASE
        '
        PR_PRODUCT_AGE_PURCHASE.Caption = "Age Stock Purchase"
        PR_PRODUCT_AGE_PURCHASE.Glyph = CType(resources.GetObject("PR_PRODUCT_AGE_PURCHASE.Glyph"), System.Drawing.Image)
        Me.PR_PRODUCT_AGE_PURCHASE.Id = 176
        Me.PR_PRODUCT_AGE_PURCHASE.Name = "PR_PRODUCT_AGE_PURCHASE"
        '
        'PR_PRODUCT_AGE_SALE
        '
        PR_PRODUCT_AGE_SALE.Caption = "Age Stock Sales"
        PR_PRODUCT_AGE_SALE.Glyph = CType(resources.GetObject("PR_PRODUCT_AGE_SALE.Glyph"), System.Drawing.Image)
        Me.PR_PRODUCT_AGE_SALE.Id = 177
        Me.PR_PRODUCT_AGE_SALE.Name = "PR_PRODUCT_AGE_SALE"
        '
        'PR_PRODUCT_MOVENT_ANALYSIS
        '
        PR_PRODUCT_MOVENT_ANALYSIS.Caption = "Product Movement"
        PR_PRODUCT_MOVENT_ANALYSIS.Glyph = CType(resources.GetObject("PR_PRODUCT_MOVENT_ANALYSIS.Glyph"), System.Drawing.Image)
        Me.PR_PRODUCT_MOVENT_ANALYSIS.Id = 206
        Me.PR_PRODUCT_MOVENT_ANALYSIS.Name = "PR_PRODUCT_MOVENT_ANALYSIS"
        '
        'PR_PRODUCT_INFO
        '
        Me.PR_PRODUCT_INFO.ActAsDropDown = True
        Me.PR_PRODUCT_INFO.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.PR_PRODUCT_INFO.Caption = "Product Info"
        Me.PR_PRODUCT_INFO.DropDownControl = Me.appProductinfo
        PR_PRODUCT_INFO.Glyph = CType(resources.GetObject("PR_PRODUCT_INFO.Glyph"), System.Drawing.Image)
        Me.PR_PRODUCT_INFO.Id = 65
        Me.PR_PRODUCT_INFO.Name = "PR_PRODUCT_INFO"
        '
        'appProductinfo
        '
        Me.appProductinfo.ItemLinks.Add(Me.PR_PRODUCT_LOCATION_INFO)
        Me.appProductinfo.ItemLinks.Add(Me.PR_PRODUCT_COMPANY_INFO)
        Me.appProductinfo.ItemLinks.Add(Me.PR_PRODUCTINFO)
        Me.appProductinfo.ItemLinks.Add(Me.PR_PRODUCT_CATEGORY_INFO)
        Me.appProductinfo.ItemLinks.Add(Me.PR_PRODUCT_GROUP_INFO)
        Me.appProductinfo.ItemLinks.Add(Me.PR_STOCK_ANALYSIS)
        Me.appProductinfo.Name = "appProductinfo"
        Me.appProductinfo.Ribbon = Me.ribbonControl
        '
        'PR_PRODUCT_LOCATION_INFO
        '
        PR_PRODUCT_LOCATION_INFO.Caption = "Product Location Info"
        PR_PRODUCT_LOCATION_INFO.Glyph = CType(resources.GetObject("PR_PRODUCT_LOCATION_INFO.Glyph"), System.Drawing.Image)
        Me.PR_PRODUCT_LOCATION_INFO.Id = 164
        Me.PR_PRODUCT_LOCATION_INFO.Name = "PR_PRODUCT_LOCATION_INFO"
        '
        'PR_PRODUCT_COMPANY_INFO
        '
        PR_PRODUCT_COMPANY_INFO.Caption = "Product Company Info"
        PR_PRODUCT_COMPANY_INFO.Glyph = CType(resources.GetObject("PR_PRODUCT_COMPANY_INFO.Glyph"), System.Drawing.Image)
        Me.PR_PRODUCT_COMPANY_INFO.Id = 189
        Me.PR_PRODUCT_COMPANY_INFO.Name = "PR_PRODUCT_COMPANY_INFO"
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
        'PR_STOCK_ANALYSIS
        '
        PR_STOCK_ANALYSIS.Caption = "Stock Analysis"
        PR_STOCK_ANALYSIS.Glyph = CType(resources.GetObject("PR_STOCK_ANALYSIS.Glyph"), System.Drawing.Image)
        Me.PR_STOCK_ANALYSIS.Id = 191
        Me.PR_STOCK_ANALYSIS.Name = "PR_STOCK_ANALYSIS"
        '
        'PR_PRODUCTION_STOCK_INFO
        '
        PR_PRODUCTION_STOCK_INFO.Caption = "Production Stockinfo"
        PR_PRODUCTION_STOCK_INFO.Glyph = CType(resources.GetObject("PR_PRODUCTION_STOCK_INFO.Glyph"), System.Drawing.Image)
        Me.PR_PRODUCTION_STOCK_INFO.Id = 66
        Me.PR_PRODUCTION_STOCK_INFO.Name = "PR_PRODUCTION_STOCK_INFO"
        '
        'PR_PHYSICAL_STOCKINFO
        '
        PR_PHYSICAL_STOCKINFO.Caption = "Physical Stockinfo"
        PR_PHYSICAL_STOCKINFO.Glyph = CType(resources.GetObject("PR_PHYSICAL_STOCKINFO.Glyph"), System.Drawing.Image)
        Me.PR_PHYSICAL_STOCKINFO.Id = 67
        Me.PR_PHYSICAL_STOCKINFO.Name = "PR_PHYSICAL_STOCKINFO"
        '
        'PR_INTERNAL_TRANSFERINFO
        '
        PR_INTERNAL_TRANSFERINFO.Caption = "Internal Transferinfo"
        PR_INTERNAL_TRANSFERINFO.Glyph = CType(resources.GetObject("PR_INTERNAL_TRANSFERINFO.Glyph"), System.Drawing.Image)
        Me.PR_INTERNAL_TRANSFERINFO.Id = 68
        Me.PR_INTERNAL_TRANSFERINFO.Name = "PR_INTERNAL_TRANSFERINFO"
        '
        'SI_CLAIM_SALES
        '
        SI_CLAIM_SALES.Caption = "Claim Sales"
        SI_CLAIM_SALES.Glyph = CType(resources.GetObject("SI_CLAIM_SALES.Glyph"), System.Drawing.Image)
        Me.SI_CLAIM_SALES.Id = 69
        Me.SI_CLAIM_SALES.Name = "SI_CLAIM_SALES"
        '
        'PR_STOCK_LOCATION
        '
        PR_STOCK_LOCATION.Caption = "Stock Location"
        PR_STOCK_LOCATION.Glyph = CType(resources.GetObject("PR_STOCK_LOCATION.Glyph"), System.Drawing.Image)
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
        AC_CREDITORSUMMARY.Caption = "Creditor Summary"
        AC_CREDITORSUMMARY.Glyph = CType(resources.GetObject("AC_CREDITORSUMMARY.Glyph"), System.Drawing.Image)
        Me.AC_CREDITORSUMMARY.Id = 72
        Me.AC_CREDITORSUMMARY.Name = "AC_CREDITORSUMMARY"
        '
        'AC_OTHERINCEXPSUMMARY
        '
        AC_OTHERINCEXPSUMMARY.Caption = "Other Inc/Exp Summary"
        AC_OTHERINCEXPSUMMARY.Glyph = CType(resources.GetObject("AC_OTHERINCEXPSUMMARY.Glyph"), System.Drawing.Image)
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
        Me.AC_DEBTORSUMMARY.ActAsDropDown = True
        Me.AC_DEBTORSUMMARY.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.AC_DEBTORSUMMARY.Caption = "Debtor Summary"
        Me.AC_DEBTORSUMMARY.DropDownControl = Me.appDebtorSummary
        AC_DEBTORSUMMARY.Glyph = CType(resources.GetObject("AC_DEBTORSUMMARY.Glyph"), System.Drawing.Image)
        Me.AC_DEBTORSUMMARY.Id = 75
        Me.AC_DEBTORSUMMARY.Name = "AC_DEBTORSUMMARY"
        '
        'appDebtorSummary
        '
        Me.appDebtorSummary.ItemLinks.Add(Me.AC_DEBTOR_SUMMARY)
        Me.appDebtorSummary.ItemLinks.Add(Me.AC_DEBTOR_DETAILED)
        Me.appDebtorSummary.ItemLinks.Add(Me.AC_DEBTORS_DUE_BALANCE)
        Me.appDebtorSummary.Name = "appDebtorSummary"
        Me.appDebtorSummary.Ribbon = Me.ribbonControl
        '
        'AC_DEBTOR_SUMMARY
        '
        AC_DEBTOR_SUMMARY.Caption = "Debtors Summary"
        AC_DEBTOR_SUMMARY.Glyph = CType(resources.GetObject("AC_DEBTOR_SUMMARY.Glyph"), System.Drawing.Image)
        Me.AC_DEBTOR_SUMMARY.Id = 173
        Me.AC_DEBTOR_SUMMARY.Name = "AC_DEBTOR_SUMMARY"
        '
        'AC_DEBTOR_DETAILED
        '
        AC_DEBTOR_DETAILED.Caption = "Debtor Detailed"
        AC_DEBTOR_DETAILED.Glyph = CType(resources.GetObject("AC_DEBTOR_DETAILED.Glyph"), System.Drawing.Image)
        Me.AC_DEBTOR_DETAILED.Id = 174
        Me.AC_DEBTOR_DETAILED.Name = "AC_DEBTOR_DETAILED"
        '
        'AC_DEBTORS_DUE_BALANCE
        '
        AC_DEBTORS_DUE_BALANCE.Caption = "Debtors Due Balance"
        AC_DEBTORS_DUE_BALANCE.Glyph = CType(resources.GetObject("AC_DEBTORS_DUE_BALANCE.Glyph"), System.Drawing.Image)
        Me.AC_DEBTORS_DUE_BALANCE.Id = 178
        Me.AC_DEBTORS_DUE_BALANCE.Name = "AC_DEBTORS_DUE_BALANCE"
        '
        'AC_TRANSANCTION_SUMMARY
        '
        AC_TRANSANCTION_SUMMARY.Caption = "Transanction Summary"
        AC_TRANSANCTION_SUMMARY.Glyph = CType(resources.GetObject("AC_TRANSANCTION_SUMMARY.Glyph"), System.Drawing.Image)
        Me.AC_TRANSANCTION_SUMMARY.Id = 76
        Me.AC_TRANSANCTION_SUMMARY.Name = "AC_TRANSANCTION_SUMMARY"
        '
        'AC_STAFF
        '
        AC_STAFF.Caption = "Staff"
        AC_STAFF.Glyph = CType(resources.GetObject("AC_STAFF.Glyph"), System.Drawing.Image)
        Me.AC_STAFF.Id = 77
        Me.AC_STAFF.Name = "AC_STAFF"
        Me.AC_STAFF.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'PL_ATTENDANCE
        '
        PL_ATTENDANCE.Caption = "Attendance"
        PL_ATTENDANCE.Glyph = CType(resources.GetObject("PL_ATTENDANCE.Glyph"), System.Drawing.Image)
        Me.PL_ATTENDANCE.Id = 78
        Me.PL_ATTENDANCE.Name = "PL_ATTENDANCE"
        Me.PL_ATTENDANCE.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'PL_SALARY_INCREMENT
        '
        PL_SALARY_INCREMENT.Caption = "Salary Increment"
        PL_SALARY_INCREMENT.Glyph = CType(resources.GetObject("PL_SALARY_INCREMENT.Glyph"), System.Drawing.Image)
        Me.PL_SALARY_INCREMENT.Id = 79
        Me.PL_SALARY_INCREMENT.Name = "PL_SALARY_INCREMENT"
        Me.PL_SALARY_INCREMENT.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'PL_SALARY_PAYMENT
        '
        PL_SALARY_PAYMENT.Caption = "Salary Payment"
        PL_SALARY_PAYMENT.Glyph = CType(resources.GetObject("PL_SALARY_PAYMENT.Glyph"), System.Drawing.Image)
        Me.PL_SALARY_PAYMENT.Id = 80
        Me.PL_SALARY_PAYMENT.Name = "PL_SALARY_PAYMENT"
        Me.PL_SALARY_PAYMENT.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'PL_SALARY_DETAILS
        '
        PL_SALARY_DETAILS.Caption = "Salary Details"
        PL_SALARY_DETAILS.Glyph = CType(resources.GetObject("PL_SALARY_DETAILS.Glyph"), System.Drawing.Image)
        Me.PL_SALARY_DETAILS.Id = 81
        Me.PL_SALARY_DETAILS.Name = "PL_SALARY_DETAILS"
        '
        'PL_SALARY_CREDIT_INFO
        '
        PL_SALARY_CREDIT_INFO.Caption = "Salary Credit info"
        PL_SALARY_CREDIT_INFO.Glyph = CType(resources.GetObject("PL_SALARY_CREDIT_INFO.Glyph"), System.Drawing.Image)
        Me.PL_SALARY_CREDIT_INFO.Id = 82
        Me.PL_SALARY_CREDIT_INFO.Name = "PL_SALARY_CREDIT_INFO"
        '
        'PL_SALESMAN_SUMMARY
        '
        PL_SALESMAN_SUMMARY.Caption = "Salesman Summary"
        PL_SALESMAN_SUMMARY.Glyph = CType(resources.GetObject("PL_SALESMAN_SUMMARY.Glyph"), System.Drawing.Image)
        Me.PL_SALESMAN_SUMMARY.Id = 83
        Me.PL_SALESMAN_SUMMARY.Name = "PL_SALESMAN_SUMMARY"
        '
        'PL_ATTENDANCE_INFO
        '
        PL_ATTENDANCE_INFO.Caption = "Attendance info"
        PL_ATTENDANCE_INFO.Glyph = CType(resources.GetObject("PL_ATTENDANCE_INFO.Glyph"), System.Drawing.Image)
        Me.PL_ATTENDANCE_INFO.Id = 84
        Me.PL_ATTENDANCE_INFO.Name = "PL_ATTENDANCE_INFO"
        '
        'PR_BATCH_STOCKSUMMARY
        '
        PR_BATCH_STOCKSUMMARY.Caption = "Batch Stocksummary"
        PR_BATCH_STOCKSUMMARY.Glyph = CType(resources.GetObject("PR_BATCH_STOCKSUMMARY.Glyph"), System.Drawing.Image)
        Me.PR_BATCH_STOCKSUMMARY.Id = 86
        Me.PR_BATCH_STOCKSUMMARY.Name = "PR_BATCH_STOCKSUMMARY"
        '
        'PR_PRICELIST_INFORMATION
        '
        PR_PRICELIST_INFORMATION.Caption = "Pricelist Info"
        PR_PRICELIST_INFORMATION.Glyph = CType(resources.GetObject("PR_PRICELIST_INFORMATION.Glyph"), System.Drawing.Image)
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
        SI_SALESPERFORMA_INVOICE.Caption = "Sales Performa"
        SI_SALESPERFORMA_INVOICE.Glyph = CType(resources.GetObject("SI_SALESPERFORMA_INVOICE.Glyph"), System.Drawing.Image)
        Me.SI_SALESPERFORMA_INVOICE.Id = 89
        Me.SI_SALESPERFORMA_INVOICE.Name = "SI_SALESPERFORMA_INVOICE"
        Me.SI_SALESPERFORMA_INVOICE.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'SI_SALES_PERFORMA_SUMMARY
        '
        Me.SI_SALES_PERFORMA_SUMMARY.ActAsDropDown = True
        Me.SI_SALES_PERFORMA_SUMMARY.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.SI_SALES_PERFORMA_SUMMARY.Caption = "Sales Performa Summary"
        Me.SI_SALES_PERFORMA_SUMMARY.DropDownControl = Me.appSalesperforma
        SI_SALES_PERFORMA_SUMMARY.Glyph = CType(resources.GetObject("SI_SALES_PERFORMA_SUMMARY.Glyph"), System.Drawing.Image)
        Me.SI_SALES_PERFORMA_SUMMARY.Id = 90
        Me.SI_SALES_PERFORMA_SUMMARY.Name = "SI_SALES_PERFORMA_SUMMARY"
        '
        'appSalesperforma
        '
        Me.appSalesperforma.ItemLinks.Add(Me.SI_SALESPERFORMA_SUMMARY)
        Me.appSalesperforma.ItemLinks.Add(Me.SI_SALESRETURN_PERFORMA_SUMMARY)
        Me.appSalesperforma.Name = "appSalesperforma"
        Me.appSalesperforma.Ribbon = Me.ribbonControl
        '
        'SI_SALESPERFORMA_SUMMARY
        '
        SI_SALESPERFORMA_SUMMARY.Caption = "Sales Performa Summary"
        SI_SALESPERFORMA_SUMMARY.Glyph = CType(resources.GetObject("SI_SALESPERFORMA_SUMMARY.Glyph"), System.Drawing.Image)
        Me.SI_SALESPERFORMA_SUMMARY.Id = 196
        Me.SI_SALESPERFORMA_SUMMARY.Name = "SI_SALESPERFORMA_SUMMARY"
        '
        'SI_SALESRETURN_PERFORMA_SUMMARY
        '
        SI_SALESRETURN_PERFORMA_SUMMARY.Caption = "Salesreturn Performa Summary"
        SI_SALESRETURN_PERFORMA_SUMMARY.Glyph = CType(resources.GetObject("SI_SALESRETURN_PERFORMA_SUMMARY.Glyph"), System.Drawing.Image)
        Me.SI_SALESRETURN_PERFORMA_SUMMARY.Id = 107
        Me.SI_SALESRETURN_PERFORMA_SUMMARY.Name = "SI_SALESRETURN_PERFORMA_SUMMARY"
        '
        'SI_TAX_E_INVOICE
        '
        SI_TAX_E_INVOICE.Caption = "Tax E_Invoice"
        SI_TAX_E_INVOICE.Glyph = CType(resources.GetObject("SI_TAX_E_INVOICE.Glyph"), System.Drawing.Image)
        Me.SI_TAX_E_INVOICE.Id = 91
        Me.SI_TAX_E_INVOICE.Name = "SI_TAX_E_INVOICE"
        Me.SI_TAX_E_INVOICE.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'SI_SALESPERFORMARETURN_INVOICE
        '
        SI_SALESPERFORMARETURN_INVOICE.Caption = "Sales PerformaReturn"
        SI_SALESPERFORMARETURN_INVOICE.Glyph = CType(resources.GetObject("SI_SALESPERFORMARETURN_INVOICE.Glyph"), System.Drawing.Image)
        Me.SI_SALESPERFORMARETURN_INVOICE.Id = 92
        Me.SI_SALESPERFORMARETURN_INVOICE.Name = "SI_SALESPERFORMARETURN_INVOICE"
        Me.SI_SALESPERFORMARETURN_INVOICE.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'AC_CHEQUE_BOOK
        '
        AC_CHEQUE_BOOK.Caption = "Cheque Book"
        AC_CHEQUE_BOOK.Glyph = CType(resources.GetObject("AC_CHEQUE_BOOK.Glyph"), System.Drawing.Image)
        Me.AC_CHEQUE_BOOK.Id = 93
        Me.AC_CHEQUE_BOOK.Name = "AC_CHEQUE_BOOK"
        '
        'AC_ACCOUNT_AGE_BOOK
        '
        AC_ACCOUNT_AGE_BOOK.Caption = "Ac Age Bal Book"
        AC_ACCOUNT_AGE_BOOK.Glyph = CType(resources.GetObject("AC_ACCOUNT_AGE_BOOK.Glyph"), System.Drawing.Image)
        Me.AC_ACCOUNT_AGE_BOOK.Id = 94
        Me.AC_ACCOUNT_AGE_BOOK.Name = "AC_ACCOUNT_AGE_BOOK"
        '
        'PR_ECOMMERCE_ITEMS
        '
        PR_ECOMMERCE_ITEMS.Caption = "E Commerce Items"
        PR_ECOMMERCE_ITEMS.Glyph = CType(resources.GetObject("PR_ECOMMERCE_ITEMS.Glyph"), System.Drawing.Image)
        Me.PR_ECOMMERCE_ITEMS.Id = 95
        Me.PR_ECOMMERCE_ITEMS.Name = "PR_ECOMMERCE_ITEMS"
        Me.PR_ECOMMERCE_ITEMS.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'AC_DEBTORS_BILL_BALANCE
        '
        AC_DEBTORS_BILL_BALANCE.Caption = "Debtors Bill Book"
        Me.AC_DEBTORS_BILL_BALANCE.DropDownEnabled = False
        AC_DEBTORS_BILL_BALANCE.Glyph = CType(resources.GetObject("AC_DEBTORS_BILL_BALANCE.Glyph"), System.Drawing.Image)
        Me.AC_DEBTORS_BILL_BALANCE.Id = 96
        Me.AC_DEBTORS_BILL_BALANCE.Name = "AC_DEBTORS_BILL_BALANCE"
        '
        'AC_CREDITORS_BILL_BALANCE
        '
        Me.AC_CREDITORS_BILL_BALANCE.ActAsDropDown = True
        Me.AC_CREDITORS_BILL_BALANCE.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.AC_CREDITORS_BILL_BALANCE.Caption = "Creditors Bill Book"
        Me.AC_CREDITORS_BILL_BALANCE.DropDownControl = Me.appCreditorsBillBook
        AC_CREDITORS_BILL_BALANCE.Glyph = CType(resources.GetObject("AC_CREDITORS_BILL_BALANCE.Glyph"), System.Drawing.Image)
        Me.AC_CREDITORS_BILL_BALANCE.Id = 97
        Me.AC_CREDITORS_BILL_BALANCE.Name = "AC_CREDITORS_BILL_BALANCE"
        '
        'appCreditorsBillBook
        '
        Me.appCreditorsBillBook.ItemLinks.Add(Me.AC_Creditors_Bill_Summary)
        Me.appCreditorsBillBook.ItemLinks.Add(Me.AC_CREDITORS_BILLS_DETAILED)
        Me.appCreditorsBillBook.ItemLinks.Add(Me.AC_CREDITORS_PENDING_BILLS)
        Me.appCreditorsBillBook.Name = "appCreditorsBillBook"
        Me.appCreditorsBillBook.Ribbon = Me.ribbonControl
        '
        'AC_Creditors_Bill_Summary
        '
        AC_Creditors_Bill_Summary.Caption = "Creditors Bill Summary"
        AC_Creditors_Bill_Summary.Glyph = CType(resources.GetObject("AC_Creditors_Bill_Summary.Glyph"), System.Drawing.Image)
        Me.AC_Creditors_Bill_Summary.Id = 198
        Me.AC_Creditors_Bill_Summary.Name = "AC_Creditors_Bill_Summary"
        '
        'AC_CREDITORS_BILLS_DETAILED
        '
        AC_CREDITORS_BILLS_DETAILED.Caption = "Creditors Bill Detailed"
        AC_CREDITORS_BILLS_DETAILED.Glyph = CType(resources.GetObject("AC_CREDITORS_BILLS_DETAILED.Glyph"), System.Drawing.Image)
        Me.AC_CREDITORS_BILLS_DETAILED.Id = 199
        Me.AC_CREDITORS_BILLS_DETAILED.Name = "AC_CREDITORS_BILLS_DETAILED"
        '
        'AC_CREDITORS_PENDING_BILLS
        '
        AC_CREDITORS_PENDING_BILLS.Caption = "Creditors Pending Bills"
        AC_CREDITORS_PENDING_BILLS.Glyph = CType(resources.GetObject("AC_CREDITORS_PENDING_BILLS.Glyph"), System.Drawing.Image)
        Me.AC_CREDITORS_PENDING_BILLS.Id = 200
        Me.AC_CREDITORS_PENDING_BILLS.Name = "AC_CREDITORS_PENDING_BILLS"
        '
        'SI_TAX_MANUAL_JSON
        '
        Me.SI_TAX_MANUAL_JSON.ActAsDropDown = True
        Me.SI_TAX_MANUAL_JSON.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.SI_TAX_MANUAL_JSON.Caption = "Tax Manual Json"
        Me.SI_TAX_MANUAL_JSON.DropDownControl = Me.appTaxManualJson
        SI_TAX_MANUAL_JSON.Glyph = CType(resources.GetObject("SI_TAX_MANUAL_JSON.Glyph"), System.Drawing.Image)
        Me.SI_TAX_MANUAL_JSON.Id = 98
        Me.SI_TAX_MANUAL_JSON.Name = "SI_TAX_MANUAL_JSON"
        Me.SI_TAX_MANUAL_JSON.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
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
        SI_TAX_MANUAL_EINVOICE_JSON.Caption = "Json E-Invoice"
        SI_TAX_MANUAL_EINVOICE_JSON.Glyph = CType(resources.GetObject("SI_TAX_MANUAL_EINVOICE_JSON.Glyph"), System.Drawing.Image)
        Me.SI_TAX_MANUAL_EINVOICE_JSON.Id = 129
        Me.SI_TAX_MANUAL_EINVOICE_JSON.Name = "SI_TAX_MANUAL_EINVOICE_JSON"
        Me.SI_TAX_MANUAL_EINVOICE_JSON.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'SI_TAX_MANUAL_EWAY_JSON
        '
        SI_TAX_MANUAL_EWAY_JSON.Caption = "Json E-Way"
        SI_TAX_MANUAL_EWAY_JSON.Glyph = CType(resources.GetObject("SI_TAX_MANUAL_EWAY_JSON.Glyph"), System.Drawing.Image)
        Me.SI_TAX_MANUAL_EWAY_JSON.Id = 141
        Me.SI_TAX_MANUAL_EWAY_JSON.Name = "SI_TAX_MANUAL_EWAY_JSON"
        Me.SI_TAX_MANUAL_EWAY_JSON.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'PR_ECOMMERCEMEMBERS
        '
        PR_ECOMMERCEMEMBERS.Caption = "E Commerce Members"
        PR_ECOMMERCEMEMBERS.Glyph = CType(resources.GetObject("PR_ECOMMERCEMEMBERS.Glyph"), System.Drawing.Image)
        Me.PR_ECOMMERCEMEMBERS.Id = 99
        Me.PR_ECOMMERCEMEMBERS.Name = "PR_ECOMMERCEMEMBERS"
        Me.PR_ECOMMERCEMEMBERS.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'SI_DAY_CASH_CLEAR
        '
        SI_DAY_CASH_CLEAR.Caption = "Day " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Cash Clear"
        SI_DAY_CASH_CLEAR.Glyph = CType(resources.GetObject("SI_DAY_CASH_CLEAR.Glyph"), System.Drawing.Image)
        Me.SI_DAY_CASH_CLEAR.Id = 100
        Me.SI_DAY_CASH_CLEAR.Name = "SI_DAY_CASH_CLEAR"
        Me.SI_DAY_CASH_CLEAR.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'SI_SALES_POINTS_SUMMARY
        '
        Me.SI_SALES_POINTS_SUMMARY.ActAsDropDown = True
        Me.SI_SALES_POINTS_SUMMARY.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.SI_SALES_POINTS_SUMMARY.Caption = "Points Summary"
        Me.SI_SALES_POINTS_SUMMARY.DropDownControl = Me.appPoints
        SI_SALES_POINTS_SUMMARY.Glyph = CType(resources.GetObject("SI_SALES_POINTS_SUMMARY.Glyph"), System.Drawing.Image)
        Me.SI_SALES_POINTS_SUMMARY.Id = 102
        Me.SI_SALES_POINTS_SUMMARY.Name = "SI_SALES_POINTS_SUMMARY"
        '
        'appPoints
        '
        Me.appPoints.ItemLinks.Add(Me.SI_POINTS_LEDGER)
        Me.appPoints.ItemLinks.Add(Me.SI_POINTS_DETAILS)
        Me.appPoints.ItemLinks.Add(Me.SI_POINTS_SUMMARY)
        Me.appPoints.Name = "appPoints"
        Me.appPoints.Ribbon = Me.ribbonControl
        '
        'SI_POINTS_LEDGER
        '
        SI_POINTS_LEDGER.Caption = "Points Ledger"
        SI_POINTS_LEDGER.Glyph = CType(resources.GetObject("SI_POINTS_LEDGER.Glyph"), System.Drawing.Image)
        Me.SI_POINTS_LEDGER.Id = 186
        Me.SI_POINTS_LEDGER.Name = "SI_POINTS_LEDGER"
        '
        'SI_POINTS_DETAILS
        '
        SI_POINTS_DETAILS.Caption = "Points Details"
        SI_POINTS_DETAILS.Glyph = CType(resources.GetObject("SI_POINTS_DETAILS.Glyph"), System.Drawing.Image)
        Me.SI_POINTS_DETAILS.Id = 188
        Me.SI_POINTS_DETAILS.Name = "SI_POINTS_DETAILS"
        '
        'SI_POINTS_SUMMARY
        '
        SI_POINTS_SUMMARY.Caption = "Points Summary"
        SI_POINTS_SUMMARY.Glyph = CType(resources.GetObject("SI_POINTS_SUMMARY.Glyph"), System.Drawing.Image)
        Me.SI_POINTS_SUMMARY.Id = 187
        Me.SI_POINTS_SUMMARY.Name = "SI_POINTS_SUMMARY"
        '
        'SI_POINTSINCENTIVES
        '
        SI_POINTSINCENTIVES.Caption = "Points Incentives"
        SI_POINTSINCENTIVES.Glyph = CType(resources.GetObject("SI_POINTSINCENTIVES.Glyph"), System.Drawing.Image)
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
        AC_PURCHASERETURN_PERFORMA.Caption = "Purchasereturn Performa"
        AC_PURCHASERETURN_PERFORMA.Glyph = CType(resources.GetObject("AC_PURCHASERETURN_PERFORMA.Glyph"), System.Drawing.Image)
        Me.AC_PURCHASERETURN_PERFORMA.Id = 106
        Me.AC_PURCHASERETURN_PERFORMA.Name = "AC_PURCHASERETURN_PERFORMA"
        Me.AC_PURCHASERETURN_PERFORMA.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'PI_PURCHASEPERFORMA_BILL_SUMMARY
        '
        PI_PURCHASEPERFORMA_BILL_SUMMARY.Caption = "Purchaseperforma_Summary"
        PI_PURCHASEPERFORMA_BILL_SUMMARY.Glyph = CType(resources.GetObject("PI_PURCHASEPERFORMA_BILL_SUMMARY.Glyph"), System.Drawing.Image)
        Me.PI_PURCHASEPERFORMA_BILL_SUMMARY.Id = 110
        Me.PI_PURCHASEPERFORMA_BILL_SUMMARY.Name = "PI_PURCHASEPERFORMA_BILL_SUMMARY"
        '
        'PI_PURCHASEPERFORMA_BILL_DETAILED
        '
        PI_PURCHASEPERFORMA_BILL_DETAILED.Caption = "Purchaseperforma Detailed"
        PI_PURCHASEPERFORMA_BILL_DETAILED.Glyph = CType(resources.GetObject("PI_PURCHASEPERFORMA_BILL_DETAILED.Glyph"), System.Drawing.Image)
        Me.PI_PURCHASEPERFORMA_BILL_DETAILED.Id = 111
        Me.PI_PURCHASEPERFORMA_BILL_DETAILED.Name = "PI_PURCHASEPERFORMA_BILL_DETAILED"
        '
        'PI_PURCHASERETURNPERFORMA_BILL_SUMMARY
        '
        PI_PURCHASERETURNPERFORMA_BILL_SUMMARY.Caption = "Purchasereturnperforma_Summary"
        PI_PURCHASERETURNPERFORMA_BILL_SUMMARY.Glyph = CType(resources.GetObject("PI_PURCHASERETURNPERFORMA_BILL_SUMMARY.Glyph"), System.Drawing.Image)
        Me.PI_PURCHASERETURNPERFORMA_BILL_SUMMARY.Id = 112
        Me.PI_PURCHASERETURNPERFORMA_BILL_SUMMARY.Name = "PI_PURCHASERETURNPERFORMA_BILL_SUMMARY"
        '
        'PI_PURCHASERETURNPERFORMA_BILL_DETAILED
        '
        PI_PURCHASERETURNPERFORMA_BILL_DETAILED.Caption = "Purchasereturnperforma Detailed"
        PI_PURCHASERETURNPERFORMA_BILL_DETAILED.Glyph = CType(resources.GetObject("PI_PURCHASERETURNPERFORMA_BILL_DETAILED.Glyph"), System.Drawing.Image)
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
        PR_PRODUCT_CATEGORYINFO.Caption = "Category Info"
        PR_PRODUCT_CATEGORYINFO.Glyph = CType(resources.GetObject("PR_PRODUCT_CATEGORYINFO.Glyph"), System.Drawing.Image)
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
        AC_DAYBAYBOOK_ENTRY.Caption = "Day Book Entry"
        AC_DAYBAYBOOK_ENTRY.Glyph = CType(resources.GetObject("AC_DAYBAYBOOK_ENTRY.Glyph"), System.Drawing.Image)
        Me.AC_DAYBAYBOOK_ENTRY.Id = 142
        Me.AC_DAYBAYBOOK_ENTRY.Name = "AC_DAYBAYBOOK_ENTRY"
        '
        'AC_DAYBOOK_REPORT
        '
        Me.AC_DAYBOOK_REPORT.ActAsDropDown = True
        Me.AC_DAYBOOK_REPORT.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.AC_DAYBOOK_REPORT.Caption = "Books Report"
        Me.AC_DAYBOOK_REPORT.DropDownControl = Me.appDaybook
        AC_DAYBOOK_REPORT.Glyph = CType(resources.GetObject("AC_DAYBOOK_REPORT.Glyph"), System.Drawing.Image)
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
        AC_DAYBOOK_DAYBOOK.Caption = "Day Book"
        AC_DAYBOOK_DAYBOOK.Glyph = CType(resources.GetObject("AC_DAYBOOK_DAYBOOK.Glyph"), System.Drawing.Image)
        Me.AC_DAYBOOK_DAYBOOK.Id = 146
        Me.AC_DAYBOOK_DAYBOOK.Name = "AC_DAYBOOK_DAYBOOK"
        '
        'AC_DAYBOOKLEDGER
        '
        AC_DAYBOOKLEDGER.Caption = "Ledger"
        AC_DAYBOOKLEDGER.Glyph = CType(resources.GetObject("AC_DAYBOOKLEDGER.Glyph"), System.Drawing.Image)
        Me.AC_DAYBOOKLEDGER.Id = 145
        Me.AC_DAYBOOKLEDGER.Name = "AC_DAYBOOKLEDGER"
        '
        'AC_DAYBOOK_ENTRY_SUMMARY
        '
        AC_DAYBOOK_ENTRY_SUMMARY.Caption = "Summary"
        AC_DAYBOOK_ENTRY_SUMMARY.Glyph = CType(resources.GetObject("AC_DAYBOOK_ENTRY_SUMMARY.Glyph"), System.Drawing.Image)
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
        PR_INDENT_ENTRY.Caption = "Indent" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Entry"
        PR_INDENT_ENTRY.Glyph = CType(resources.GetObject("PR_INDENT_ENTRY.Glyph"), System.Drawing.Image)
        Me.PR_INDENT_ENTRY.Id = 148
        Me.PR_INDENT_ENTRY.Name = "PR_INDENT_ENTRY"
        Me.PR_INDENT_ENTRY.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'FO_FRONTOFFICE
        '
        FO_FRONTOFFICE.Caption = "Front Office"
        FO_FRONTOFFICE.Glyph = CType(resources.GetObject("FO_FRONTOFFICE.Glyph"), System.Drawing.Image)
        Me.FO_FRONTOFFICE.Id = 149
        Me.FO_FRONTOFFICE.Name = "FO_FRONTOFFICE"
        Me.FO_FRONTOFFICE.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'FO_ROOMSMASTER
        '
        FO_ROOMSMASTER.Caption = "Rooms Master"
        FO_ROOMSMASTER.Glyph = CType(resources.GetObject("FO_ROOMSMASTER.Glyph"), System.Drawing.Image)
        Me.FO_ROOMSMASTER.Id = 150
        Me.FO_ROOMSMASTER.Name = "FO_ROOMSMASTER"
        Me.FO_ROOMSMASTER.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'FO_CHECKOUTSUMMARY
        '
        FO_CHECKOUTSUMMARY.Caption = "Checkout Summary"
        FO_CHECKOUTSUMMARY.Glyph = CType(resources.GetObject("FO_CHECKOUTSUMMARY.Glyph"), System.Drawing.Image)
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
        FO_ROOMSUMMARY.Caption = "Room Summary"
        FO_ROOMSUMMARY.Glyph = CType(resources.GetObject("FO_ROOMSUMMARY.Glyph"), System.Drawing.Image)
        Me.FO_ROOMSUMMARY.Id = 153
        Me.FO_ROOMSUMMARY.Name = "FO_ROOMSUMMARY"
        '
        'RT_KOT
        '
        RT_KOT.Caption = "KOT Invoice"
        RT_KOT.Glyph = CType(resources.GetObject("RT_KOT.Glyph"), System.Drawing.Image)
        Me.RT_KOT.Id = 154
        Me.RT_KOT.Name = "RT_KOT"
        Me.RT_KOT.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'FO_FOSettlement
        '
        FO_FOSettlement.Caption = "FO " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Settlement"
        FO_FOSettlement.Glyph = CType(resources.GetObject("FO_FOSettlement.Glyph"), System.Drawing.Image)
        Me.FO_FOSettlement.Id = 155
        Me.FO_FOSettlement.Name = "FO_FOSettlement"
        Me.FO_FOSettlement.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'RT_TABLE
        '
        RT_TABLE.Caption = "Table Master"
        RT_TABLE.Glyph = CType(resources.GetObject("RT_TABLE.Glyph"), System.Drawing.Image)
        Me.RT_TABLE.Id = 156
        Me.RT_TABLE.Name = "RT_TABLE"
        Me.RT_TABLE.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'RT_KOT_PRODUCT
        '
        RT_KOT_PRODUCT.Caption = "KOT Product"
        RT_KOT_PRODUCT.Glyph = CType(resources.GetObject("RT_KOT_PRODUCT.Glyph"), System.Drawing.Image)
        Me.RT_KOT_PRODUCT.Id = 157
        Me.RT_KOT_PRODUCT.Name = "RT_KOT_PRODUCT"
        Me.RT_KOT_PRODUCT.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'QI_PRODUCT_MASTER
        '
        QI_PRODUCT_MASTER.Caption = "Product" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Master"
        QI_PRODUCT_MASTER.Glyph = CType(resources.GetObject("QI_PRODUCT_MASTER.Glyph"), System.Drawing.Image)
        Me.QI_PRODUCT_MASTER.Id = 158
        Me.QI_PRODUCT_MASTER.Name = "QI_PRODUCT_MASTER"
        Me.QI_PRODUCT_MASTER.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'QI_STOCK_STATEMENT
        '
        QI_STOCK_STATEMENT.Caption = "Stock Statement"
        QI_STOCK_STATEMENT.Glyph = CType(resources.GetObject("QI_STOCK_STATEMENT.Glyph"), System.Drawing.Image)
        Me.QI_STOCK_STATEMENT.Id = 159
        Me.QI_STOCK_STATEMENT.Name = "QI_STOCK_STATEMENT"
        Me.QI_STOCK_STATEMENT.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'BarButtonItem19
        '
        Me.BarButtonItem19.Caption = "BarButtonItem19"
        Me.BarButtonItem19.Id = 160
        Me.BarButtonItem19.Name = "BarButtonItem19"
        '
        'AC_POINTOFCUSTOMER
        '
        AC_POINTOFCUSTOMER.Caption = "POS" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Customer"
        AC_POINTOFCUSTOMER.Glyph = CType(resources.GetObject("AC_POINTOFCUSTOMER.Glyph"), System.Drawing.Image)
        Me.AC_POINTOFCUSTOMER.Id = 165
        Me.AC_POINTOFCUSTOMER.Name = "AC_POINTOFCUSTOMER"
        Me.AC_POINTOFCUSTOMER.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'AC_ACCOUNT_SUMMARY
        '
        AC_ACCOUNT_SUMMARY.Caption = "Account Summary"
        AC_ACCOUNT_SUMMARY.Glyph = CType(resources.GetObject("AC_ACCOUNT_SUMMARY.Glyph"), System.Drawing.Image)
        Me.AC_ACCOUNT_SUMMARY.Id = 166
        Me.AC_ACCOUNT_SUMMARY.Name = "AC_ACCOUNT_SUMMARY"
        '
        'SI_USER_CASH_CLEAR
        '
        SI_USER_CASH_CLEAR.Caption = "User " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Cash Clear"
        Me.SI_USER_CASH_CLEAR.Id = 169
        Me.SI_USER_CASH_CLEAR.ImageUri.Uri = "Currency"
        Me.SI_USER_CASH_CLEAR.Name = "SI_USER_CASH_CLEAR"
        Me.SI_USER_CASH_CLEAR.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'BarButtonItem24
        '
        Me.BarButtonItem24.Caption = "BarButtonItem24"
        Me.BarButtonItem24.Id = 172
        Me.BarButtonItem24.Name = "BarButtonItem24"
        '
        'BTNShortcut
        '
        Me.BTNShortcut.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.False
        Me.BTNShortcut.Caption = "BTNShortcut"
        BTNShortcut.Glyph = CType(resources.GetObject("BTNShortcut.Glyph"), System.Drawing.Image)
        Me.BTNShortcut.Id = 175
        Me.BTNShortcut.Name = "BTNShortcut"
        Me.BTNShortcut.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'Menu_SendDsm_Msg
        '
        Menu_SendDsm_Msg.Caption = "Send Messages"
        Menu_SendDsm_Msg.Glyph = CType(resources.GetObject("Menu_SendDsm_Msg.Glyph"), System.Drawing.Image)
        Me.Menu_SendDsm_Msg.Id = 179
        Me.Menu_SendDsm_Msg.Name = "Menu_SendDsm_Msg"
        '
        'BarButtonItem25
        '
        Me.BarButtonItem25.Caption = "BarButtonItem25"
        Me.BarButtonItem25.Id = 182
        Me.BarButtonItem25.Name = "BarButtonItem25"
        '
        'PR_LOCATIONTRANSFER
        '
        PR_LOCATIONTRANSFER.Caption = "Location Transfer"
        PR_LOCATIONTRANSFER.Glyph = CType(resources.GetObject("PR_LOCATIONTRANSFER.Glyph"), System.Drawing.Image)
        Me.PR_LOCATIONTRANSFER.Id = 183
        Me.PR_LOCATIONTRANSFER.Name = "PR_LOCATIONTRANSFER"
        Me.PR_LOCATIONTRANSFER.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'BTNStock
        '
        Me.BTNStock.Caption = "Stock"
        Me.BTNStock.Id = 185
        Me.BTNStock.ImageUri.Uri = "Zoom100"
        Me.BTNStock.Name = "BTNStock"
        '
        'PR_PRODUCT_LOCATION_BATCHINFO
        '
        Me.PR_PRODUCT_LOCATION_BATCHINFO.Caption = "Product Location Batch Info"
        Me.PR_PRODUCT_LOCATION_BATCHINFO.Id = 190
        Me.PR_PRODUCT_LOCATION_BATCHINFO.Name = "PR_PRODUCT_LOCATION_BATCHINFO"
        '
        'PR_OPENINGSTOCK_PERFORMA
        '
        Me.PR_OPENINGSTOCK_PERFORMA.Caption = "Opening Stock Performa"
        PR_OPENINGSTOCK_PERFORMA.Glyph = CType(resources.GetObject("PR_OPENINGSTOCK_PERFORMA.Glyph"), System.Drawing.Image)
        Me.PR_OPENINGSTOCK_PERFORMA.Id = 192
        Me.PR_OPENINGSTOCK_PERFORMA.Name = "PR_OPENINGSTOCK_PERFORMA"
        Me.PR_OPENINGSTOCK_PERFORMA.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'SI_PU
        '
        Me.SI_PU.Caption = "BarButtonItem26"
        Me.SI_PU.Id = 193
        Me.SI_PU.Name = "SI_PU"
        '
        'BarButtonItem27
        '
        Me.BarButtonItem27.Caption = "BarButtonItem27"
        Me.BarButtonItem27.Id = 194
        Me.BarButtonItem27.Name = "BarButtonItem27"
        '
        'PI_DAMAGEDRETURN_INVOICE
        '
        PI_DAMAGEDRETURN_INVOICE.Caption = "Damaged Return"
        PI_DAMAGEDRETURN_INVOICE.Glyph = CType(resources.GetObject("PI_DAMAGEDRETURN_INVOICE.Glyph"), System.Drawing.Image)
        Me.PI_DAMAGEDRETURN_INVOICE.Id = 195
        Me.PI_DAMAGEDRETURN_INVOICE.Name = "PI_DAMAGEDRETURN_INVOICE"
        Me.PI_DAMAGEDRETURN_INVOICE.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'PL_DAILY_ATTENDANCE
        '
        PL_DAILY_ATTENDANCE.Caption = "Daily Attendance"
        PL_DAILY_ATTENDANCE.Glyph = CType(resources.GetObject("PL_DAILY_ATTENDANCE.Glyph"), System.Drawing.Image)
        Me.PL_DAILY_ATTENDANCE.Id = 201
        Me.PL_DAILY_ATTENDANCE.Name = "PL_DAILY_ATTENDANCE"
        '
        'BTNENQUIRY_PRODUCT
        '
        Me.BTNENQUIRY_PRODUCT.Caption = "Enquiry Product"
        Me.BTNENQUIRY_PRODUCT.Id = 202
        Me.BTNENQUIRY_PRODUCT.ImageUri.Uri = "Edit"
        Me.BTNENQUIRY_PRODUCT.Name = "BTNENQUIRY_PRODUCT"
        '
        'BarButtonItem26
        '
        Me.BarButtonItem26.Caption = "BarButtonItem26"
        Me.BarButtonItem26.Id = 203
        Me.BarButtonItem26.Name = "BarButtonItem26"
        '
        'SI_POINTSCUSTOMERS
        '
        SI_POINTSCUSTOMERS.Caption = "Points Customer"
        SI_POINTSCUSTOMERS.Glyph = CType(resources.GetObject("SI_POINTSCUSTOMERS.Glyph"), System.Drawing.Image)
        Me.SI_POINTSCUSTOMERS.Id = 204
        Me.SI_POINTSCUSTOMERS.Name = "SI_POINTSCUSTOMERS"
        Me.SI_POINTSCUSTOMERS.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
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
        Me.RPG_PRODUCT.ItemLinks.Add(Me.PR_LOCATIONTRANSFER)
        Me.RPG_PRODUCT.ItemLinks.Add(Me.PR_OPENINGSTOCK_PERFORMA)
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
        Me.RPG_STOCKINFO.ItemLinks.Add(Me.PR_STOCK_ANALYSIS)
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
    End Sub


End Class
