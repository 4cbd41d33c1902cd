' Opens the purchase, sales and physical-stock entry windows as MDI children of this ribbon form,
' and switches the ribbon and menu between logged-in and logged-out states. The purchase, sales
' and inventory openers read GENERAL_OPTIONS_1 to choose a form class and caption, fill its type
' fields from MASTER_ACCOUNT lookups, and show it. Several paths stamp the window's Tag with the
' shared counter P_NO, s_NO or I_NO, add it to the matching list, then advance that counter.
' HideRights hides ribbon pages, groups and items named in MENU_SETTINGS.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen
Imports DevExpress.XtraSpreadsheet.UI
Imports DevExpress.Spreadsheet

Partial Public Class MAINFORM2
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

Private Sub PrinterName_ButtonClick(sender As System.Object, e As System.EventArgs) Handles BTNPrinters.ItemClick
    ' The confirmation message appears only when the printer dialog returns OK; any other result
    ' closes silently.
    Dim listprinters As New PRINTERFORM
    Dim a = listprinters.ShowDialog()
    If a = DialogResult.OK Then
        MsgBox("Stored Successfully")
    End If
End Sub

    Sub PurchaseGroup(SalesInfo As String, ID As Integer, Optional access As String = "", Optional VNO As String = "", Optional StrName As String = "")
        Text = "PURCHASE"
        Dim FORM_MULTIPLEPAGES As String = ""
        Dim strPurchase As Object
        Try
            ' When FORM_MULTIPLEPAGES mentions "purchase", StrName becomes a fixed caption; for
            ' example "Purchase" & vbNewLine & "Return" lowers to "purchase return" and becomes
            ' "Purchasereturn". Any unmatched name becomes "Purchase". If the read fails, the
            ' caption passed in is kept.
            FORM_MULTIPLEPAGES = GENERAL_OPTIONS_1.Item("FORM_MULTIPLEPAGES")
            If FORM_MULTIPLEPAGES.ToLower.Contains("purchase") Then
                If StrName.ToLower = "purchaseorder" Then
                    StrName = "Purchaseorder"
                ElseIf StrName.Replace(vbNewLine, " ").ToLower.ToLower = "purchase return" Then
                    StrName = "Purchasereturn"
                ElseIf StrName.Replace(vbNewLine, "").ToLower = "purchase performa" Then
                    StrName = "Purchaseperforma"
                ElseIf StrName.ToLower = "purchasereturn performa" Then
                    StrName = "Purchasereturn performa"
                Else
                    StrName = "Purchase"
                End If
            End If
        Catch ex As Exception
            FORM_MULTIPLEPAGES = ""
        End Try
        ' Only the exact value "AGENCYMART" selects MASTER_PURCHASE_GST_NEW. Every other value
        ' opens Main_Purchase.
        Dim SuperPurchase As String = GENERAL_OPTIONS_1.Item("SUPERPURCHASE")
        If SuperPurchase = "AGENCYMART" Then
            strPurchase = New MASTER_PURCHASE_GST_NEW
        Else
            Dim FORM As New Main_Purchase
            FORM.AccessibleName = SalesInfo
            FORM.Salestype_Tag = SingleInteger("SELECT ID FROM MASTER_ACCOUNT WHERE ACCOUNTTYPE=" & ID, False)
            FORM.Salestype_Text = SalesInfo & "_" & FORM.Salestype_Tag
            FORM.BTN_TYPE.Text = SingleString("SELECT NAME FROM MASTER_ACCOUNT WHERE ACCOUNTTYPE=" & ID)
            FORM.BTN_TYPE.Tag = SalesInfo
            FORM.Text = StrName
            FORM.MdiParent = Me
            ' This branch tags the form with the current P_NO but exits before PurchaseList.Add
            ' and the counter increment. Consecutive Main_Purchase windows therefore share a tag
            ' value.
            FORM.Tag = P_NO
            FORM.Show()
            Exit Sub
        End If

        ' strPurchase is typed Object, so these member accesses are late-bound and resolved at
        ' runtime against MASTER_PURCHASE_GST_NEW.
        strPurchase.SalesType.Tag = SingleInteger("SELECT ID FROM MASTER_ACCOUNT WHERE ACCOUNTTYPE=" & ID, False)
        strPurchase.SalesType.Text = SalesInfo & "_" & strPurchase.SalesType.Tag
        strPurchase.BTN_Type.Text = SingleString("SELECT NAME FROM MASTER_ACCOUNT WHERE ACCOUNTTYPE=" & ID)
        strPurchase.BTN_Type.Tag = SalesInfo
        strPurchase.EDITMODE = access
        strPurchase.EDITVNO = VNO
        strPurchase.TABLE = SalesInfo
        strPurchase.Text = StrName
        ' The window takes the current P_NO as its tag, is registered in PurchaseList, and only
        ' then is the counter advanced. Each registered window thus gets a distinct number.
        strPurchase.Tag = P_NO
        PurchaseList.Add(strPurchase)
        P_NO = P_NO + 1
        strPurchase.AccessibleName = access
        ' With no access mode the description repeats the caption. With an access mode it carries
        ' the voucher number being opened.
        If access = "" Then
            strPurchase.AccessibleDescription = strPurchase.Text
        Else
            strPurchase.AccessibleDescription = VNO
        End If
        strPurchase.MdiParent = Me
        strPurchase.Show()
    End Sub


    Sub SalesGroup(SalesInfo As String, ID As Integer, Optional access As String = "", Optional VNO As String = "", Optional StrName As String = "")
        Me.Text = StrName
        Dim SuperMart As String = GENERAL_OPTIONS_1.Item("SUPERMART")
        Dim FORM_MULTIPLEPAGES As String = ""
        Try
            FORM_MULTIPLEPAGES = GENERAL_OPTIONS_1.Item("FORM_MULTIPLEPAGES")
            ' This mirrors the purchase caption mapping: "Sales" & vbNewLine & "Return" becomes
            ' "sales return" and maps to "Salesreturn". Unmatched names become "Sales", but only
            ' when the option contains "sales".
            If FORM_MULTIPLEPAGES.ToLower.Contains("sales") Then
                If StrName.ToLower = "sales order" Then
                    StrName = "Salesorder"
                ElseIf StrName.Replace(vbNewLine, " ").ToLower = "sales return" Then
                    StrName = "Salesreturn"
                ElseIf StrName.Replace(vbNewLine, " ").ToLower = "salesperforma" Then
                    StrName = "Salesperforma"
                ElseIf StrName.Replace(vbNewLine, " ").ToLower = "sales performareturn" Then
                    StrName = "Salesperformareturn"
                Else
                    StrName = "Sales"
                End If
            End If
        Catch ex As Exception
            FORM_MULTIPLEPAGES = ""
        End Try
        Dim strpos
        ' Only the exact value "SUPERMARKET" selects the supermarket form. That branch neither
        ' tags the window nor adds it to SalesList.
        If SuperMart = "SUPERMARKET" Then
            strpos = New MASTER_SALES_SUPERMART_NEW
            strpos.Text = StrName
            strpos.TABLE = SalesInfo
            ' min(id) picks the lowest account ID when several MASTER_ACCOUNT rows share the
            ' account type.
            strpos.Salestype.Tag = SingleInteger("SELECT min(id) FROM MASTER_ACCOUNT WHERE ACCOUNTTYPE=" & ID, False)
            strpos.Salestype.Text = SalesInfo & "_" & strpos.Salestype.Tag
            strpos.AccessibleName = access
            strpos.MdiParent = Me
            strpos.Show()
        Else
            Dim Main_Sales As New MASTER_AGENCY_SALES
            Main_Sales.Salestype.Tag = SingleInteger("SELECT min(id) FROM MASTER_ACCOUNT WHERE ACCOUNTTYPE=" & ID, False)
            Main_Sales.Salestype.Text = SalesInfo & "_" & Main_Sales.Salestype.Tag
            Main_Sales.TABLE = SalesInfo
            Main_Sales.LoadTable = SalesInfo
            Main_Sales.Text = StrName
            ' s_NO numbers the agency sales windows in the same way P_NO numbers purchase windows.
            Main_Sales.Tag = s_NO
            SalesList.Add(Main_Sales)
            s_NO = s_NO + 1
            Main_Sales.AccessibleName = access

            ' The "ESTIMATED" access mode overrides the caption set above and marks the invoice
            ' with the tag "SP".
            If access = "ESTIMATED" Then
                Main_Sales.Text = "Estimate_Sales"
                Main_Sales.TInvoice.Tag = "SP"
            End If
            ' A non-empty access mode passes VNO both as the description and as Goto_VNO for the
            ' form to use.
            If access = "" Then
            Else
                Main_Sales.AccessibleDescription = VNO
                Main_Sales.Goto_VNO = VNO
            End If
            Main_Sales.MdiParent = Me
            Main_Sales.Show()
        End If
    End Sub

    Sub PhysicalGroup(InventoryInfo As String, ID As Integer, Optional access As String = "", Optional VNO As String = "")
        Dim Physical As New Master_Physicalstock
        Physical.AccessibleName = access
        Physical.AccessibleDescription = VNO
        ' The account type ID resolves the type tag, and the caption is the lower-cased table
        ' name.
        Physical.Salestype.Tag = SingleInteger("SELECT ID FROM MASTER_ACCOUNT WHERE ACCOUNTTYPE=" & ID, False)
        Physical.Salestype.Text = InventoryInfo & "_" & Physical.Salestype.Tag
        Physical.BTN_Type.Text = SingleInteger("SELECT NAME FROM MASTER_ACCOUNT WHERE ACCOUNTTYPE=" & ID, False)
        Physical.TABLE = InventoryInfo
        Physical.Text = Physical.TABLE.ToLower
        ' I_NO numbers inventory windows: the tag is set first, then the window is added to
        ' InventoryList and the counter is incremented.
        Physical.Tag = I_NO
        InventoryList.Add(Physical)
        I_NO = I_NO + 1
        Physical.MdiParent = Me
        Physical.Show()
    End Sub

    Sub LOGOUTDETAILS()
        Try
            ' Open document windows are cleared before the menus switch to the logged-out set.
            DocumentManager1.View.Documents.Clear()

            ribbonControl.Minimized = True
            MainPanel.Controls.Clear()

            Menu_Login.Visibility = BarItemVisibility.Always
            Menu_NewCompany.Visibility = BarItemVisibility.Always
            Menu_Voucher.Visibility = BarItemVisibility.Always

            ' Logout hides and Login, Connection and NewCompany show. LOGINDETAILS applies the
            ' reverse.
            Menu_Logout.Visibility = BarItemVisibility.Never
            Menu_Connection.Visibility = BarItemVisibility.Always

            Menu_Company.Visibility = BarItemVisibility.Never
            Menu_PrintSettings.Visibility = BarItemVisibility.Never
            Menu_SMS_Settings.Visibility = BarItemVisibility.Never
            Menu_Settings.Visibility = BarItemVisibility.Never

            RBN_ACCOUNT.Visible = False
            RBN_PRODUCT.Visible = False
            RBN_SALES.Visible = False
            RBN_PURCHASE.Visible = False
            RBN_BACKUP.Visible = False

            RBN_PAYROLL.Visible = False
            RBN_SKIN.Visible = False
            RBN_HELP.Visible = False
            RBN_FRONTOFFICE.Visible = False
            RBN_RESTAURENT.Visible = False
            RBN_QINVENTORY.Visible = False
        Catch ex As Exception

        End Try
    End Sub
    Sub HideRights()
        ' Each of the three passes selects MENU_SETTINGS rows with VISIBLITY='True' and hides
        ' whatever those rows name. The length of REPORTID picks the level: 2 characters for
        ' pages, 4 for groups, 5 or more for items. IDs of length 1 or 3 are matched by no pass.
        Dim tbl As DataTable = Get_Datatable("SELECT REPORTID,REPORTNAME,HEADERTEXT,CLICK FROM MENU_SETTINGS mp WHERE  VISIBLITY='True' and LEN(REPORTID)=2 ")
        For I As Integer = 0 To tbl.Rows.Count - 1
            ' Column index 2 is HEADERTEXT, so the ribbon page is found by that value and not by
            ' REPORTID.
            Dim REPORTID As String = tbl.Rows(I).Item(2)
            Try
                ' A name with no matching page throws; the catch skips that row and continues the
                ' loop.
                ribbonControl.Pages.GetPageByName(REPORTID).Visible = False
            Catch ex As Exception
            End Try
        Next
        tbl = Get_Datatable("SELECT REPORTID,REPORTNAME,HEADERTEXT,CLICK FROM MENU_SETTINGS mp WHERE  VISIBLITY='True'  and LEN(REPORTID)=4 ")
        For I As Integer = 0 To tbl.Rows.Count - 1
            Dim REPORTID As String = tbl.Rows(I).Item(2)
            Try
                ribbonControl.GetGroupByName(REPORTID).Visible = False
            Catch ex As Exception
            End Try
        Next

        tbl = Get_Datatable("SELECT REPORTID,REPORTNAME,HEADERTEXT,CLICK FROM MENU_SETTINGS mp WHERE  VISIBLITY='True' and LEN(REPORTID)>=5 ")
        For I As Integer = 0 To tbl.Rows.Count - 1
            Dim REPORTID As String = tbl.Rows(I).Item(2)
            Try
                ' Items are looked up by HEADERTEXT in ribbonControl.Items. A missing name is
                ' skipped just as it is for pages and groups.
                ribbonControl.Items(REPORTID).Visibility = BarItemVisibility.Never
            Catch ex As Exception
            End Try
        Next

    End Sub

    Sub LOGINDETAILS()
        Try

            ribbonControl.Minimized = True
            MainPanel.Controls.Clear()

            Menu_Login.Visibility = BarItemVisibility.Never
            Menu_Connection.Visibility = BarItemVisibility.Never
            Menu_NewCompany.Visibility = BarItemVisibility.Never

            Menu_Company.Visibility = BarItemVisibility.Always
            Menu_PrintSettings.Visibility = BarItemVisibility.Always
            Menu_SMS_Settings.Visibility = BarItemVisibility.Always
            Menu_Settings.Visibility = BarItemVisibility.Always
            Menu_Logout.Visibility = BarItemVisibility.Always
            Menu_Voucher.Visibility = BarItemVisibility.Always

            ' Settings, rights and admin data load in this order after the menus switch. An
            ' exception in any one of them skips the rest with no message.
            LOADSETTINGS()
            LoadRights()
            LoadAdmin()

        Catch ex As Exception

        End Try
    End Sub
    

End Class
