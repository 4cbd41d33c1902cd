Imports DevExpress.XtraBars
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraSplashScreen
Imports DevExpress.XtraEditors.Repository
Imports Microsoft.SqlServer.Management.Smo
Imports Microsoft.SqlServer.Management.Common
Imports Newtonsoft.Json
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraPivotGrid
Partial Public Class MAINFORM2
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    ''' <summary>
    ''' Opens the screen for whichever ribbon item was clicked. Routing is by the item's Caption,
    ''' not by the item itself, so a handled item reaches the first branch whose item has the same
    ''' caption text. A handled item with no matching branch only gets the panel hiding, ribbon
    ''' minimising and document search.
    ''' </summary>
    Private Sub Application_Click(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles AC_CUSTOMER.ItemClick, AC_SUPPLIER.ItemClick, AC_GENERALACCOUNT.ItemClick, PR_PRODUCT_MASTER.ItemClick, Menu_Logout.ItemClick, SI_PUMB_CLOSING.ItemClick, AC_ACCOUNTSENTRY.ItemClick, BACK_BACKUP.ItemClick, SI_SALES_REPORT.ItemClick, PR_OPENING_STOCK_VALUE.ItemClick, Menu_Usersettings.ItemClick, Menu_Settings.ItemClick, Menu_GeneralOption.ItemClick, Menu_Graphics_Bill.ItemClick, Menu_Company.ItemClick, Menu_Text_Bill.ItemClick, Menu_Voucher_Settings.ItemClick, Menu_Users.ItemClick, Menu_NewCompany.ItemClick, AC_OPENING_BALANCE.ItemClick, SI_Tax_Report.ItemClick, MENU_Design_Graphics_BILL.ItemClick, MENU_Design_Text_BILL.ItemClick, SI_SALES_INVOICE.ItemClick, SI_SALESRETURN_INVOICE.ItemClick, PI_PURCHASEINVOICE.ItemClick, PI_PURCHASERETURNINVOICE.ItemClick, PI_PURCHASE_REPORT.ItemClick, AC_ACCOUNT_REPORT.ItemClick, PR_PRODUCT_REPORT.ItemClick, AC_FINAL_ACCOUNTS.ItemClick, SI_PROFIT_REPORT.ItemClick, PI_PURCHASEORDERINVOICE.ItemClick, PI_PURCHASEPERFORMAINVOICE.ItemClick, PR_OPENING_STOCK.ItemClick, AC_AGENCY_ORDER.ItemClick, SI_SALESORDER_INVOICE.ItemClick, PR_Production.ItemClick, PR_INTERNALTRANSFER.ItemClick, PR_PHYSICAL_STOCK.ItemClick, AC_STAFF.ItemClick, PL_ATTENDANCE.ItemClick, PL_SALARY_INCREMENT.ItemClick, PL_SALARY_PAYMENT.ItemClick, Menu_BillSettings.ItemClick, SI_SALESPERFORMA_INVOICE.ItemClick, SI_TAX_E_INVOICE.ItemClick, SI_SALESPERFORMARETURN_INVOICE.ItemClick, PR_ECOMMERCE_ITEMS.ItemClick, PR_ECOMMERCEMEMBERS.ItemClick, SI_DAY_CASH_CLEAR.ItemClick, Menu_Voucher.ItemClick, AC_PURCHASERETURN_PERFORMA.ItemClick, SI_TAX_MANUAL_EINVOICE_JSON.ItemClick, SI_TAX_MANUAL_EWAY_JSON.ItemClick, AC_DAYBAYBOOK_ENTRY.ItemClick, PR_INDENT_ENTRY.ItemClick, FO_FRONTOFFICE.ItemClick, FO_ROOMSMASTER.ItemClick, RT_KOT.ItemClick, RT_KOT_PRODUCT.ItemClick, QI_PRODUCT_MASTER.ItemClick

        ' The main panel is hidden and the ribbon minimised on every click, before any branch
        ' runs. That includes a refused logout and a click that only reselects an open document.
        MainPanel.Visible = False
        RibbonMinMize()

        Dim I As Integer
        Dim x As Integer
        Dim docname As String

        ' docname is both the routing key for the If chain and the title given to each new MDI
        ' form. That title is what lets the search loop find the form again on a later click.
        docname = e.Item.Caption

        ' Logout only proceeds when no MDI document is open. Afterwards control still falls
        ' through to the search and the If chain, which have no branch keyed on Menu_Logout.
        If docname = Menu_Logout.Caption Then
            If DocumentManager1.View.Documents.Count = 0 Then
                RibbonMinMize()
                ' Logout runs its steps in this order: the ribbon is minimised again, then the
                ' logout details, then HideRights, then AUTOBACK.
                LOGOUTDETAILS()
                HideRights()
                AUTOBACK()
            Else
                ' With any document open, the user is only told to close pages and the session is
                ' left as it is.
                MsgBox("Please Close all pages!")
            End If
        End If

        I = 0 'If its 0 then its not on the list

        ' The loop does not stop at the first match, so if several open documents share the
        ' caption, each is selected in turn and the last one ends up active. Forms opened with
        ' ShowDialog below are never MDI documents, so they are never found here and a new one is
        ' built on every click.
        For x = 0 To DocumentManager1.View.Documents.Count - 1
            If DocumentManager1.View.Documents(x).Caption = docname Then
                DocumentManager1.View.Documents(x).Form.Select()
                I = 1
            End If
        Next

        ' New screens are only built when the search found nothing. Otherwise the click just
        ' brings the existing document forward.
        If I = 0 Then ''Form Doesn't exist so we create a new one!


            '********************* FRONT OFFICE *********************************
            If docname = FO_FRONTOFFICE.Caption Then
                ' The MDI branches follow one pattern: build the form, tag it through
                ' AccessibleName where the form uses that, title it with docname, make this form
                ' its MDI parent and show it non-modally.
                Dim frm As New frmFrontoffice
                frm.AccessibleName = "Front office"

                frm.Text = docname
                frm.MdiParent = Me
                frm.Show()
                '********************* FRONT OFFICE *********************************

                '********************* Rooms *********************************
            ElseIf docname = FO_ROOMSMASTER.Caption Then
                Dim frm As New frmRooms
                frm.AccessibleName = "Rooms"

                frm.Text = docname
                frm.MdiParent = Me
                frm.Show()
                '********************* Rooms *********************************

                '********************* Hotel KOT *********************'
            ElseIf docname = RT_KOT.Caption Then
                Dim frm As New frmHOTEL_KOT
                frm.AccessibleName = "Hotel KOT"

                frm.Text = docname
                frm.MdiParent = Me
                frm.Show()
                '********************* Hotel KOT *********************'


                '********************* KOT *********************'
            ElseIf docname = RT_KOT_PRODUCT.Caption Then
                Dim frm As New KOT_MASTER
                frm.AccessibleName = "KOT Product"

                frm.Text = docname
                frm.MdiParent = Me
                frm.Show()
                '********************* KOT *********************'
                '******************************************************************************** PRODUCTS
            ElseIf docname = PR_PRODUCT_REPORT.Caption Then
                ' REP_GENERATE serves the product, purchase, account, sales, profit and
                ' final-accounts reports. Here the only thing that tells one instance from another
                ' is its AccessibleName string, so each branch keeps its own value.
                Dim frm As New REP_GENERATE
                frm.AccessibleName = "PRODUCT"

                frm.Text = docname
                frm.MdiParent = Me
                frm.Show()
            ElseIf docname = PR_Production.Caption Then
                ' Master_Productions receives the same "PRODUCTION" value both as AccessibleName
                ' and as Salestype.
                Dim frm As New Master_Productions
                frm.AccessibleName = "PRODUCTION"
                frm.Salestype = "PRODUCTION"
                frm.Text = docname
                frm.MdiParent = Me
                frm.Show()
            ElseIf docname = PR_ECOMMERCE_ITEMS.Caption Then
                Dim frm As New eCommerceITEMS
                frm.AccessibleName = "eCommerceITEMS"

                frm.Text = docname
                frm.MdiParent = Me
                frm.Show()
            ElseIf docname = PR_ECOMMERCEMEMBERS.Caption Then
                Dim frm As New eCommerceCustomers
                frm.AccessibleName = "eCommerceCustomers"

                frm.Text = docname
                frm.MdiParent = Me
                frm.Show()
            ElseIf docname = PR_PHYSICAL_STOCK.Caption Then
                ' Physical stock and indent entry share PhysicalGroup, each with its own type name
                ' and numeric code. Unlike the purchase and sales helpers, PhysicalGroup is not
                ' passed docname.
                PhysicalGroup("PHYSICALSTOCK", 304, "", "")
            ElseIf docname = PR_INDENT_ENTRY.Caption Then
                PhysicalGroup("INDENTENTRY", 206, "", "")
            ElseIf docname = PR_INTERNALTRANSFER.Caption Then
                Dim frm As New frmInternaltransfer
                frm.AccessibleName = "INTERNAL TRANSFER"

                frm.Text = docname
                frm.MdiParent = Me
                frm.Show()
            ElseIf docname = PI_PURCHASE_REPORT.Caption Then
                Dim frm As New REP_GENERATE
                frm.AccessibleName = "PURCHASE"

                frm.Text = docname
                frm.MdiParent = Me
                frm.Show()
            ElseIf docname = AC_ACCOUNT_REPORT.Caption Then
                Dim frm As New REP_GENERATE
                frm.AccessibleName = "ACCOUNT"

                frm.Text = docname
                frm.MdiParent = Me
                frm.Show()
            ElseIf docname = SI_SALES_REPORT.Caption Then
                Dim frm As New REP_GENERATE
                frm.AccessibleName = "SALES"

                frm.Text = docname
                frm.MdiParent = Me
                frm.Show()
            ElseIf docname = SI_Tax_Report.Caption Then
                ' These tax and JSON forms clear TopLevel before this form is made their MDI
                ' parent, as the pump closing and e-invoice branches also do.
                Dim frm As New frmTaxReport
                frm.Text = docname
                frm.TopLevel = False
                frm.MdiParent = Me
                frm.Show()
            ElseIf docname = SI_TAX_MANUAL_EINVOICE_JSON.Caption Then
                Dim frm As New GST_Return_JSON_EInvoice
                frm.Text = docname
                frm.TopLevel = False
                frm.MdiParent = Me
                frm.Show()
            ElseIf docname = SI_TAX_MANUAL_EWAY_JSON.Caption Then
                Dim frm As New GST_Return_JSON_EWay
                frm.Text = docname
                frm.TopLevel = False
                frm.MdiParent = Me
                frm.Show()
            ElseIf docname = SI_PROFIT_REPORT.Caption Then
                Dim frm As New REP_GENERATE
                frm.AccessibleName = "PROFIT"

                frm.Text = docname
                frm.MdiParent = Me
                frm.Show()
            ElseIf docname = AC_FINAL_ACCOUNTS.Caption Then
                Dim frm As New REP_GENERATE
                frm.AccessibleName = "final accounts"

                frm.Text = docname
                ' Final accounts calls Finalaccount on the report form after titling it and before
                ' it is parented and shown. No other report branch does any setup of this kind.
                frm.Finalaccount()
                frm.MdiParent = Me
                frm.Show()
            ElseIf docname = PR_PRODUCT_MASTER.Caption Then
                Dim frm As New Master_Products
                frm.Text = docname
                frm.MdiParent = Me
                frm.Show()
            ElseIf docname = PR_OPENING_STOCK_VALUE.Caption Then

                Dim frm As New Product_Openingstock
                frm.Text = docname
                frm.MdiParent = Me
                frm.Show()


                '******************************** ACCOUNTS **********************************888
            ElseIf docname = AC_CUSTOMER.Caption Then
                ' Customer, supplier and staff all reuse frmMastercustomer. What separates them is
                ' the Accounttype code, the Root group, the MPName heading and the new-account
                ' button text, and each branch sets all four. For example, customer gets "3" with
                ' "SUNDRY DEBTORS", supplier gets "4" with "SUNDRY CREDITORS", and staff gets "6"
                ' with "STAFF".
                Dim frm As New frmMastercustomer
                frm.Text = docname
                frm.Accounttype = "3"
                frm.Root = "SUNDRY DEBTORS"
                frm.MPName.Text = "CUSTOMER"
                frm.BTN_Newaccount.Text = "New Customer"
                frm.MdiParent = Me
                frm.Show()
            ElseIf docname = AC_SUPPLIER.Caption Then
                Dim frm As New frmMastercustomer
                frm.Text = docname
                frm.Accounttype = "4"
                frm.Root = "SUNDRY CREDITORS"
                frm.MPName.Text = "SUPPLIER"
                frm.BTN_Newaccount.Text = "New Supplier"
                frm.MdiParent = Me
                frm.Show()
            ElseIf docname = AC_STAFF.Caption Then
                Dim frm As New frmMastercustomer
                frm.Text = docname
                frm.Accounttype = "6"
                frm.Root = "STAFF"
                frm.MPName.Text = "STAFF"
                frm.BTN_Newaccount.Text = "New Staff"
                frm.MdiParent = Me
                frm.Show()
            ElseIf docname = AC_OPENING_BALANCE.Caption Then
                Dim frm As New Account_OpeningBalance
                frm.Text = docname
                frm.MdiParent = Me
                frm.Show()
            ElseIf docname = AC_AGENCY_ORDER.Caption Then
                Dim frm As New MASTER_AGENCY_ORDER
                Dim X7 As String = GENERAL_OPTIONS_1("FORM_MULTIPLEPAGES")
                If X7.ToLower.Contains("sales") Then
                End If
                frm.Text = docname
                frm.MdiParent = Me
                frm.Show()
            ElseIf docname = AC_DAYBAYBOOK_ENTRY.Caption Then
                Dim frm As New DAYBOOKENTRY
                frm.Text = docname
                frm.MdiParent = Me
                frm.Show()

                '---------------------------------- PAYROLL
            ElseIf docname = PL_SALARY_INCREMENT.Caption Then
                ' The payroll screens are plain MDI children with no extra setup. They rely only
                ' on the caption search above to avoid opening twice.
                Dim frm As New Main_Salaryincrement
                frm.Text = docname
                frm.MdiParent = Me
                frm.Show()
            ElseIf docname = PL_ATTENDANCE.Caption Then
                Dim frm As New frmStaffattendance
                frm.Text = docname
                frm.MdiParent = Me
                frm.Show()
            ElseIf docname = PL_SALARY_PAYMENT.Caption Then
                Dim frm As New Main_Salarypayment
                frm.Text = docname
                frm.MdiParent = Me
                frm.Show()
            ElseIf docname = SI_PUMB_CLOSING.Caption Then
                ' Pump closing opens Pumpreading_2 as an MDI child after clearing TopLevel.
                Dim frm As New Pumpreading_2
                frm.Text = docname
                frm.TopLevel = False
                frm.MdiParent = Me
                frm.Show()
            ElseIf docname = SI_Tax_Report.Caption Then
                Dim frm As New frmTaxReport
                frm.Text = docname
                frm.TopLevel = False
                frm.MdiParent = Me
                frm.Show()
            ElseIf docname = SI_TAX_E_INVOICE.Caption Then 'FORM ADDED BY REFERRING E-INVOICE_GENERATE FORM
                Dim frm As New E_invoice_Generate
                frm.Text = docname
                frm.TopLevel = False
                frm.MdiParent = Me
                frm.Show()
                '----------------------------------------------------------------INVENTORY------------------------------------------------------'
            ElseIf docname = SI_DAY_CASH_CLEAR.Caption Then
                ' Day cash clearing is modal and gets no MDI parent, so this handler waits until
                ' that dialog closes.
                Dim frm As New DAYCASH
                frm.ShowDialog()

            ElseIf docname = PI_PURCHASEINVOICE.Caption Then
                ' Purchase-side screens go through PurchaseGroup with a type name and a code from
                ' 201 to 205. Opening stock uses the same helper with 301. Each call passes
                ' docname as the last argument.
                PurchaseGroup("PURCHASE", 201, "", "", docname)
            ElseIf docname = PR_OPENING_STOCK.Caption Then
                PurchaseGroup("OPENINGSTOCK", 301, "", "", docname)
            ElseIf docname = PI_PURCHASERETURNINVOICE.Caption Then
                PurchaseGroup("PURCHASERETURN", 202, "", "", docname)
            ElseIf docname = PI_PURCHASEPERFORMAINVOICE.Caption Then
                PurchaseGroup("PURCHASEPERFORMA", 203, "", "", docname)

            ElseIf docname = PI_PURCHASEORDERINVOICE.Caption Then
                PurchaseGroup("PURCHASEORDER", 204, "", "", docname)
            ElseIf docname = AC_PURCHASERETURN_PERFORMA.Caption Then
                PurchaseGroup("PURCHASEPERFORMARETURN", 205, "", "", docname)
                '-----------------------------------------------------------
            ElseIf docname = SI_SALES_INVOICE.Caption Then
                ' Sales-side screens use SalesGroup with codes 101 to 105. The pairs are not in
                ' menu order (order is 104, performa is 103), so when branches are moved each type
                ' must keep its own code.
                SalesGroup("SALES", 101, "", "", docname)
            ElseIf docname = SI_SALESRETURN_INVOICE.Caption Then
                SalesGroup("SALESRETURN", 102, "", "", docname)

            ElseIf docname = SI_SALESORDER_INVOICE.Caption Then
                SalesGroup("SALESORDER", 104, "", "", docname)
            ElseIf docname = SI_SALESPERFORMA_INVOICE.Caption Then
                SalesGroup("SALESPERFORMA", 103, "", "", docname)
            ElseIf docname = SI_SALESPERFORMARETURN_INVOICE.Caption Then
                SalesGroup("SALESPERFORMARETURN", 105, "", "", docname)

            ElseIf docname = AC_GENERALACCOUNT.Caption Then
                ' General accounts open frmMasteraccount, a separate form from the one used for
                ' customers, suppliers and staff.
                Dim frm As New frmMasteraccount
                frm.Text = docname
                frm.MdiParent = Me
                frm.Show()
            ElseIf docname = Menu_Voucher.Caption Then
                ' Using disposes the prefix dialog once it closes. The voucher settings item below
                ' opens the same VOUCHERPREFIX form the same way and only adds docname as its
                ' title.
                Using P As New VOUCHERPREFIX
                    P.ShowDialog()

                End Using
            ElseIf docname = MENU_Design_Graphics_BILL.Caption Then
                ' No new instance is made for the four bill design and bill setting screens. The
                ' same GUI_Voucher, frmSET_GUI_BILL, frmSET_CUI_BILL and CUI_Voucher objects are
                ' re-titled, parented and shown each time.
                GUI_Voucher.Text = docname
                GUI_Voucher.MdiParent = Me
                GUI_Voucher.Show()

            ElseIf docname = Menu_Graphics_Bill.Caption Then

                frmSET_GUI_BILL.Text = docname
                frmSET_GUI_BILL.MdiParent = Me
                frmSET_GUI_BILL.Show()
            ElseIf docname = Menu_Text_Bill.Caption Then
                frmSET_CUI_BILL.Text = docname
                frmSET_CUI_BILL.MdiParent = Me
                frmSET_CUI_BILL.Show()
                '----------------------------------------------------
            ElseIf docname = MENU_Design_Text_BILL.Caption Then
                CUI_Voucher.Text = docname
                CUI_Voucher.MdiParent = Me
                CUI_Voucher.Show()

            ElseIf docname = Menu_Users.Caption Then
                ' User management sits behind a password prompt. The typed text is counted against
                ' users of type ADMIN or MANAGER, and the screen opens only when that count is not
                ' zero.
                Using PwdForm As New PASSWORDFORM()
                    If PwdForm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                        ' Doubling each single quote keeps the typed text inside one SQL string
                        ' literal; for example, it's becomes it''s.
                        Dim ADMINPW As String = "select Count(*) from Master_User Where UserType IN ('ADMIN','MANAGER') And Password='" & Replace(PwdForm.TextBox1.Text, "'", "''") & "'"
                        ' A count of zero takes the empty branch, so a wrong password just closes
                        ' the prompt with no message.
                        If SingleInteger(ADMINPW, False) = 0 Then
                        Else
                            Dim frm As New Master_Users
                            frm.Text = docname
                            frm.ShowDialog()
                        End If

                    End If
                End Using

            ElseIf docname = Menu_Company.Caption Then
                ' Company settings use the same ADMIN or MANAGER password check. On success the
                ' company form opens on the current company, and Val turns a missing or
                ' non-numeric tag into 0.
                Using PwdForm As New PASSWORDFORM()
                    If PwdForm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                        Dim ADMINPW As String = "select Count(*) from Master_User Where UserType IN ('ADMIN','MANAGER') And Password='" & Replace(PwdForm.TextBox1.Text, "'", "''") & "'"
                        If SingleInteger(ADMINPW, False) = 0 Then
                        Else
                            Dim frm As New frmCOMPANY
                            frm.IDTxt.Text = Val(CompanyName.Tag)
                            frm.BTN_COMPANY.Text = "SAVE COMPANY"
                            frm.Text = docname
                            frm.ShowDialog()
                        End If
                    End If
                End Using
            ElseIf docname = Menu_NewCompany.Caption Then
                ' New company opens straight away with IDTxt left unset. The NEW COMPANY button
                ' caption is what sets it apart from the edit path above.
                Dim frm As New frmCOMPANY
                frm.BTN_COMPANY.Text = "NEW COMPANY"
                frm.Text = docname
                frm.ShowDialog()

            ElseIf docname = Menu_GeneralOption.Caption Then
                ' General options use the same password check before the options dialog opens
                ' modally with docname as its title.
                Using PwdForm As New PASSWORDFORM()
                    If PwdForm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                        Dim ADMINPW As String = "select Count(*) from Master_User Where UserType IN ('ADMIN','MANAGER') And Password='" & Replace(PwdForm.TextBox1.Text, "'", "''") & "'"
                        If SingleInteger(ADMINPW, False) = 0 Then
                        Else
                            Dim frm As New Agency_GENERALOPTION
                            frm.Text = docname
                            frm.ShowDialog()
                        End If
                    End If
                End Using
            ElseIf docname = Menu_Voucher_Settings.Caption Then
                Using FM As New VOUCHERPREFIX
                    FM.Text = docname
                    FM.ShowDialog()
                End Using
            ElseIf docname = Menu_SMS_Settings.Caption Then
                Dim FM As New frmSMSSETTINGS
                FM.Text = docname
                FM.ShowDialog()
            ElseIf docname = Menu_BillSettings.Caption Then
                Dim FM As New frmVoucher_Settings
                FM.Text = docname
                FM.ShowDialog()

            ElseIf docname = Menu_Usersettings.Caption Then

                ' User rights share the same password gate. The rights dialog is modal and is not
                ' given docname as its title.
                Using PwdForm As New PASSWORDFORM()
                    If PwdForm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                        Dim ADMINPW As String = "select Count(*) from Master_User Where UserType IN ('ADMIN','MANAGER') And Password='" & Replace(PwdForm.TextBox1.Text, "'", "''") & "'"
                        If SingleInteger(ADMINPW, False) = 0 Then
                        Else
                            Dim frm As New USERRIGHTS 'Password Protection
                            frm.ShowDialog()
                        End If
                    End If
                End Using

            ElseIf docname = AC_ACCOUNTSENTRY.Caption Then
                ' Accounts entry is an MDI child titled with docname, so a second click reselects
                ' it instead of opening another.
                Dim frm As New Master_Accountsentry
                frm.Text = docname
                frm.MdiParent = Me
                frm.Show()

            ElseIf docname = BACK_BACKUP.Caption Then
                ' Backup takes the server and database names from the status captions, locks those
                ' fields and the file-location field, and runs in "Save" mode. Using disposes the
                ' form when it closes.
                Using F As New BACKUP_DB()
                    F.SERVER_NAME.Text = SERVERNAME.Caption
                    F.ProcessMode = "Save"
                    F.Text = "BACKUP"
                    F.COMPANY_NAME.Text = Databasename.Caption
                    F.COMPANY_NAME.Enabled = False
                    F.SERVER_NAME.Enabled = False
                    F.FILELOCATION2.Enabled = False
                    If F.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    End If
                End Using
            ElseIf docname = QI_PRODUCT_MASTER.Caption Then
                ' The QI product master opens Master_Products_Inventory, a different form from the
                ' Master_Products opened for PR_PRODUCT_MASTER, though both are MDI children
                ' titled by caption.
                Dim frm As New Master_Products_Inventory
                frm.Text = docname
                frm.MdiParent = Me
                frm.Show()


            End If
        End If
    End Sub

End Class
