Imports CarlosAg.ExcelXmlWriter

Imports DevExpress.XtraReports.UI
Imports DevExpress.Utils
Imports LanvaTec.General_Class
Imports DevExpress.XtraWizard
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSpreadsheet
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid.Columns
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraLayout
Imports DevExpress.XtraReports.Parameters


Partial Public Class MASTER_SALES_SUPERMART
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Saves the current bill as one header row in TABLE_Header plus one body row per grid line,
    ''' and returns True only when all of them are stored. It sets Action to "insert" or "update" on
    ''' success and leaves it empty on every early return. Validation failures show their reason in
    ''' LStatus or a message box and return False.
    ''' </summary>
    Function SaveHeader() As Boolean
        If PGrid.RowCount = 0 Then Return False
        Dim SqlAccountType As Integer
        Dim s As String = ""
        Action = ""
        Dim CashAccount As String = ""
        Dim Cashreceipt As Decimal = 0
        SqlAccountType = General_Class.SingleInteger("Select AccountType From Master_Account Where ID='" & TAccount.Tag & "'", 0)
        If Val(TAccount.Tag) = 0 Then Return False
        If Val(LInvoicevalue.Text) = 0 Then
            LStatus.Text = "Zero Netamount Not Allowed!.." & LInvoicevalue.Text
            Return False

        End If
        If SqlAccountType = 1 Then
            ' With this option on, the receipt is filled with the cash-due amount, so the
            ' shortfall check below always passes.
            If NO_NEED_SALES_CASHRECEIPT = 1 Then TCashreceipt.Text = Val(LCInvoicevalue.Text)
            ' Held bills skip the shortfall check, so a cash bill can be parked before payment is
            ' complete.
            If Val(TCashreceipt.Text) < Val(LCInvoicevalue.Text) And TABLE <> "HOLD" Then
                LStatus.Text = "Cashbill Not Allow Less Than " & LCInvoicevalue.Text
                TCashreceipt.SelectAll()
                TCashreceipt.Focus()
                Return False
            End If
            ' A receipt tagged "old" stops the first save and clears the tag, so saving takes a
            ' second attempt after the cashier has seen the receipt box.
            If TCashreceipt.Tag = "old" Then
                TCashreceipt.Focus()
                TCashreceipt.Tag = ""
                Return False
            End If

            CashAccount = TAccount.Tag
            Cashreceipt = Val(TCashreceipt.Text)
        Else


            ' Non-cash accounts need the receipt box to be NavajoWhite before saving; otherwise
            ' focus moves there and nothing is saved.
            If TCashreceipt.BackColor <> Color.NavajoWhite Then
                TCashreceipt.Focus()
                Return False
            End If

            ' Any cash taken on a credit bill is posted to the lowest-numbered non-group account
            ' of type 1.
            CashAccount = General_Class.SingleInteger("Select Min(ID) From Master_Account Where AccountType=1 and isgroup=0", 0)
            Cashreceipt = Val(TCashreceipt.Text)
        End If



        If TAccount.Text.ToLower = "coupensales" Then
            If Val(LBalance.Text) <> Val(CoupenValue.Text) Then
                ' The difference is stored as a whole number. With balance 100, receipt 0 and
                ' coupon 80 it gives 20, and the cashier is asked to collect that as cash; a
                ' negative result asks for a refund.
                Dim bal As Integer = Val(LBalance.Text) + Val(TCashreceipt.Text) - Val(CoupenValue.Text)
                If bal < 0 Then
                    LStatus.Text = "Please Enter, Refund Like Rs " & bal
                Else
                    LStatus.Text = "Please Enter, Balance Like Cash Rs " & bal
                End If

                Return False

            End If
        End If
        Try
            ' The bill is blocked only for new bills where both the limit (AccessibleName) and the
            ' old balance (Tag) are above zero and the balance has reached the limit. For example,
            ' limit 5000 and balance 5000 blocks. Any error here is ignored and saving goes on.
            If CREDIT_LIMIT = 1 And MODE = "NEW" Then
                If Val(LAcccountinformation.AccessibleName) > 0 And Val(LAcccountinformation.Tag) > 0 Then
                    If Val(LAcccountinformation.Tag) >= Val(LAcccountinformation.AccessibleName) Then
                        MsgBox("Your Credit Limit Rs." & Val(LAcccountinformation.AccessibleName) & " Exceeded Please Meet Administrator,Old Balance:" & Val(LAcccountinformation.Tag))
                        Return False
                    End If
                End If
            End If
        Catch ex As Exception
        End Try
        Dim SGST As String = ""
        ' Zero ids are replaced by the text NULL because these values are spliced unquoted into
        ' the SQL below.
        If Val(CreditCard) = 0 Then CreditCard = "NULL"
        Dim DiscountID As String = General_Class.SingleInteger("Select Min(ID) From Master_Account Where AccountType=16", 0)
        If DiscountID = 0 Then DiscountID = "Null"
        Dim Pointscustomer As String = Val(LPointsCustomer.Tag)
        If Pointscustomer = 0 Then Pointscustomer = "Null"
        Dim Deliveryboy As String = Val(LDeliveryBoy.Tag)
        If Deliveryboy = 0 Then Deliveryboy = "Null"
        Dim CashTran As Boolean = False
        Dim DateTime1 As String = Format(DateValue, "yyyy-MM-dd")
        Dim BillTime As String = Format(Now, "hh:mm tt")
        ' Round reapplies Roundoff to the displayed invoice value, and RoundedValue is the
        ' rounding difference. An amount of 245.40 shown as 245 stores -0.40.
        Dim Round As Decimal = Math.Round(CDec(Val(LInvoicevalue.Text)), Roundoff)
        Dim RoundedValue As Decimal = CType(Round, Double) - Val(LInvoiceamount.Text)
        Dim SStock As Integer = 0
        Dim TaxAc As String = ""
        If TABLE = "HOLD" Then
            ' A held bill is looked up by number and current user, so re-holding the same bill
            ' updates it instead of creating a second copy.
            If General_Class.SingleInteger("Select Count(*) From " & TABLE & "_Header Where VNO='" & TInvoice.Text & "' And Username=" & Val(MAINFORM.Username.Tag), 0) = 0 Then GoTo InsertHeader
            GoTo UpdateHeader
        End If
        Dim pp As Integer = 0
        ' Due days are read only for non-cash accounts and are stored in Remarks6.
        If SqlAccountType <> 1 Then pp = General_Class.SingleInteger("Select isnull(Duedays,0)  from Master_Account  Where ID='" & TAccount.Tag & "'", 0)
        Dim CardCreatedby As String = ""
        Dim k As Integer = 0
        ' Bills not in NEW mode branch to CheckView: VIEW updates the existing header, and any
        ' other mode is switched to NEW and given a fresh number.
        If MODE <> "NEW" Then GoTo CheckView
        TInvoice.Text = General_Class.InvoiceID(Salestype.Text, TABLE & "_Header", Val(MAINFORM.Username.Tag), TInvoice.Tag, Val(TAccount.Tag), Format(DateValue, "dd/MM/yy"), "")
        ' An unused number goes straight to the insert. Otherwise it falls into RetryInvoice and a
        ' new number is drawn.
        If General_Class.SingleInteger("Select Count(*) From " & TABLE & "_Header Where VNO='" & TInvoice.Text & "' ", 0) = 0 Then GoTo InsertHeader
