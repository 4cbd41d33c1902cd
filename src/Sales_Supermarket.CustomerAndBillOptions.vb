' Handles the customer, price-list and bill-option actions of the supermarket sales form. These
' cover choosing a credit customer, showing its address, balance and loyalty points, setting the
' price list and discount, and opening dialogs for delivery, location, salesman, bill date, weight
' stickers and bill search. Creditaccount_Click sets TAccount.Tag and then calls
' PRICELIST_DISCOUNT and Accountinfor. Accountinfor stores Point_Balance and calls ADDPOINTS,
' which runs LoadPoints, so the account id and balances must be in place before points are worked
' out. The methods share form fields such as MODE, TABLE, TAccount and DateValue, and several of
' them swallow exceptions and report failure only through a False result.
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid
Partial Public Class Sales_Supermarket
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Does nothing unless the first POINTS option is 1. The fourth POINTS option chooses between
    ''' spot and credit points. Example: with LPointsvalue 550, a second option of 100 and a third
    ''' of 2, spot mode rounds 5.5 to 6 and shows 12, while credit mode rounds to 5.5 and shows 11.
    ''' </summary>
    Sub LoadPoints()
        'Load Points And Points Value
        Dim BPoints As Double
        Dim Netbalancepoints As Double
        Dim IPoint As Double
        Dim PointPoints As String
        Dim DoubLEditpoints As Decimal
        Dim DoubIssuedpoints As Decimal
        Dim DPoints As Double
        Dim NetBalDPoints As Double
        Dim DDPoints As Double
        If MAINFORM.GENERAL_OPTIONS_1("POINTS") = 1 Then
            PointPoints = MAINFORM.GENERAL_OPTIONS_4("POINTS")
            ' Spot points belong to this bill only, so the old balance is 0, the balance equals
            ' the current points, and LIssuedpoints records them.
            If MAINFORM.GENERAL_OPTIONS_4("POINTS") = "SPOTPOINTDISCOUNT" Then
                BPoints = Val(MAINFORM.GENERAL_OPTIONS_2("POINTS"))
                DPoints = Val(MAINFORM.GENERAL_OPTIONS_3("POINTS"))
                IPoint = Val(MAINFORM.GENERAL_OPTIONS_1("POINTSDISCOUNT"))
                LCurrentpoints.Text = Math.Round((Val(LPointsvalue) / BPoints)) * DPoints
                LOldpoints.Text = 0
                LBalancepoint.Text = Val(LCurrentpoints.Text)
                LIssuedpoints = Val(LCurrentpoints.Text)
            ElseIf MAINFORM.GENERAL_OPTIONS_4("POINTS") = "CREDITPOINTDISCOUNT" Then
                ' Credit points build up on the account. Point_Balance is the account's stored
                ' balance and Point_Header_Balance is the header value that gets netted against
                ' it.
                BPoints = Val(MAINFORM.GENERAL_OPTIONS_2("POINTS"))
                DPoints = Val(MAINFORM.GENERAL_OPTIONS_3("POINTS"))
                IPoint = Val(MAINFORM.GENERAL_OPTIONS_1("POINTSDISCOUNT"))
                LCurrentpoints.Text = (Math.Round(Val(LPointsvalue) / BPoints, 2)) * DPoints
                DoubLEditpoints = Point_Balance
                DoubIssuedpoints = Point_Header_Balance
                ' In VIEW mode LEditpoints takes the header value instead of keeping its own.
                If MODE = "VIEW" Then
                    LEditpoints = DoubIssuedpoints
                End If
                ' Example with account balance 100, header 20 and current 11: a sale gives old 80
                ' and balance 91, while a sales return gives old 120 and balance 109.
                If (TABLE.ToUpper = "SALESRETURN") Then
                    LOldpoints.Text = DoubLEditpoints + DoubIssuedpoints
                    LBalancepoint.Text = -Val(LCurrentpoints.Text) + Val(LOldpoints.Text)
                Else
                    LOldpoints.Text = DoubLEditpoints - DoubIssuedpoints
                    LBalancepoint.Text = Val(LCurrentpoints.Text) + Val(LOldpoints.Text)
                End If
                ' In credit mode nothing is recorded as issued on the bill itself.
                LIssuedpoints = 0
            End If

        End If
    End Sub

    ''' <summary>
    ''' Points are only worked out for the SALES, HOLD and SALESRETURN tables, in any letter case,
    ''' and only when pc is nonzero. Accountinfor passes TAccount.Tag here, so an account id of 0
    ''' skips points.
    ''' </summary>
    Sub ADDPOINTS(ByVal pc As Integer)
        If (TABLE.ToUpper <> "SALES" And TABLE.ToUpper <> "HOLD" And TABLE.ToUpper <> "SALESRETURN") Then
            Exit Sub
        End If
        If Not Val(pc) = 0 Then
            LoadPoints()
        End If
    End Sub
    ''' <summary>
    ''' Sets the price list from the customer's AccessibleName when SM_PRICELIST is CUSTOMER, and to
    ''' STANDARD otherwise. The discount goes into LDiscount_II.Tag. An exception stops the method
    ''' partway and leaves whatever was already set.
    ''' </summary>
    Sub PRICELIST_DISCOUNT()
        Try
            If MAINFORM.GENERAL_OPTIONS_1("SM_PRICELIST") = "CUSTOMER" Then
                TPricelist.Text = TAccount.AccessibleName
            Else
                TPricelist.Text = "STANDARD"
            End If
            TPricelist.Text = TPricelist.Text.ToUpper
            ' The name is kept if it merely contains one of the four list names. For example,
            ' "price2 list" becomes "PRICE2 LIST" and stays, while an empty or unknown name falls
            ' back to STANDARD.
            If Not (TPricelist.Text.Contains("STANDARD") Or TPricelist.Text.Contains("PRICE1") Or TPricelist.Text.Contains("PRICE2") Or TPricelist.Text.Contains("PRICE3")) Then
                TPricelist.Text = "STANDARD"
            End If
            ' When WRSFORMAT is 1, this overrides any list chosen above.
            If WRSFORMAT = 1 Then TPricelist.Text = "RETAIL SALE"
            If MAINFORM.GENERAL_OPTIONS_1("SM_DISCOUNT") = "CUSTOMER" Then
                LDiscount_II.Tag = Val(TAccount.AccessibleDescription) ' (AccessibleDescription is CUSTOMER'S "DISCOUNT")
            ElseIf MAINFORM.GENERAL_OPTIONS_1("SM_DISCOUNT") = "MANUALDISCOUNT" Then
                LDiscount_II.Tag = Val(MAINFORM.GENERAL_OPTIONS_1("SM_MANUALDISCOUNT")) 'DEFAULT DISCOUNT FROM SETTING
            Else
                LDiscount_II.Tag = 0
            End If
        Catch nn As Exception
        End Try
    End Sub
    ''' <summary>
    ''' In VIEW mode the customer cannot be changed once any cash_body row points to this invoice.
    ''' The message shows the receipt voucher instead.
    ''' </summary>
    Sub Creditaccount_Click()
        Try
            If MODE = "VIEW" Then
                If SingleInteger("Select COUNT(*) from cash_body Where TowardsVNo='" & TInvoice.Text.Replace("'", "''") & "'", False) <> 0 Then
                    ' Style 103 formats the voucher date as dd/mm/yyyy.
                    Dim accountDetails As String = SingleString("select '*(1).VNo:'+vno+',On Date:'+Convert(NVarchar(20),Date,103)   as Descr from cash_body Where TowardsVNo='" & TInvoice.Text.Replace("'", "''") & "'")
                    MSG_BOX("OK", "CREDIT ACCOUNT", ("This Bill Already Amount Received!" + vbCrLf + accountDetails), Windows.Forms.DialogResult.OK)
                    Exit Sub
                End If
            End If
        Catch ds As Exception
        End Try

        ' For sales returns with BILL_WISE_TRANSACTION set to 1, the account cannot be changed. If
        ' reading the option fails, the method goes on to the dialog.
        If (TABLE.ToLower = "salesreturn") Then
            Try
                If (MAINFORM.GENERAL_OPTIONS_1("BILL_WISE_TRANSACTION") = 1) Then
                    Exit Sub
                End If
            Catch ds As Exception
            End Try
        End If

        Using DIALOGBOX As New frmSearchdialog
            DIALOGBOX.Tag = "ACCOUNT"
            DIALOGBOX.Text = "CREDIT CUSTOMER"
            ' This filter text is appended to the search dialog's account query, so only these
            ' account types and non-group accounts are offered.
            DIALOGBOX.AccessibleDescription = " AND (accounttype IN (3,6,1) Or (Lower(Parent)='expensessales' And AccountType=9)) And IsGroup=0"
            If DIALOGBOX.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                ' An Id of 0 means the typed name is not in Master_Account. EDIT_ACCOUNT then
                ' opens with that name to create a new customer, and TAccount is passed to it.
                If SingleInteger("Select Id from Master_Account Where Name='" & DIALOGBOX.SEARCHTXT.Text.Replace("'", "''") & "'", False) = 0 Then
                    EDIT_ACCOUNT(TAccount, 0, "CUSTOMER", 3, DIALOGBOX.SEARCHTXT.Text, "") 'creditcustomeradd
                Else
                    TAccount.Text = DIALOGBOX.SEARCHTXT.Text
                    TAccount.Tag = SingleInteger("Select Id from Master_Account Where Name='" & DIALOGBOX.SEARCHTXT.Text.Replace("'", "''") & "'", False)
                End If
                ' Accountinfor reads TAccount.Tag, so it must come after the account is set.
                PRICELIST_DISCOUNT()
                TBatchNo.Focus()
                Accountinfor()
            End If
        End Using

    End Sub

    ''' <summary>
    ''' Loads the selected account into the labels and formats its balance. A bill that already has
    ''' a receipt in VIEW mode is reported and left untouched. All errors are swallowed, so the
    ''' labels may be left partly filled.
    ''' </summary>
    Sub Accountinfor(Optional ByVal strName As String = "")
        Try
            Try
                If MODE = "VIEW" Then
                    If SingleInteger("Select COUNT(*) from cash_body Where TowardsVNo='" & TInvoice.Text.Replace("'", "''") & "'", False) <> 0 Then
                        ' Adds the total NetAmount of all receipts against the bill, to two
                        ' decimals, in front of the voucher details.
                        Dim accountDetails As String = SingleString("select ' Total Rs.'+IsNull((Select Convert(NVarchar(20),Convert(Decimal(15,2),SUM(NetAmount))) from Cash_Body Where TowardsvNo='" & TInvoice.Text.Replace("'", "''") & "'),'')+' *(1).VNo:'+vno+',On Date:'+Convert(NVarchar(20),Date,103)   as Descr from cash_body Where TowardsVNo='" & TInvoice.Text.Replace("'", "''") & "'")
                        MsgBox("This Bill Already Amount Received!" + vbNewLine + accountDetails)
                        Exit Sub
                    End If
                End If
            Catch ds As Exception
            End Try

            'ADD CREDIT ACCOUNT
            Dim pc As New DataTable
            Dim LBalances As String
            ' Balance is the ledger's Debit minus Credit for every account type except 1, and is 0
            ' for type 1. The row is found by the id in TAccount.Tag.
            pc = Get_Datatable("Select Name,IsNull(Address1,'') as Address1,IsNull(City,'') as City,IsNull(Phone1,'') as Phone1,ISNULL(CreditLimit,0) as Creditlimit,accounttype,Case When Accounttype<>1 Then (Select ISNULL (SUM(Debit),0)-ISNULL (SUM(Credit),0)  from S_B_AccountLedger wHERE Account=M.ID) else 0 End as Balance,IsNull(Balancepoints,0) as Balancepoints from Master_Account M Where ID='" & TAccount.Tag & "'")
            ' When no row matches, the earlier labels stay, but LBalance is still reformatted from
            ' its old Tag below.
            If Not pc.Rows.Count = 0 Then
                TAccount.Text = pc.Rows(0)("Name")
                LAddress1.Text = pc.Rows(0)("Address1")
                LAddress2.Text = pc.Rows(0)("City")
                LAddress3.Text = pc.Rows(0)("Phone1")
                LCreditlimit.Text = pc.Rows(0)("Creditlimit")
                Customer_accountType = pc.Rows(0)("accounttype")
                LBalance.Tag = pc.Rows(0)("Balance")
                Point_Balance = pc.Rows(0)("BalancePoints")
                ADDPOINTS(TAccount.Tag)
            End If

            LBalances = ""
            ' A positive balance shows as "Dr.", and zero or negative shows as "Cr." with the sign
            ' dropped. For example, -250.5 becomes "Cr.250.5" and 0 becomes "Cr.0".
            If Val(LBalance.Tag) > 0 Then
                LBalances = "Dr." & Math.Abs(LBalance.Tag)
            Else
                LBalances = "Cr." & Math.Abs(LBalance.Tag)
            End If
            LBalance.Text = LBalances
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Pre-fills the delivery dialog from the form's stored delivery fields and copies the edited
    ''' values back only on OK. Cancel or an error returns False and keeps the old values.
    ''' </summary>
    Function DeliveryInfo() As Boolean
        Try
            Dim fprnACS As New frmDeliverydetails
            fprnACS.TName.Text = LName.Text
            fprnACS.TAddress.Text = LAddress
            fprnACS.TCity.Text = LCity
            fprnACS.TPhone.Text = LPhone
            fprnACS.TPin.Text = LPin
            fprnACS.TBundle.Text = LBundle
            fprnACS.TCover.Text = LCover
            fprnACS.TBox.Text = LBox
            If fprnACS.ShowDialog = Windows.Forms.DialogResult.OK Then
                LName.Text = fprnACS.TName.Text
                LDeliveryBoy.Text = fprnACS.TDeliveryman.Text
                ' The part after the first "~" (Name~Id) is kept as the tag; text without "~" (no
                ' delivery man) gives an empty tag, and the details below are still taken.
                LDeliveryBoy.Tag = (fprnACS.TDeliveryman.Text & "~").Split("~")(1)
                LAddress = fprnACS.TAddress.Text
                LCity = fprnACS.TCity.Text
                LPhone = fprnACS.TPhone.Text
                LPin = fprnACS.TPin.Text
                LBundle = fprnACS.TBundle.Text
                LCover = fprnACS.TCover.Text
                LBox = fprnACS.TBox.Text
                DeliveryInfo = True
            Else
                DeliveryInfo = False
            End If
        Catch ex As Exception
            DeliveryInfo = False
        End Try
    End Function
    ''' <summary>
    ''' On OK the chosen location's text and its search-box tag become LLocation's text and tag.
    ''' Otherwise LLocation is unchanged.
    ''' </summary>
    Function LocationInfo() As Boolean
        Try
            Dim LOC As New frmSearchdialog
            LOC.Tag = "LOCATION"
            If LOC.ShowDialog = Windows.Forms.DialogResult.OK Then
                LLocation.Text = LOC.SEARCHTXT.Text
                LLocation.Tag = LOC.SEARCHTXT.Tag
                LocationInfo = True
            Else
                LocationInfo = False
            End If
        Catch ex As Exception
            LocationInfo = False
        End Try
    End Function
    ''' <summary>
    ''' Works like LocationInfo, but for the salesman, using the SALESMAN search mode.
    ''' </summary>
    Function SalesmanInfo() As Boolean
        Try
            Dim SAL As New frmSearchdialog
            SAL.Tag = "SALESMAN"
            If SAL.ShowDialog = Windows.Forms.DialogResult.OK Then
                LSalesman.Text = SAL.SEARCHTXT.Text
                LSalesman.Tag = SAL.SEARCHTXT.Tag
                SalesmanInfo = True
            Else
                SalesmanInfo = False
            End If
        Catch ex As Exception
            SalesmanInfo = False
        End Try
    End Function

    ''' <summary>
    ''' Reprints the last bill only if its VNo exists in the current table's header. The table name
    ''' is built from TABLE, so TABLE must name a table that has a _Header counterpart.
    ''' </summary>
    Function Lastbill() As Boolean
        If SingleInteger("Select count(*) from " & TABLE & "_Header where vno='" & LLastInvoice.Text & "'", False) = 0 Then
            MsgBox("Bill No Not Available For Reprint?")
        Else
            Set_PrintInfo(Salestype.Text, LLastInvoice.Text, True, "", 0, "")
        End If

    End Function

    ''' <summary>
    ''' Price lists only cycle while the grid is empty, unless Pricelist_Change_Each_Sales_Row is 1.
    ''' Each call moves one step. With PRICELIST_COUNT 3 the order is STANDARD, PRICE1, PRICE2, then
    ''' back to STANDARD, and any unknown name restarts at STANDARD. A count of 2 toggles between
    ''' the first two lists, and any other count resets to the first list.
    ''' </summary>
    Sub PRICELIST_CHANGE()
        Try
            If PGrid.RowCount = 0 Or Pricelist_Change_Each_Sales_Row = 1 Then
                ' WRSFORMAT 1 uses the retail, wholesale and special names instead of STANDARD and
                ' PRICE1/PRICE2.
                If WRSFORMAT = 1 Then
                    If PRICELIST_COUNT = 2 Then
                        If TPricelist.Text = "RETAIL SALE" Then TPricelist.Text = "WHOLE SALE" Else TPricelist.Text = "RETAIL SALE"
                    ElseIf PRICELIST_COUNT = 3 Then
                        If TPricelist.Text = "RETAIL SALE" Then
                            TPricelist.Text = "WHOLE SALE"
                        ElseIf TPricelist.Text = "WHOLE SALE" Then
                            TPricelist.Text = "SPECIAL SALE"
                        Else
                            TPricelist.Text = "RETAIL SALE"
                        End If
                    Else
                        TPricelist.Text = "RETAIL SALE"
                    End If
                Else
                    If PRICELIST_COUNT = 2 Then
                        If TPricelist.Text = "STANDARD" Then TPricelist.Text = "PRICE1" Else TPricelist.Text = "STANDARD"
                    ElseIf PRICELIST_COUNT = 3 Then
                        If TPricelist.Text = "STANDARD" Then
                            TPricelist.Text = "PRICE1"
                        ElseIf TPricelist.Text = "PRICE1" Then
                            TPricelist.Text = "PRICE2"
                        Else
                            TPricelist.Text = "STANDARD"
                        End If
                    Else
                        TPricelist.Text = "STANDARD"
                    End If
                End If
            End If
        Catch ds As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Turns pasted sticker lines of the form batch, Barcode_Sep, quantity into grid rows. Returns
    ''' True only when every line is processed.
    ''' </summary>
    Function WeightSticker() As Boolean
        Try
            Dim FORM As New frmSalesBarcodeSticker

            If FORM.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' Each non-blank line is one sticker; line breaks and blank lines are skipped.
                Dim V() As String = FORM.TextBox1.Text.Split(vbCrLf.ToCharArray, StringSplitOptions.RemoveEmptyEntries)
                Dim Z() As String
                Dim ZBatchNo As String
                Dim ZQty As Decimal
                Dim ROWINDEX As Integer
                Dim BATCHID As Integer

                For J = 0 To V.Length - 1
                    Z = V(J).Split(Barcode_Sep)
                    ' The batch code is kept as text, so "00123" stays "00123".
                    ZBatchNo = Z(0).Trim
                    ' The second field is scaled by 0.001, so 1250 becomes a quantity of 1.250. A
                    ' line with no separator throws here and stops the loop, so rows already added
                    ' stay in the grid and the function returns False.
                    ZQty = Val(Z(1)) * 0.001
                    ' The code matches either BATCHNO or Alternatebarcode, and skips batches
                    ' marked StopSales.
                    BATCHID = SingleInteger("SELECT ID FROM MASTER_BATCHLIST WHERE  (BATCHNO='" & ZBatchNo.Replace("'", "''") & "' or Alternatebarcode='" & ZBatchNo.Replace("'", "''") & "') AND ISNULL(StopSales,0)=0", False)
                    Grid_Row_BatchAdd_Only(BATCHID, "Textbox")
                    ' The added row is assumed to be the last grid row. RowSummations then
                    ' recomputes that row after its quantity is overwritten.
                    ROWINDEX = PGrid.Rows.Count - 1
                    PGrid.Rows(ROWINDEX).Cells(Quantity.Name).Value = ZQty
                    RowSummations(ROWINDEX, "")
                Next
                WeightSticker = True

            Else
                WeightSticker = False
            End If

        Catch ex As Exception
            WeightSticker = False
        End Try
    End Function
    ''' <summary>
    ''' Opens a saved bill for viewing. This is refused while the grid has unsaved rows. The search
    ''' only lists bills dated on DateValue.
    ''' </summary>
    Function SearchVNO() As Boolean
        Try
            If PGrid.RowCount <> 0 Then
                LStatus.Text = "Cancel/Save Current Records!, Can't Search"
                Exit Function
            End If
            ' MODE becomes EDIT before the dialog opens and stays EDIT if the dialog is cancelled.
            MODE = "EDIT"
            Using SEARCH As New SEARCHDIALOG
                SEARCH.Table_Name = TABLE & "_HEADER"
                SEARCH.Tag = "INVOICE"
                SEARCH.AccessibleDescription = " AND DATE='" & Format(DateValue, "yyyy-MM-dd") & "'"
                If SEARCH.ShowDialog = Windows.Forms.DialogResult.OK Then
                    ' An empty result means the chosen VNo is not in the header. The function then
                    ' exits with its default False.
                    Dim V As String = SingleString("Select VNo From " & TABLE & "_Header Where VNo='" & SEARCH.SEARCHTXT.Text.Replace("'", "''") & "'") 'Checking Bill Status
                    If V = "" Then Exit Function
                    ' AccessibleName is "VIEW" only while Goto_Edit runs and is cleared right
                    ' after it.
                    Me.AccessibleName = "VIEW"
                    MODE = "VIEW"
                    Me.AccessibleDescription = SEARCH.SEARCHTXT.Text
                    TInvoice.Text = SEARCH.SEARCHTXT.Text
                    Goto_Edit(Nothing, Nothing)
                    C_D_Delete.Visible = True
                    Me.AccessibleName = ""
                    SearchVNO = True
                Else
                    SearchVNO = False
                End If
            End Using
        Catch ex As Exception

            SearchVNO = False
        End Try
    End Function
    ''' <summary>
    ''' Non-ADMIN users may not change the date when SET_DISABLE_USERDATE_CHANGE_ONLY_CASHIER is 1.
    ''' In that case the function returns its default False.
    ''' </summary>
    Public Function SETDate() As Boolean
        Try
            If MAINFORM.Usertype.Caption <> "ADMIN" Then
                If MAINFORM.GENERAL_OPTIONS_1("SET_DISABLE_USERDATE_CHANGE_ONLY_CASHIER") = 1 Then
                    Exit Function

                End If
            End If
            Using FORM As New frmMonthCalender_Latest
                If FORM.ShowDialog = Windows.Forms.DialogResult.OK Then
                    ' TDate shows the long day-and-month form. DateValue keeps the plain date,
                    ' which SearchVNO uses to filter bills.
                    TDate.Text = Format(FORM.MCalender.SelectionStart.Date, "dddd,  dd , MMMM,  yyyy")
                    DateValue = FORM.MCalender.SelectionStart.Date
                    SETDate = True
                Else
                    SETDate = False
                End If
            End Using
        Catch ex As Exception
            SETDate = False
        End Try
    End Function
End Class
