Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraEditors.Controls
Imports System.Drawing.Printing

Partial Public Class MASTER_AGENCY_SALES_old
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Validates the bill on the form, writes its header row and then one body row per grid line
    ''' into the tables named by TABLE, and returns True only when the header, every line and the
    ''' follow-up steps all ran. Any refusal returns False and usually leaves its reason in Lstatus
    ''' or a message box.
    ''' </summary>
    Function SaveHeader() As Boolean

        ' Check_Update runs before any validation, so it runs even when the save is refused
        ' further down.
        Check_Update()
        Dim Dt As String
        Dim Cashaccount As Integer
        Dim Cashreceipt As Decimal
        Dim Query As String
        Dim Time_Billing As String
        Dim cashaccountid As String
        Dim cashreceiptid As String
        Dim Towards_Date As String
        Dim _Action As Boolean
        Dim _PointsUsed As Integer

        Dim _POINTS_CUS As String
        Dim _POINTSCUSTOMERS As Decimal = 0

        ' Every grid loop in this function stops at Rows.Count - 2, so the last grid row is never
        ' checked or saved. A row whose product tag reads as 0 gets an error text and stops the
        ' save.
        For I = 0 To PGrid.Rows.Count - 2
            If Val(PGrid.Rows(I).Cells(Product.Name).Tag) = 0 Then
                PGrid.Rows(I).ErrorText = "Invalid Rows" : Return False : Exit Function
            End If
        Next

        ' Catches error texts already set on rows by other code and shows the first one in the
        ' status bar.
        For RowIndex As Integer = 0 To PGrid.Rows.Count - 2
            If PGrid.Rows(RowIndex).ErrorText <> "" Then
                Lstatus.Text = PGrid.Rows(RowIndex).ErrorText : Return False : Exit Function
            End If
        Next

        ' Allocation errors block the save only when negative location stock is set to 1 and the
        ' table is SALES, or the table is SALESORDER and sales orders are also deleted after
        ' sales.
        If (NEGATIVELOCATION_STOCK = 1 And TABLE = "SALES") Or (NEGATIVELOCATION_STOCK = 1 And DELETE_SALES_ORDER_AFTER_SALES = 1 And TABLE = "SALESORDER") Then
            For RowIndex As Integer = 0 To PGrid.Rows.Count - 2
                If PGrid.Rows(RowIndex).Cells(Allocation.Name).ErrorText <> "" Then
                    Return False : Exit Function
                End If
            Next
        End If

        ' With no rows the loops above run from 0 to -2 and do nothing, so the empty grid is
        ' caught here instead.
        If PGrid.RowCount = 0 Then Return False : Exit Function

        Query = ""
        Action = ""
        cashaccountid = ""
        Cashreceipt = 0
        ' The customer's AccountType decides the branch below, and type 1 is handled as a cash
        ' bill.
        Cashaccount = General_Class.SingleInteger("Select AccountType From Master_Account Where ID='" & TAccount.Tag & "'", False)
        If Val(Me.TAccount.Tag) = 0 Then Return False : Exit Function
        ' A zero invoice value is accepted only when the bill has free quantity, for example an
        ' all-free bill.
        If Val(LInvoicevalue.Text) = 0 Then
            If Val(LFreeQty.Text) = 0 Then
                Lstatus.Text = "Zero Netamount Not Allowed!.." & LInvoicevalue.Text : Return False : Exit Function
            End If
        End If

        Dim AllowCardAmount As Decimal

        AllowCardAmount = Val(LCard.Text)
        If Cashaccount = 1 Then 'CASH BILL
            ' In a cash bill a zero receipt on SALES is blanked. When no receipt is needed, or on
            ' a sales order, the receipt is forced to invoice minus card: an invoice of 500 with a
            ' card of 200 gives 300.
            If Val(TCashreceipt.Text) = 0 And TABLE.ToUpper = "SALES" Then TCashreceipt.Text = ""
            If NO_NEED_SALES_CASHRECEIPT = 1 Or TABLE.ToUpper = "SALESORDER" Then TCashreceipt.Text = Val(LInvoicevalue.Text) - Val(LCard.Text)

            ' The refusal needs all three conditions: receipt plus card is below the invoice, the
            ' table is not HOLD, and the term is CASH. For example, 300 + 150 < 500 is refused.
            If Val(TCashreceipt.Text) + Val(LCard.Text) < Val(LInvoicevalue.Text) And TABLE <> "HOLD" And LTERM.Text = "CASH" Then Lstatus.Text = "Cashbill Not Allow Less Than " & LInvoicevalue.Text : TCashreceipt.SelectAll() : TCashreceipt.Focus() : Return False : Exit Function

            ' A receipt tag of "old" makes the first save attempt only focus the receipt box and
            ' clear the tag. The next attempt goes past this check.
            If TCashreceipt.Tag = "old" Then TCashreceipt.Focus() : TCashreceipt.Tag = "" : Return False : Exit Function
        Else
            If Val(TCashreceipt.Text) = 0 And TABLE.ToUpper = "SALES" Then TCashreceipt.Text = ""
            ' For non-cash accounts the receipt box must have the NavajoWhite back colour before
            ' saving goes on, unless no receipt is needed or the table is a sales order.
            If NO_NEED_SALES_CASHRECEIPT = 1 Or TABLE.ToUpper = "SALESORDER" Then
            ElseIf TCashreceipt.BackColor <> Color.NavajoWhite Then
                TCashreceipt.Focus() : Return False : Exit Function
            End If
        End If


        ' A blank receipt box reads as 0 through Val.
        Cashreceipt = Val(TCashreceipt.Text)

        ' The cash account is the lowest-ID non-group account of type 1, and DiscountID gets the
        ' lowest-ID account of type 16. The text "Null" is put into the SQL unquoted, so it is
        ' stored as NULL.
        cashaccountid = General_Class.SingleInteger("Select Min(ID) From Master_Account Where AccountType=1 and isgroup=0", False)
        cashreceiptid = General_Class.SingleInteger("Select Min(ID) From Master_Account Where AccountType=16", False)
        If Val(cashreceiptid) = 0 Then cashreceiptid = "Null"

        ' Optional IDs (points customer, salesman, doctor, sales rep, location) become either a
        ' number or unquoted Null, so zero or unreadable tags store NULL.
        _POINTS_CUS = Val(Pointscustomer.Tag)
        If Val(_POINTS_CUS) = 0 Then _POINTS_CUS = "Null"


        Dim Sales_Man_Id As String = "NULL"
        Try
            Sales_Man_Id = Val(LSalesman.Tag)
            If Val(Sales_Man_Id) = 0 Then Sales_Man_Id = "Null"
        Catch ex As Exception

        End Try

        _Action = False
        ' Time_Billing holds the bill date as MM/dd/yyyy, and Dt holds the current clock time as
        ' hh:mm tt.
        Time_Billing = Format(DateValue, "MM/dd/yyyy")
        Dt = Format(Now, "hh:mm tt")
        ' Decimal Math.Round rounds halves to even: 1234.50 gives 1234 and 1235.50 gives 1236.
        ' CDec throws if the label is not numeric.
        Dim valdate As Decimal = Math.Round(CDec(LInvoicevalue.Text), 0)

        Dim NET_CHARGES1 As Decimal = 0
        If Val(MAINFORM.GENERAL_OPTIONS_1("Sales_Net_Charges_Include_GST")) = 0 Then
            NET_CHARGES1 = Val(NetchargeLBL.Text)
        End If
        ' The difference left by rounding. Net charges are subtracted only when the
        ' Sales_Net_Charges_Include_GST option is 0. For example, an invoice of 1234.60 rounds to
        ' 1235, with Discount_II 0, net 1234.60 and charges 0, which gives 0.40.
        Dim RoundedPaise As Decimal = valdate + CDec(LDiscount_II.Text) - (CDec(LNetAmount.Text)) - NET_CHARGES1
        _PointsUsed = 0

        ' Points equal the invoice value divided by option 2 and multiplied by option 3: 500 / 100
        ' × 1 = 5. SPOTPOINTDISCOUNT stores the result as points used (an Integer, so it is
        ' rounded). Otherwise it is stored as points earned. A zero divisor makes the conversion
        ' throw, the error is ignored, and both values stay 0.
        If Pointscustomer.Visible = True Then
            If Val(Pointscustomer.Tag) <> 0 Then
                Try
                    Dim DividingFactorPoints As Double
                    Dim DividingFactorCurrency As Double
                    DividingFactorPoints = Val(MAINFORM.GENERAL_OPTIONS_2("POINTS")) 'GETTING DIVIDING VALUE FROM OPTIONS
                    DividingFactorCurrency = Val(MAINFORM.GENERAL_OPTIONS_3("POINTS")) 'GETTING DIVIDING VALUE FROM OPTIONS

                    If MAINFORM.GENERAL_OPTIONS_4("POINTS") = "SPOTPOINTDISCOUNT" Then
                        _PointsUsed = Val(LInvoicevalue.Text) / DividingFactorPoints * DividingFactorCurrency
                    Else
                        _POINTSCUSTOMERS = Val(LInvoicevalue.Text) / DividingFactorPoints * DividingFactorCurrency
                    End If

                Catch ex As Exception

                End Try
            End If
        End If

        ' Held bills are checked for duplicate numbers only among the current user's bills.
        Dim Qry_UserName = "" : If TABLE = "HOLD" Then Qry_UserName = " AND USERNAME='" & Val(CType(MAINFORM.Username, DevExpress.XtraBars.BarItem).Tag) & "'"
        Dim RetryCount As Integer = 0
        Dim Towards_Display = ""
        Towards_Date = ""
        ' With bill-wise returns on, every return except account 37 must match a sale.
        ' Sales_Return gives "reference$date", and an empty result refuses the return.
        If TABLE.ToUpper = "SALESRETURN" Then
            If BILLWISEONLY = 1 And Val(Me.TAccount.Tag) <> 37 Then
                Dim _SalesReturn = Sales_Return(TInvoice.Text, Val(LInvoicevalue.Text))
                If _SalesReturn = "" Then
                    MsgBox("WITHOUT BILL NOT TO BE RETURN") : Return False : Exit Function
                Else
                    Towards_Display = _SalesReturn.Split("$")(0)
                    Towards_Date = _SalesReturn.Split("$")(1)
                End If
            End If
        End If

        Dim refno = "Null"
        Try
            If Val(LDoctor.Tag) <> 0 Then refno = "'" & LDoctor.Tag & "'"
        Catch ex As Exception

        End Try

        Dim Salesrep = "Null"
        Try
            If Val(LSalesrep.Tag) <> 0 Then Salesrep = "'" & LSalesrep.Tag & "'"
        Catch ex As Exception

        End Try

        ' Assigns to the form-level CreditCard field itself, so the "NULL" text stays after this
        ' call.
        If Val(CreditCard) = 0 Then CreditCard = "NULL"

        Dim _Location = "NULL"
        If Val(LLocation.Tag) <> 0 Then
            _Location = "'" & Val(LLocation.Tag) & "'"
        End If

        ' NEW inserts a header, VIEW updates the existing one, and any other mode is switched to
        ' NEW and jumps to StrNext to insert under a freshly generated number.
        If Mode = "NEW" Then
            ' An empty AccessibleDescription means the number is generated here. A non-empty one
            ' keeps the number already typed in TInvoice.
            If TInvoice.AccessibleDescription = "" Then TInvoice.Text = General_Class.InvoiceID(Salestype.Text, TABLE & "_Header", Val(CType(MAINFORM.Username, DevExpress.XtraBars.BarItem).Tag), "", Val(Me.TAccount.Tag), Format(DateValue, "dd/MM/yy"), TInvoice.Tag)

            If General_Class.Sql_Decimal("Select Count(*) From " & TABLE & "_Header Where VNO=@P0 " & Qry_UserName, TInvoice.Text) <> 0 Then

                ' A typed number flagged "Insert" that already exists is refused. The box is given
                ' a new generated number and the flag is cleared, ready for the next attempt.
                ' Other duplicates fall through and get a new number.
                If TInvoice.AccessibleDescription = "Insert" Then MsgBox("Cannot Insert V.No " & TInvoice.Text & ",V.No Already Exist!") : TInvoice.Text = General_Class.InvoiceID(Salestype.Text, TABLE & "_Header", Val(CType(MAINFORM.Username, DevExpress.XtraBars.BarItem).Tag), "", Val(Me.TAccount.Tag), Format(DateValue, "dd/MM/yy"), TInvoice.Tag) : TInvoice.AccessibleDescription = "" : Return False : Exit Function