RetryInvoice:
        TInvoice.Text = General_Class.InvoiceID(Salestype.Text, TABLE & "_Header", Val(MAINFORM.Username.Tag), TInvoice.Tag, Val(TAccount.Tag), Format(DateValue, "dd/MM/yy"), "")
InsertHeader:
        CashTran = Cmd_Execute("INSERT INTO " & TABLE & "_Header(VNo, Account,Contra,Doctor,Patient,Pricelist,Date,BillTime,Quantity,FreeProductQty,TotalItems,Tax,Discount,Discount1,PointDiscount,PointsCustomer,NetAmount,Salesman,Systemname,Username,Status,CashAccount,CashReceipt,RoundedPaise,InvoiceValue,TowardsVNo,DiscountID,Gross,Netcharges,Company,Remarks1,Remarks4,CashRefund,Billingtime,Remarks6,Remarks2,Remarks3,Points,Pointsvalue,DeliveryBoy,Remarks5,CardDescription,CoupenQty,CoupenValue,BankReceipt,Voucher,BankAccount,VoucherAccount,TaxType)VALUES ('" & TInvoice.Text & "' ," & TAccount.Tag & " ," & Salestype.Tag & " ,NULL ,NULL ,'" & TPricelist.Text & "','" & DateTime1 & "' ,'" & BillTime & "' ,'" & Val(LQty.Text) & "','" & Val(LFreeQty.Text) & "','" & Val(Me.PGrid.RowCount) & "','" & Val(LTax.Text) & "','" & Val(LDiscount.Text) & "','" & Val(LDiscount_II.Text) & "'," & Val(SStock) & "," & Pointscustomer & ",'" & Val(LNetamount.Text) & "', " & Val(MAINFORM.Username.Tag) & ", '" & MAINFORM.Systemname.Caption & "','" & Val(MAINFORM.Username.Tag) & "',1," & CashAccount & ",'" & Cashreceipt & "','" & RoundedValue & "','" & Round & "',''," & DiscountID & ",'" & Val(Grossamount) & "','" & 0 & "' ,'" & Val(MAINFORM.CompanyName.Tag) & "','" & GPay & "','" & Transno & "', '" & Val(LRefund.Text) & "','" & DateTime1 & Format(Now, " hh:mm:ss ttt") & "','" & Val(pp) & "',N'" & LName.Text.Replace("'", "''") & "',N'" & LAddress.Text.Replace("'", "''") & "',N'" & LCurrentpoints.Text & "',N'" & LPointsvalue.Text & "'," & Deliveryboy & ",'" & DeliveryPackages & "','" & CoupenValue.AccessibleDescription & "','" & Val(CoupenQty.Text) & "','" & Val(CoupenValue.Text) & "','" & Val(LCard.Text) & "','" & Val(LVoucher.Text) & "'," & CreditCard & " ," & Voucher & ",'STATE TAX' )")
        If CashTran = False Then
            ' A failed insert draws a new number and tries again, up to five retries, before
            ' giving up.
            If k < 5 Then
                k = k + 1
                GoTo RetryInvoice
            End If
            MsgBox(TInvoice.Text & " Stored Failed/Tri-Again?")
            Return False
        End If
        Action = "insert"
        ' Body rows of a new bill record the current user as their creator.
        CardCreatedby = Val(MAINFORM.Username.Tag)
        GoTo SaveBody
