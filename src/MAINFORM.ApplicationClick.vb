Imports DevExpress.XtraBars
Imports LanvaTec.Payroll_Attendance
Imports LanvaTec.FRONTOFFICE

Partial Public Class MAINFORM
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

#Region "Application_Click"

    ''' <summary>
    ''' Handles every ribbon item listed and decides what to do by caption alone. If a page with the
    ''' clicked caption is already open, that page is brought forward. Otherwise the first branch
    ''' whose item caption equals the clicked caption either opens a new child page inside this form
    ''' or runs a modal dialog. Page branches give the child the clicked caption as its Text, which
    ''' the caption scan compares against on a later click. Two items sharing a caption would both
    ''' run the same first matching branch.
    ''' </summary>
    Private Sub Application_Click(sender As Object, e As ItemClickEventArgs) Handles SI_SALES_INVOICE.ItemClick, SI_SALESPERFORMA_INVOICE.ItemClick,
                                                                                     SI_SALESORDER_INVOICE.ItemClick, SI_SALESRETURN_INVOICE.ItemClick,
                                                                                     SI_SALESPERFORMARETURN_INVOICE.ItemClick,
                                                                                     PI_PURCHASEINVOICE.ItemClick, PI_PURCHASERETURNINVOICE.ItemClick, PI_PURCHASEPERFORMAINVOICE.ItemClick, PI_PURCHASEORDERINVOICE.ItemClick, PI_DAMAGEDRETURN_INVOICE.ItemClick,
                                                                                     FO_FRONTOFFICE.ItemClick, FO_ROOMSMASTER.ItemClick, RT_KOT.ItemClick, RT_KOT_PRODUCT.ItemClick,
                                                                                     PR_PRODUCT_MASTER.ItemClick, PR_OPENING_STOCK_VALUE.ItemClick, PR_OPENINGSTOCK_PERFORMA.ItemClick,
                                                                                     PR_OPENING_STOCK.ItemClick, PR_Production.ItemClick, PR_ECOMMERCE_ITEMS.ItemClick, PR_ECOMMERCEMEMBERS.ItemClick, PR_PHYSICAL_STOCK.ItemClick, PR_INDENT_ENTRY.ItemClick, PR_INTERNALTRANSFER.ItemClick, PR_LOCATIONTRANSFER.ItemClick,
                                                                                     PR_STOCK_ANALYSIS.ItemClick,
                                                                                     AC_CUSTOMER.ItemClick, AC_SUPPLIER.ItemClick, AC_STAFF.ItemClick, AC_POINTOFCUSTOMER.ItemClick, AC_OPENING_BALANCE.ItemClick,
                                                                                     AC_GENERALACCOUNT.ItemClick, AC_AGENCY_ORDER.ItemClick, AC_DAYBAYBOOK_ENTRY.ItemClick, AC_PURCHASERETURN_PERFORMA.ItemClick,
                                                                                     PL_ATTENDANCE.ItemClick, PL_SALARY_PAYMENT.ItemClick, PL_SALARY_INCREMENT.ItemClick,
                                                                                     SI_PUMB_CLOSING.ItemClick, SI_Tax_Report.ItemClick, SI_TAX_E_INVOICE.ItemClick, SI_DAY_CASH_CLEAR.ItemClick, SI_USER_CASH_CLEAR.ItemClick,
                                                                                     SI_TAX_MANUAL_EINVOICE_JSON.ItemClick, SI_TAX_MANUAL_EWAY_JSON.ItemClick,
                                                                                     SI_POINTSCUSTOMERS.ItemClick,
                                                                                     AC_ACCOUNTSENTRY.ItemClick,
                                                                                     PR_PRODUCT_REPORT.ItemClick, SI_SALES_REPORT.ItemClick, PI_PURCHASE_REPORT.ItemClick, AC_ACCOUNT_REPORT.ItemClick, SI_PROFIT_REPORT.ItemClick, AC_FINAL_ACCOUNTS.ItemClick,
                                                                                     Menu_Settings.ItemClick, Menu_GeneralOption.ItemClick, Menu_SMS_Settings.ItemClick, Menu_Voucher_Settings.ItemClick, MENU_Design_Graphics_BILL.ItemClick, MENU_Design_Text_BILL.ItemClick, Menu_Graphics_Bill.ItemClick, Menu_Text_Bill.ItemClick, Menu_BillSettings.ItemClick,
                                                                                     Menu_Users.ItemClick, Menu_Usersettings.ItemClick, Menu_NewCompany.ItemClick, Menu_Company.ItemClick, Menu_Voucher.ItemClick,
                                                                                     Menu_Logout.ItemClick, BACK_BACKUP.ItemClick, QI_PRODUCT_MASTER.ItemClick, FO_ROOMSUMMARY.ItemClick, RT_TABLE.ItemClick


        ' These two steps run for every item, including logout, the modal dialogs and any caption
        ' with no branch. In every case the main panel stays hidden and the ribbon minimized
        ' afterwards.
        MainPanel.Visible = False
        RibbonMinMize()
        ' Stays 0 unless the scan below finds an open page whose caption equals the clicked
        ' caption; 1 skips the whole branch chain.
        Dim Form_Already_Open = 0
        ' Only the caption is used as a key. The clicked item object is never compared with the
        ' declared items.
        Dim IDstring As String = e.Item.Caption
        Dim n As Integer

        ' Logout goes ahead only when zero pages are open; with one or more, the user only gets a
        ' message. Either way execution continues into the scan and the branch chain, and neither
        ' has a logout case.
        If IDstring = Menu_Logout.Caption Then
            If DocumentManager1.View.Documents.Count = 0 Then
                RibbonMinMize()
                LOGOUTDETAILS()
                HideRights()
                AUTOBACK()
            Else
                MsgBox("Please Close all pages!")
            End If
        End If


        ' The scan does not stop at the first hit. Every page with a matching caption is selected
        ' in turn, so with duplicates the last one ends up active. Any hit sets the flag and stops
        ' a second copy being built.
        For n = 0 To DocumentManager1.View.Documents.Count - 1
            If DocumentManager1.View.Documents(n).Caption = IDstring Then
                DocumentManager1.View.Documents(n).Form.Select()
                Form_Already_Open = 1
            End If
        Next
        ' Branch order matters: only the first caption match runs. A caption that matches no
        ' branch opens nothing.
        If Form_Already_Open = 0 Then
            If IDstring = FO_FRONTOFFICE.Caption Then


                ' Pattern used for most pages: build a new form, set AccessibleName and Text, make
                ' this form its MDI parent, then Show. Everything the child reads is set before
                ' Show, because its Load handler runs when it is first shown.
                Dim f1 As New frmFrontoffice
                f1.AccessibleName = "Front office"
                f1.Text = IDstring
                f1.MdiParent = Me
                f1.Show()

            ElseIf IDstring = FO_ROOMSMASTER.Caption Then


                Dim f1 As New frmRooms
                f1.AccessibleName = "Rooms"
                f1.Text = IDstring
                f1.MdiParent = Me
                f1.Show()

            ElseIf IDstring = RT_KOT.Caption Then


                Dim f1 As New frmHOTEL_KOT
                f1.AccessibleName = "Hotel KOT"
                f1.Text = IDstring
                f1.MdiParent = Me
                f1.Show()


            ElseIf IDstring = RT_KOT_PRODUCT.Caption Then


                Dim f1 As New KOT_MASTER()
                f1.AccessibleName = "KOT Product"
                f1.Text = IDstring
                f1.MdiParent = Me
                f1.Show()
            ElseIf IDstring = RT_TABLE.Caption Then
                Dim f1 As New frmMasterTable
                f1.AccessibleName = "Table Master"
                f1.Text = IDstring
                f1.MdiParent = Me
                f1.Show()
            ElseIf IDstring = FO_ROOMSUMMARY.Caption Then
                Dim f1 As New frmBOOKING_ROOM_Statistical
                f1.AccessibleName = "Room Summary"
                f1.Text = IDstring
                f1.MdiParent = Me
                f1.Show()

            ElseIf IDstring = PR_PRODUCT_REPORT.Caption Then


                ' REP_GENERATE is also opened for purchase, account, sales, profit and final
                ' accounts. Here the only differences between these reports are the AccessibleName
                ' value and the Text, plus the Finalaccount call for final accounts.
                Dim f1 As New REP_GENERATE
                f1.AccessibleName = "PRODUCT"
                f1.Text = IDstring
                f1.MdiParent = Me
                f1.Show()

            ElseIf IDstring = PR_Production.Caption Then


                Dim f1 As New Master_Productions
                f1.AccessibleName = "PRODUCTION"
                ' Master_Productions receives the same PRODUCTION value in Salestype as in
                ' AccessibleName, both before Show.
                f1.Salestype = "PRODUCTION"
                f1.Text = IDstring
                f1.MdiParent = Me
                f1.Show()

            ElseIf IDstring = PR_ECOMMERCE_ITEMS.Caption Then


                Dim f1 As New eCommerceITEMS
                f1.AccessibleName = "eCommerceITEMS"
                f1.Text = IDstring
                f1.MdiParent = Me
                f1.Show()

            ElseIf IDstring = PR_ECOMMERCEMEMBERS.Caption Then


                Dim f1 As New eCommerceCustomers
                f1.AccessibleName = "eCommerceCustomers"
                f1.Text = IDstring
                f1.MdiParent = Me
                f1.Show()

            ElseIf IDstring = PR_PHYSICAL_STOCK.Caption Then

                ' Physical stock and indent entry go through PhysicalGroup with a type name, a
                ' number and two empty strings. Unlike PurchaseGroup and SalesGroup, it is not
                ' given the item caption. The 206 passed for INDENTENTRY is also passed with
                ' OPENINGSTOCKPERFORMA to PurchaseGroup.
                PhysicalGroup("PHYSICALSTOCK", 304, "", "")

            ElseIf IDstring = PR_INDENT_ENTRY.Caption Then

                PhysicalGroup("INDENTENTRY", 206, "", "")


            ElseIf IDstring = PR_INTERNALTRANSFER.Caption Then


                Dim f1 As New frmInternaltransfer
                f1.AccessibleName = "INTERNAL TRANSFER"
                f1.Text = IDstring
                f1.MdiParent = Me
                f1.Show()

            ElseIf IDstring = PR_LOCATIONTRANSFER.Caption Then


                Dim f1 As New frmLocationTransfer
                f1.AccessibleName = "LOCATION TRANSFER"
                f1.Text = IDstring
                f1.MdiParent = Me
                f1.Show()

            ElseIf IDstring = PR_STOCK_ANALYSIS.Caption Then


                Dim f1 As New frmStockanalysis
                f1.AccessibleName = "Stock Analysis"
                f1.Text = IDstring
                f1.MdiParent = Me
                f1.Show()


            ElseIf IDstring = PI_PURCHASE_REPORT.Caption Then


                Dim f1 As New REP_GENERATE
                f1.AccessibleName = "PURCHASE"
                f1.Text = IDstring
                f1.MdiParent = Me
                f1.Show()

            ElseIf IDstring = AC_ACCOUNT_REPORT.Caption Then


                Dim f1 As New REP_GENERATE
                f1.AccessibleName = "ACCOUNT"
                f1.Text = IDstring
                f1.MdiParent = Me
                f1.Show()

            ElseIf IDstring = SI_SALES_REPORT.Caption Then


                Dim f1 As New REP_GENERATE
                f1.AccessibleName = "SALES"
                f1.Text = IDstring
                f1.MdiParent = Me
                f1.Show()

            ElseIf IDstring = SI_Tax_Report.Caption Then


                ' Several branches set TopLevel to False before MdiParent and set no
                ' AccessibleName: tax report, points issued, both manual JSON screens, pump
                ' closing and e-invoice.
                Dim f1 As New frmTaxReport
                f1.Text = IDstring
                f1.TopLevel = False
                f1.MdiParent = Me
                f1.Show()

            ElseIf IDstring = SI_POINTSCUSTOMERS.Caption Then

                Dim F72 As New frmPointsissued
                F72.Text = IDstring
                F72.TopLevel = False
                F72.MdiParent = Me
                F72.Show()

            ElseIf IDstring = SI_TAX_MANUAL_EINVOICE_JSON.Caption Then

                Dim frow2 As New GST_Return_JSON_EInvoice
                frow2.Text = IDstring
                frow2.TopLevel = False
                frow2.MdiParent = Me
                frow2.Show()

            ElseIf IDstring = SI_TAX_MANUAL_EWAY_JSON.Caption Then

                Dim frow As New GST_Return_JSON_EWay
                frow.Text = IDstring
                frow.TopLevel = False
                frow.MdiParent = Me
                frow.Show()

            ElseIf IDstring = SI_PROFIT_REPORT.Caption Then


                Dim f1 As New REP_GENERATE
                f1.AccessibleName = "PROFIT"
                f1.Text = IDstring
                f1.MdiParent = Me
                f1.Show()

            ElseIf IDstring = AC_FINAL_ACCOUNTS.Caption Then


                Dim f1 As New REP_GENERATE
                f1.AccessibleName = "final accounts"
                f1.Text = IDstring
                ' Finalaccount is called after Text is set but before the form is parented and
                ' shown, so it acts on the form ahead of its Load handler.
                f1.Finalaccount()
                f1.MdiParent = Me
                f1.Show()

            ElseIf IDstring = PR_PRODUCT_MASTER.Caption Then

                Dim f1 As New Master_Products()
                f1.Text = IDstring
                f1.MdiParent = Me
                f1.Show()

            ElseIf IDstring = PR_OPENING_STOCK_VALUE.Caption Then

                Dim f1 As New Product_Openingstock
                f1.Text = IDstring
                f1.MdiParent = Me
                f1.Show()

            ElseIf IDstring = PR_OPENINGSTOCK_PERFORMA.Caption Then

                ' Purchase-side types reach PurchaseGroup as a type name and number, two empty
                ' strings and the clicked caption. Each type keeps its own number, here
                ' OPENINGSTOCKPERFORMA with 206, so copy the pair together when adding a type.
                PurchaseGroup("OPENINGSTOCKPERFORMA", 206, "", "", IDstring)

            ElseIf IDstring = AC_CUSTOMER.Caption Then

                ' frmMastercustomer serves four items, told apart only by the values set here.
                ' Customer uses 3 with SUNDRY DEBTORS, supplier 4 with SUNDRY CREDITORS, staff 6
                ' with STAFF, and points customer 14 with POINTSCUSTOMER. The label and button
                ' texts differ as well, and all of it is set before Show.
                Dim f1 As New frmMastercustomer
                f1.Text = IDstring

                f1.Accounttype = 3
                f1.Root = "SUNDRY DEBTORS"
                f1.MPName.Text = "CUSTOMER"
                f1.BTN_Newaccount.Text = "New Customer"

                f1.MdiParent = Me
                f1.Show()

            ElseIf IDstring = AC_SUPPLIER.Caption Then

                Dim f1 As New frmMastercustomer
                f1.Text = IDstring

                f1.Accounttype = 4
                f1.Root = "SUNDRY CREDITORS"
                f1.MPName.Text = "SUPPLIER"
                f1.BTN_Newaccount.Text = "New Supplier"

                f1.MdiParent = Me
                f1.Show()

            ElseIf IDstring = AC_STAFF.Caption Then

                Dim f1 As New frmMastercustomer
                f1.Text = IDstring

                f1.Accounttype = 6
                f1.Root = "STAFF"
                f1.MPName.Text = "STAFF"
                f1.BTN_Newaccount.Text = "New Staff"

                f1.MdiParent = Me
                f1.Show()

            ElseIf IDstring = AC_POINTOFCUSTOMER.Caption Then

                Dim f1 As New frmMastercustomer
                f1.Text = IDstring

                f1.Accounttype = 14
                f1.Root = "POINTSCUSTOMER"
                f1.MPName.Text = "POINTSCUSTOMER"
                f1.BTN_Newaccount.Text = "New POSCustomer"

                f1.MdiParent = Me
                f1.Show()

            ElseIf IDstring = AC_OPENING_BALANCE.Caption Then

                Dim f1 As New Account_OpeningBalance
                f1.Text = IDstring
                f1.MdiParent = Me
                f1.Show()

            ElseIf IDstring = AC_AGENCY_ORDER.Caption Then
                Dim f1 As New MASTER_AGENCY_ORDER
                f1.Text = IDstring
                ' The option is lower-cased before the search, so a value such as
                ' "Sales,AgencyOrder" renames the page to "Agency Order". Unless the menu caption
                ' is itself "Agency Order", the renamed page no longer equals the clicked caption,
                ' so the scan above will not find it on a later click. Unlike the day book read
                ' below, this read has no Try around it.
                Dim sss As String = CStr(GENERAL_OPTIONS_1("FORM_MULTIPLEPAGES"))
                If sss.ToLower.Contains("agencyorder") Then
                    f1.Text = "Agency Order"
                End If


                f1.MdiParent = Me
                f1.Show()

            ElseIf IDstring = AC_DAYBAYBOOK_ENTRY.Caption Then

                Dim SDAY As String = ""
                ' A read of DAYBOOK_ENTRY that throws counts as empty. Only ACCOUNTSENTRY selects
                ' Master_daybooksentry; an empty value or any other text opens DAYBOOKENTRY. Both
                ' forms get the same caption, so the scan treats either as the open day book page.
                Try
                    SDAY = CStr(GENERAL_OPTIONS_1("DAYBOOK_ENTRY"))
                Catch ex As Exception
                    SDAY = ""
                End Try
                If SDAY = "ACCOUNTSENTRY" Then
                    Dim f1 = New Master_daybooksentry
                    f1.Text = IDstring
                    f1.MdiParent = Me
                    f1.Show()
                Else
                    Dim f1 = New DAYBOOKENTRY
                    f1.Text = IDstring
                    f1.MdiParent = Me
                    f1.Show()
                End If

            ElseIf IDstring = PL_SALARY_INCREMENT.Caption Then

                Dim f1 As New Main_Salaryincrement
                f1.Text = IDstring
                f1.MdiParent = Me
                f1.Show()

            ElseIf IDstring = PL_ATTENDANCE.Caption Then

                Dim f1 As New frmStaffattendance
                f1.Text = IDstring
                f1.MdiParent = Me
                f1.Show()

            ElseIf IDstring = PL_SALARY_PAYMENT.Caption Then

                Dim f1 As New Main_Salarypayment
                f1.Text = IDstring
                f1.MdiParent = Me
                f1.Show()

            ElseIf IDstring = SI_PUMB_CLOSING.Caption Then

                ' The pump closing page is named F71 like the others in its group; only the form
                ' class and the caption differ from the tax pages.
                Dim F71 As New Pumpreading_2
                F71.Text = IDstring
                F71.TopLevel = False
                F71.MdiParent = Me
                F71.Show()

            ElseIf IDstring = SI_Tax_Report.Caption Then

                Dim f1 As New frmTaxReport
                f1.Text = IDstring
                f1.TopLevel = False
                f1.MdiParent = Me
                f1.Show()

            ElseIf IDstring = SI_TAX_E_INVOICE.Caption Then

                Dim F74 As New E_invoice_Generate
                F74.Text = IDstring
                F74.TopLevel = False
                F74.MdiParent = Me
                F74.Show()

            ElseIf IDstring = SI_DAY_CASH_CLEAR.Caption Then

                ' The cash-clear screens run as modal dialogs inside Using, so each is disposed
                ' once closed. They never become pages, and the modal wait itself keeps a second
                ' copy from opening.
                Using F80 As New DAYCASH
                    F80.ShowDialog()
                End Using

            ElseIf IDstring = SI_USER_CASH_CLEAR.Caption Then
                Using F81 As New UserDayCash
                    F81.ShowDialog()
                End Using
            ElseIf IDstring = PI_PURCHASEINVOICE.Caption Then

                ' Purchase types use 201 to 205 plus two other numbers: PURCHASE 201,
                ' PURCHASERETURN 202, PURCHASEPERFORMA 203, PURCHASEORDER 204 and
                ' PURCHASEPERFORMARETURN 205. OPENINGSTOCK uses 301 and DAMAGED 305, even though
                ' DAMAGED opens from a purchase item.
                PurchaseGroup("PURCHASE", 201, "", "", IDstring)

            ElseIf IDstring = PR_OPENING_STOCK.Caption Then

                PurchaseGroup("OPENINGSTOCK", 301, "", "", IDstring)

            ElseIf IDstring = PI_PURCHASERETURNINVOICE.Caption Then

                PurchaseGroup("PURCHASERETURN", 202, "", "", IDstring)

            ElseIf IDstring = PI_PURCHASEPERFORMAINVOICE.Caption Then

                PurchaseGroup("PURCHASEPERFORMA", 203, "", "", IDstring)

            ElseIf IDstring = PI_PURCHASEORDERINVOICE.Caption Then

                PurchaseGroup("PURCHASEORDER", 204, "", "", IDstring)

            ElseIf IDstring = AC_PURCHASERETURN_PERFORMA.Caption Then

                PurchaseGroup("PURCHASEPERFORMARETURN", 205, "", "", IDstring)

            ElseIf IDstring = PI_DAMAGEDRETURN_INVOICE.Caption Then

                PurchaseGroup("DAMAGED", 305, "", "", IDstring)

            ElseIf IDstring = SI_SALES_INVOICE.Caption Then

                ' Sales types pass through SalesGroup with 101 to 105. The branch order is not the
                ' number order (SALESORDER is 104, SALESPERFORMA 103), so read each pair from its
                ' own branch.
                SalesGroup("SALES", 101, "", "", IDstring)

            ElseIf IDstring = SI_SALESRETURN_INVOICE.Caption Then

                SalesGroup("SALESRETURN", 102, "", "", IDstring)

            ElseIf IDstring = SI_SALESORDER_INVOICE.Caption Then

                SalesGroup("SALESORDER", 104, "", "", IDstring)

            ElseIf IDstring = SI_SALESPERFORMA_INVOICE.Caption Then

                SalesGroup("SALESPERFORMA", 103, "", "", IDstring)

            ElseIf IDstring = SI_SALESPERFORMARETURN_INVOICE.Caption Then

                SalesGroup("SALESPERFORMARETURN", 105, "", "", IDstring)


            ElseIf IDstring = AC_GENERALACCOUNT.Caption Then

                ' The general account page uses the plain page pattern with no account type or
                ' root. Those are set only on frmMastercustomer above.
                Dim frm As New frmMasteraccount

                frm.Text = IDstring
                frm.MdiParent = Me
                frm.Show()

            ElseIf IDstring = Menu_Voucher.Caption Then
                ' VOUCHERPREFIX is also opened by the voucher settings item below, which differs
                ' only in setting the dialog's Text.
                Using prefixForm As New VOUCHERPREFIX
                    prefixForm.ShowDialog()
                End Using
            ElseIf IDstring = MENU_Design_Graphics_BILL.Caption Then
                ' These four branches name the form class directly rather than creating one with
                ' New. Visual Basic's default instance is used, so repeated clicks reach one
                ' shared instance, and a fresh one is made only after the old one is disposed.
                GUI_Voucher.Text = IDstring
                GUI_Voucher.MdiParent = Me
                GUI_Voucher.Show()
            ElseIf IDstring = Menu_Graphics_Bill.Caption Then
                frmSET_GUI_BILL.Text = IDstring
                frmSET_GUI_BILL.MdiParent = Me
                frmSET_GUI_BILL.Show()

            ElseIf IDstring = Menu_Text_Bill.Caption Then
                frmSET_CUI_BILL.Text = IDstring
                frmSET_CUI_BILL.MdiParent = Me
                frmSET_CUI_BILL.Show()



            ElseIf IDstring = MENU_Design_Text_BILL.Caption Then
                CUI_Voucher.Text = IDstring
                CUI_Voucher.MdiParent = Me
                CUI_Voucher.Show()


            ElseIf IDstring = Menu_Users.Caption Then

                ' Admin gate shared by users, company, general options and user settings. The
                ' entered text is compared as a literal with the Password of ADMIN rows, and any
                ' nonzero count opens the form. Single quotes are doubled, so O'Neil becomes
                ' 'O''Neil' and stays inside the literal. Cancel or no match just ends the branch,
                ' with no message.
                Using f1 As New PASSWORDFORM
                    If f1.ShowDialog = Windows.Forms.DialogResult.OK Then
                        If Not (0 = General_Class.SingleInteger("select Count(*) from Master_User Where UserType IN ('ADMIN') And Password='" & f1.TextBox1.Text.Replace("'", "''") & "'", False)) Then
                            Using F7 As New Master_Users
                                F7.Text = IDstring
                                F7.ShowDialog()
                            End Using
                        End If
                    End If
                End Using


            ElseIf IDstring = Menu_Company.Caption Then

                Using f1 As New PASSWORDFORM
                    If f1.ShowDialog = Windows.Forms.DialogResult.OK Then
                        If Not (0 = General_Class.SingleInteger("select Count(*) from Master_User Where UserType IN ('ADMIN') And Password='" & f1.TextBox1.Text.Replace("'", "''") & "'", False)) Then
                            Using F8 As New frmCOMPANY
                                ' Val turns the current company's ID in CompanyName.Tag into a
                                ' number, so "12" gives 12 and text without leading digits gives
                                ' 0. The button text marks this dialog as an edit of that company.
                                F8.IDTxt.Text = Val(CompanyName.Tag)
                                F8.BTN_COMPANY.Text = "SAVE COMPANY"
                                F8.Text = IDstring
                                F8.ShowDialog()
                            End Using
                        End If
                    End If
                End Using

            ElseIf IDstring = Menu_NewCompany.Caption Then

                ' Same form as the company branch, but reached without the admin password and with
                ' no ID filled in. The button text is what marks it as a new company.
                Dim F8 As New frmCOMPANY
                F8.BTN_COMPANY.Text = "NEW COMPANY"
                F8.Text = IDstring
                F8.ShowDialog()

            ElseIf IDstring = Menu_GeneralOption.Caption Then

                Using f1 As New PASSWORDFORM
                    If f1.ShowDialog = Windows.Forms.DialogResult.OK Then
                        If Not (0 = General_Class.SingleInteger("select Count(*) from Master_User Where UserType IN ('ADMIN') And Password='" & f1.TextBox1.Text.Replace("'", "''") & "'", False)) Then
                            Using G10 As New Agency_GENERALOPTION
                                G10.Text = IDstring
                                G10.ShowDialog()
                            End Using
                        End If
                    End If
                End Using
            ElseIf IDstring = Menu_Voucher_Settings.Caption Then

                Using G11 As New VOUCHERPREFIX
                    G11.Text = IDstring
                    G11.ShowDialog()
                End Using

            ElseIf IDstring = Menu_SMS_Settings.Caption Then
                ' The SMS settings open as a page, not a dialog, so they take part in the caption
                ' scan like other pages.
                Dim sms As New frmSENDSms
                sms.Text = IDstring
                sms.MdiParent = Me
                sms.Show()

            ElseIf IDstring = Menu_BillSettings.Caption Then
                ' Bill settings run modally, so the caption scan never sees them and the user must
                ' close them before using the main form again.
                Dim VS As New frmVoucher_Settings
                VS.Text = IDstring
                VS.ShowDialog()
            ElseIf IDstring = Menu_Usersettings.Caption Then
                Using f1 As New PASSWORDFORM
                    If f1.ShowDialog = Windows.Forms.DialogResult.OK Then
                        If Not (0 = General_Class.SingleInteger("select Count(*) from Master_User Where UserType IN ('ADMIN') And Password='" & f1.TextBox1.Text.Replace("'", "''") & "'", False)) Then
                            ' User rights open only after the same admin password check as the
                            ' other guarded settings, and they run modally.
                            Dim G12 As New USERRIGHTS
                            G12.ShowDialog()
                        End If
                    End If
                End Using


            ElseIf IDstring = AC_ACCOUNTSENTRY.Caption Then
                ' Accounts entry is handed to AccountsEntry with an empty string. Unlike the group
                ' helpers, it is not given the clicked caption.
                AccountsEntry("")


            ElseIf IDstring = BACK_BACKUP.Caption Then
                Using F1 As New BACKUP_DB
                    ' The backup dialog is filled from this form's server and database captions,
                    ' then those fields and the file location are locked, so the backup always
                    ' targets the database currently shown.
                    F1.SERVER_NAME.Text = SERVERNAME.Caption
                    F1.ProcessMode = "Save"
                    F1.Text = "BACKUP"
                    F1.COMPANY_NAME.Text = Databasename.Caption
                    F1.COMPANY_NAME.Enabled = False
                    F1.SERVER_NAME.Enabled = False
                    F1.FILELOCATION2.Enabled = False
                    If F1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    End If
                End Using


            ElseIf IDstring = QI_PRODUCT_MASTER.Caption Then


                ' The quick inventory item opens Master_Products_Inventory, a different class from
                ' the product master page, under its own caption.
                Dim f1 As New Master_Products_Inventory
                f1.Text = IDstring
                f1.MdiParent = Me
                f1.Show()
            End If
        End If

    End Sub
#End Region

End Class