StrNext:
                TInvoice.Text = General_Class.InvoiceID(Salestype.Text, TABLE & "_Header", Val(CType(MAINFORM.Username, DevExpress.XtraBars.BarItem).Tag), "", Val(Me.TAccount.Tag), Format(DateValue, "dd/MM/yy"), TInvoice.Tag)
            End If

            ' The parameters map in order: @P0 invoice number, @P1 price list, @P2 GPay into
            ' Remarks1, @P3 message, @P4 Transno into Remarks4, @P5 e-way bill into Remarks3. An
            ' inserted header gets Status 1, while the update path sets 0.
            _Action = General_Class.Cmd_Execute("INSERT INTO " & TABLE & "_Header(VNo, Account,Contra,Salesrep,Pricelist,Date,BillTime,Quantity,FreeProductQty,TotalItems,Tax,Discount,Discount1,Points,PointDiscount,PointsCustomer,NetAmount,Salesman,Systemname,Username,Status,CashAccount,CashReceipt,RoundedPaise,InvoiceValue,TowardsVNo,DiscountID,Gross,Netcharges,Company,Remarks1,CashRefund,Billingtime,Message,Remarks4,Remarks5,TaxType,TERM,ORDERTAKEN,Message1,Message2,Message3,REFVNo,BankReceipt,RefDate,Remarks3,Doctor,Cessamount,TCS,TCSAmount,BankAccount,Location)" & "VALUES (@P0 ," & TAccount.Tag & " ," & Salestype.Tag & " , " & Salesrep & " ,@P1,'" & Time_Billing & "' ,'" & Dt & "' ,'" & Val(LQty.Text) & "','" & Val(LFreeQty.Text) & "','" & Val(PGrid.RowCount) & "','" & Val(LTax.Text) & "','" & Val(LDiscount.Text) & "','" & Val(LDiscount_II.Text) & "'," & Val(_POINTSCUSTOMERS) & "," & Val(_PointsUsed) & "," & _POINTS_CUS & ",'" & Val(LNetAmount.Text) & "', " & Sales_Man_Id & ", '" & CType(MAINFORM.Systemname, DevExpress.XtraBars.BarItem).Caption & "','" & Val(CType(MAINFORM.Username, DevExpress.XtraBars.BarItem).Tag) & "',1," & cashaccountid & ",'" & Cashreceipt & "','" & RoundedPaise & "','" & valdate & "','" & Towards_Display & "'," & cashreceiptid & ",'" & Val(LGross.Text) & "','" & Val(NetchargeLBL.Text) & "' ,'" & Val(CType(MAINFORM.CompanyName, DevExpress.XtraBars.BarItem).Tag) & "',@P2,'" & Val(LRefund.Text) & "','" & Time_Billing & Format(Now, " hh:mm:ss ttt") & "',@P3 ,@P4,N'" & Val(LAdditional.Text) & "' ,N'" & LTaxType.Text & "' ,N'" & LTERM.Text & "' ,N'" & LOrderTaken.Text & "','" & Message1 & "','" & Message2 & "','" & Message3 & "','" & BTN_Sales_Order.Tag & "','" & Val(AllowCardAmount) & "','" & Towards_Date & "',@P5," & refno & ",'" & TOT_Cessamount & "','" & Val(LTCS.Text) & "','" & Val(LTCSAmount.Text) & "'," & CreditCard & "," & _Location & ")", TInvoice.Text, TPricelist.Text, GPay, TMessage.Text, Transno, EWayBilltxt.Text)
            If _Action = True Then TInvoice.AccessibleDescription = ""

            If _Action = False Then
                ' A failed insert is retried with a new number from StrNext. RetryCount goes
                ' 0→1→2, so NEW mode gets three attempts and the fallback mode, which already used
                ' one increment, gets two.
                If RetryCount <= 1 Then
                    RetryCount = RetryCount + 1
                    GoTo StrNext
                Else
                    MsgBox(TInvoice.Text & " Is In Problem,Check/Tri-Again...") : Return False : Exit Function
                End If
            End If
            Action = "insert"
        ElseIf Mode = "VIEW" Then
            ' Uses the same parameter mapping as the insert but in a different order. Systemname
            ' here comes from the server name up to the first backslash.
            _Action = General_Class.Cmd_Execute("UPDATE " & TABLE & "_Header SET Cessamount='" & TOT_Cessamount & "',Doctor=" & refno & ",Remarks5=N'" & Val(LAdditional.Text) & "',Contra='" & Val(Salestype.Tag) & "',Account=" & TAccount.Tag & ",Salesrep=" & Salesrep & ",Pricelist=@P0,Date='" & Time_Billing & "',BillTime='" & Dt & "',Quantity='" & Val(LQty.Text) & "',FreeProductQty='" & Val(LFreeQty.Text) & "',TotalItems='" & Val(PGrid.RowCount) & "',Tax='" & Val(LTax.Text) & "',Salesman=" & Sales_Man_Id & ",Discount='" & Val(LDiscount.Text) & "',Discount1='" & Val(LDiscount_II.Text) & "',PointDiscount='" & Val(_PointsUsed) & "',PointsCustomer=" & _POINTS_CUS & ",NetAmount='" & Val(LNetAmount.Text) & "',InvoiceValue='" & valdate & "',RoundedPaise='" & RoundedPaise & "',Systemname='" & CType(MAINFORM.SERVERNAME, DevExpress.XtraBars.BarItem).Caption.Split("\")(0) & "',Status=0,RefDate='" & Towards_Date & "',TowardsVNo='" & Towards_Display & "',DiscountID=" & cashreceiptid & ",Gross='" & Val(LGross.Text) & "',Netcharges='" & Val(NetchargeLBL.Text) & "',CashAccount=" & cashaccountid & ",Remarks1=@P1,CashReceipt='" & Cashreceipt & "',CashRefund='" & Val(LRefund.Text) & "',Message=@P2, TaxType=N'" & LTaxType.Text & "', TERM=N'" & LTERM.Text & "', ORDERTAKEN=N'" & LOrderTaken.Text & "',Message1='" & Message1 & "',Message2='" & Message2 & "',Message3='" & Message3 & "',BankReceipt='" & Val(AllowCardAmount) & "',Remarks3=@P3,TCS='" & Val(LTCS.Text) & "',TCSAmount='" & Val(LTCSAmount.Text) & "' ,BankAccount=" & CreditCard & ",Remarks4=@P4,Location=" & _Location & "  Where VNo=@P5", TPricelist.Text, GPay, TMessage.Text, EWayBilltxt.Text, Transno, TInvoice.Text)

            If _Action = True Then
                ' Before the lines are rewritten, the voucher's current body rows are copied into
                ' edit_body and then deleted. The copy is the restore point used if a line insert
                ' fails below.
                General_Class.Cmd_Execute("Insert into edit_body (VNo,Product,Package,BatchNo,SalesRate,MRPRate,Purchaserate,Gross,Quantity,Pricelist,UnitQty,Unit,FreeProduct,FreeProductQty,Salesman,DiscountRate,DiscountAmount,Tax,TaxAmount,NetAmount,Variance,Weightscale,Weight,Inclrate,Company,Systemname,Username,Remarks1,deductionrate1,deductionamount1,deductionrate2,deductionamount2,Remarks2,Othercostamount1,Othercostamount2,OthercostRate1,OthercostRate2,Remarks3,Inc_GrossRate, Inc_GrossDiscount,Inc_Rate,Taxable,Location,TotalWS,SP_Rate,NSP_Rate,Profit,Cess,CessAmount) " & " select VNo,Product,Package,BatchNo,SalesRate,MRPRate,Purchaserate,Gross,Quantity,Pricelist,UnitQty,Unit,FreeProduct,FreeProductQty,Salesman,DiscountRate,DiscountAmount,Tax,TaxAmount,NetAmount,Variance,Weightscale,Weight,Inclrate,Company,Systemname,Username,Remarks1,deductionrate1,deductionamount1,deductionrate2,deductionamount2,Remarks2,Othercostamount1,Othercostamount2,OthercostRate1,OthercostRate2,Remarks3,Inc_GrossRate, Inc_GrossDiscount,Inc_Rate,Taxable,Location,TotalWS,SP_Rate,NSP_Rate,Profit,Cess,CessAmount" & " from " & TABLE & "_body where vno=@P0", TInvoice.Text)
                General_Class.Cmd_Execute("Delete from " & TABLE & "_body where vno=@P0", TInvoice.Text)
            End If

            Action = "update"
        Else
            Mode = "NEW"
            If RetryCount <= 1 Then
                RetryCount = RetryCount + 1
                GoTo StrNext
            End If
        End If

        If _Action = True Then
            For I = 0 To PGrid.RowCount - 2
                ' AssignInfo runs for each row before its cells are read into the insert.
                AssignInfo(I)

                ' DBNull cells are replaced in the grid itself, and a zero Cess tag becomes the
                ' text NULL, so these changes stay on the form after saving.
                If IsDBNull(PGrid.Rows(I).Cells("Weight").Value) Then PGrid.Rows(I).Cells("Weight").Value = ""
                If IsDBNull(PGrid.Rows(I).Cells("WeightScale").Value) Then PGrid.Rows(I).Cells("WeightScale").Value = ""
                If IsDBNull(PGrid.Rows(I).Cells("inclrate").Value) Then PGrid.Rows(I).Cells("inclrate").Value = 0
                If Val(PGrid.Rows(I).Cells(Cess.Name).Tag) = 0 Then PGrid.Rows(I).Cells(Cess.Name).Tag = "NULL"
                ' Some columns are fed from other cells: Inc_GrossRate from Inc_GrossVat, Remarks3
                ' from WeightPlusQty, Taxable from the Gross tag, TotalWS from the Weight tag.
                ' NSP_Rate is SP_Rate rounded to 2 places, and Profit is net minus SP_Rate to 4
                ' places. For example, net 120 and SP 100.456 give 100.46 and 19.544.
                Query = "INSERT INTO " & TABLE & "_Body (VNo,Product,Package,BatchNo,SalesRate,MRPRate,Purchaserate,Gross,Quantity,Pricelist,UnitQty,Unit,FreeProduct,FreeProductQty,Salesman,DiscountRate,DiscountAmount,Tax,TaxAmount,NetAmount,Variance,Weightscale,Weight,Inclrate,Company,Systemname,Username,Remarks1,deductionrate1,deductionamount1,deductionrate2,deductionamount2,Remarks2,Othercostamount1,Othercostamount2,OthercostRate1,OthercostRate2,Remarks3,Inc_GrossRate, Inc_GrossDiscount,Inc_Rate,Taxable,Location,TotalWS,SP_Rate,NSP_Rate,Profit,Cess,CessAmount,UnderUnit) VALUES (@P0,'" & PGrid.Rows(I).Cells("Product").Tag & "',@P1," & PGrid.Rows(I).Cells("BatchNO").Tag & "," & "'" & Val(PGrid.Rows(I).Cells("Salesrate").Value) & "','" & Val(PGrid.Rows(I).Cells("MRPRate").Value) & "' ,'" & Val(PGrid.Rows(I).Cells("Purchaserate").Value) & "','" & Val(PGrid.Rows(I).Cells("Gross").Value) & "','" & Val(PGrid.Rows(I).Cells("Quantity").Value) & "',@P2,'" & Val(PGrid.Rows(I).Cells("UnitQty").Value) & "','" & Val(PGrid.Rows(I).Cells("Unit").Tag) & "'," & PGrid.Rows(I).Cells("FreeProduct").Tag & ",'" & Val(PGrid.Rows(I).Cells("FreeProductQty").Value) & "'," & PGrid.Rows(I).Cells("Salesman").Tag & ",'" & Val(PGrid.Rows(I).Cells("DiscountRate").Value) & "','" & Val(PGrid.Rows(I).Cells("DiscountAmount").Value) & "'," & PGrid.Rows(I).Cells("Tax").Tag & ",'" & Val(PGrid.Rows(I).Cells("TaxAmount").Value) & "','" & Val(PGrid.Rows(I).Cells("NetAmount").Value) & "','" & Val(PGrid.Rows(I).Cells("Variance").Value) & "',@P3,'" & Val(PGrid.Rows(I).Cells("Weight").Value) & "','" & Val(PGrid.Rows(I).Cells("inclrate").Value) & "','" & Val(CType(MAINFORM.CompanyName, DevExpress.XtraBars.BarItem).Tag) & "','" & Val(CType(MAINFORM.Systemname, DevExpress.XtraBars.BarItem).Caption) & "','" & Val(CType(MAINFORM.Username, DevExpress.XtraBars.BarItem).Tag) & "',@P4,'" & Val(PGrid.Rows(I).Cells("deductionrate1").Value) & "','" & Val(PGrid.Rows(I).Cells("deductionamount1").Value) & "','" & Val(PGrid.Rows(I).Cells("deductionrate2").Value) & "','" & Val(PGrid.Rows(I).Cells("deductionamount2").Value) & "',@P5,'" & Val(PGrid.Rows(I).Cells(Othercostamount1.Name).Value) & "','" & Val(PGrid.Rows(I).Cells(othercostamount2.Name).Value) & "','" & Val(PGrid.Rows(I).Cells(Othercostrate1.Name).Value) & "','" & Val(PGrid.Rows(I).Cells(othercostrate2.Name).Value) & "','" & Val(PGrid.Rows(I).Cells(WeightPlusQty.Name).Value) & "','" & Val(PGrid.Rows(I).Cells(Inc_GrossVat.Name).Value) & "', '" & Val(PGrid.Rows(I).Cells(Inc_GrossDiscount.Name).Value) & "','" & Val(PGrid.Rows(I).Cells(Inc_Rate.Name).Value) & "','" & Val(PGrid.Rows(I).Cells(Gross.Name).Tag) & "'," & _Location & ",'" & Val(PGrid.Rows(I).Cells("Weight").Tag) & "','" & Val(PGrid.Rows(I).Cells(SP_Rate.Name).Tag) & "','" & Math.Round(Val(PGrid.Rows(I).Cells(SP_Rate.Name).Value), 2) & "','" & Math.Round(Val(PGrid.Rows(I).Cells(NetAmount.Name).Value) - Val(PGrid.Rows(I).Cells(SP_Rate.Name).Value), 4) & "'," & PGrid.Rows(I).Cells(Cess.Name).Tag & "," & Math.Round(Val(PGrid.Rows(I).Cells(CessAmount.Name).Value), 2) & ",@P6)"
                ' Text parameters go through Convert.ToString, so Nothing or DBNull cells are sent
                ' as empty strings. @P1 to @P6 are package, price list, weight scale, Remarks1,
                ' Remarks2 and UnderUnit.
                If General_Class.Cmd_Execute(Query, TInvoice.Text, Convert.ToString(PGrid.Rows(I).Cells("Package").Value), Convert.ToString(PGrid.Rows(I).Cells("Pricelist").Value), Convert.ToString(PGrid.Rows(I).Cells("WeightScale").Value), Convert.ToString(PGrid.Rows(I).Cells("Remarks1").Value), Convert.ToString(PGrid.Rows(I).Cells(Remarks2.Name).Value), Convert.ToString(PGrid.Rows(I).Cells(UnderUnit.Name).Value)) = False Then
                    ' When a line fails while editing, the half-written body is removed and the
                    ' earlier rows are restored from edit_body. When a line fails on a new bill,
                    ' its body and header are both removed so no partial bill remains.
                    If Mode = "VIEW" Then
                        _Action = General_Class.Cmd_Execute("Delete from " & TABLE & "_Body where vno=@P0", TInvoice.Text)
                        General_Class.Cmd_Execute("Insert into " & TABLE & "_body (VNo,Product,Package,BatchNo,SalesRate,MRPRate,Purchaserate,Gross,Quantity,Pricelist,UnitQty,Unit,FreeProduct,FreeProductQty,Salesman,DiscountRate,DiscountAmount,Tax,TaxAmount,NetAmount,Variance,Weightscale,Weight,Inclrate,Company,Systemname,Username,Remarks1,deductionrate1,deductionamount1,deductionrate2,deductionamount2,Remarks2,Othercostamount1,Othercostamount2,OthercostRate1,OthercostRate2,Remarks3,Inc_GrossRate, Inc_GrossDiscount,Inc_Rate,Taxable,Location,TotalWS,SP_Rate,NSP_Rate,Profit,Cess,CessAmount) " & " select VNo,Product,Package,BatchNo,SalesRate,MRPRate,Purchaserate,Gross,Quantity,Pricelist,UnitQty,Unit,FreeProduct,FreeProductQty,Salesman,DiscountRate,DiscountAmount,Tax,TaxAmount,NetAmount,Variance,Weightscale,Weight,Inclrate,Company,Systemname,Username,Remarks1,deductionrate1,deductionamount1,deductionrate2,deductionamount2,Remarks2,Othercostamount1,Othercostamount2,OthercostRate1,OthercostRate2,Remarks3,Inc_GrossRate, Inc_GrossDiscount,Inc_Rate,Taxable,Location,TotalWS,SP_Rate,NSP_Rate,Profit,Cess,CessAmount" & " from edit_body where vno=@P0", TInvoice.Text)
                    Else
                        _Action = General_Class.Cmd_Execute("Delete from " & TABLE & "_Body where vno=@P0", TInvoice.Text)
                        _Action = General_Class.Cmd_Execute("Delete from " & TABLE & "_header where vno=@P0", TInvoice.Text)
                    End If
                    ' The reported line number is 1-based.
                    MsgBox(TInvoice.Text & " failed, please check the error") : Lstatus.Text = "Please Check Line No " & I + 1 : Return False : Exit Function
                End If

            Next

            If _Action = True Then
                If Mode = "VIEW" Then
                    ' The edit_body copy is cleared only after every line saved. A failed edit
                    ' leaves it in place.
                    General_Class.Cmd_Execute("Delete from edit_body where vno=@P0", TInvoice.Text)
                End If
                ' These follow-up steps run only after the header and all lines are stored:
                ' shipping details under the invoice number, net charges using the account type,
                ' then the sales order delete.
                StoreShipping(TInvoice.Text)
                Save_Netcharges(Cashaccount)
                Delete_Sales_Order(Purchase_Order)

                If Pointscustomer.Visible = True Then
                    ' Replaces, rather than adds to, the customer's pointscredit with the points
                    ' earned on this bill. In SPOTPOINTDISCOUNT mode that value is 0.
                    General_Class.Cmd_Execute("update master_account set pointscredit=" & Val(_POINTSCUSTOMERS) & " Where Id='" & Val(Pointscustomer.Tag) & "'")
                End If
                Return True
            Else
                MsgBox(TInvoice.Text & " Detailed Information,Can't Store,Check Your System Settings") : Return False : Exit Function
            End If
        Else
            ' Reached when the header insert or update fails, or when the fallback mode has no
            ' retries left.
            MsgBox(TInvoice.Text & " Header Information,Can't Store,Check Your System Settings") : Return False : Exit Function
        End If

    End Function

End Class