CheckView:
        If MODE <> "VIEW" Then GoTo ResetMode
UpdateHeader:
        ' Unlike the insert, this writes Status 0, Contra 1 and Salesman NULL. It leaves VNo,
        ' Username, Systemname, BillTime and Billingtime as stored.
        CashTran = Cmd_Execute("UPDATE " & TABLE & "_Header SET Date='" & DateTime1 & "' ,VoucherAccount=" & Voucher & ",BankAccount=" & CreditCard & ", BankReceipt='" & Val(LCard.Text) & "',Voucher='" & Val(LVoucher.Text) & "', Account=" & TAccount.Tag & ",Contra=1,Doctor=NULL,Patient=NULL,Pricelist='" & TPricelist.Text & "',Quantity='" & Val(LQty.Text) & "',FreeProductQty='" & Val(LFreeQty.Text) & "',TotalItems='" & Val(Me.PGrid.RowCount) & "',Tax='" & Val(LTax.Text) & "',Discount='" & Val(LDiscount.Text) & "',Discount1='" & Val(LDiscount_II.Text) & "',PointDiscount='" & Val(0) & "',PointsCustomer=" & Pointscustomer & ",NetAmount='" & Val(LNetamount.Text) & "',InvoiceValue='" & Round & "',RoundedPaise='" & RoundedValue & "',Salesman=NULL,Status=0,TowardsVNo='',DiscountID=" & DiscountID & ",Gross='" & Val(Grossamount) & "',Netcharges='" & Val(0) & "',CashAccount=" & CashAccount & ",Remarks1='" & GPay & "',Remarks4='" & Transno & "',CashReceipt='" & Cashreceipt & "',CashRefund='" & Val(LRefund.Text) & "',Remarks2=N'" & LName.Text.Replace("'", "''") & "',Remarks3=N'" & LAddress.Text.Replace("'", "''") & "',Points='" & Val(LCurrentpoints.Text) & "',Pointsvalue='" & Val(LPointsvalue.Text) & "',DeliveryBoy=" & Deliveryboy & ",Remarks5='" & DeliveryPackages & "',CardDescription='" & CoupenValue.AccessibleDescription & "',CoupenQty='" & Val(CoupenQty.Text) & "',CoupenValue='" & Val(CoupenValue.Text) & "' Where VNo='" & TInvoice.Text & "'")
        ' Body rows keep the user who first created the bill, not the user who is editing it.
        CardCreatedby = General_Class.SingleInteger("Select Username from " & TABLE & "_Header Where VNo='" & TInvoice.Text & "'", 0)

        If CardCreatedby = "" Then CardCreatedby = "NULL"
        ' The old lines are deleted only after the header update succeeds; SaveBody then inserts
        ' the grid afresh.
        If CashTran = True Then Cmd_Execute("delete from " & TABLE & "_body where vno='" & TInvoice.Text & "'")
        Action = "update"
        GoTo SaveBody
