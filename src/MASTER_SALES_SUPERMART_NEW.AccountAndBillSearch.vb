' Lets the user pick the customer account for a supermarket sales bill, loads that account's
' details, balance and pricing into the form, and starts a new bill or reopens a saved one.
' Picking an account runs the search dialog, then Accountinfor, which calls PRICELIST_DISCOUNT.
' Accountinfor passes the account's price list and discount to PRICELIST_DISCOUNT through
' TAccount.AccessibleName and AccessibleDescription. Searching sets MODE to "VIEW" and sets
' Me.AccessibleName to "VIEW" only for the Goto_Edit call, which then loads the bill's rows.
Partial Public Class MASTER_SALES_SUPERMART_NEW
    Inherits DevExpress.XtraEditors.XtraForm


    Private Sub Creditaccount_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TAccount.Click
        Dim AN As String
        Try
            ' In view mode, an account cannot be changed once receipt rows in cash_body point at
            ' this invoice number. If the check fails with an error, the error is swallowed and
            ' the picker opens.
            If MODE = "VIEW" Then
                Dim TXT As Integer
                TXT = General_Class.SingleInteger("Select COUNT(*) from cash_body Where TowardsVNo='" & TInvoice.Text.Replace("'", "''") & "'", False)
                ' An Integer compared with Nothing is compared with 0, so any nonzero receipt
                ' count blocks the change.
                If TXT <> Nothing Then
                    ' The message shows the receipt voucher number and its date in dd/mm/yyyy form
                    ' (SQL Server style 103).
                    AN = General_Class.SingleString("select '*(1).VNo:'+vno+',On Date:'+Convert(NVarchar(20),Date,103)   as Descr from cash_body Where TowardsVNo='" & TInvoice.Text.Replace("'", "''") & "'")
                    General_Class.MSG_BOX("OK", "CREDIT ACCOUNT", "This Bill Already Amount Received!" & vbCrLf & AN, Windows.Forms.DialogResult.OK)
                    Exit Sub
                End If



            End If
        Catch ex As Exception
        End Try
        ' For sales returns, the picker stays closed when BILL_WISE_TRANSACTION is 1. If reading
        ' the option raises an error, the error is ignored and the picker opens.
        If TABLE.ToLower = "salesreturn" Then
            Try
                If Mainform.GENERAL_OPTIONS_1("BILL_WISE_TRANSACTION") = 1 Then
                    Exit Sub
                End If
            Catch ex As Exception
            End Try
        End If



        Dim FORM As New frmSearchdialog
        Try
            FORM.Tag = "ACCOUNTSALES"
            FORM.Text = "CREDIT CUSTOMER"
            Dim AccTyep As String = ""
            Try
                AccTyep = Mainform.GENERAL_OPTIONS_1("Sales_Account_Search")
            Catch ex As Exception
            End Try
            ' "3,4,1" is the list used when the option is missing or has any other value.
            ' "Customer,Supplier Only" yields the same list.
            Dim SID As String = "3,4,1"
            If AccTyep = "Customer Only" Then
                SID = "3,1"
            ElseIf AccTyep = "Customer,Supplier Only" Then
                SID = "3,4,1"
            ElseIf AccTyep = "Customer,Supplier,Salesman Only" Then
                SID = "3,4,6,1"
            End If
            Dim ComBAccType As String = ""
            ' When COMPANY_WISE_ACCOUNT_TYPE is set, an extra condition also limits the accounts
            ' to those types within the current company.
            If COMPANY_WISE_ACCOUNT_TYPE <> "" Then
                ComBAccType = " And  ( Accounttype In (" & COMPANY_WISE_ACCOUNT_TYPE & ") AND cOMPANY='" & Mainform.CompanyName.Tag & "') "
            End If
            ' The filter text starts with "And" so that it can be appended to a condition. It
            ' keeps non-group accounts of the chosen types, plus type 9 accounts whose parent is
            ' expensessales.
            FORM.AccessibleDescription = " And IsGroup=0 AND (accounttype IN (" & SID & ")  Or (Lower(Parent)='expensessales' And AccountType=9)) " & ComBAccType
            If FORM.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' An Id lookup of 0 means no account has the typed name, and that name is handed
                ' to EDIT_ACCOUNT. Otherwise the name and its Id are stored on TAccount.
                If General_Class.SingleInteger("Select Id from Master_Account Where Name='" & FORM.SEARCHTXT.Text.Replace("'", "''") & "'", False) = Nothing Then
                    General_Class.EDIT_ACCOUNT(TAccount, 0, "CUSTOMER", 3, FORM.SEARCHTXT.Text, "")
                Else
                    TAccount.Text = FORM.SEARCHTXT.Text
                    TAccount.Tag = General_Class.SingleInteger("Select Id from Master_Account Where Name='" & FORM.SEARCHTXT.Text.Replace("'", "''") & "'", False)
                End If
                Accountinfor(TAccount.Tag)
            End If
        Finally
            If Not FORM Is Nothing Then FORM.Dispose()
        End Try
    End Sub
    ''' <summary>
    ''' Fills the account labels and the pricing values, then shows the ledger balance. The
    ''' view-mode receipt check can end the method before the shipping defaults, pricing and balance
    ''' are set.
    ''' </summary>
    Public Sub Accountinfor(ByVal ID As Integer)

        ' A bill is state tax unless the customer's registration below marks it inter state.
        LTaxType.Text = "STATE TAX"
        ' An ID of 0 falls back to the type 1 account, and its ID is stored in TAccount.Tag so
        ' that later queries that read the Tag use it.
        If ID = Nothing Then     'CASH SALES CUSTOMER  (CUSTOMER)
            ID = General_Class.SingleInteger("Select ID from Master_Account Where Accounttype=1", False)
            TAccount.Tag = ID
        Else
            Dim RE As String = General_Class.SingleString("Select REgister From Master_Company Where ID='" & Mainform.CompanyName.Tag & "'").Replace(" ", "")
            Dim RE1 As String = (General_Class.SingleString("Select REgisterNo From Master_Account Where ID='" & TAccount.Tag & "'")).Replace(" ", "")
            ' Spaces are removed first, and the prefixes are compared only when both numbers are
            ' 15 characters long. For example, prefixes "33" and "29" give INTER STATE TAX.
            If Len(RE) = 15 And Len(RE1) = 15 Then
                If RE.Substring(0, 2) <> RE1.Substring(0, 2) Then
                    LTaxType.Text = "INTER STATE TAX"
                End If
            End If
        End If

        ' ISNULL turns missing text columns into empty strings, so the String assignments below
        ' get text rather than DBNull.
        Dim dr As DataTable = General_Class.Get_Datatable("Select Name,IsNull(FullName,'') as FullName,IsNull(Address1,'') as Address1 ,IsNull(Address2,'') as Address2,isnull(Phone1,'') as Phone1,IsNull(City,'') as City from Master_Account Where ID='" & ID & "'")
        Dim ACFULLNAME As String = ""
        Dim ACADDRESS1 As String = ""
        Dim ACADDRESS2 As String = ""
        Dim ACMOBIlE As String = ""
        Dim ACPLACE As String = ""

        Try

            ' An empty result throws here. The fields stay empty, and the load carries on.
            TAccount.Text = dr.Rows(0).Item("Name")
            ACFULLNAME = dr.Rows(0).Item("Fullname")
            ACADDRESS1 = dr.Rows(0).Item("Address1")
            ACADDRESS2 = dr.Rows(0).Item("Address2")
            ACMOBIlE = dr.Rows(0).Item("Phone1")
            ACPLACE = dr.Rows(0).Item("City")
        Catch ex As Exception
        End Try

        LAcccountinformation.Text = ACFULLNAME & vbCrLf
        LAcccountinformation.Text &= ACADDRESS1 & vbCrLf
        LAcccountinformation.Text &= ACADDRESS2 & vbCrLf
        LPhone.Text = ACMOBIlE
        LPlace.Text = ACPLACE
        LAcccountinformation.Text &= ACPLACE
        ' These replace the earlier values. PRICELIST_DISCOUNT reads them as the customer's price
        ' list and discount.
        TAccount.AccessibleName = General_Class.SingleString("Select PRICELIST from Master_Account Where ID='" & ID & "'")
        TAccount.AccessibleDescription = General_Class.SingleString("Select DISCOUNT from Master_Account Where ID='" & ID & "'")

        ' Customer_accountType is set even when the check below ends the method early.
        Customer_accountType = General_Class.SingleInteger("Select AccountType from Master_Account Where ID='" & ID & "'", False)
        Try
            ' This repeats the receipt check and also shows the total NetAmount of the receipts to
            ' two decimals. Exiting here skips the shipping defaults, the pricing and the balance
            ' display.
            If MODE = "VIEW" Then
                Dim TXT As Integer
                TXT = General_Class.SingleInteger("Select COUNT(*) from cash_body Where TowardsVNo='" & TInvoice.Text.Replace("'", "''") & "'", False)
                If TXT <> Nothing Then
                    Dim Msg As String
                    Msg = General_Class.SingleString("select ' Total Rs.'+IsNull((Select Convert(NVarchar(20),Convert(Decimal(15,2),SUM(NetAmount))) from Cash_Body Where TowardsvNo='" & TInvoice.Text.Replace("'", "''") & "'),'')+' *(1).VNo:'+vno+',On Date:'+Convert(NVarchar(20),Date,103)   as Descr from cash_body Where TowardsVNo='" & TInvoice.Text.Replace("'", "''") & "'")
                    MsgBox("This Bill Already Amount Received!" & vbCrLf & Msg)
                    Exit Sub
                End If
            End If
        Catch ex As Exception

        End Try
        ' The shipping fields are filled from the account only when SName is empty, so shipping
        ' details that are already entered are kept.
        If SName = "" Then
            SName = ACFULLNAME
            SAddress1 = ACADDRESS1
            SAddress2 = ACADDRESS2
            SCity_Text = ACPLACE
        End If

        ' PRICELIST_DISCOUNT must run after the AccessibleName and AccessibleDescription
        ' assignments above, because it reads them.
        PRICELIST_DISCOUNT()
        TBatchNo.Focus()
        ' Only accounts whose type is not 1 get a balance display. The type 1 account just gets
        ' black text.
        Dim ACTYPE As Integer = General_Class.SingleString("Select accounttype from Master_Account Where ID='" & ID & "'")
        If ACTYPE <> 1 Then
            ' The balance is debits minus credits. Example: debits 1500, credits 400 and LBalance
            ' 250 give "Dr.1100(+)250=1350". A balance of -300 gives "Cr.300(-)250=-50". A balance
            ' of zero gives "()250=250".
            Dim ClosingBalance As Decimal = Val(General_Class.SingleDecimal("select ISNULL (SUM(dEBIT),0)-ISNULL (SUM(cREDIT),0) from S_B_AccountLedger wHERE Account ='" & ID & "'"))
            Dim CRDRS As String = ""
            Dim CRDRS1 As String = ""
            If ClosingBalance > 0 Then
                CRDRS = "Dr." & Math.Abs(ClosingBalance)
                CRDRS1 = "+"
            Else
                If ClosingBalance = Nothing Then
                    CRDRS = ""
                Else
                    CRDRS = "Cr." & Math.Abs(ClosingBalance)
                    CRDRS1 = "-"
                End If
            End If
            ClBalance.Text = CRDRS & "(" & CRDRS1 & ")" & Val(LBalance.Text) & "=" & ClosingBalance + Val(LBalance.Text)
            ClBalance.Tag = ClosingBalance
            LAcccountinformation.Text &= CRDRS

            ' With credit limits on, the label's Tag holds the balance and its AccessibleName
            ' holds the credit limit, with 0 when no limit is stored.
            If CREDIT_LIMIT = 1 Then 'IF CREDIT LIMIT CUSTOMERS 
                LAcccountinformation.Tag = ClosingBalance
                LAcccountinformation.AccessibleName = General_Class.SingleDecimal("SELECT ISNULL(CREDITLIMIT,0) FROM MASTER_ACCOUNT WHERE ID='" & Val(ID) & "'")
            End If

            ' For these accounts, the price type stored on the account replaces what
            ' PRICELIST_DISCOUNT set. A stored second name is mapped back to its price Name, and
            ' SECONDPRICE gets that Name's second name.
            TPricelist.Text = General_Class.SingleString("Select iSNULL(PRICETYPE,'STANDARD') from Master_Account Where ID='" & TAccount.Tag & "'")
            Dim TyPe As String = General_Class.SingleString("Select Name from Master_Pricename where Name='" & TPricelist.Text.Replace("'", "''") & "' or Secondname='" & TPricelist.Text.Replace("'", "''") & "'")
            If TyPe <> "" Then
                TPricelist.Text = TyPe
            End If
            SECONDPRICE.Text = General_Class.SingleString("Select Secondname from Master_Pricename where Name='" & TPricelist.Text.Replace("'", "''") & "'")
            LAcccountinformation.ForeColor = Color.Brown 'CUSTOMER INFORMATION
            TCashreceipt.Text = 0
        Else
            LAcccountinformation.ForeColor = Color.Black  'CUSTOMER INFORMATION
        End If

    End Sub

    ''' <summary>
    ''' The SM_PRICELIST option picks the source of the price list, and the SM_DISCOUNT option picks
    ''' the source of the discount placed in LDiscount_II.Tag. If an error occurs partway, the
    ''' values not yet set keep their earlier contents.
    ''' </summary>
    Public Sub PRICELIST_DISCOUNT()
        Try

            If Mainform.GENERAL_OPTIONS_1("SM_PRICELIST") = "CUSTOMER" Then
                TPricelist.Text = TAccount.AccessibleName
            ElseIf Mainform.GENERAL_OPTIONS_1("SM_PRICELIST") = "POINTSCUSTOMER" Then
                TPricelist.Text = LPointsCustomer.AccessibleName
            Else
                TPricelist.Text = "STANDARD"
            End If

            TPricelist.Text = TPricelist.Text.ToUpper
            ' The text is upper-cased before this check. "price2 retail" becomes "PRICE2 RETAIL"
            ' and is kept, while "WHOLESALE" becomes STANDARD.
            If TPricelist.Text.Contains("STANDARD") = False And TPricelist.Text.Contains("PRICE1") = False And TPricelist.Text.Contains("PRICE2") = False And TPricelist.Text.Contains("PRICE3") = False Then
                TPricelist.Text = "STANDARD"
            End If
            'DISCOUNT----------------------------------------------------------------------------------------------
            If Mainform.GENERAL_OPTIONS_1("SM_DISCOUNT") = "CUSTOMER" Then
                ' Val turns non-numeric discount text into 0.
                LDiscount_II.Tag = Val(TAccount.AccessibleDescription)

            ElseIf Mainform.GENERAL_OPTIONS_1("SM_DISCOUNT") = "POINTSCUSTOMER" Then
                LDiscount_II.Tag = Val(LPointsCustomer.AccessibleDescription)
            ElseIf Mainform.GENERAL_OPTIONS_1("SM_DISCOUNT") = "MANUALDISCOUNT" Then
                LDiscount_II.Tag = Val(Mainform.GENERAL_OPTIONS_1("SM_MANUALDISCOUNT"))
            Else
                LDiscount_II.Tag = 0
            End If
        Catch ex As Exception

        End Try

    End Sub
    Private Sub BTNNew_Click(sender As Object, e As EventArgs) Handles BTNNew.Click
        ' Only BTNNew and BTNCancel ask for confirmation, and only when the grid has rows; with an
        ' empty grid they do nothing. Any other sender, such as the search button passed on by
        ' Goto_Edit, clears at once.
        Dim Array As String = sender.Name
        If Array = "BTNNew" Or Array = "BTNCancel" Then
            If PGrid.RowCount <> Nothing Then
                If General_Class.MSG_BOX("YESNO", "NEW", "Confirm To Clear Data?", Windows.Forms.DialogResult.Yes) = Windows.Forms.DialogResult.Yes Then
                    MODE = "NEW"
                    Clear()
                End If
            End If
        Else
            MODE = "NEW"
            Clear()
        End If

    End Sub
    Private Sub BTNSearch_Click(sender As Object, e As EventArgs) Handles BTNSearch.Click
        ' Searching is refused while the grid holds unsaved rows.
        If PGrid.RowCount <> Nothing Then
            LStatus.Text = "Cancel/Save Current Records!, Can't Search"
            Exit Sub
        End If
        ' If the dialog is cancelled or the number is not found, MODE stays "EDIT".
        MODE = "EDIT"
        Dim FORM As New frmSearchdialog
        Try
            FORM.Table_Name = TABLE & "_HEADER"
            FORM.Tag = "INVOICE"

            ' With DATESEARCH at 1, the search shows only bills dated on DateValue, written as
            ' yyyy-MM-dd.
            If DATESEARCH = 1 Then
                FORM.AccessibleDescription = " AND DATE='" & Format(DateValue, "yyyy-MM-dd") & "'"
            End If
            If FORM.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' The chosen number must exist for the current company. Otherwise nothing loads.
                Dim TableID As String = General_Class.SingleString("Select VNo From " & TABLE & "_Header Where VNo='" & FORM.SEARCHTXT.Text.Replace("'", "''") & "' And Company='" & Val(Mainform.CompanyName.Tag) & "'")
                If TableID = "" Then
                    Exit Sub
                Else
                    ' Me.AccessibleName is set to "VIEW" only for the Goto_Edit call, so that
                    ' Goto_Edit loads the bill instead of clearing the form. It is reset to empty
                    ' afterwards.
                    Me.AccessibleName = "VIEW"

                    MODE = "VIEW"

                    Me.AccessibleDescription = FORM.SEARCHTXT.Text
                    TInvoice.Text = FORM.SEARCHTXT.Text
                    Goto_Edit(sender, e)
                    BTNDELETE.Visible = True
                    Me.AccessibleName = ""
                End If

            End If
        Finally
            If Not FORM Is Nothing Then FORM.Dispose()
        End Try
    End Sub
    ''' <summary>
    ''' Loads the bill in TInvoice when the form is flagged "VIEW". Otherwise it passes the sender
    ''' on to the new-bill handler.
    ''' </summary>
    Sub Goto_Edit(sender As Object, e As EventArgs)
        If Me.AccessibleName = "VIEW" Then
            VIEWRowAdd(TABLE, TInvoice.Text, "")
        Else
            BTNNew_Click(sender, e)
        End If

    End Sub

    ''' <summary>
    ''' Locks the invoice field and clears VIEWDATA. It upper-cases the invoice number before
    ''' loading the bill's rows.
    ''' </summary>
    Sub ViewDataInfo()
        TInvoice.Enabled = False
        VIEWDATA = False
        TInvoice.Text = TInvoice.Text.ToUpper
        VIEWRowAdd(TABLE, TInvoice.Text, "")
    End Sub


End Class
