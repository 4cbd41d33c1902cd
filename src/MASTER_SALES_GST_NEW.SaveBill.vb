Imports System.Data.SqlClient
Imports CarlosAg.ExcelXmlWriter
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraBars
Imports System.Drawing.Printing
Partial Public Class MASTER_SALES_GST_NEW
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Validates the bill grid and totals, writes one header row into TABLE &amp; "_Header" (insert
    ''' for a new bill, update in VIEW mode), then writes one body row per grid row. After that it
    ''' stores shipping, net charges, sales-order cleanup and loyalty points. It returns True only
    ''' when the header and every body row were stored; every validation or storage failure returns
    ''' False, usually after setting Lstatus or showing a message.
    ''' </summary>
    Function SaveHeader() As Boolean
        Dim ShortmemoType As Integer
        Dim InvoiceValue As Decimal
        Dim RoundValue As Decimal
        Dim PaiseValue As Decimal
        Dim PointDiscount As Integer
        Dim LvPatient As String
        Dim CashReceiptAccount As String
        Dim DiscountAccount As String
        Dim Lvcount As Integer
        Dim LvSalesMan As String
        Dim TOWARDSVNO As String
        Dim TipTime As String
        Dim VRYSTR As String
        Dim BankReceipt As Decimal
        Dim doc_str As String
        ' A Boolean set to Nothing is False, so any Exit Function that does not assign a result
        ' returns False.
        SaveHeader = Nothing
        ' Check_Update runs before any validation, so whatever it changes on the form is in place
        ' for the checks below.
        Call Check_Update()
        ' Every row loop in this method stops at Count - 2 and leaves the last grid row out. A row
        ' whose Product tag has no product id blocks the whole save and is flagged on the row
        ' itself.
        For k = 0 To PGrid.Rows.Count - 2
            If Val(PGrid.Rows(k).Cells(Product.Name).Tag) = 0 Then
                PGrid.Rows(k).ErrorText = "Invalid Rows"
                SaveHeader = False : Exit Function
            End If
        Next


        ' Any error text left on a row stops the save and is copied to the status label. This
        ' includes error text set by earlier editing.
        For r = 0 To PGrid.Rows.Count - 2
            If Not PGrid.Rows(r).ErrorText = "" Then Lstatus.Text = PGrid.Rows(r).ErrorText : SaveHeader = False : Exit Function
        Next

        ' Allocation errors only block the save when negative location stock is enabled: always
        ' for SALES, and for SALESORDER only when orders are deleted after sales.
        If (NEGATIVELOCATION_STOCK = 1 And TABLE = "SALES") Or (NEGATIVELOCATION_STOCK = 1 And DELETE_SALES_ORDER_AFTER_SALES = 1 And TABLE = "SALESORDER") Then


            For i As Integer = 0 To PGrid.Rows.Count - 2
                If Not PGrid.Rows(i).Cells.Item(Allocation.Name).ErrorText = "" Then SaveHeader = False : Exit Function
            Next
        End If


        ' With zero rows the loops above do not run at all (0 To -2), so this is the check that
        ' rejects an empty bill.
        If PGrid.RowCount = 0 Then SaveHeader = False : Exit Function

        ' Action is filled in later with "insert" or "update", depending on which header write was
        ' attempted.
        VRYSTR = "" : Action = ""

        CashReceiptAccount = ""
        InvoiceValue = 0

        ' The account type is read before the account tag is checked on the next line. Type 1
        ' selects the cash-bill rules below, and the same value is later passed to
        ' Save_Netcharges.
        ShortmemoType = General_Class.SingleInteger("Select AccountType From Master_Account Where ID='" & TAccount.Tag & "'", False)

        If Val(TAccount.Tag) = 0 Then SaveHeader = False : Exit Function

        ' A zero invoice value is only accepted when the bill carries free quantity, for example
        ' an all-free bill.
        If Val(LInvoicevalue.Text) = 0 Then
            If Val(LFreeQty.Text) = 0 Then Lstatus.Text = "Zero Netamount Not Allowed!.." & LInvoicevalue.Text : SaveHeader = False : Exit Function
        End If
        BankReceipt = Val(LCard.Text)
        ' For type-1 accounts, a zero receipt on SALES is blanked. When no receipt entry is
        ' required, or on SALESORDER, the receipt is set to invoice minus card; for example 1000 -
        ' 300 gives 700. A CASH-term bill (other than HOLD) is rejected when cash plus card is
        ' below the invoice value.
        If ShortmemoType = 1 Then
            If Val(TCashreceipt.Text) = 0 And TABLE.ToUpper = "SALES" Then
                TCashreceipt.Text = ""
            End If
            If NO_NEED_SALES_CASHRECEIPT = 1 Or TABLE.ToUpper = "SALESORDER" Then
                TCashreceipt.Text = Val(LInvoicevalue.Text) - Val(LCard.Text)
            End If
            If (Val(TCashreceipt.Text) + Val(LCard.Text) < Val(LInvoicevalue.Text)) And TABLE <> "HOLD" And LTERM.Text = "CASH" Then
                Lstatus.Text = "Cashbill Not Allow Less Than " & LInvoicevalue.Text
                TCashreceipt.SelectAll() : TCashreceipt.Focus() : SaveHeader = False : Exit Function
            End If

            ' A receipt box tagged "old" makes this save stop after focusing the box and clearing
            ' the tag, so the next save attempt passes this check.
            If TCashreceipt.Tag = "old" Then TCashreceipt.Focus() : TCashreceipt.Tag = "" : SaveHeader = False : Exit Function

        Else
            ' For other account types, unless receipt entry is not required or the table is
            ' SALESORDER, the save only continues when the receipt box has the NavajoWhite
            ' background.
            If Val(TCashreceipt.Text) = 0 And TABLE.ToUpper = "SALES" Then
                TCashreceipt.Text = ""
            End If

            If (NO_NEED_SALES_CASHRECEIPT = 1 Or TABLE.ToUpper = "SALESORDER") Then
            Else
                If TCashreceipt.BackColor <> System.Drawing.Color.NavajoWhite Then TCashreceipt.Focus() : SaveHeader = False : Exit Function
            End If


        End If

        ' InvoiceValue holds the entered cash receipt and is written to the CashReceipt column.
        ' The rounded bill total (RoundValue) goes into the InvoiceValue column instead.
        InvoiceValue = Val(TCashreceipt.Text)
        ' The cash account is the lowest-ID non-group account of type 1, and the discount account
        ' is the lowest-ID account of type 16.
        CashReceiptAccount = General_Class.SingleInteger("Select Min(ID) From Master_Account Where AccountType=1 and isgroup=0", False)

        DiscountAccount = General_Class.SingleInteger("Select Min(ID) From Master_Account Where AccountType=16", False)

        ' The unquoted text "Null" is concatenated straight into the SQL, so the column receives
        ' NULL. The points customer, salesman and doctor ids below use the same convention.
        If Val(DiscountAccount) = 0 Then DiscountAccount = "Null"

        ' The points-customer id goes into the PointsCustomer column. The Patient column itself is
        ' always written as NULL.
        LvPatient = Val(Pointscustomer.Tag)

        If Val(LvPatient) = 0 Then LvPatient = "Null"

        LvSalesMan = "NULL"

        Try

            ' Any error while reading the salesman tag is swallowed, and the value stays as the
            ' NULL literal.
            LvSalesMan = Val(LSalesman.Tag)
            If Val(LvSalesMan) = 0 Then LvSalesMan = "Null"
        Catch ex As Exception
        End Try
        Dim StoreStatus As Boolean = False
        ' The date is formatted month-first for the SQL literal. The bill time keeps only hours,
        ' minutes and AM/PM.
        Dim TipDate1 As String = Format(DateValue, "MM/dd/yyyy")
        TipTime = Format(Now(), "hh:mm tt")


        ' Math.Round on a Decimal with no mode rounds halves to even, so 10.50 becomes 10 and
        ' 11.50 becomes 12.
        RoundValue = Math.Round(CDec(LInvoicevalue.Text), 0)

        ' Net charges only enter the paise calculation when the Sales_Net_Charges_Include_GST
        ' option is 0. Otherwise Netcharge stays 0.
        Dim Netcharge As Decimal = Nothing
        If Val(MAINFORM.GENERAL_OPTIONS_1("Sales_Net_Charges_Include_GST")) = 0 Then
            Netcharge = Val(NetchargeLBL.Text)
        End If

        ' The rounding difference is worked out here. For example, with an invoice of 1234.60
        ' rounded to 1235, Discount_II 0, net 1234.60 and no net charges, it is 0.40.
        PaiseValue = RoundValue + CDec(LDiscount_II.Text) - CDec(LNetAmount.Text) - Netcharge

        ' Points earned are the invoice value divided by the POINTS amount option, times the
        ' POINTS points option, converted to Integer. For example, 550 / 100 * 1 = 5.5 becomes 6.
        ' A zero amount option gives an infinite result whose conversion fails, so the error is
        ' swallowed and the points stay 0.
        PointDiscount = 0
        If Pointscustomer.Visible = True Then
            If Val(Pointscustomer.Tag) <> 0 Then

                Dim Deduction As Integer = 0
                Try
                    Dim GEN_AMOUNT As Double = Val(MAINFORM.GENERAL_OPTIONS_2("POINTS"))
                    Dim GEN_POINTS As Double = Val(MAINFORM.GENERAL_OPTIONS_3("POINTS"))
                    PointDiscount = Val(LInvoicevalue.Text) / GEN_AMOUNT * GEN_POINTS
                Catch ex As Exception
                End Try
            End If
        End If

        doc_str = ""
        ' For HOLD bills, the duplicate-number check below only looks at bills of the current
        ' user.
        If TABLE = "HOLD" Then
            doc_str = " AND USERNAME='" & Val(MAINFORM.Username.Tag) & "'"
        End If

        Lvcount = 0
        TOWARDSVNO = ""
        Dim REFVNo As String = ""
        ' A bill-wise sales return (for any account other than id 37) must match an earlier bill
        ' through Sales_Return. Its "$"-separated result gives TOWARDSVNO and REFVNo, and REFVNo
        ' is stored in the RefDate column. An empty result rejects the return.
        If TABLE.ToUpper = "SALESRETURN" Then
            If BILLWISEONLY = 1 And Val(TAccount.Tag) <> 37 Then
                Dim TOWARDSVNOANDDATE As String = Sales_Return(TInvoice.Text, Val(LInvoicevalue.Text))
                If TOWARDSVNOANDDATE = "" Then
                    MsgBox("WITHOUT BILL NOT TO BE RETURN") : SaveHeader = False : Exit Function
                Else


                    TOWARDSVNO = TOWARDSVNOANDDATE.Split("$")(0)
                    REFVNo = TOWARDSVNOANDDATE.Split("$")(1)

                End If

            End If
        End If
        ' The doctor id is written as a quoted value, or as NULL when absent or unreadable.
        Dim DrId As String
        DrId = "Null"
        Try
            If Val(LDoctor.Tag) <> 0 Then
                DrId = "'" & SqlText(LDoctor.Tag) & "'"
            End If
        Catch ex As Exception
        End Try

        ' An empty AccessibleDescription means the number is generated automatically. "Insert"
        ' marks a number the user chose, which must not already exist: on a clash the user is
        ' told, a fresh number is put in the box, and the method returns False without saving.
        If Mode = "NEW" Then
            If TInvoice.AccessibleDescription = "" Then
                TInvoice.Text = General_Class.InvoiceID(Salestype.Text, TABLE & "_Header", Val(MAINFORM.Username.Tag), "", Val(TAccount.Tag), Format(DateValue, "dd/MM/yy"), TInvoice.Tag)
            End If
            If General_Class.SingleInteger("Select Count(*) From " & TABLE & "_Header Where VNO='" & SqlText(TInvoice.Text) & "' " & doc_str, False) <> 0 Then
                If TInvoice.AccessibleDescription = "Insert" Then
                    MsgBox("Cannot Insert V.No " & TInvoice.Text & ",V.No Already Exist!")
                    TInvoice.Text = General_Class.InvoiceID(Salestype.Text, TABLE & "_Header", Val(MAINFORM.Username.Tag), "", Val(TAccount.Tag), Format(DateValue, "dd/MM/yy"), TInvoice.Tag)
                    TInvoice.AccessibleDescription = ""
                    Exit Function

                End If
' This label is the retry point. It is reached from a failed insert and from an unknown Mode, and
' it always draws a fresh invoice number before inserting.
Loopview:

                TInvoice.Text = General_Class.InvoiceID(Salestype.Text, TABLE & "_Header", Val(MAINFORM.Username.Tag), "", Val(TAccount.Tag), Format(DateValue, "dd/MM/yy"), TInvoice.Tag)
            End If
            ' The new header is stored with Status 1 and an empty Remarks1. Billingtime combines
            ' the date with a seconds-precision clock, the sales-order button tag goes to REFVNo,
            ' and the e-way bill text goes to Remarks3.
            StoreStatus = General_Class.Cmd_Execute("INSERT INTO " & TABLE & "_Header(VNo, Account,Contra,Patient,Pricelist,Date,BillTime,Quantity,FreeProductQty,TotalItems,Tax," _
                                                & "Discount,Discount1,PointDiscount,PointsCustomer,NetAmount,Salesman,Systemname,Username,Status,CashAccount,CashReceipt,RoundedPaise,InvoiceValue,TowardsVNo,DiscountID," _
                                                & "Gross,Netcharges,Company,Remarks1,CashRefund,Billingtime,Message,Remarks4,TaxType,TERM,ORDERTAKEN,Message1,Message2,Message3,REFVNo,BankReceipt,RefDate,Remarks3,Doctor,Cessamount,TCS,TCSAmount" _
                                                & ")" _
                                                & "VALUES ('" & SqlText(TInvoice.Text) & "' ," & TAccount.Tag & " ," & Salestype.Tag & " ,NULL ,'" _
                                                & SqlText(TPricelist.Text) & "','" & TipDate1 & "' ,'" & TipTime & "' ,'" _
                                                & Val(LQty.Text) & "','" & Val(LFreeQty.Text) & "','" & Val(PGrid.RowCount) & "','" _
                                                & Val(LTax.Text) & "','" _
                                                & Val(LDiscount.Text) & "','" _
                                                & Val(LDiscount_II.Text) & "'," _
                                                & Val(PointDiscount) & "," & LvPatient & ",'" _
                                                & Val(LNetAmount.Text) & "', " & LvSalesMan & ", '" & SqlText(MAINFORM.Systemname.Caption) & "','" _
                                                & Val(MAINFORM.Username.Tag) & "',1," & CashReceiptAccount & ",'" & InvoiceValue & "','" _
                                                & PaiseValue & "','" & RoundValue & "','" & SqlText(TOWARDSVNO) & "'," & DiscountAccount & ",'" & Val(LGross.Text) & "','" & Val(NetchargeLBL.Text) & "' ,'" & Val(MAINFORM.CompanyName.Tag) & "','" _
                                                & "','" & Val(LRefund.Text) & "','" _
                                                & TipDate1 & Format(Now, " hh:mm:ss ttt") & "',N'" & SqlText(TMessage.Text) & "' ,N'" & Val(LAdditional.Text) & "' ,N'" & SqlText(LTaxType.Text) & "' ,N'" & SqlText(LTERM.Text) & "' ,N'" & SqlText(LOrderTaken.Text) & "','" & SqlText(Message1) & "','" & SqlText(Message2) & "','" & SqlText(Message3) & "','" & SqlText(BTN_Sales_Order.Tag) & "','" & Val(BankReceipt) & "','" & SqlText(REFVNo) & "','" & SqlText(EWayBilltxt.Text) & "'," & DrId & ",'" & TOT_Cessamount & "','" & Val(LTCS.Text) & "','" & Val(LTCSAmount.Text) & "')")
            ' Clearing the flag after a successful insert means the next new bill is numbered
            ' automatically again.
            If StoreStatus Then TInvoice.AccessibleDescription = ""
            If StoreStatus = False Then
                ' Lvcount allows two retries with freshly generated numbers, so at most three
                ' insert attempts are made before the user is told.
                If Lvcount <= 1 Then Lvcount = Lvcount + 1 : GoTo Loopview
                MsgBox(TInvoice.Text & " Is In Problem,Check/Tri-Again...") : SaveHeader = False : Exit Function
            Else
                Action = "insert"
            End If

        ElseIf Mode = "VIEW" Then
            ' An existing bill is rewritten in place by VNo with Status 0. Systemname here takes
            ' the server name up to the first backslash, not the workstation caption used on
            ' insert.
            StoreStatus = General_Class.Cmd_Execute("UPDATE " & TABLE & "_Header SET Cessamount='" & TOT_Cessamount & _
                                                "',Doctor=" & DrId & ",Remarks4=N'" & Val(LAdditional.Text) & "',Contra='" & Val(Salestype.Tag) & "',Account=" & TAccount.Tag & ",Patient=NULL,Pricelist='" & SqlText(TPricelist.Text) & _
                                                "',Date='" & TipDate1 & "',BillTime='" & TipTime & "',Quantity='" & Val(LQty.Text) & "',FreeProductQty='" & Val(LFreeQty.Text) & "',TotalItems='" & Val(PGrid.RowCount) & "',Tax='" & Val(LTax.Text) & _
                                                "',Salesman=" & LvSalesMan & ",Discount='" & Val(LDiscount.Text) & "',Discount1='" & Val(LDiscount_II.Text) & "',PointDiscount='" & Val(PointDiscount) & "',PointsCustomer=" & LvPatient & ",NetAmount='" _
                                                & Val(LNetAmount.Text) & "',InvoiceValue='" & RoundValue & "',RoundedPaise='" & PaiseValue & "',Systemname='" & SqlText(MAINFORM.SERVERNAME.Caption.Split("\")(0)) & "',Status=0,RefDate='" & SqlText(REFVNo) & "',TowardsVNo='" & SqlText(TOWARDSVNO) & "',DiscountID=" & DiscountAccount & ",Gross='" & Val(LGross.Text) & "',Netcharges='" & Val(NetchargeLBL.Text) & "',CashAccount=" & CashReceiptAccount & ",Remarks1='',CashReceipt='" & InvoiceValue & "',CashRefund='" & Val(LRefund.Text) & "',Message=N'" & SqlText(TMessage.Text) & "', TaxType=N'" & SqlText(LTaxType.Text) & "', TERM=N'" & SqlText(LTERM.Text) & "', ORDERTAKEN=N'" & SqlText(LOrderTaken.Text) & "',Message1='" & SqlText(Message1) & "',Message2='" & SqlText(Message2) & "',Message3='" & SqlText(Message3) & "',BankReceipt='" & Val(BankReceipt) & "',Remarks3='" & SqlText(EWayBilltxt.Text) & "',TCS='" & Val(LTCS.Text) & "',TCSAmount='" & Val(LTCSAmount.Text) & "'   Where VNo='" & SqlText(TInvoice.Text) & "'")
            ' Before the body is rewritten, its current rows are copied to edit_body and then
            ' deleted. This lets the rows inserted below replace them, and gives a copy to restore
            ' if any insert fails.
            If StoreStatus Then
                General_Class.Cmd_Execute("Insert into edit_body (VNo,Product,Package,BatchNo,SalesRate,MRPRate,Purchaserate,Gross,Quantity,Pricelist,UnitQty,Unit,FreeProduct,FreeProductQty,Salesman,DiscountRate,DiscountAmount,Tax,TaxAmount,NetAmount,Variance,Weightscale,Weight,Inclrate,Company,Systemname,Username,Remarks1,deductionrate1,deductionamount1,deductionrate2,deductionamount2,Remarks2,Othercostamount1,Othercostamount2,OthercostRate1,OthercostRate2,Remarks3,Inc_GrossRate, Inc_GrossDiscount,Inc_Rate,Taxable,Location,TotalWS,SP_Rate,NSP_Rate,Profit,Cess,CessAmount) " _
                                        & " select VNo,Product,Package,BatchNo,SalesRate,MRPRate,Purchaserate,Gross,Quantity,Pricelist,UnitQty,Unit,FreeProduct,FreeProductQty,Salesman,DiscountRate,DiscountAmount,Tax,TaxAmount,NetAmount,Variance,Weightscale,Weight,Inclrate,Company,Systemname,Username,Remarks1,deductionrate1,deductionamount1,deductionrate2,deductionamount2,Remarks2,Othercostamount1,Othercostamount2,OthercostRate1,OthercostRate2,Remarks3,Inc_GrossRate, Inc_GrossDiscount,Inc_Rate,Taxable,Location,TotalWS,SP_Rate,NSP_Rate,Profit,Cess,CessAmount" _
                                        & " from " & TABLE & "_body where vno='" & SqlText(TInvoice.Text) & "'")
                General_Class.Cmd_Execute("Delete from " & TABLE & "_body where vno='" & SqlText(TInvoice.Text) & "'")
            End If
            ' Action becomes "update" even when the update failed; that case ends in the header
            ' failure message below.
            Action = "update"
        Else
            ' Any Mode other than NEW or VIEW is switched to NEW and sent to the retry label, so
            ' the bill is inserted under a freshly generated number.
            Mode = "NEW"

            If Lvcount <= 1 Then
                Lvcount = Lvcount + 1 : GoTo Loopview
            End If

        End If

        If StoreStatus = True Then
            For r = 0 To PGrid.RowCount - 2
                ' AssignInfo runs for each row just before that row's values are read into the
                ' insert.
                AssignInfo(r)
                If IsDBNull(PGrid.Rows(r).Cells("Weight").Value) Then PGrid.Rows(r).Cells("Weight").Value = ""
                If IsDBNull(PGrid.Rows(r).Cells("WeightScale").Value) Then PGrid.Rows(r).Cells("WeightScale").Value = ""
                If IsDBNull(PGrid.Rows(r).Cells("inclrate").Value) Then PGrid.Rows(r).Cells("inclrate").Value = 0
                ' An allocation tag of 0 stores a NULL Location; otherwise the tag is quoted as
                ' the location id.
                Dim ALID As String = ""
                If Val(PGrid.Rows(r).Cells(Allocation.Name).Tag) = 0 Or IsDBNull(PGrid.Rows(r).Cells(Allocation.Name).Tag) Then
                    ALID = "NULL"
                Else
                    ALID = "'" & SqlText(PGrid.Rows(r).Cells(Allocation.Name).Tag) & "'"
                End If

                ' A zero Cess tag is replaced by the text NULL, because the tag is concatenated
                ' unquoted into the SQL.
                If Val(PGrid.Rows(r).Cells(Cess.Name).Tag) = 0 Then
                    PGrid.Rows(r).Cells(Cess.Name).Tag = "NULL"
                End If

                ' BatchNO, FreeProduct, Salesman and Tax tags are also concatenated unquoted, so
                ' each must already hold a SQL literal. The Gross tag is written to Taxable, the
                ' Weight tag to TotalWS, and WeightPlusQty to Remarks3. NSP_Rate is SP_Rate
                ' rounded to 2 places, and Profit is NetAmount minus SP_Rate to 4 places; for
                ' example, 118.5 and 100.256 give 100.26 and 18.244.
                VRYSTR = "INSERT INTO " & TABLE & "_Body (VNo,Product,Package,BatchNo,SalesRate,MRPRate,Purchaserate,Gross,Quantity,Pricelist,UnitQty,Unit,FreeProduct,FreeProductQty,Salesman,DiscountRate,DiscountAmount,Tax,TaxAmount,NetAmount,Variance,Weightscale,Weight,Inclrate,Company,Systemname,Username,Remarks1,deductionrate1,deductionamount1,deductionrate2,deductionamount2,Remarks2,Othercostamount1,Othercostamount2,OthercostRate1,OthercostRate2,Remarks3,Inc_GrossRate, Inc_GrossDiscount,Inc_Rate,Taxable,Location,TotalWS,SP_Rate,NSP_Rate,Profit,Cess,CessAmount) VALUES ('" & SqlText(TInvoice.Text) & "','" _
                        & SqlText(PGrid.Rows(r).Cells("Product").Tag) & "','" _
                        & SqlText(PGrid.Rows(r).Cells("Package").Value) & "'," _
                        & PGrid.Rows(r).Cells("BatchNO").Tag & ",'" _
                        & Val(PGrid.Rows(r).Cells("Salesrate").Value) & "','" _
                        & Val(PGrid.Rows(r).Cells("MRPRate").Value) & "' ,'" _
                        & Val(PGrid.Rows(r).Cells("Purchaserate").Value) & "','" _
                        & Val(PGrid.Rows(r).Cells("Gross").Value) & "','" _
                        & Val(PGrid.Rows(r).Cells("Quantity").Value) & "','" _
                        & SqlText(PGrid.Rows(r).Cells("Pricelist").Value) & "','" _
                        & Val(PGrid.Rows(r).Cells("UnitQty").Value) & "','" _
                        & Val(PGrid.Rows(r).Cells("Unit").Tag) & "'," _
                        & PGrid.Rows(r).Cells("FreeProduct").Tag & ",'" _
                        & Val(PGrid.Rows(r).Cells("FreeProductQty").Value) & "'," _
                        & PGrid.Rows(r).Cells("Salesman").Tag & ",'" _
                        & Val(PGrid.Rows(r).Cells("DiscountRate").Value) & "','" _
                        & Val(PGrid.Rows(r).Cells("DiscountAmount").Value) & "'," _
                        & PGrid.Rows(r).Cells("Tax").Tag & ",'" _
                        & Val(PGrid.Rows(r).Cells("TaxAmount").Value) & "','" _
                        & Val(PGrid.Rows(r).Cells("NetAmount").Value) & "','" _
                        & Val(PGrid.Rows(r).Cells("Variance").Value) & "','" _
                        & SqlText(PGrid.Rows(r).Cells("WeightScale").Value) & "','" _
                        & Val(PGrid.Rows(r).Cells("Weight").Value) & "','" _
                        & Val(PGrid.Rows(r).Cells("inclrate").Value) & "','" _
                        & Val(MAINFORM.CompanyName.Tag) & "','" _
                        & SqlText(MAINFORM.Systemname.Caption) & "','" _
                        & Val(MAINFORM.Username.Tag) & "','" _
                        & SqlText(PGrid.Rows(r).Cells("Remarks1").Value) & "','" _
                        & Val(PGrid.Rows(r).Cells("deductionrate1").Value) & "','" _
                        & Val(PGrid.Rows(r).Cells("deductionamount1").Value) & "','" _
                        & Val(PGrid.Rows(r).Cells("deductionrate2").Value) & "','" _
                        & Val(PGrid.Rows(r).Cells("deductionamount2").Value) & "','" _
                        & SqlText(PGrid.Rows(r).Cells(Remarks2.Name).Value) & "','" _
                        & Val(PGrid.Rows(r).Cells(Othercostamount1.Name).Value) & "','" _
                        & Val(PGrid.Rows(r).Cells(othercostamount2.Name).Value) & "','" _
                        & Val(PGrid.Rows(r).Cells(Othercostrate1.Name).Value) & "','" _
                        & Val(PGrid.Rows(r).Cells(othercostrate2.Name).Value) & "','" _
                        & Val(PGrid.Rows(r).Cells(WeightPlusQty.Name).Value) & "','" _
                        & Val(PGrid.Rows(r).Cells(Inc_GrossVat.Name).Value) & "', '" _
                        & Val(PGrid.Rows(r).Cells(Inc_GrossDiscount.Name).Value) & "','" _
                        & Val(PGrid.Rows(r).Cells(Inc_Rate.Name).Value) & "','" _
                        & Val(PGrid.Rows(r).Cells(Gross.Name).Tag) & "'," _
                        & ALID & ",'" _
                        & Val(PGrid.Rows(r).Cells("Weight").Tag) & "','" _
                        & Val(PGrid.Rows(r).Cells(SP_Rate.Name).Tag) & "','" _
                        & Math.Round(Val(PGrid.Rows(r).Cells(SP_Rate.Name).Value), 2) & "','" _
                        & Math.Round(Val(PGrid.Rows(r).Cells(NetAmount.Name).Value) - Val(PGrid.Rows(r).Cells(SP_Rate.Name).Value), 4) & "'," & PGrid.Rows(r).Cells(Cess.Name).Tag & "," & Math.Round(Val(PGrid.Rows(r).Cells(CessAmount.Name).Value), 2) & ")"


                ' When one body row fails in VIEW, the body is rebuilt from the edit_body copy and
                ' the copy is deleted, while the header keeps its updated values. When it fails
                ' for a new bill, both the body rows and the header row for this VNo are removed.
                If Not General_Class.Cmd_Execute(VRYSTR) Then
                    If Mode = "VIEW" Then
                        StoreStatus = General_Class.Cmd_Execute("Delete from " & TABLE & "_Body where vno='" & SqlText(TInvoice.Text) & "'")
                        General_Class.Cmd_Execute("Insert into " & TABLE & "_body (VNo,Product,Package,BatchNo,SalesRate,MRPRate,Purchaserate,Gross,Quantity,Pricelist,UnitQty,Unit,FreeProduct,FreeProductQty,Salesman,DiscountRate,DiscountAmount,Tax,TaxAmount,NetAmount,Variance,Weightscale,Weight,Inclrate,Company,Systemname,Username,Remarks1,deductionrate1,deductionamount1,deductionrate2,deductionamount2,Remarks2,Othercostamount1,Othercostamount2,OthercostRate1,OthercostRate2,Remarks3,Inc_GrossRate, Inc_GrossDiscount,Inc_Rate,Taxable,Location,TotalWS,SP_Rate,NSP_Rate,Profit,Cess,CessAmount) " _
                                    & " select VNo,Product,Package,BatchNo,SalesRate,MRPRate,Purchaserate,Gross,Quantity,Pricelist,UnitQty,Unit,FreeProduct,FreeProductQty,Salesman,DiscountRate,DiscountAmount,Tax,TaxAmount,NetAmount,Variance,Weightscale,Weight,Inclrate,Company,Systemname,Username,Remarks1,deductionrate1,deductionamount1,deductionrate2,deductionamount2,Remarks2,Othercostamount1,Othercostamount2,OthercostRate1,OthercostRate2,Remarks3,Inc_GrossRate, Inc_GrossDiscount,Inc_Rate,Taxable,Location,TotalWS,SP_Rate,NSP_Rate,Profit,Cess,CessAmount" _
                                    & " from edit_body where vno='" & SqlText(TInvoice.Text) & "'")
                        General_Class.Cmd_Execute("Delete from edit_body where vno=@P0", TInvoice.Text)
                    Else
                        StoreStatus = General_Class.Cmd_Execute("Delete from " & TABLE & "_Body where vno='" & SqlText(TInvoice.Text) & "'")
                        StoreStatus = General_Class.Cmd_Execute("Delete from " & TABLE & "_header where vno='" & SqlText(TInvoice.Text) & "'")

                    End If

                    MsgBox(TInvoice.Text & " failed, please check the error")
                    ' The reported line is the 1-based grid position of the failing row.
                    Lstatus.Text = "Please Check Line No " & r + 1
                    SaveHeader = False : Exit Function
                End If
            Next

            If StoreStatus = True Then
                ' Once every row is stored, the edit_body backup of an edited bill is no longer
                ' needed.
                If Mode = "VIEW" Then Call General_Class.Cmd_Execute("Delete from edit_body where vno='" & SqlText(TInvoice.Text) & "'")

                ' Shipping, net charges and sales-order cleanup only run after the header and
                ' every body row have been stored.
                StoreShipping(TInvoice.Text)
                Call Save_Netcharges(ShortmemoType)
                Call Delete_Sales_Order(Purchase_Order)

                ' The points credit is recalculated rather than incremented. It sums InvoiceValue
                ' over all Sales_Header bills of this points customer and applies the same ratio;
                ' for example, 2500 / 100 * 2 gives 50. The result overwrites pointscredit, and
                ' any failure is swallowed.
                If Pointscustomer.Visible = True Then
                    Try
                        If Val(Pointscustomer.Tag) <> 0 Then

                            Dim Deduction As Integer = 0
                            Try
                                Dim GEN_AMOUNT As Double = Val(MAINFORM.GENERAL_OPTIONS_2("POINTS"))
                                Dim GEN_POINTS As Double = Val(MAINFORM.GENERAL_OPTIONS_3("POINTS"))
                                Deduction = Convert.ToDouble(General_Class.SingleDecimal("Select SUM(Invoicevalue) from Sales_Header  where PointsCustomer ='" & SqlText(Pointscustomer.Tag) & "'")) / GEN_AMOUNT * GEN_POINTS
                                General_Class.Cmd_Execute("update master_account set pointscredit=" & Val(Deduction) & " Where Id='" & Val(Pointscustomer.Tag) & "'")

                            Catch ex As Exception
                            End Try

                        End If
                    Catch ex As Exception
                    End Try
                End If
                ' True is reached only after the header and all body rows were stored.
                SaveHeader = True
            Else
                MsgBox(TInvoice.Text & " Detailed Information,Can't Store,Check Your System Settings")
                SaveHeader = False : Exit Function
            End If
        Else
            ' A failed header insert or update ends here without touching any body rows.
            MsgBox(TInvoice.Text & " Header Information,Can't Store,Check Your System Settings")
            SaveHeader = False : Exit Function
        End If

    End Function

End Class
