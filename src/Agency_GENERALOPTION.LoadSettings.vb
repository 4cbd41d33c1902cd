Imports System.Data.SqlClient
Imports System.Data
Imports System.Data.OleDb
Imports System.Data.DataTable

Partial Public Class Agency_GENERALOPTION
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Fills the form from every row of General_Settings, matching each row by its exact
    ''' Description text. A row whose Description matches no branch below is skipped. A control with
    ''' no matching row keeps whatever value it had before. If two rows share a Description, the
    ''' later row wins, and the query has no ORDER BY to fix that order.
    ''' </summary>
    Public Sub LOADDATA()
        ' Every setting comes from this one query and is dispatched below by its Description text.
        ' A new setting needs a branch here whose quoted text matches the stored Description; the
        ' control's name does not have to match it.
        Dim DtDescriptionName As New DataTable
        ' Columns are read by position below, so the SELECT order (Description, Value1..Value4)
        ' must stay as it is. ISNULL turns NULL values into '' so they can be assigned to String.
        ' Description is not wrapped, so a row with a NULL Description cannot be converted at the
        ' Description assignment.
        DtDescriptionName = General_Class.Get_Datatable("SELECT Description,ISNULL(Value1,'') AS Value1 ,Isnull(Value2,''),Isnull(Value3,''),Isnull(Value4,'') From General_Settings")
        ' An empty table skips the loop entirely and leaves every control unchanged.
        For i As Integer = 0 To DtDescriptionName.Rows.Count - 1
            ' Item returns Object, and assigning it to String relies on implicit conversion, which
            ' compiles only with Option Strict off. The same holds for the Val results assigned to
            ' CheckState and Text below.
            Dim Description As String = DtDescriptionName.Rows(i).Item(0)
            Dim Value1 As String = DtDescriptionName.Rows(i).Item(1)
            Dim Value2 As String = DtDescriptionName.Rows(i).Item(2)
            ' Value3 is read by only five branches: UPDATE_RATE_FROM_PURCHASE, SHORTCUT_MENU,
            ' Edit_With_Admin_Password, POINTS and MANUALBARCODE.
            Dim Value3 As String = DtDescriptionName.Rows(i).Item(3)
            ' Value4 is read only by the POINTS and MANUALBARCODE branches; every other row
            ' ignores it.
            Dim Value4 As String = DtDescriptionName.Rows(i).Item(4)
            ' Val reads the leading number and gives 0 for empty or non-numeric text, so "1"
            ' checks the box and "" or "N" clears it. Every branch is tested for every row, with
            ' no ElseIf.
            If Description = "SALES_SHIPPING_VISIBLITY" Then CHK_SALES_SHIPPING_VISIBLITY.CheckState = Val(Value1)
            ' On a single-line If, every statement joined by ":" belongs to that If. Splitting
            ' them onto separate lines would run the later assignments for every row.
            If Description = "COMBINED_STOCK_ALL_LOCATION_WISE_IN_SALES_SEARCH" Then CHK_COMBINED_STOCK_ALL_LOCATION_WISE_IN_SALES_SEARCH.CheckState = Val(Value1) : CHK_COMBINED_STOCK_ALL_LOCATION_WISE_IN_SALES_SEARCH2.Text = Value2
            ' Text boxes fed without Val take the stored text unchanged. A blank Value1 empties
            ' the box, and text such as "10 pcs" shows in full rather than as 10.
            If Description = "Sales_History_Qty_Entry" Then Txt_Sales_History_Qty_Entry.Text = Value1
            ' This branch reads Value1 through Val as well, so an empty or non-numeric value
            ' clears the box.
            If Description = "ALLOW_WHOLE_SALE_QTY" Then CHK_ALLOW_WHOLE_SALE_QTY.CheckState = Val(Value1)
            ' Combo texts are set straight from Value1 with no conversion, so a blank value
            ' empties the combo's text.
            If Description = "DAYBOOK_ENTRY" Then CMB_DAYBOOK_ENTRY.Text = Value1
            ' One row drives two controls: the check state from the number in Value1, and the
            ' combo from the raw text of Value2.
            If Description = "ENABLE_LAST_YEAR_PURCHASE_HISTORY" Then CHK_ENABLE_LAST_YEAR_PURCHASE_HISTORY.CheckState = Val(Value1) : CMB_ENABLE_LAST_YEAR_PURCHASE_HISTORY2.Text = Value2
            ' CheckState takes the Double that Val returns: 0 is Unchecked, 1 Checked and 2
            ' Indeterminate. A stored "2" shows the third state instead of a tick, and "1abc"
            ' still checks the box.
            If Description = "Salesperforma_affect_stock_and_accounts" Then CHK_Salesperforma_affect_stock_and_accounts.CheckState = Val(Value1)
            ' Value2 reaches the text box unchanged, so a blank Value2 empties it even when Value1
            ' checks the box.
            If Description = "MANUAL_BILL_WISE" Then CHK_MANUAL_BILL_WISE.CheckState = Val(Value1) : TXT_MANUAL_BILL_WISE.Text = Value2
            ' The Double from Val is shown as text, so "30 days" displays as 30 and an empty value
            ' displays as 0.
            If Description = "DEFAULT_CREDIT_DAYS" Then TXT_DEFAULT_CREDIT_DAYS.Text = Val(Value1)
            If Description = "Delete_After_Sales" Then CMB_Delete_After_Sales.Text = Value1
            ' Both combos come from one row, unconverted: Value1 goes to the first and Value2 to
            ' the second.
            If Description = "BATCH_SALES_MARGIN_CALCULATE" Then CMB_BATCH_SALES_MARGIN_CALCULATE.Text = Value1 : CMB_BATCH_SALES_MARGIN_CALCULATE2.Text = Value2
            ' This row fills three controls: the check from Value1, and two text boxes from Value2
            ' and Value3 as stored.
            If Description = "UPDATE_RATE_FROM_PURCHASE" Then CHK_UPDATE_RATE_FROM_PURCHASE.CheckState = Val(Value1) : TXT_UPDATE_RATE_FROM_PURCHASE.Text = Value2 : TXT_UPDATE_RATE_FROM_PURCHASE2.Text = Value3
            If Description = "CASHIER_HIDE" Then CMB_CASHIER_HIDE.Text = Value1
            If Description = "USER_WISE_SEARCH" Then TXT_USER_WISE_SEARCH.Text = Value1
            If Description = "PRODUCT_RATE_VALIDATION" Then CHK_PRODUCT_RATE_VALIDATION.CheckState = Val(Value1) : TXT_PRODUCT_RATE_VALIDATION.Text = Value2
            If Description = "LOCATION_WISE_ACCOUNT_MAINTAIN" Then CHK_LOCATION_WISE_ACCOUNT_MAINTAIN.CheckState = Val(Value1)
            ' Sales_Account_Search, Sales_POS_Search and Purchase_Account_Search are separate
            ' rows. Each quoted text must be written as the Description is stored to reach its
            ' combo.
            If Description = "Sales_Account_Search" Then CMB_Sales_Account_Search.Text = Value1
            If Description = "CONTINUOUS_ACCOUNTS_ENTRY" Then CHK_CONTINUOUS_ACCOUNTS_ENTRY.CheckState = Val(Value1)
            ' SHORTCUT_MENU spreads over three columns: the check from Value1, then the two combos
            ' from Value2 and Value3.
            If Description = "SHORTCUT_MENU" Then CHK_SHORTCUT_MENU.CheckState = Val(Value1) : CMB_SHORTCUT_MENU1.Text = Value2 : CMB_SHORTCUT_MENU2.Text = Value3
            If Description = "Auto_Print_Barcode_Dialog" Then CHK_Auto_Print_Barcode_Dialog.CheckState = Val(Value1)
            If Description = "COMPANY_WISE_ACCOUNT_TYPE" Then CMB_COMPANY_WISE_ACCOUNT_TYPE.Text = Value1
            If Description = "Sales_POS_Search" Then CMB_Sales_POS_Search.Text = Value1
            If Description = "Purchase_Account_Search" Then CMB_Purchase_Account_Search.Text = Value1
            If Description = "F8_Profit_In_Sales" Then CMB_F8_Profit_In_Sales.Text = Value1
            If Description = "Sales_User_Compulsory" Then CMB_Sales_User_Compulsory.Text = Value1
            ' Though named like a combo, this control is set through CheckState, so Value1 is read
            ' as a number just as for the check boxes.
            If Description = "GST_E_INVOICE_SHOW_ALL_COMPANY" Then CMB_GST_E_INVOICE_SHOW_ALL_COMPANY.CheckState = Val(Value1)
            If Description = "FORM_MULTIPLEPAGES" Then TXT_FORM_MULTIPLEPAGES.Text = Value1
            If Description = "Pricelist_Changes_for" Then CMB_Pricelist_Changes_for.Text = Value1
            ' PRODUCT_RATE_CALCULATION fills a combo from raw Value1. PRODUCT_RATE_VALIDATION
            ' above sets a check box and a text box instead.
            If Description = "PRODUCT_RATE_CALCULATION" Then CMB_PRODUCT_RATE_CALCULATION.Text = Value1
            If Description = "ACCOUNTSENTRY_VOUCHER" Then TXT_ACCOUNTSENTRY_VOUCHER.Text = Value1
            If Description = "ALERT_PURCHASERATE_LESS_SALESRATE" Then CMB_ALERT_PURCHASERATE_LESS_SALESRATE.Text = Value1
            ' E-invoice options come from three rows: EInvoiceGenerate and E_Invoice_List_Show as
            ' combo texts, and GST_E_INVOICE_SHOW_ALL_COMPANY as a check state.
            If Description = "EInvoiceGenerate" Then CMB_EInvoiceGenerate.Text = Value1
            If Description = "This_Is_Performa_Table" Then CHK_This_Is_Performa_Table.CheckState = Val(Value1)
            If Description = "SALESGRIDBODYFONT" Then TXT_SALESGRIDBODYFONT.Text = Value1
            If Description = "START_MENU_OPTION_ADMIN_ONLY" Then CHK_START_MENU_OPTION_ADMIN_ONLY.CheckState = Val(Value1)
            If Description = "E_Invoice_List_Show" Then CMB_E_Invoice_List_Show.Text = Value1
            If Description = "SALES_BATCH_IN_BILL_SEARCH_DIALOG" Then CHK_SALES_BATCH_IN_BILL_SEARCH_DIALOG.CheckState = Val(Value1)
            ' The location options are kept as text in Value2 and shown unchanged beside the check
            ' from Value1.
            If Description = "LOCATION_WISE_STOCK_MAINTAIN" Then CHK_LOCATION_WISE_STOCK_MAINTAIN.CheckState = Val(Value1) : TXT_LOCATION_WISE_STOCK_MAINTAIN_OPTIONS.Text = Value2
            If Description = "BARCODESEARCH" Then CMB_BARCODESEARCH.Text = Value1
            If Description = "SALES_DISCOUNT_FROM" Then CMB_SALES_DISCOUNT_FROM.Text = Value1
            If Description = "ACCOUNT_MAINDETAILS_ONLY" Then CHK_ACCOUNT_MAINDETAILS_ONLY.CheckState = Val(Value1)
            ' Value2 and Value3 go to two text boxes unchanged; Value4 of this row is not read.
            If Description = "Edit_With_Admin_Password" Then CHK_Edit_With_Admin_Password.CheckState = Val(Value1) : TXT_Edit_With_Admin_Password1.Text = Value2 : TXT_Edit_With_Admin_Password2.Text = Value3
            If Description = "Set_No_Need_Cashreceipt_Date_Change" Then CHK_Set_No_Need_Cashreceipt_Date_Change.CheckState = Val(Value1)
            If Description = "SHORTNAME_BARCODE_MIDDLE_SEARCH" Then CHK_SHORTNAME_BARCODE_MIDDLE_SEARCH.CheckState = Val(Value1)
            If Description = "GSTPURCHASE" Then TXT_GSTPURCHASE.Text = Value1
            If Description = "SHORTNAME_BARCODE_FIRST_SEARCH" Then CHK_SHORTNAME_BARCODE_FIRST_SEARCH.CheckState = Val(Value1)
            If Description = "MULTIUSER_BILLING" Then CHK_MULTIUSER_BILLING.CheckState = Val(Value1)
            If Description = "UNSET_INCLRATE_PURCHASEFORM" Then CHK_UNSET_INCLRATE_PURCHASEFORM.CheckState = Val(Value1)
            ' Val keeps only the leading number, so a stored "250px" shows as 250 and a blank
            ' shows as 0.
            If Description = "SALESSUMMARYWIDTH" Then TXT_SALESSUMMARYWIDTH.Text = Val(Value1)
            ' The count passes through Val but the user text in Value2 does not. A blank count
            ' shows 0, while a blank user text stays blank.
            If Description = "PRICELIST_COUNT" Then TXT_PRICELIST_COUNT.Text = Val(Value1) : TXT_PRICELIST_COUNT_ALLOW_USER.Text = Value2
            If Description = "DISCOUNT2_FROM_MRP_INCL" Then CHK_DISCOUNT2_FROM_MRP_INCL.CheckState = Val(Value1)
            ' TOPSEARCH and GRID_ROW_HEIGHT are shown as stored text, not through Val, so a blank
            ' stays blank rather than showing 0.
            If Description = "TOPSEARCH" Then TXT_TOPSEARCH.Text = Value1
            If Description = "GRID_ROW_HEIGHT" Then TXT_GRID_ROW_HEIGHT.Text = Value1
            If Description = "VATTYPE" Then CMB_VATTYPE.Text = Value1
            ' These rows are read from Value2, not Value1. Only the exact text "AUTO" checks the
            ' box; anything else, including '', clears it. The Else belongs to the inner If, so it
            ' runs only for the matching Description.
            If Description = "DISCOUNT1TYPE" Then If Value2 = "AUTO" Then CHK_DISCOUNT1TYPE.CheckState = CheckState.Checked Else CHK_DISCOUNT1TYPE.CheckState = 0
            If Description = "DISCOUNT2TYPE" Then If Value2 = "AUTO" Then CHK_DISCOUNT2TYPE.CheckState = CheckState.Checked Else CHK_DISCOUNT2TYPE.CheckState = 0
            If Description = "DISCOUNT3TYPE" Then If Value2 = "AUTO" Then CHK_DISCOUNT3TYPE.CheckState = CheckState.Checked Else CHK_DISCOUNT3TYPE.CheckState = 0
            If Description = "OTHERCOST1TYPE" Then If Value2 = "AUTO" Then CHK_OTHERCOST1TYPE.CheckState = CheckState.Checked Else CHK_OTHERCOST1TYPE.CheckState = 0
            If Description = "OTHERCOST2TYPE" Then If Value2 = "AUTO" Then CHK_OTHERCOST2TYPE.CheckState = CheckState.Checked Else CHK_OTHERCOST2TYPE.CheckState = 0
            If Description = "Sales_Search_Visible" Then CMB_Sales_Search_Visible.Text = Value1
            ' WEIGHTSCALE here and WEIGHTSCALES further down are different Descriptions with
            ' different check boxes. The comparison is on the whole string, so neither branch
            ' matches the other's row.
            If Description = "WEIGHTSCALE" Then CHK_WEIGHTSCALE.CheckState = Val(Value1)
            If Description = "SMS" Then CHK_SMS.CheckState = Val(Value1)
            If Description = "Dash_Board_Account" Then Dash_Board_Account.Text = Value1
            ' The POINTSDISCOUNT row has no branch of its own in this loop. It is fetched with a
            ' separate query only when the POINTS row is processed, so it shows only if a POINTS
            ' row exists.
            If Description = "POINTS" Then CHK_POINTS.CheckState = Val(Value1) : TXT_POINTSAMOUNT.Text = Value2 : TXT_POINTSPOINTS.Text = Value3 : CMB_POINTSTYPE.Text = Value4 : Txt_POINTSDISCOUNT.Text = General_Class.SingleString("Select Value1 From General_Settings Where Description='POINTSDISCOUNT'")
            ' The minimum and maximum go through Val, so blank values display as 0 rather than
            ' blank.
            If Description = "MANUALBARCODE" Then CHK_MANUALBARCODE.CheckState = Val(Value1) : TXT_MANUALBARCODE.Text = Value2 : TXT_MBMin.Text = Val(Value3) : TXT_MBMax.Text = Val(Value4)
            ' BARCODEPRINT keeps its raw text, unlike MANUALBARCODE above, whose minimum and
            ' maximum are converted.
            If Description = "BARCODEPRINT" Then TXT_BARCODEPRINT.Text = Value1
            If Description = "Groupvisevno" Then CHK_Groupvisevno.CheckState = Val(Value1)
            ' Font settings sit whole in Value1 and are shown unparsed, so whatever format was
            ' saved appears exactly as it is.
            If Description = "GRIDBODYFONT" Then TXT_GRIDBODYFONT.Text = Value1
            If Description = "REPORTGRIDBODYFONT" Then TXT_REPORTGRIDBODYFONT.Text = Value1
            If Description = "GRIDHEADERFONT" Then TXT_GRIDHEADERFONT.Text = Value1
            ' Companywise and Userwise are separate rows. Each sets only its own check box from
            ' the number in Value1.
            If Description = "Companywise" Then CHK_Companywise.CheckState = Val(Value1)
            If Description = "Userwise" Then CHK_Userwise.CheckState = Val(Value1)
            If Description = "Petrolbunk" Then CHK_Petrolbunk.CheckState = Val(Value1)
            If Description = "Petrolbunk" Then CHK_Petrolbunk.CheckState = Val(Value1)
            If Description = "Uservisevno_sales" Then CHK_Uservisevno_sales.CheckState = Val(Value1)
            If Description = "PURCHASE_MANUAL_VNO" Then CHK_PURCHASE_MANUAL_VNO.CheckState = Val(Value1)
            If Description = "PURCHASE_EST_NETAMOUNT" Then CHK_PURCHASE_EST_NETAMOUNT.CheckState = Val(Value1)
            If Description = "ACCOUNTINFO_DETAILED" Then CHK_ACCOUNTINFO_DETAILED.CheckState = Val(Value1)
            If Description = "ONEDAY_CASH" Then CHK_ONEDAY_CASH.CheckState = Val(Value1)
            If Description = "TEXTILES" Then CHK_TEXTILES.CheckState = Val(Value1)
            If Description = "SALESBARCODEDOWN" Then CHK_SALESBARCODEDOWN.CheckState = Val(Value1)
            If Description = "COMPANYWISE_PRODUCT_SALES" Then CHK_COMPANYWISE_PRODUCT_SALES.CheckState = Val(Value1)
            If Description = "AFTER_SALES_DIRECT_GRID_FOCUS" Then CHK_AFTER_SALES_DIRECT_GRID_FOCUS.CheckState = Val(Value1)
            ' SUPERDISCOUNT goes through Val, so "5%" shows as 5. SUPERMART and SUPERPURCHASE
            ' below keep their raw text.
            If Description = "SUPERDISCOUNT" Then TXT_SUPERDISCOUNT.Text = Val(Value1)
            If Description = "UNSET_SALES_DELETE" Then CHK_UNSET_SALES_DELETE.CheckState = Val(Value1)
            If Description = "MEDICAL_PRESCRIPTION_SALES" Then CHK_MEDICAL_PRESCRIPTION_SALES.CheckState = Val(Value1)
            If Description = "WEIGHTSCALES" Then CHK_WEIGHTSCALES.CheckState = Val(Value1)
            If Description = "INCLUSIVERATE" Then CHK_INCLUSIVERATE.CheckState = Val(Value1)
            If Description = "SUPERMART" Then TXT_SUPERMART.Text = Value1
            If Description = "SUPERPURCHASE" Then TXT_SUPERPURCHASE.Text = Value1
            ' The combo gets raw Value1 and the text box gets the number from Value2, so a blank
            ' manual discount shows 0.
            If Description = "SM_DISCOUNT" Then CMB_SM_DISCOUNT.Text = Value1 : TXT_SM_MANUALDISCOUNT.Text = Val(Value2)
            ' The combo receives the numeric form of Value1, e.g. "3" stays 3 and "" becomes 0.
            ' The stored text must therefore match a numeric item.
            If Description = "SM_PRICELIST" Then CMB_SM_PRICELIST.Text = Val(Value1)
            If Description = "SHIFTMINUS" Then CHK_SHIFTMINUS.CheckState = Val(Value1)
            If Description = "ALLOW_ALL_GO_TO_OPTION" Then CHK_ALLOW_ALL_GO_TO_OPTION.CheckState = Val(Value1)
            If Description = "PACKQTY" Then CHK_PACKQTY.CheckState = Val(Value1)
            If Description = "ALTERNATEBARCODE" Then CHK_ALTERNATEBARCODE.CheckState = Val(Value1)
            If Description = "AUTOPRODUCTBARCODE" Then CHK_AUTOPRODUCTBARCODE.CheckState = Val(Value1)
            ' Value2 becomes the Text of a second check box, which changes its caption and not its
            ' check state. CHK_COMBINED_STOCK_ALL_LOCATION_WISE_IN_SALES_SEARCH2 above is fed the
            ' same way.
            If Description = "NO_NEED_SALES_CASHRECEIPT" Then CHK_NO_NEED_SALES_CASHRECEIPT.CheckState = Val(Value1) : CHK_NO_NEED_SALES.Text = Value2
            ' PURCHASEZEROQTY and ZEROQTY further down are distinct rows with distinct check
            ' boxes.
            If Description = "PURCHASEZEROQTY" Then CHK_PURCHASEZEROQTY.CheckState = Val(Value1)
            If Description = "No_Need_Batch_Sales_Invoice_Search" Then CHK_No_Need_Batch_Sales_Invoice_Search.CheckState = Val(Value1)
            ' Tag keeps the unit ID as the number from Val, and Text shows that unit's Name from
            ' Master_Unit. An empty Value1 looks up ID '0'.
            If Description = "DEFAULT_UNIT" Then TXT_DEFAULT_UNIT.Tag = Val(Value1) : TXT_DEFAULT_UNIT.Text = General_Class.SingleString("Select Name From Master_Unit Where ID='" & TXT_DEFAULT_UNIT.Tag & "'")
            ' BATCH, AUTOBATCH and EXPIRYDATE are three separate rows. Each sets only its own
            ' check box from its own Value1.
            If Description = "BATCH" Then CHK_BATCH.CheckState = Val(Value1)
            If Description = "AUTOBATCH" Then CHK_AUTOBATCH.CheckState = Val(Value1)
            If Description = "EXPIRYDATE" Then CHK_EXPIRYDATE.CheckState = Val(Value1)
            ' Kept as raw text, so no Val conversion applies and a blank value stays blank.
            If Description = "SEPARATE_ROW_UNIT" Then TXT_SEPARATE_ROW_UNIT.Text = Value1
            If Description = "NOTDUPLICATEBARCODE" Then CHK_NOTDUPLICATEBARCODE.CheckState = Val(Value1)
            If Description = "NOTDUPLICATESHORTNAME" Then CHK_NOTDUPLICATESHORTNAME.CheckState = Val(Value1)
            If Description = "PURCHASECASHDIALOG" Then CHK_PURCHASECASHDIALOG.CheckState = Val(Value1)
            If Description = "SALESCASHDIALOG" Then CHK_SALESCASHDIALOG.CheckState = Val(Value1)
            If Description = "NOT_ALLOW_NEGATIVE_QUANTITY" Then CHK_NOT_ALLOW_NEGATIVE_QUANTITY.CheckState = Val(Value1)
            If Description = "CODE" Then CHK_CODE.CheckState = Val(Value1)
            If Description = "GROUPGRANDONLY" Then CHK_GROUPGRANDONLY.CheckState = Val(Value1)
            If Description = "CREDIT_ALLOW" Then CHK_CREDIT_ALLOW.CheckState = Val(Value1)
            ' These cashier and edit options also read Value1 through Val, so an empty or
            ' non-numeric Value1 clears the box.
            If Description = "NETAMOUNT_ADJUST_QTY" Then CHK_NETAMOUNT_ADJUST_QTY.CheckState = Val(Value1)
            If Description = "EDITCOMPANYUSER" Then CHK_EDITCOMPANYUSER.CheckState = Val(Value1)
            If Description = "UNSET_REPRINT_SEARCH_SETPRINT_CASHIER" Then CHK_UNSET_REPRINT_SEARCH_SETPRINT_CASHIER.CheckState = Val(Value1)
            ' Value2 is shown as entered, next to the check state taken from Value1.
            If Description = "SET_ENABLE_QTY_ONLY_CASHIER" Then CHK_SET_ENABLE_QTY_ONLY_CASHIER.CheckState = Val(Value1) : TXT_SET_ENABLE_QTY_ONLY_CASHIER.Text = Value2
            If Description = "SET_DISABLE_USERDISCOUNT_ONLY_CASHIER" Then CHK_SET_DISABLE_USERDISCOUNT_ONLY_CASHIER.CheckState = Val(Value1)
            ' DEFAULT_ACCOUNT only sets a check box, unlike DEFAULT_UNIT above, which also looks
            ' up a name.
            If Description = "DEFAULT_ACCOUNT" Then CHK_DEFAULT_ACCOUNT.CheckState = Val(Value1)
            If Description = "SALESALERT" Then CHK_SALESALERT.CheckState = Val(Value1)
            If Description = "ALLOW_PROFIT_OPTION_IN_BATCHDIALOG" Then CHK_ALLOW_PROFIT_OPTION_IN_BATCHDIALOG.CheckState = Val(Value1)
            If Description = "SET_ENABLE_QTY_ONLY_CASHIER_SALES_HEADER" Then CHK_SET_ENABLE_QTY_ONLY_CASHIER_SALES_HEADER.CheckState = Val(Value1)
            If Description = "ALLOW_NEW_SALES_VOUCHER_EDIT_MODE" Then CHK_ALLOW_NEW_SALES_VOUCHER_EDIT_MODE.CheckState = Val(Value1)
            If Description = "SET_DISABLE_SEARCH_ONLY_CASHIER" Then CHK_SET_DISABLE_SEARCH_ONLY_CASHIER.CheckState = Val(Value1)
            If Description = "DAY_USER_BILL_VNO" Then CHK_DAY_USER_BILL_VNO.CheckState = Val(Value1)
            If Description = "PURCHASEGROUPGRANDONLY" Then CHK_PURCHASEGROUPGRANDONLY.CheckState = Val(Value1)
            If Description = "SALES_GRIDREADONLY_CASHIER" Then CHK_SALES_GRIDREADONLY_CASHIER.CheckState = Val(Value1)
            If Description = "SET_DISABLE_USERDATE_CHANGE_ONLY_CASHIER" Then CHK_SET_DISABLE_USERDATE_CHANGE_ONLY_CASHIER.CheckState = Val(Value1)
            ' This is a text box among check-box rows, so its Value1 is shown raw and not
            ' converted by Val.
            If Description = "DISABLE_MRP_DISCOUNT" Then TXT_DISABLE_MRP_DISCOUNT.Text = Value1
            If Description = "DISABLE_SEARCH_EXCEPT_ADMIN" Then CHK_DISABLE_SEARCH_EXCEPT_ADMIN.CheckState = Val(Value1)
            ' The control is CHKDATESEARCH, with no underscore. Only the quoted DATESEARCH text is
            ' compared with the row.
            If Description = "DATESEARCH" Then CHKDATESEARCH.CheckState = Val(Value1)
            If Description = "EXPIRYPRODUCT" Then CMB_EXPIRYPRODUCT.Text = Value1
            If Description = "BARCODE_FOCUS" Then CHK_BARCODE_FOCUS.CheckState = Val(Value1)
            If Description = "ZEROQTY" Then CHK_ZEROQTY.CheckState = Val(Value1)
            If Description = "BENEFIT_SEARCH" Then CHK_BENEFIT_SEARCH.CheckState = Val(Value1)
            If Description = "AFTER_SALES_HEADER_CLEAR" Then CHK_AFTER_SALES_HEADER_CLEAR.CheckState = Val(Value1)
            If Description = "AFTER_SALES_DIRECT_BARCODE_FOCUS" Then CHK_AFTER_SALES_DIRECT_BARCODE_FOCUS.CheckState = Val(Value1)
            If Description = "HEADER_EDIT_ON_ENTER" Then CHK_HEADER_EDIT_ON_ENTER.CheckState = Val(Value1)
            If Description = "AFTER_PURCHASE_HEADER_CLEAR" Then CHK_AFTER_PURCHASE_HEADER_CLEAR.CheckState = Val(Value1)
            If Description = "AFTER_PURCHASE_DIRECT_BARCODE_FOCUS" Then CHK_AFTER_PURCHASE_DIRECT_BARCODE_FOCUS.CheckState = Val(Value1)
            ' Two combos come from one row: Value1 goes to CMB_NEGATIVESTOCK and Value2 to the
            ' cost combo, both unconverted.
            If Description = "NEGATIVESTOCK" Then CMB_NEGATIVESTOCK.Text = Value1 : CMB_NEGATIVESTOCK_COST.Text = Value2
            If Description = "CARD_MACHINE_INTEGERATION" Then CHK_CARD_MACHINE_INTEGERATION.CheckState = Val(Value1)
            If Description = "PRODUCTSEARCH" Then CMB_PRODUCTSEARCH.Text = Value1
            If Description = "BATCHSELECTHIDEZEROQTY" Then CHK_BATCHSELECTHIDEZEROQTY.CheckState = Val(Value1)
            If Description = "MEDICAL" Then CHK_MEDICAL.CheckState = Val(Value1)
            If Description = "NEWCASHFORM" Then CHK_NEWCASHFORM.CheckState = Val(Value1)
            If Description = "ALLOW_CHANGE_BATCH_PRODUCT" Then CHK_ALLOW_CHANGE_BATCH_PRODUCT.CheckState = Val(Value1)
            If Description = "BARCODE_TO_QTY" Then CHK_BARCODE_TO_QTY.CheckState = Val(Value1)
            ' The control name CHK_ALLOWZEROCASHRECEIPT lacks the underscores of the Description.
            ' Only the quoted Description text has to match the stored row.
            If Description = "ALLOW_ZERO_CASHRECEIPT" Then CHK_ALLOWZEROCASHRECEIPT.CheckState = Val(Value1)
            ' Sales and purchase search formats are two rows, each filling its own combo with raw
            ' Value1.
            If Description = "SALESSEARCHFORMAT" Then CMB_SALESSEARCHFORMAT.Text = Value1
            If Description = "PURCHASESEARCHFORMAT" Then CMB_PURCHASESEARCHFORMAT.Text = Value1
            ' AUTO_TRANS_WRITE, AUTO_TRANS_WRITE1 and AUTO_TRANS_WRITE_FINANCIALYEAR are three
            ' rows, and the whole-string comparison keeps each to its own branch. This branch also
            ' shows Value2 raw in a text box.
            If Description = "AUTO_TRANS_WRITE" Then CHK_AUTO_TRANS_WRITE.CheckState = Val(Value1) : TXT_AUTO_TRANS_WRITE.Text = Value2
            If Description = "AUTO_TRANS_WRITE1" Then TXT_AUTO_TRANS_WRITE1.Text = Value1
            If Description = "AUTO_TRANS_WRITE_FINANCIALYEAR" Then CHK_AUTO_TRANS_WRITE_FINANCIALYEAR.CheckState = Val(Value1)
            ' USERWISE_ACCOUNT is separate from Userwise above. The Description texts differ, so
            ' each row sets only its own check box.
            If Description = "USERWISE_ACCOUNT" Then CHK_USERWISE_ACCOUNT.CheckState = Val(Value1)
            If Description = "NEWBILL_PRICELIST_CHANGE" Then CHK_NEWBILL_PRICELIST_CHANGE.CheckState = Val(Value1)
            ' The sleep value in Value2 passes through Val, so non-numeric text shows as 0.
            If Description = "SALES_THREAD_SLEEP" Then CHK_SALES_THREAD_SLEEP.CheckState = Val(Value1) : TXT_SALES_THREAD_SLEEP.Text = Val(Value2)
            If Description = "Sales_Customer_Select_Must" Then CHK_Sales_Customer_Select_Must.CheckState = Val(Value1)
            If Description = "Set_ReadOnly_User_Search_Bill" Then CHK_Set_ReadOnly_User_Search_Bill.CheckState = Val(Value1)
            If Description = "CONVERT_VNO_ANOTHER_FORMAT" Then CHK_CONVERT_VNO_ANOTHER_FORMAT.CheckState = Val(Value1)
            ' NEGATIVELOCATION_STOCK is a row of its own, separate from NEGATIVESTOCK, and sets
            ' only this check box.
            If Description = "NEGATIVELOCATION_STOCK" Then CHK_NEGATIVELOCATION_STOCK.CheckState = Val(Value1)
            If Description = "SPECIALFONT" Then CHK_SPECIALFONT.CheckState = Val(Value1)
            If Description = "BILLWISEONLY" Then CHK_BILLWISEONLY.CheckState = Val(Value1)
            If Description = "PURCHASE_SUPPLIER_ESTIMATE_CASH_BANK" Then CHK_PURCHASE_SUPPLIER_ESTIMATE_CASH_BANK.CheckState = Val(Value1)
            If Description = "USER_SALES_SUPERMARKET_ONLY" Then CHK_USER_SALES_SUPERMARKET_ONLY.CheckState = Val(Value1)
            If Description = "Sales_Net_Charges_Include_GST" Then CHK_Sales_Net_Charges_Include_GST.CheckState = Val(Value1)
            If Description = "Sales_NET_Discount_Include_GST" Then CHK_Sales_NET_Discount_Include_GST.CheckState = Val(Value1)
            ' Of the four Include_GST rows, only this one carries a Value2 text, shown unchanged;
            ' the others set just a check box.
            If Description = "Purchase_Net_Charges_Include_GST" Then CHK_Purchase_Net_Charges_Include_GST.CheckState = Val(Value1) : TXT_Purchase_Net_Charges_Include_GST.Text = Value2
            If Description = "Purchase_NET_Discount_Include_GST" Then CHK_Purchase_NET_Discount_Include_GST.CheckState = Val(Value1)
            ' DELETE_SALES_ORDER_AFTER_SALES sets a check box, while Delete_After_Sales above
            ' fills a combo. The two rows are independent.
            If Description = "DELETE_SALES_ORDER_AFTER_SALES" Then CHK_DELETE_SALES_ORDER_AFTER_SALES.CheckState = Val(Value1)
            If Description = "Description_Instead_Of_Name_ProductSearch" Then CHK_Description_Instead_Of_Name_ProductSearch.CheckState = Val(Value1)
            If Description = "AUTO_UPDATE_PURCHASE_RATE" Then CHK_AUTO_UPDATE_PURCHASE_RATE.CheckState = Val(Value1)
            ' The combo text is set to raw Value1, so a blank value empties it.
            If Description = "PURCHASE_OTHERCOST" Then CMB_PURCHASE_OTHERCOST.Text = Value1
        Next
    End Sub
End Class
