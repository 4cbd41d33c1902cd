' Saves one general setting for each save button on the options form; all of these buttons share
' the one click handler. The button's name, minus its "BTN_" prefix, picks a branch that reads
' that setting's controls into up to four string values. Those values then go, in this order, into
' the four keyed option collections held on MAINFORM and into the General_Settings table, where
' the row whose DESCRIPTION equals the key is inserted or updated. A branch can end the handler
' early when the user cancels a font dialog. In that case neither the cached options nor the table
' change.
Imports MySql.Data.MySqlClient
Partial Public Class Agency_GENERALOPTION
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub Button_Click(Sender As Object, e As EventArgs) Handles BTN_PRODUCTSEARCH.Click, BTN_AFTER_PURCHASE_DIRECT_BARCODE_FOCUS.Click, BTN_AFTER_PURCHASE_HEADER_CLEAR.Click, BTN_PURCHASECASHDIALOG.Click, BTN_PURCHASE_MANUAL_VNO.Click, BTN_PURCHASE_EST_NETAMOUNT.Click, BTN_PURCHASEGROUPGRANDONLY.Click, BTN_PURCHASEZEROQTY.Click, BTN_SHORTNAME_BARCODE_FIRST_SEARCH.Click, BTN_SHORTNAME_BARCODE_MIDDLE_SEARCH.Click, BTN_GSTPURCHASE.Click, BTN_PURCHASE_SUPPLIER_ESTIMATE_CASH_BANK.Click, BTN_PURCHASESEARCHFORMAT.Click, Button3.Click, BTN_CHK_UNSET_SALES_DELETE.Click, BTN_AFTER_SALES_DIRECT_GRID_FOCUS.Click, BTN_COMPANYWISE_PRODUCT_SALES.Click, BTN_NETAMOUNT_ADJUST_QTY.Click, BTN_GROUPGRANDONLY.Click, BTN_HEADER_EDIT_ON_ENTER.Click, BTN_AFTER_SALES_DIRECT_BARCODE_FOCUS.Click, BTN_AFTER_SALES_HEADER_CLEAR.Click, BTN_BENEFIT_SEARCH.Click, BTN_CODE.Click, BTN_SALESCASHDIALOG.Click, BTN_TEXTILES.Click, BTN_ACCOUNTINFO_DETAILED.Click, BTN_BARCODE_FOCUS.Click, Button2.Click, BTN_Petrolbunk.Click, BTN_ALLOW_NEW_SALES_VOUCHER_EDIT_MODE.Click, BTN_SALESALERT.Click, BTN_GRIDHEADERFONT.Click, BTN_GRIDBODYFONT.Click, BTN_GRID_ROW_HEIGHT.Click, BTN_TOPSEARCH.Click, BTN_SPECIALFONT.Click, BTN_Userwise.Click, BTN_WEIGHTSCALE.Click, BTN_Companywise.Click, BTN_SMS.Click, BTN_Groupvisevno.Click, BTN_Uservisevno_sales.Click, BTN_AUTOPRODUCTBARCODE.Click, BTN_ALLOW_CHANGE_BATCH_PRODUCT.Click, BTN_WEIGHTSCALES.Click, BTN_INCLUSIVERATE.Click, BTN_NOTDUPLICATESHORTNAME.Click, BTN_NOTDUPLICATEBARCODE.Click, BTN_SEPARATE_ROW_UNIT.Click, BTN_BATCHSELECTHIDEZEROQTY.Click, BTN_EXPIRYDATE.Click, BTN_AUTOBATCH.Click, BTN_BATCH.Click, BTN_DEFAULT_UNIT.Click, BTN_UNSET_REPRINT_SEARCH_SETPRINT.Click, BTN_NOTALLOWDATECHANGE.Click, BTN_MANUALBARCODE.Click, BTN_CREDIT_ALLOW.Click, BTN_ONEDAY_CASH.Click, BTN_EDITCOMPANYUSER.Click, BTN_DEFAULT_ACCOUNT.Click, BTN_BARCODEPRINT.Click, BTN_ALLOW_ALL_GO_TO_OPTION.Click, BTN_REPORTGRIDBODYFONT.Click, BTN_NEWCASHFORM.Click, BTN_MEDICAL_PRESCRIPTION_SALES.Click, BTN_PACKQTY.Click, BTN_SET_ENABLE_QTY_ONLY_CASHIER_SALES_HEADER.Click, BTN_ALLOW_PROFIT_OPTION_IN_BATCHDIALOG.Click, BTN_AUTO_UPDATE_PURCHASE_RATE.Click, BTN_SALES_GRIDREADONLY_CASHIER.Click, BTN_BARCODE_TO_QTY.Click, BTN_UNSET_INCLRATE_PURCHASEFORM.Click, BTN_DISCOUNT2_FROM_MRP_INCL.Click, BTN_DATESEARCH.Click, BTN_USERWISE_ACCOUNT.Click, BTN_SHIFTMINUS.Click, BTN_ALTERNATEBARCODE.Click, BTN_SM_PRICELIST.Click, BTN_SM_DISCOUNT.Click, BTN_Purchase_Net_Charges_Include_GST.Click, BTN_Purchase_NET_Discount_Include_GST.Click, BTN_USER_SALES_SUPERMARKET_ONLY.Click, BTN_AUTO_TRANS_WRITE1.Click, BTN_SALES_THREAD_SLEEP.Click, BTN_MULTIUSER_BILLING.Click, BTN_ACCOUNT_MAINDETAILS_ONLY.Click, BTN_AUTO_TRANS_WRITE_FINANCIALYEAR.Click, BTN_AUTO_TRANS_WRITE.Click, BTN_Usercashsearch.Click, BTN_Set_No_Need_Cashreceipt_Date_Change.Click, BTN_MEDICAL.Click, BTN_SALES_SHIPPING_VISIBLITY.Click, BTN_SUPERPURCHASE.Click, BTN_DISABLE_MRP_DISCOUNT.Click, BTN_Sales_Customer_Select_Must.Click, BTN_SALESGRIDBODYFONT.Click, BTN_LOCATION_WISE_STOCK_MAINTAIN.Click, BTN_SALES_BATCH_IN_BILL_SEARCH_DIALOG.Click, BTN_START_MENU_OPTION_ADMIN_ONLY.Click, BTN_GST_E_INVOICE_SHOW_ALL_COMPANY.Click, BTN_PURCHASE_OTHERCOST.Click, BTN_FORM_MULTIPLEPAGES.Click, BTN_ACCOUNTSENTRY_VOUCHER.Click, BTN_Purchase_Account_Search.Click, BTN_COMBINED_STOCK_ALL_LOCATION_WISE_IN_SALES_SEARCH.Click, BTN_COMPANY_WISE_ACCOUNT_TYPE.Click, BTN_PRODUCT_RATE_CALCULATION.Click, BTN_PRODUCT_RATE_VALIDATION.Click, BTN_LOCATION_WISE_ACCOUNT_MAINTAIN.Click, BTN_UPDATE_RATE_FROM_PURCHASE.Click, BTN_CASHIER_HIDE.Click, BTN_CONTINUOUS_ACCOUNTS_ENTRY.Click, BTN_SHORTCUT_MENU.Click, BTN_Auto_Print_Barcode_Dialog.Click, BTN_Dash_Board_Account.Click, BTN_BATCH_SALES_MARGIN_CALCULATE.Click, BTN_Delete_After_Sales.Click, BTN_Sales_User_Compulsory.Click, BTN_USER_WISE_SEARCH.Click, BTN_F8_Profit_In_Sales.Click, BTN_Pricelist_Changes_for.Click, BTN_This_Is_Performa_Table.Click, BTN_E_Invoice_List_Show.Click, BTN_EInvoiceGenerate.Click, BTN_No_Need_Batch_Sales_Invoice_Search.Click, BTN_ALERT_PURCHASERATE_LESS_SALESRATE.Click, BTN_SUPERMART.Click, BTN_Sales_Net_Charges_Include_GST.Click, BTN_Sales_NET_Discount_Include_GST.Click, BTN_Edit_With_Admin_Password.Click, BTN_DISABLE_SEARCH_EXCEPT_ADMIN.Click, BTN_UNSET_REPRINT_SEARCH_SETPRINT_CASHIER.Click, BTN_SET_DISABLE_SEARCH_ONLY_CASHIER.Click, BTN_Set_ReadOnly_User_Search_Bill.Click, BTN_SET_DISABLE_USERDISCOUNT_ONLY_CASHIER.Click, BTN_SET_ENABLE_QTY_ONLY_CASHIER.Click, BTN_SET_DISABLE_USERDATE_CHANGE_ONLY_CASHIER.Click, BTN_Sales_POS_Search.Click, BTN_Sales_Account_Search.Click, BTN_Sales_Search_Visible.Click, BTN_Description_Instead_Of_Name_ProductSearch.Click, BTN_BARCODESEARCH.Click, BTN_SALESSEARCHFORMAT.Click, BTN_PRICELIST_COUNT.Click, BTN_SALESSUMMARYWIDTH.Click, BTN_SUPERDISCOUNT.Click, BTN_EXPIRYPRODUCT.Click, BTN_NEGATIVESTOCK.Click, BTN_POINTS.Click, BTN_SALES_DISCOUNT_FROM.Click, BTN_DELETE_SALES_ORDER_AFTER_SALES.Click, BTN_BILLWISEONLY.Click, BTN_CONVERT_VNO_ANOTHER_FORMAT.Click, BTN_NEGATIVELOCATION_STOCK.Click, BTN_SALESBARCODEDOWN.Click, BTN_DAY_USER_BILL_VNO.Click, BTN_ZEROQTY.Click, BTN_NEWBILL_PRICELIST_CHANGE.Click, BTN_ALLOW_ZERO_CASHRECEIPT.Click, BTN_NO_NEED_SALES_CASHRECEIPT.Click, BTN_OTHERCOST2TYPE.Click, BTN_OTHERCOST1TYPE.Click, BTN_DISCOUNT3TYPE.Click, BTN_DISCOUNT2TYPE.Click, BTN_DISCOUNT1TYPE.Click, BTN_Salesperforma_affect_stock_and_accounts.Click, BTN_Sales_History_Qty_Entry.Click, BTN_DEFAULT_CREDIT_DAYS.Click, BTN_ALLOW_WHOLE_SALE_QTY.Click, BTN_DAYBOOK_ENTRY.Click, BTN_MANUAL_BILL_WISE.Click, BTN_NOT_ALLOW_NEGATIVE_QUANTITY.Click, BTN_CARD_MACHINE_INTEGERATION.Click, BTN_ENABLE_LAST_YEAR_PURCHASE_HISTORY.Click, BTN_VATTYPE.Click

        ' The key comes from the clicked button's name: BTN_SMS gives "SMS", and
        ' BTN_Sales_POS_Search gives "Sales_POS_Search". The match below is an exact,
        ' case-sensitive string compare, so a button rename must be matched in its branch. Buttons
        ' without the prefix, such as Button2 and Button3, keep their whole name. They match no
        ' branch and are saved under that name with four empty values.
        Dim Ctrl_Name As String = Sender.Name.ToString.Replace("BTN_", "")
        ' Chk_Status is set from the database write further down and decides whether the success
        ' message is shown.
        Dim Chk_Status As Boolean
        ' Each branch fills only the slots its setting uses. The slots it leaves as empty strings
        ' are still written to the cache and to the table, so they overwrite whatever was stored
        ' there before.
        Dim Str_Value1 As String = ""
        Dim Str_Value2 As String = ""
        Dim Str_Value3 As String = ""
        Dim Str_Value4 As String = ""

        ' The If/ElseIf chain stops at the first branch whose name matches the key. Only that
        ' branch runs for a given click.
        If Ctrl_Name = "SALES_SHIPPING_VISIBLITY" Then
            ' CheckState passed through Val becomes a number, and assigning it to a String gives
            ' its digits: Checked gives "1", Unchecked gives "0" and Indeterminate gives "2". Most
            ' check-box settings below store this form in Value1.
            Str_Value1 = Val(CHK_SALES_SHIPPING_VISIBLITY.CheckState)

        ElseIf Ctrl_Name = "COMBINED_STOCK_ALL_LOCATION_WISE_IN_SALES_SEARCH" Then
            Str_Value1 = Val(CHK_COMBINED_STOCK_ALL_LOCATION_WISE_IN_SALES_SEARCH.CheckState)
            ' A second value is read from this control's Text, not its check state, and is stored
            ' as typed.
            Str_Value2 = CHK_COMBINED_STOCK_ALL_LOCATION_WISE_IN_SALES_SEARCH2.Text

        ElseIf Ctrl_Name = "Sales_History_Qty_Entry" Then
            ' Free text is stored unchanged. No numeric conversion or trimming is done, so
            ' whatever the box holds is what the cache and the table get.
            Str_Value1 = Txt_Sales_History_Qty_Entry.Text
        ElseIf Ctrl_Name = "DAYBOOK_ENTRY" Then
            Str_Value1 = CMB_DAYBOOK_ENTRY.Text

        ElseIf Ctrl_Name = "Salesperforma_affect_stock_and_accounts" Then
            Str_Value1 = Val(CHK_Salesperforma_affect_stock_and_accounts.CheckState)

        ElseIf Ctrl_Name = "MANUAL_BILL_WISE" Then
            ' A flag and its related text are saved together in one row, with the flag in Value1
            ' and the text in Value2.
            Str_Value1 = Val(CHK_MANUAL_BILL_WISE.CheckState)
            Str_Value2 = TXT_MANUAL_BILL_WISE.Text
        ElseIf Ctrl_Name = "DEFAULT_CREDIT_DAYS" Then
            ' Val keeps only the leading number of the text. "30 days" is stored as "30", and an
            ' empty or non-numeric box is stored as "0", so the saved value is always numeric.
            Str_Value1 = Val(TXT_DEFAULT_CREDIT_DAYS.Text)
        ElseIf Ctrl_Name = "CARD_MACHINE_INTEGERATION" Then
            Str_Value1 = Val(CHK_CARD_MACHINE_INTEGERATION.CheckState)
        ElseIf Ctrl_Name = "ENABLE_LAST_YEAR_PURCHASE_HISTORY" Then
            Str_Value1 = Val(CHK_ENABLE_LAST_YEAR_PURCHASE_HISTORY.CheckState)
            ' The combo's displayed text, not its selected index, is stored in Value2.
            Str_Value2 = CMB_ENABLE_LAST_YEAR_PURCHASE_HISTORY2.Text

        ElseIf Ctrl_Name = "USER_WISE_SEARCH" Then
            Str_Value1 = TXT_USER_WISE_SEARCH.Text

        ElseIf Ctrl_Name = "ALLOW_WHOLE_SALE_QTY" Then
            Str_Value1 = Val(CHK_ALLOW_WHOLE_SALE_QTY.CheckState)
        ElseIf Ctrl_Name = "CASHIER_HIDE" Then
            Str_Value1 = CMB_CASHIER_HIDE.Text
        ElseIf Ctrl_Name = "UPDATE_RATE_FROM_PURCHASE" Then
            ' This setting spans three columns: the check state in Value1 and two text boxes in
            ' Value2 and Value3, read in that order.
            Str_Value1 = Val(CHK_UPDATE_RATE_FROM_PURCHASE.CheckState)
            Str_Value2 = TXT_UPDATE_RATE_FROM_PURCHASE.Text
            Str_Value3 = TXT_UPDATE_RATE_FROM_PURCHASE2.Text
        ElseIf Ctrl_Name = "NOT_ALLOW_NEGATIVE_QUANTITY" Then
            Str_Value1 = Val(CHK_NOT_ALLOW_NEGATIVE_QUANTITY.CheckState)

        ElseIf Ctrl_Name = "LOCATION_WISE_ACCOUNT_MAINTAIN" Then
            Str_Value1 = Val(CHK_LOCATION_WISE_ACCOUNT_MAINTAIN.CheckState)
        ElseIf Ctrl_Name = "CONTINUOUS_ACCOUNTS_ENTRY" Then
            Str_Value1 = Val(CHK_CONTINUOUS_ACCOUNTS_ENTRY.CheckState)
        ElseIf Ctrl_Name = "BATCH_SALES_MARGIN_CALCULATE" Then
            ' Both combo texts are stored as shown, in Value1 and Value2.
            Str_Value1 = CMB_BATCH_SALES_MARGIN_CALCULATE.Text
            Str_Value2 = CMB_BATCH_SALES_MARGIN_CALCULATE2.Text

        ElseIf Ctrl_Name = "SHORTCUT_MENU" Then
            ' The shortcut-menu flag goes in Value1 and the two combo selections go in Value2 and
            ' Value3.
            Str_Value1 = Val(CHK_SHORTCUT_MENU.CheckState)
            Str_Value2 = CMB_SHORTCUT_MENU1.Text
            Str_Value3 = CMB_SHORTCUT_MENU2.Text
        ElseIf Ctrl_Name = "Auto_Print_Barcode_Dialog" Then
            Str_Value1 = Val(CHK_Auto_Print_Barcode_Dialog.CheckState)

        ElseIf Ctrl_Name = "Delete_After_Sales" Then
            Str_Value1 = CMB_Delete_After_Sales.Text
        ElseIf Ctrl_Name = "Dash_Board_Account" Then
            Str_Value1 = Dash_Board_Account.Text
        ElseIf Ctrl_Name = "PRODUCT_RATE_VALIDATION" Then
            Str_Value1 = Val(CHK_PRODUCT_RATE_VALIDATION.CheckState)
            ' The check state and the text box that goes with it are saved side by side in one
            ' row.
            Str_Value2 = TXT_PRODUCT_RATE_VALIDATION.Text

        ElseIf Ctrl_Name = "LOCATION_WISE_STOCK_MAINTAIN" Then
            Str_Value1 = Val(CHK_LOCATION_WISE_STOCK_MAINTAIN.CheckState)
            ' The options text for location-wise stock is kept verbatim in Value2 next to the
            ' on/off flag.
            Str_Value2 = TXT_LOCATION_WISE_STOCK_MAINTAIN_OPTIONS.Text
        ElseIf Ctrl_Name = "Sales_Account_Search" Then
            Str_Value1 = CMB_Sales_Account_Search.Text
        ElseIf Ctrl_Name = "COMPANY_WISE_ACCOUNT_TYPE" Then
            Str_Value1 = CMB_COMPANY_WISE_ACCOUNT_TYPE.Text
        ElseIf Ctrl_Name = "PRODUCT_RATE_CALCULATION" Then
            Str_Value1 = CMB_PRODUCT_RATE_CALCULATION.Text
        ElseIf Ctrl_Name = "Sales_User_Compulsory" Then
            Str_Value1 = CMB_Sales_User_Compulsory.Text

        ElseIf Ctrl_Name = "Sales_POS_Search" Then
            Str_Value1 = CMB_Sales_POS_Search.Text

        ElseIf Ctrl_Name = "F8_Profit_In_Sales" Then
            Str_Value1 = CMB_F8_Profit_In_Sales.Text
        ElseIf Ctrl_Name = "Purchase_Account_Search" Then
            Str_Value1 = CMB_Purchase_Account_Search.Text

        ElseIf Ctrl_Name = "FORM_MULTIPLEPAGES" Then
            Str_Value1 = TXT_FORM_MULTIPLEPAGES.Text

        ElseIf Ctrl_Name = "Pricelist_Changes_for" Then
            Str_Value1 = CMB_Pricelist_Changes_for.Text
        ElseIf Ctrl_Name = "ACCOUNTSENTRY_VOUCHER" Then
            Str_Value1 = TXT_ACCOUNTSENTRY_VOUCHER.Text

        ElseIf Ctrl_Name = "GST_E_INVOICE_SHOW_ALL_COMPANY" Then
            Str_Value1 = Val(CMB_GST_E_INVOICE_SHOW_ALL_COMPANY.CheckState)
        ElseIf Ctrl_Name = "ALERT_PURCHASERATE_LESS_SALESRATE" Then
            Str_Value1 = CMB_ALERT_PURCHASERATE_LESS_SALESRATE.Text
        ElseIf Ctrl_Name = "This_Is_Performa_Table" Then
            Str_Value1 = Val(CHK_This_Is_Performa_Table.CheckState)

        ElseIf Ctrl_Name = "EInvoiceGenerate" Then
            Str_Value1 = CMB_EInvoiceGenerate.Text

        ElseIf Ctrl_Name = "E_Invoice_List_Show" Then
            Str_Value1 = CMB_E_Invoice_List_Show.Text
        ElseIf Ctrl_Name = "PURCHASE_OTHERCOST" Then
            Str_Value1 = CMB_PURCHASE_OTHERCOST.Text
        ElseIf Ctrl_Name = "SALESGRIDBODYFONT" Then
            ' A font dialog is opened first. If the user cancels, Exit Sub leaves before anything
            ' is cached or written, so the previous font setting stays in force. If OK is chosen,
            ' the font is packed as "name,size,style" with the style as an integer. For example,
            ' Arial at 9.75 bold becomes "Arial,9.75,1", and bold italic would give style 3.
            Dim fd As FontDialog = New FontDialog
            If fd.ShowDialog = Windows.Forms.DialogResult.OK Then
                Dim Str As String = fd.Font.Name & "," & fd.Font.Size & "," & CInt(fd.Font.Style)
                TXT_SALESGRIDBODYFONT.Text = Str
            Else
                Exit Sub
            End If
            ' The value is read back from the text box the dialog just filled, so the box on
            ' screen and the stored value agree.
            Str_Value1 = TXT_SALESGRIDBODYFONT.Text

        ElseIf Ctrl_Name = "BARCODESEARCH" Then
            Str_Value1 = CMB_BARCODESEARCH.Text
        ElseIf Ctrl_Name = "SALES_DISCOUNT_FROM" Then
            Str_Value1 = CMB_SALES_DISCOUNT_FROM.Text
        ElseIf Ctrl_Name = "START_MENU_OPTION_ADMIN_ONLY" Then
            Str_Value1 = Val(CHK_START_MENU_OPTION_ADMIN_ONLY.CheckState)
        ElseIf Ctrl_Name = "SALES_BATCH_IN_BILL_SEARCH_DIALOG" Then
            Str_Value1 = CHK_SALES_BATCH_IN_BILL_SEARCH_DIALOG.CheckState

        ElseIf Ctrl_Name = "Edit_With_Admin_Password" Then
            Str_Value1 = Val(CHK_Edit_With_Admin_Password.CheckState)
            ' The check state goes in Value1 and the two password text boxes go in Value2 and
            ' Value3, as typed.
            Str_Value2 = TXT_Edit_With_Admin_Password1.Text
            Str_Value3 = TXT_Edit_With_Admin_Password2.Text

        ElseIf Ctrl_Name = "Description_Instead_Of_Name_ProductSearch" Then
            Str_Value1 = Val(CHK_Description_Instead_Of_Name_ProductSearch.CheckState)

        ElseIf Ctrl_Name = "DELETE_SALES_ORDER_AFTER_SALES" Then
            Str_Value1 = Val(CHK_DELETE_SALES_ORDER_AFTER_SALES.CheckState)
        ElseIf Ctrl_Name = "AUTO_UPDATE_PURCHASE_RATE" Then
            Str_Value1 = Val(CHK_AUTO_UPDATE_PURCHASE_RATE.CheckState)


        ElseIf Ctrl_Name = "USER_SALES_SUPERMARKET_ONLY" Then
            Str_Value1 = Val(CHK_USER_SALES_SUPERMARKET_ONLY.CheckState)

        ElseIf Ctrl_Name = "Set_No_Need_Cashreceipt_Date_Change" Then
            Str_Value1 = Val(CHK_Set_No_Need_Cashreceipt_Date_Change.CheckState)

        ElseIf Ctrl_Name = "PURCHASE_SUPPLIER_ESTIMATE_CASH_BANK" Then
            Str_Value1 = Val(CHK_PURCHASE_SUPPLIER_ESTIMATE_CASH_BANK.CheckState)

        ElseIf Ctrl_Name = "No_Need_Batch_Sales_Invoice_Search" Then
            Str_Value1 = Val(CHK_No_Need_Batch_Sales_Invoice_Search.CheckState)

        ElseIf Ctrl_Name = "Purchase_Net_Charges_Include_GST" Then
            Str_Value1 = Val(CHK_Purchase_Net_Charges_Include_GST.CheckState)
            ' Besides the on/off state, the text beside it is kept in Value2.
            Str_Value2 = TXT_Purchase_Net_Charges_Include_GST.Text

        ElseIf Ctrl_Name = "Purchase_NET_Discount_Include_GST" Then
            Str_Value1 = Val(CHK_Purchase_NET_Discount_Include_GST.CheckState)
        ElseIf Ctrl_Name = "Sales_Net_Charges_Include_GST" Then
            Str_Value1 = Val(CHK_Sales_Net_Charges_Include_GST.CheckState)
        ElseIf Ctrl_Name = "Sales_NET_Discount_Include_GST" Then
            Str_Value1 = Val(CHK_Sales_NET_Discount_Include_GST.CheckState)
        ElseIf Ctrl_Name = "BILLWISEONLY" Then
            Str_Value1 = Val(CHK_BILLWISEONLY.CheckState)
        ElseIf Ctrl_Name = "PURCHASE_SUPPLIER_ESTIMATE_CASH_BANK" Then
            Str_Value1 = Val(CHK_PURCHASE_SUPPLIER_ESTIMATE_CASH_BANK.CheckState)
        ElseIf Ctrl_Name = "Sales_Customer_Select_Must" Then
            Str_Value1 = Val(CHK_Sales_Customer_Select_Must.CheckState)
        ElseIf Ctrl_Name = "SHORTNAME_BARCODE_MIDDLE_SEARCH" Then
            Str_Value1 = Val(CHK_SHORTNAME_BARCODE_MIDDLE_SEARCH.CheckState)
        ElseIf Ctrl_Name = "SPECIALFONT" Then
            Str_Value1 = Val(CHK_SPECIALFONT.CheckState)

        ElseIf Ctrl_Name = "GSTPURCHASE" Then
            Str_Value1 = TXT_GSTPURCHASE.Text
        ElseIf Ctrl_Name = "NEGATIVELOCATION_STOCK" Then
            Str_Value1 = Val(CHK_NEGATIVELOCATION_STOCK.CheckState)
        ElseIf Ctrl_Name = "Sales_Customer_Select_Must" Then
            Str_Value1 = Val(CHK_ALLOW_CHANGE_BATCH_PRODUCT.CheckState)
        ElseIf Ctrl_Name = "Set_ReadOnly_User_Search_Bill" Then
            Str_Value1 = Val(CHK_Set_ReadOnly_User_Search_Bill.CheckState)
        ElseIf Ctrl_Name = "CONVERT_VNO_ANOTHER_FORMAT" Then
            Str_Value1 = Val(CHK_CONVERT_VNO_ANOTHER_FORMAT.CheckState)
        ElseIf Ctrl_Name = "SHORTNAME_BARCODE_FIRST_SEARCH" Then
            Str_Value1 = Val(CHK_SHORTNAME_BARCODE_FIRST_SEARCH.CheckState)

        ElseIf Ctrl_Name = "SALES_THREAD_SLEEP" Then
            Str_Value1 = Val(CHK_SALES_THREAD_SLEEP.CheckState)
            ' The text box value passes through Val, so "500" is stored as "500" and a blank box
            ' as "0".
            Str_Value2 = Val(TXT_SALES_THREAD_SLEEP.Text)
            Str_Value3 = Val(TXT_AUTO_TRANS_WRITE1.Text)
        ElseIf Ctrl_Name = "NEWBILL_PRICELIST_CHANGE" Then
            Str_Value1 = Val(CHK_NEWBILL_PRICELIST_CHANGE.CheckState)
        ElseIf Ctrl_Name = "PRICELIST_COUNT" Then
            ' The count is reduced to its leading number, and the user list beside it is stored as
            ' raw text in Value2.
            Str_Value1 = Val(TXT_PRICELIST_COUNT.Text)
            Str_Value2 = TXT_PRICELIST_COUNT_ALLOW_USER.Text
        ElseIf Ctrl_Name = "MULTIUSER_BILLING" Then
            Str_Value1 = Val(CHK_MULTIUSER_BILLING.CheckState)
        ElseIf Ctrl_Name = "ACCOUNT_MAINDETAILS_ONLY" Then
            Str_Value1 = Val(CHK_ACCOUNT_MAINDETAILS_ONLY.CheckState)
        ElseIf Ctrl_Name = "AUTO_TRANS_WRITE" Then
            ' The check state is read first. A folder dialog then lets the user pick a path. If
            ' the dialog is cancelled, the path already in the text box is kept and still saved,
            ' unlike the font branches, which abort on cancel.
            Str_Value1 = Val(CHK_AUTO_TRANS_WRITE.CheckState)
            Dim FBD As FolderBrowserDialog = New FolderBrowserDialog
            If FBD.ShowDialog = Windows.Forms.DialogResult.OK Then TXT_AUTO_TRANS_WRITE.Text = FBD.SelectedPath
            Str_Value2 = TXT_AUTO_TRANS_WRITE.Text
        ElseIf Ctrl_Name = "AUTO_TRANS_WRITE1" Then
            ' Only a folder path is saved here. On cancel the existing text box path is saved
            ' again unchanged.
            Dim FBD As FolderBrowserDialog = New FolderBrowserDialog
            If FBD.ShowDialog = Windows.Forms.DialogResult.OK Then TXT_AUTO_TRANS_WRITE1.Text = FBD.SelectedPath
            Str_Value1 = TXT_AUTO_TRANS_WRITE1.Text
        ElseIf Ctrl_Name = "AUTO_TRANS_WRITE_FINANCIALYEAR" Then
            Str_Value1 = Val(CHK_AUTO_TRANS_WRITE_FINANCIALYEAR.CheckState)

        ElseIf Ctrl_Name = "UNSET_INCLRATE_PURCHASEFORM" Then
            Str_Value1 = Val(CHK_UNSET_INCLRATE_PURCHASEFORM.CheckState)
        ElseIf Ctrl_Name = "SALESSUMMARYWIDTH" Then
            Str_Value1 = Val(TXT_SALESSUMMARYWIDTH.Text)
        ElseIf Ctrl_Name = "DISCOUNT2_FROM_MRP_INCL" Then
            Str_Value1 = Val(CHK_DISCOUNT2_FROM_MRP_INCL.CheckState)
        ElseIf Ctrl_Name = "TOPSEARCH" Then
            Str_Value1 = TXT_TOPSEARCH.Text

        ElseIf Ctrl_Name = "SALESSEARCHFORMAT" Then
            Str_Value1 = CMB_SALESSEARCHFORMAT.Text
        ElseIf Ctrl_Name = "PURCHASESEARCHFORMAT" Then
            Str_Value1 = CMB_PURCHASESEARCHFORMAT.Text
        ElseIf Ctrl_Name = "GRID_ROW_HEIGHT" Then
            ' The row height is stored through Val, so it is always a number. A value such as
            ' "22px" is saved as "22".
            Str_Value1 = Val(TXT_GRID_ROW_HEIGHT.Text)

        ElseIf Ctrl_Name = "VATTYPE" Then
            Str_Value1 = CMB_VATTYPE.Text

        ElseIf Ctrl_Name = "DISCOUNT1TYPE" Then
            ' For the five discount and other-cost type settings, Value2 holds "AUTO" when the box
            ' is checked (Val gives 1) and "MANUAL" for any other state, including indeterminate
            ' (2). Value1 stays an empty string, so the stored Value1 for these rows is cleared on
            ' every save.
            If Val(CHK_DISCOUNT1TYPE.CheckState) = 1 Then
                Str_Value2 = "AUTO"
            Else
                Str_Value2 = "MANUAL"
            End If
        ElseIf Ctrl_Name = "DISCOUNT2TYPE" Then
            If Val(CHK_DISCOUNT2TYPE.CheckState) = 1 Then
                Str_Value2 = "AUTO"
            Else
                Str_Value2 = "MANUAL"
            End If
        ElseIf Ctrl_Name = "DISCOUNT3TYPE" Then
            If Val(CHK_DISCOUNT3TYPE.CheckState) = 1 Then
                Str_Value2 = "AUTO"
            Else
                Str_Value2 = "MANUAL"
            End If
        ElseIf Ctrl_Name = "OTHERCOST1TYPE" Then
            If Val(CHK_OTHERCOST1TYPE.CheckState) = 1 Then
                Str_Value2 = "AUTO"
            Else
                Str_Value2 = "MANUAL"
            End If
        ElseIf Ctrl_Name = "OTHERCOST2TYPE" Then
            If Val(CHK_OTHERCOST2TYPE.CheckState) = 1 Then
                Str_Value2 = "AUTO"
            Else
                Str_Value2 = "MANUAL"
            End If

        ElseIf Ctrl_Name = "WEIGHTSCALE" Then
            Str_Value1 = Val(CHK_WEIGHTSCALE.CheckState)
        ElseIf Ctrl_Name = "SMS" Then
            Str_Value1 = Val(CHK_SMS.CheckState)
        ElseIf Ctrl_Name = "POINTS" Then
            Str_Value1 = Val(CHK_POINTS.CheckState)
            ' The points setting uses all four columns: the flag, the amount and the points (both
            ' through Val), and the points type taken as combo text.
            Str_Value2 = Val(TXT_POINTSAMOUNT.Text)
            Str_Value3 = Val(TXT_POINTSPOINTS.Text)
            Str_Value4 = CMB_POINTSTYPE.Text
            ' The points discount is written through EXTRAFIELD_SAVE under its own
            ' "POINTSDISCOUNT" key. That call happens before, and apart from, the four-column save
            ' of the "POINTS" row below.
            EXTRAFIELD_SAVE("POINTSDISCOUNT", Val(Txt_POINTSDISCOUNT.Text), "", "", "")
        ElseIf Ctrl_Name = "MANUALBARCODE" Then
            ' The manual barcode setting stores the flag, the barcode text and two numeric bounds
            ' from TXT_MBMin and TXT_MBMax, each through Val.
            Str_Value1 = Val(CHK_MANUALBARCODE.CheckState)
            Str_Value2 = TXT_MANUALBARCODE.Text
            Str_Value3 = Val(TXT_MBMin.Text)
            Str_Value4 = Val(TXT_MBMax.Text)
            Try
                ' All spaces are removed from the barcode text before it is saved, so "89 01" is
                ' stored as "8901".
                Str_Value2 = Str_Value2.Replace(" ", "")
            Catch ex As Exception

            End Try
        ElseIf Ctrl_Name = "BARCODEPRINT" Then
            Str_Value1 = TXT_BARCODEPRINT.Text
        ElseIf Ctrl_Name = "DISABLE_SEARCH_EXCEPT_ADMIN" Then
            Str_Value1 = Val(CHK_DISABLE_SEARCH_EXCEPT_ADMIN.CheckState)
        ElseIf Ctrl_Name = "Groupvisevno" Then
            Str_Value1 = Val(CHK_Groupvisevno.CheckState)
        ElseIf Ctrl_Name = "GRIDBODYFONT" Then
            ' This branch follows the same dialog-and-cancel pattern as the sales grid body font.
            ' It stores "name,size,style" for the general grid body font.
            Dim fd As FontDialog = New FontDialog
            If fd.ShowDialog = Windows.Forms.DialogResult.OK Then
                Dim Str As String = fd.Font.Name & "," & fd.Font.Size & "," & CInt(fd.Font.Style)
                TXT_GRIDBODYFONT.Text = Str
            Else
                Exit Sub
            End If
            Str_Value1 = TXT_GRIDBODYFONT.Text

        ElseIf Ctrl_Name = "ALLOW_ZERO_CASHRECEIPT" Then
            ' The key comes from the button name, "ALLOW_ZERO_CASHRECEIPT". The value is read from
            ' the check box named without underscores.
            Str_Value1 = Val(CHK_ALLOWZEROCASHRECEIPT.CheckState)
        ElseIf Ctrl_Name = "REPORTGRIDBODYFONT" Then
            ' This branch follows the same dialog pattern, for the report grid body font.
            ' Cancelling exits with nothing saved.
            Dim fd As FontDialog = New FontDialog
            If fd.ShowDialog = Windows.Forms.DialogResult.OK Then
                Dim Str As String = fd.Font.Name & "," & fd.Font.Size & "," & CInt(fd.Font.Style)
                TXT_REPORTGRIDBODYFONT.Text = Str
            Else
                Exit Sub
            End If
            Str_Value1 = TXT_REPORTGRIDBODYFONT.Text

        ElseIf Ctrl_Name = "GRIDHEADERFONT" Then
            ' This branch follows the same dialog pattern, for grid header fonts.
            Dim fd As FontDialog = New FontDialog
            If fd.ShowDialog = Windows.Forms.DialogResult.OK Then
                Dim Str As String = fd.Font.Name & "," & fd.Font.Size & "," & CInt(fd.Font.Style)
                TXT_GRIDHEADERFONT.Text = Str
            Else
                Exit Sub
            End If
            Str_Value1 = TXT_GRIDHEADERFONT.Text
        ElseIf Ctrl_Name = "Companywise" Then
            Str_Value1 = Val(CHK_Companywise.CheckState)
        ElseIf Ctrl_Name = "Userwise" Then
            Str_Value1 = Val(CHK_Userwise.CheckState)
        ElseIf Ctrl_Name = "Petrolbunk" Then
            Str_Value1 = Val(CHK_Petrolbunk.CheckState)
        ElseIf Ctrl_Name = "Uservisevno_sales" Then
            Str_Value1 = Val(CHK_Uservisevno_sales.CheckState)
        ElseIf Ctrl_Name = "GROUPGRANDONLY" Then
            Str_Value1 = Val(CHK_GROUPGRANDONLY.CheckState)
        ElseIf Ctrl_Name = "CREDIT_ALLOW" Then
            Str_Value1 = Val(CHK_CREDIT_ALLOW.CheckState)
        ElseIf Ctrl_Name = "ONEDAY_CASH" Then
            Str_Value1 = Val(CHK_ONEDAY_CASH.CheckState)
        ElseIf Ctrl_Name = "TEXTILES" Then
            Str_Value1 = Val(CHK_TEXTILES.CheckState)
        ElseIf Ctrl_Name = "SALESBARCODEDOWN" Then
            Str_Value1 = Val(CHK_SALESBARCODEDOWN.CheckState)
        ElseIf Ctrl_Name = "COMPANYWISE_PRODUCT_SALES" Then
            Str_Value1 = Val(CHK_COMPANYWISE_PRODUCT_SALES.CheckState)
        ElseIf Ctrl_Name = "AFTER_SALES_DIRECT_GRID_FOCUS" Then
            Str_Value1 = Val(CHK_AFTER_SALES_DIRECT_GRID_FOCUS.CheckState)
        ElseIf Ctrl_Name = "CHK_UNSET_SALES_DELETE" Then
            ' The button is named BTN_CHK_UNSET_SALES_DELETE, so stripping "BTN_" leaves
            ' "CHK_UNSET_SALES_DELETE". The key is rewritten here so the row and the cache entry
            ' are stored as "UNSET_SALES_DELETE".
            Ctrl_Name = "UNSET_SALES_DELETE"
            Str_Value1 = Val(CHK_UNSET_SALES_DELETE.CheckState)
        ElseIf Ctrl_Name = "EDITCOMPANYUSER" Then
            Str_Value1 = Val(CHK_EDITCOMPANYUSER.CheckState)

        ElseIf Ctrl_Name = "UNSET_REPRINT_SEARCH_SETPRINT_CASHIER" Then
            Str_Value1 = Val(CHK_UNSET_REPRINT_SEARCH_SETPRINT_CASHIER.CheckState)
        ElseIf Ctrl_Name = "SET_ENABLE_QTY_ONLY_CASHIER" Then
            Str_Value1 = Val(CHK_SET_ENABLE_QTY_ONLY_CASHIER.CheckState)
            ' The cashier-quantity flag is saved with its related text in Value2.
            Str_Value2 = TXT_SET_ENABLE_QTY_ONLY_CASHIER.Text
        ElseIf Ctrl_Name = "SET_ENABLE_QTY_ONLY_CASHIER_SALES_HEADER" Then
            Str_Value1 = Val(CHK_SET_ENABLE_QTY_ONLY_CASHIER_SALES_HEADER.CheckState)
        ElseIf Ctrl_Name = "SET_DISABLE_USERDISCOUNT_ONLY_CASHIER" Then
            Str_Value1 = Val(CHK_SET_DISABLE_USERDISCOUNT_ONLY_CASHIER.CheckState)
        ElseIf Ctrl_Name = "SET_DISABLE_USERDATE_CHANGE_ONLY_CASHIER" Then
            Str_Value1 = Val(CHK_SET_DISABLE_USERDATE_CHANGE_ONLY_CASHIER.CheckState)
        ElseIf Ctrl_Name = "SET_DISABLE_SEARCH_ONLY_CASHIER" Then
            Str_Value1 = Val(CHK_SET_DISABLE_SEARCH_ONLY_CASHIER.CheckState)

        ElseIf Ctrl_Name = "DEFAULT_ACCOUNT" Then
            Str_Value1 = Val(CHK_DEFAULT_ACCOUNT.CheckState)
        ElseIf Ctrl_Name = "SALESALERT" Then
            Str_Value1 = Val(CHK_SALESALERT.CheckState)
        ElseIf Ctrl_Name = "ALLOW_NEW_SALES_VOUCHER_EDIT_MODE" Then
            Str_Value1 = Val(CHK_ALLOW_NEW_SALES_VOUCHER_EDIT_MODE.CheckState)
        ElseIf Ctrl_Name = "DAY_USER_BILL_VNO" Then
            Str_Value1 = Val(CHK_DAY_USER_BILL_VNO.CheckState)
        ElseIf Ctrl_Name = "PURCHASEGROUPGRANDONLY" Then
            Str_Value1 = Val(CHK_PURCHASEGROUPGRANDONLY.CheckState)
        ElseIf Ctrl_Name = "SALES_GRIDREADONLY_CASHIER" Then
            Str_Value1 = Val(CHK_SALES_GRIDREADONLY_CASHIER.CheckState)
        ElseIf Ctrl_Name = "MEDICAL_PRESCRIPTION_SALES" Then
            Str_Value1 = Val(CHK_MEDICAL_PRESCRIPTION_SALES.CheckState)
        ElseIf Ctrl_Name = "PACKQTY" Then
            Str_Value1 = Val(CHK_PACKQTY.CheckState)

        ElseIf Ctrl_Name = "WEIGHTSCALES" Then
            Str_Value1 = Val(CHK_WEIGHTSCALES.CheckState)

        ElseIf Ctrl_Name = "INCLUSIVERATE" Then
            Str_Value1 = Val(CHK_INCLUSIVERATE.CheckState)

        ElseIf Ctrl_Name = "SUPERMART" Then
            Str_Value1 = TXT_SUPERMART.Text

        ElseIf Ctrl_Name = "SUPERPURCHASE" Then
            Str_Value1 = TXT_SUPERPURCHASE.Text
        ElseIf Ctrl_Name = "SM_DISCOUNT" Then
            Str_Value1 = CMB_SM_DISCOUNT.Text
            ' The discount mode is stored as combo text, and the manual discount amount is stored
            ' through Val, so "5%" becomes "5".
            Str_Value2 = Val(TXT_SM_MANUALDISCOUNT.Text)
        ElseIf Ctrl_Name = "SM_PRICELIST" Then
            ' Only the leading number of the selected price list text is kept, through Val.
            Str_Value1 = Val(CMB_SM_PRICELIST.Text)
        ElseIf Ctrl_Name = "ALLOW_ALL_GO_TO_OPTION" Then
            Str_Value1 = Val(CHK_ALLOW_ALL_GO_TO_OPTION.CheckState)
        ElseIf Ctrl_Name = "ALTERNATEBARCODE" Then
            Str_Value1 = Val(CHK_ALTERNATEBARCODE.CheckState)
        ElseIf Ctrl_Name = "AUTOPRODUCTBARCODE" Then
            Str_Value1 = Val(CHK_AUTOPRODUCTBARCODE.CheckState)
        ElseIf Ctrl_Name = "NO_NEED_SALES_CASHRECEIPT" Then
            Str_Value1 = Val(CHK_NO_NEED_SALES_CASHRECEIPT.CheckState)
            ' Value2 is taken from the Text of CHK_NO_NEED_SALES, a separate control from the
            ' check box whose state is saved in Value1.
            Str_Value2 = CHK_NO_NEED_SALES.Text
        ElseIf Ctrl_Name = "DISABLE_MRP_DISCOUNT" Then
            Str_Value1 = TXT_DISABLE_MRP_DISCOUNT.Text
        ElseIf Ctrl_Name = "Usercashsearch" Then
            ' The key gets a numeric suffix from CHK_User1's Tag. A tag of "3" makes the key
            ' "Usercashsearch3", so each such value gets its own row and cache entry. The stored
            ' value is CHK_Option's Text.
            Ctrl_Name = Ctrl_Name & Val(CHK_User1.Tag)
            Str_Value1 = CHK_Option.Text
        ElseIf Ctrl_Name = "PURCHASEZEROQTY" Then
            Str_Value1 = Val(CHK_PURCHASEZEROQTY.CheckState)
        ElseIf Ctrl_Name = "DEFAULT_UNIT" Then
            ' The stored value is Val of the text box's Tag, not of its visible text. The number
            ' kept on the control's Tag is what gets saved.
            Str_Value1 = Val(TXT_DEFAULT_UNIT.Tag)
        ElseIf Ctrl_Name = "BATCH" Then
            Str_Value1 = Val(CHK_BATCH.CheckState)
        ElseIf Ctrl_Name = "AUTOBATCH" Then
            Str_Value1 = Val(CHK_AUTOBATCH.CheckState)

        ElseIf Ctrl_Name = "EXPIRYDATE" Then
            Str_Value1 = Val(CHK_EXPIRYDATE.CheckState)

        ElseIf Ctrl_Name = "EXPIRYPRODUCT" Then
            Str_Value1 = CMB_EXPIRYPRODUCT.Text
        ElseIf Ctrl_Name = "BATCHSELECTHIDEZEROQTY" Then
            ' The check state is assigned straight to the string, without going through Val as
            ' most other check boxes do.
            Str_Value1 = CHK_BATCHSELECTHIDEZEROQTY.CheckState
        ElseIf Ctrl_Name = "SEPARATE_ROW_UNIT" Then
            Str_Value1 = TXT_SEPARATE_ROW_UNIT.Text
        ElseIf Ctrl_Name = "NOTDUPLICATEBARCODE" Then
            Str_Value1 = Val(CHK_NOTDUPLICATEBARCODE.CheckState)

        ElseIf Ctrl_Name = "NOTDUPLICATESHORTNAME" Then
            Str_Value1 = Val(CHK_NOTDUPLICATESHORTNAME.CheckState)

        ElseIf Ctrl_Name = "PURCHASECASHDIALOG" Then
            Str_Value1 = Val(CHK_PURCHASECASHDIALOG.CheckState)
        ElseIf Ctrl_Name = "SALESCASHDIALOG" Then
            Str_Value1 = Val(CHK_SALESCASHDIALOG.CheckState)

        ElseIf Ctrl_Name = "SUPERDISCOUNT" Then
            ' The super discount is stored through Val, so only its leading number survives.
            Str_Value1 = Val(TXT_SUPERDISCOUNT.Text)

        ElseIf Ctrl_Name = "CODE" Then
            Str_Value1 = Val(CHK_CODE.CheckState)
        ElseIf Ctrl_Name = "NETAMOUNT_ADJUST_QTY" Then
            Str_Value1 = Val(CHK_NETAMOUNT_ADJUST_QTY.CheckState)

        ElseIf Ctrl_Name = "PURCHASE_MANUAL_VNO" Then
            Str_Value1 = Val(CHK_PURCHASE_MANUAL_VNO.CheckState)
        ElseIf Ctrl_Name = "PURCHASE_EST_NETAMOUNT" Then
            Str_Value1 = Val(CHK_PURCHASE_EST_NETAMOUNT.CheckState)

        ElseIf Ctrl_Name = "ACCOUNTINFO_DETAILED" Then
            Str_Value1 = Val(CHK_ACCOUNTINFO_DETAILED.CheckState)

        ElseIf Ctrl_Name = "ALLOW_PROFIT_OPTION_IN_BATCHDIALOG" Then
            Str_Value1 = Val(CHK_ALLOW_PROFIT_OPTION_IN_BATCHDIALOG.CheckState)

        ElseIf Ctrl_Name = "SHIFTMINUS" Then
            Str_Value1 = Val(CHK_SHIFTMINUS.CheckState)

        ElseIf Ctrl_Name = "BARCODE_FOCUS" Then
            Str_Value1 = Val(CHK_BARCODE_FOCUS.CheckState)
        ElseIf Ctrl_Name = "ZEROQTY" Then
            Str_Value1 = Val(CHK_ZEROQTY.CheckState)
        ElseIf Ctrl_Name = "BENEFIT_SEARCH" Then
            Str_Value1 = Val(CHK_BENEFIT_SEARCH.CheckState)

        ElseIf Ctrl_Name = "AFTER_SALES_HEADER_CLEAR" Then
            Str_Value1 = Val(CHK_AFTER_SALES_HEADER_CLEAR.CheckState)
        ElseIf Ctrl_Name = "AFTER_SALES_DIRECT_BARCODE_FOCUS" Then
            Str_Value1 = Val(CHK_AFTER_SALES_DIRECT_BARCODE_FOCUS.CheckState)
        ElseIf Ctrl_Name = "HEADER_EDIT_ON_ENTER" Then
            Str_Value1 = Val(CHK_HEADER_EDIT_ON_ENTER.CheckState)
        ElseIf Ctrl_Name = "AFTER_PURCHASE_HEADER_CLEAR" Then
            Str_Value1 = Val(CHK_AFTER_PURCHASE_HEADER_CLEAR.CheckState)

        ElseIf Ctrl_Name = "AFTER_PURCHASE_DIRECT_BARCODE_FOCUS" Then
            Str_Value1 = Val(CHK_AFTER_PURCHASE_DIRECT_BARCODE_FOCUS.CheckState)

        ElseIf Ctrl_Name = "NEGATIVESTOCK" Then
            ' The negative-stock setting keeps two combo texts: the main mode in Value1 and the
            ' cost option in Value2.
            Str_Value1 = CMB_NEGATIVESTOCK.Text
            Str_Value2 = CMB_NEGATIVESTOCK_COST.Text

        ElseIf Ctrl_Name = "PRODUCTSEARCH" Then
            Str_Value1 = CMB_PRODUCTSEARCH.Text

        ElseIf Ctrl_Name = "MEDICAL" Then
            Str_Value1 = Val(CHK_MEDICAL.CheckState)
        ElseIf Ctrl_Name = "PACKQTY" Then
            Str_Value1 = Val(CHK_PACKQTY.CheckState)

        ElseIf Ctrl_Name = "NEWCASHFORM" Then
            Str_Value1 = Val(CHK_NEWCASHFORM.CheckState)

        ElseIf Ctrl_Name = "ALLOW_CHANGE_BATCH_PRODUCT" Then
            Str_Value1 = Val(CHK_ALLOW_CHANGE_BATCH_PRODUCT.CheckState)

        ElseIf Ctrl_Name = "BARCODE_TO_QTY" Then
            Str_Value1 = Val(CHK_BARCODE_TO_QTY.CheckState)
        ElseIf Ctrl_Name = "Sales_Search_Visible" Then
            Str_Value1 = CMB_Sales_Search_Visible.Text
        ElseIf Ctrl_Name = "DATESEARCH" Then
            ' The value is read from CHKDATESEARCH, named without the underscore that the button's
            ' key has.
            Str_Value1 = Val(CHKDATESEARCH.CheckState)
        End If

        ' The in-memory options on MAINFORM are refreshed before the database write. If the write
        ' then fails, the running session still uses the new values. Each key is removed first, if
        ' present, so that Add can insert it again with the new value instead of meeting the old
        ' entry.
        If MAINFORM.GENERAL_OPTIONS_1.Contains(Ctrl_Name) Then MAINFORM.GENERAL_OPTIONS_1.Remove(Ctrl_Name)
        ' The four collections share the same key. Entry N holds the value saved in column ValueN
        ' of that key's General_Settings row.
        MAINFORM.GENERAL_OPTIONS_1.Add(Ctrl_Name, Str_Value1)

        ' Value2 is cached the same way, even when this setting leaves it empty.
        If MAINFORM.GENERAL_OPTIONS_2.Contains(Ctrl_Name) Then MAINFORM.GENERAL_OPTIONS_2.Remove(Ctrl_Name)
        MAINFORM.GENERAL_OPTIONS_2.Add(Ctrl_Name, Str_Value2)

        ' Value3 follows the same remove-then-add step.
        If MAINFORM.GENERAL_OPTIONS_3.Contains(Ctrl_Name) Then MAINFORM.GENERAL_OPTIONS_3.Remove(Ctrl_Name)
        MAINFORM.GENERAL_OPTIONS_3.Add(Ctrl_Name, Str_Value3)

        ' Value4 follows the same remove-then-add step.
        If MAINFORM.GENERAL_OPTIONS_4.Contains(Ctrl_Name) Then MAINFORM.GENERAL_OPTIONS_4.Remove(Ctrl_Name)
        MAINFORM.GENERAL_OPTIONS_4.Add(Ctrl_Name, Str_Value4)

        ' Chk_Status is reset so that only a successful insert or update below turns it true.
        Chk_Status = False
        ' A count of rows with this DESCRIPTION decides between insert and update. Zero rows leads
        ' to an INSERT with all four values plus the key. Any other count leads to an UPDATE of
        ' every row carrying that DESCRIPTION.
        If General_Class.SingleInteger("Select Count(*) From General_Settings WHERE DESCRIPTION='" & Ctrl_Name & "'", False) = 0 Then
            ' Single quotes in each value are doubled before being placed in the SQL text, so a
            ' value like O'Neil is written as 'O''Neil'.
            Chk_Status = General_Class.Cmd_Execute("Insert Into General_Settings (Value1,Value2,Value3,Value4,DESCRIPTION)" & _
                     "Values('" & Replace(Str_Value1, "'", "''") & "','" & Replace(Str_Value2, "'", "''") & "','" & Replace(Str_Value3, "'", "''") & "','" & Replace(Str_Value4, "'", "''") & "','" & Ctrl_Name & "')")
        Else
            ' The update overwrites all four value columns at once, which is why the empty slots a
            ' branch leaves behind also replace older stored data.
            Chk_Status = General_Class.Cmd_Execute("UPDATE General_Settings SET Value1='" & Replace(Str_Value1, "'", "''") & "',Value2='" & Replace(Str_Value2, "'", "''") & "',Value3='" & Replace(Str_Value3, "'", "''") & "',Value4='" & Replace(Str_Value4, "'", "''") & "' WHERE DESCRIPTION='" & Ctrl_Name & "'")
        End If
        ' The confirmation appears only when Cmd_Execute reports success. When the write fails,
        ' the user gets no message from this handler.
        If Chk_Status Then MsgBox("Stored Successfully")
    End Sub

End Class