ResetMode:
        MODE = "NEW"
        If k < 5 Then
            k = k + 1
            GoTo RetryInvoice
        End If
SaveBody:
        If CashTran = True Then
            For i = 0 To PGrid.RowCount - 1
                AssignInfo(i)
                ' DBNull cells are set to blank or 0 so that the string concatenation below
                ' produces text instead of throwing.
                If IsDBNull(PGrid.Rows(i).Cells("Weight").Value) = True Then PGrid.Rows(i).Cells("Weight").Value = ""
                If IsDBNull(PGrid.Rows(i).Cells("WeightScale").Value) = True Then PGrid.Rows(i).Cells("WeightScale").Value = ""
                If IsDBNull(PGrid.Rows(i).Cells("inclrate").Value) = True Then PGrid.Rows(i).Cells("inclrate").Value = 0

                ' Profit is the line's net amount minus the SP_Rate cell value, rounded to 2
                ' decimals. A net of 118 against 100 stores 18.
                s = "INSERT INTO " & TABLE & "_Body (VNo,Product,Package,BatchNo,SalesRate,MRPRate,Purchaserate,Gross,Quantity,Pricelist,UnitQty,Unit,FreeProduct,FreeProductQty,Salesman,DiscountRate,DiscountAmount,Tax,TaxAmount,NetAmount,Variance,Weightscale,Weight,Inclrate,Company,Systemname,Username,Remarks1,SPInclrate,Remarks2,Remarks6,TaxRate,Taxable,SP_Rate,NSP_Rate,Profit,Cess,CessAmount) VALUES ('" & TInvoice.Text & "','" & PGrid.Rows(i).Cells("Product").Tag & "','" & PGrid.Rows(i).Cells("Package").Value & "'," & PGrid.Rows(i).Cells("BatchNO").Tag & ",'" & PGrid.Rows(i).Cells("Salesrate").Value & "','" & PGrid.Rows(i).Cells("MRPRate").Value & "' ,'" & PGrid.Rows(i).Cells("Purchaserate").Value & "','" & Val(PGrid.Rows(i).Cells("Gross").Value) & "','" & Val(PGrid.Rows(i).Cells("Quantity").Value) & "','" & PGrid.Rows(i).Cells("Pricelist").Value & "','" & PGrid.Rows(i).Cells("UnitQty").Value & "','" & PGrid.Rows(i).Cells("Unit").Tag & "'," & PGrid.Rows(i).Cells("FreeProduct").Tag & ",'" & Val(PGrid.Rows(i).Cells("FreeProductQty").Value) & "'," & PGrid.Rows(i).Cells("Salesman").Tag & ",'" & Val(PGrid.Rows(i).Cells("DiscountRate").Value) & "','" & Val(PGrid.Rows(i).Cells("DiscountAmount").Value) & "'," & PGrid.Rows(i).Cells("Tax").Tag & ",'" & Val(PGrid.Rows(i).Cells("TaxAmount").Value) & "','" & Val(PGrid.Rows(i).Cells("NetAmount").Value) & "','" & Val(PGrid.Rows(i).Cells("Variance").Value) & "','" & PGrid.Rows(i).Cells("WeightScale").Value & "','" & Val(PGrid.Rows(i).Cells("Weight").Value) & "','" & Val(PGrid.Rows(i).Cells("inclrate").Value) & "','" & Val(MAINFORM.CompanyName.Tag) & "','" & (DirectCast(MAINFORM.Systemname, BarItem)).Caption & "'," & CardCreatedby & ",'" & Val(PGrid.Rows(i).Cells("Remarks1").Value) & "','" & Val(PGrid.Rows(i).Cells(SPLInclrate.Name).Value) & "',N'" & PGrid.Rows(i).Cells(DeliveryItem.Name).Value & "',N'" & PGrid.Rows(i).Cells(OwnDescription.Name).Value & "',N'" & Val(PGrid.Rows(i).Cells(TAXAmount.Name).Tag) & "',N'" & Val(PGrid.Rows(i).Cells(Gross.Name).Tag) & "','" & Math.Round(Val(PGrid.Rows(i).Cells(SP_Rate.Name).Tag), 2) & "','" & Math.Round(Val(PGrid.Rows(i).Cells(SP_Rate.Name).Value), 2) & "','" & Math.Round(Val(PGrid.Rows(i).Cells(NetAmount.Name).Value) - Val(PGrid.Rows(i).Cells(SP_Rate.Name).Value), 2) & "'," & PGrid.Rows(i).Cells(Cess.Name).Tag & ",'" & Val(PGrid.Rows(i).Cells(Cessamount.Name).Value) & "')"

                If Cmd_Execute(s) = False Then
                    ' A newly inserted bill is removed, body first and then header, so no header
                    ' is left without its lines.
                    If Action = "insert" Then
                        Cmd_Execute("Delete from " & TABLE & "_body where vno=@P0", TInvoice.Text)
                        CashTran = Cmd_Execute("Delete from " & TABLE & "_header where vno='" & TInvoice.Text & "'")
                    End If
                    MsgBox(TInvoice.Text & " failed, please check the error")
                    LStatus.Text = "Please Check Line No " & i + 1

                    Return False
                End If

            Next
            If CashTran = True Then
                ' These labels show the last saved bill's number, time, value and refund on screen
                ' for the cashier.
                LLastInvoice.Text = TInvoice.Text

                Label53.Text = Format(Now, "hh:mmtt")

                Label56.Text = LInvoicevalue.Text

                LRFund.Text = LRefund.Text
                ' Hold information is refreshed only when held bills are shared across users.
                If ALLOW_UNHOLD_TO_ALL_USER = 1 Then Holdinformation()
                Return True
            Else
                MsgBox(TInvoice.Text & " Body Information,Can't Store,Check Your System Settings")
                Return False
            End If


        Else
            ' This is reached when the header insert or update failed, because CashTran is still
            ' False.
            MsgBox(TInvoice.Text & " Header Information,Can't Store,Check Your System Settings")
            Return False
        End If
    End Function
End Class
