' Loads, fills and recalculates the bill grid PGrid of the sales entry screen, then totals it into
' the summary labels and the cash, card and credit split. VIEWRowAdd loads a saved bill's header
' and body rows. Grid_Row_BatchAdd_Only, BARCODESEARCH, BATCHSEARCH and PRODUCTSEARCH add batch or
' product lines. RowSummations prices one line (discount, tax and cess, rate inclusive or
' exclusive of tax), and Summations adds up every line and ends by rerunning
' TCashreceipt_TextChanged. Each row keeps its lookup IDs and working rates in cell Tag and
' ToolTipText values (row Tag 1 marks a batch product, TAXAmount.Tag the tax rate, CessAmount.Tag
' the cess rate, UnitQty.Tag the units per price-list entry), and later steps read them back. A
' finished cell edit runs PGrid_CellEndEdit, which takes the lookup from CGrid's first row and
' then calls Grid_Row_Batch_Less, RowSummations, Summations and Check_Error_Grid in that order.
Partial Public Class MASTER_AGENCY_SALES
    ''' <summary>
    ''' When 1, RowSummations switches a row between its two stored rates by quantity: at or above
    ''' the row's Quantity.Tag threshold it takes the rate kept in the SalesRate ToolTipText, and
    ''' below it the rate kept in the SalesRate Tag.
    ''' </summary>
    Dim ALLOW_WHOLE_SALE_QTY As Integer = 0
    ''' <summary>
    ''' Number of decimals Summations rounds LInvoicevalue to, with midpoints away from zero; with
    ''' 0, an invoice amount of 979.50 is shown as 980.
    ''' </summary>
    Dim Roundoff As Integer = 0
    ''' <summary>
    ''' When "MRP", RowSummations puts a discounted row's MRPRate into its SalesRate before taking
    ''' the discount percentage off quantity times MRP; rows with a zero discount rate keep their
    ''' own rate.
    ''' </summary>
    Dim SALES_DISCOUNT_FROM As String = ""
    ''' <summary>
    ''' Sum of all rows' Gross cells. Each Summations run resets and refills it, and LGross shows
    ''' it.
    ''' </summary>
    Dim Grossamount As Decimal = 0
    ''' <summary>
    ''' Number of the bill SaveHeader last accepted, taken from TInvoice before the screen is
    ''' cleared for the next bill.
    ''' </summary>
    Dim G_VNo As String = ""
    ''' <summary>
    ''' Compared with 1 when a "*" open-item batch is added: 1 asks the line's name through
    ''' frmTamilproduct, and any other value through a plain InputBox.
    ''' </summary>
    Dim Manual_Tamil_Dummy_Product As String = ""
    ''' <summary>
    ''' When 1, Grid_Row_BatchAdd_Only writes W_S_Value into the Weight cell of a newly added
    ''' weighed row.
    ''' </summary>
    Dim VEGITABLEREAD As Integer = 0
    ''' <summary>
    ''' Weight that Grid_Row_BatchAdd_Only puts into a weighed row when VEGITABLEREAD is 1.
    ''' </summary>
    Dim W_S_Value As Decimal = 0.00

    ''' <summary>
    ''' Loads the saved bill VNo from the TableName header and body tables into PGrid and the header
    ''' controls. Unless StopCreditNote is set, the bill is then shown read-only with saving and
    ''' printing disabled. The same routine takes a sales order or delivery note into the screen:
    ''' each line's quantity then comes from Orderreport and, in NEW mode, TInvoice gets a fresh
    ''' number. An error inside the row loop ends loading at that row, but shipping, totals and the
    ''' account panel below are still refreshed.
    ''' </summary>
    Public Sub VIEWRowAdd(TableName As String, VNo As String, Optional OrderNo As String = "")

        ' Cash received as stored in Sales_Header for the number in TInvoice; it is written into
        ' TCashreceipt at the very end, after the read-only state is set.
        Dim Amoun As Decimal = 0.0
        ' Reset first so a bill with no rows, or one whose header ID cannot be read, leaves VNoId
        ' at 0.
        VNoId = 0
        Try

            ' The grid is emptied first, so grid row i lines up with data row i in the loop below.
            PGrid.Rows.Clear()
            Dim WhereOrderNo As String = ""
            ' With an order number given, only body rows whose ID is listed in Orderreport under
            ' the same VNo are loaded; OrderNo itself only switches this filter on.
            If OrderNo <> "" Then WhereOrderNo = " And SB.ID In (Select ID From Orderreport Where VNo='" & Replace(VNo, "'", "''") & "')"
            If TableName = "HOLD" Then
            End If
            ' One row per body line, ordered by body ID. The header columns are repeated on every
            ' row, so they are read from the first row only. The IsNull defaults keep most columns
            ' free of DBNull, which lets the Val and Decimal.Round calls below run without a
            ' check. TableName picks the pair of tables "<TableName>_Header" and
            ' "<TableName>_Body".
            DT = Get_Datatable("Select  SH.ID as SHID,IsNull(Doctor,0) as Doctor,IsNull(SH.Cessamount,0) as Hcessamount,IsNull((Select FullName from Master_Account Where ID=sh.doctor),'') as DoctorName,IsNull(SH.Bankreceipt,0) as Bankreceipt,IsNull(SH.TERM,'') as TERM,IsNull(SB.SP_Rate,0) as SP_Rate,IsNull(SB.NSP_Rate,0) as NSP_Rate,IsNull(SB.Remarks1,'') as Remarks1,IsNull(TotalWs,'0') as TotalWS,isnull(ORDERTAKEN,'') as ORDERTAKEN,IsNull(sb.Taxable,0) as Taxable,isNull(SB.Location,0) as Location,IsNull(TaxType,'') as TaxType,IsNull(Inc_GrossRate,0) as Inc_GrossRate, IsNull(Inc_GrossDiscount,0) as Inc_GrossDiscount ,IsNull(Inc_Rate,0) as Inc_Rate,IsNull(SB.Remarks2,'') as Remarks2,IsNull(SB.Remarks3,'') as Remarks3,IsNull(SH.Remarks5,'') as Remarks5,IsNull(SH.Remarks3,'') as EWayBill,IsNull(Message,'') as Message,IsNull(Message1,'') as Message1,IsNull(Message2,'') as Message2,IsNull(Message3,'') as Message3,IsNull(SH.BankAccount,0) as Creditcard,SB.ID,IsNull(SH.PointsCustomer,0) as PointsCustomer, SB.Product,IsNull(deductionrate1,0) As Deductionrate1,IsNull(deductionamount1,0) As deductionamount1 ,IsNull(deductionrate2,0) As Deductionrate2,IsNull(deductionamount2,0) As deductionamount2 ,IsNull(sb.inclrate,0) as inclrate,Sb.Weightscale,sb.weight,SH.TowardsVNo,SH.Pricelist,SB.Pricelist as BPriceList,IsNull(SB.Gross,0) As Gross,(Select Package from Master_Product Where ID=Sb.Product) as Package,SB.BatchNo as BatchID,(Select BatchNo From Master_BatchList Where ID=SB.BatchNo) as BatchNo,IsNull(SB.DiscountRate,0) As DiscountRate,IsNull(SB.DiscountAmount,0)  As DiscountAmount,IsNull(SB.PurchaseRate,0)  As PurchaseRate,IsNull(SB.MRPRate,0)  As  MRPRate,IsNull(SB.SalesRate,0)  As SalesRate,IsNull(SB.Quantity,0)  As Quantity,SB.Unit,IsNull(SB.UnitQty,0)  As  UnitQty,(Select BarCode From Master_Product Where ID=SB.Product) As BarCode,(Select Name From Master_Product Where ID=SB.FreeProduct) As FreeProductName,IsNull((Select Name From Master_Size Where ID=(Select Min(Size) From Master_BatchList  Where SB.BatchNo =ID)),'') AS BSize,IsNull((Select Name From Master_Pattern Where ID=(Select Min(Pattern) From Master_BatchList  Where SB.BatchNo =ID)),'') AS BPattern,IsNull((Select Name From Master_Style Where ID=(Select Min(Style) From Master_BatchList  Where SB.BatchNo =ID)),'') AS BStyle,IsNull((Select Name From Master_Color Where ID=(Select Min(Color) From Master_BatchList  Where SB.BatchNo =ID)),'') AS BColor,(Select Name From Master_Account Where ID=SB.Salesman) As SalesmanName,(Select Name From Master_Account Where ID=SH.Salesman) As HSalesmanName,SH.Salesman as HSaleman,SB.FreeProduct,SB.Salesman,IsNull(SB.FreeProductQty,0)  As FreeProductQty ,SB.TAX,IsNull(SB.TAXAmount,0)  As TAXAmount,IsNull(SB.NetAmount,0) As NetAmount,SH.Account,SH.Salesman,SH.Doctor,isnull(SH.Salesrep,0) as Salesrep,isnull((Select Name from Master_Account Where ID=Sh.Salesrep),'') as Salesrepname  ,SH.Date,isnull(sb.othercostrate1,0) as othercostrate1,isnull(sb.othercostrate2,0) as othercostrate2,isnull(sb.othercostamount1,0) as othercostamount1,isnull(sb.othercostamount2,0) as othercostamount2,IsNull(sh.UserName,0) as UserName,SH.Discount1,SH.Netamount as TNetamount,IsNull(SH.CashRefund,0)+IsNull(Sh.Invoicevalue,0) as CashReceived,IsNull(SB.Cess,0) as Cess,IsNull((Select TaxRate from Master_Account Where ID=SB.Cess),0) as CessRate,IsNull((Select Name from Master_Account Where ID=SB.Cess),'') as CessName,IsNull(SB.CessAmount,0) as BCessAmount,IsNull(TCS,0) as Tcs,IsNull(TcsAmount,0) as TcsAmount,IsNull(SH.Remarks1,'') as GPay,IsNull(SH.Remarks4,'') as TransNo,iSnULL(Sh.Location,0) as LocationID,isnull((Select Name From Master_location Where ID=sh.Location),'') as LocationIDName,IsNull(UnderUnit,'') as UnderUnit   From " & TableName & "_Header SH Right Join " & TableName & "_Body SB On SH.VNo =SB.VNo Where SH.VNo='" & Replace(VNo, "'", "''") & "' " & WhereOrderNo & " Order By sb.ID")


            ' An unknown number sets ViewData and leaves at once. The grid stays empty, and the
            ' totals, shipping and read-only state at the end are not touched.
            If DT.Rows.Count = 0 Then
                ViewData = True
                Exit Sub
            End If
            For i As Integer = 0 To DT.Rows.Count - 1

                ' Rows.Add places the new line above the grid's new-row line, so its index is i.
                PGrid.Rows.Add()

                ' Header fields are copied only while handling the first data row, since every row
                ' carries the same header values.
                If i = 0 Then
                    Dim type As Integer = SingleInteger("Select accounttype From Master_Account Where ID='" & DT.Rows(i)("Account") & "'", False)
                    Amoun = Val(SingleDecimal("Select CashReceipt From Sales_Header Where VNo='" & Replace(TInvoice.Text, "'", "''") & "'"))
                    ' A stored location of 0 leaves the location chosen on the screen as it is.
                    If Val(DT.Rows(i)("LocationID")) <> 0 Then
                        Try

                            LLocation.Tag = Val(DT.Rows(i)("LocationID"))
                            LLocation.Text = DT.Rows(i)("LocationIDName")

                        Catch ex As Exception

                        End Try
                    End If
                    ' Date, header ID and e-way bill number are taken only when StopCreditNote is
                    ' False. The same flag at the end decides whether the bill is locked for
                    ' viewing.
                    If StopCreditNote = False Then
                        DateValue = DT.Rows(i)("Date")
                        TDate.Text = Format(DateValue, "dddd, dd,MMMM,yyyy")
                        Try
                            VNoId = Val(DT.Rows(i)("SHID"))
                        Catch ex As Exception

                        End Try
                        Try
                            ' The EWayBill column is the header's Remarks3, which holds the e-way
                            ' bill number on this screen.
                            EWayBilltxt.Text = DT.Rows(i)("Ewaybill")
                        Catch ex As Exception

                        End Try
                    End If
                    ' Card account ID, transaction number and payment mode. LCard_Click later uses
                    ' them to open the card dialog pre-filled for this bill.
                    CreditCard = Val(DT.Rows(i)("Creditcard"))
                    Transno = Val(DT.Rows(i)("Transno"))
                    GPay = DT.Rows(i)("Gpay")
                    TAccount.Tag = DT.Rows(i)("Account")
                    ' Net charges are read from the header of the form's own TABLE, found by the
                    ' number in TInvoice, and not from TableName.
                    NetchargeLBL.Text = SingleDouble("Select IsNull(Netcharges,0) From  " & TABLE & "_Header Where VNO='" & Replace(TInvoice.Text, "'", "''") & "'")
                    TAccount.Text = SingleString("Select Name From Master_Account Where ID='" & DT.Rows(i)("Account") & "'")
                    ' The account type kept here is what TCashreceipt_TextChanged tests against 1
                    ' when deciding between CASH and CREDIT.
                    TAccount.AccessibleDescription = SingleInteger("Select AccountType From Master_Account Where ID='" & DT.Rows(i)("Account") & "'", False)
                    Try
                        LDoctor.Tag = Val(DT.Rows(i)("Doctor"))
                        LDoctor.Text = DT.Rows(i)("DoctorName")
                    Catch ex As Exception
                    End Try
                    Try
                        LSalesrep.Tag = Val(DT.Rows(i)("Salesrep"))
                        LSalesrep.Text = DT.Rows(i)("SalesrepName")
                    Catch ex As Exception
                    End Try
                    Try
                        LTCS.Text = Val(DT.Rows(i)("TCS"))
                        LTCSAmount.Text = Val(DT.Rows(i)("TCSAmount"))

                    Catch ex As Exception

                    End Try
                    Try
                        LOrderTaken.Text = DT.Rows(i)("ORDERTAKEN")
                        CessAmount = DT.Rows(i)("HCessamount")
                    Catch ex As Exception
                    End Try
                    Try
                        LSalesman.Tag = DT.Rows(i)("HSaleman")
                        LSalesman.Text = DT.Rows(i)("HSalesmanName")
                    Catch ex As Exception
                    End Try
                    Try
                        LTERM.Text = DT.Rows(i)("TERM")
                        ' The card amount comes from BankReceipt of the first row. LCard holds it,
                        ' and Summations and the cash split subtract it.
                        LCard.Text = Val(DT.Rows(0)("bankreceipt"))
                    Catch ex As Exception
                    End Try
                    Try
                        LAdditional.Text = Val(DT.Rows(i)("Remarks5"))
                    Catch ex As Exception
                    End Try

                    Try
                        LTaxType.Text = DT.Rows(i)("TaxType")
                    Catch ex As Exception
                    End Try
                    Try
                        ' A blank tax type falls back to "STATE TAX"; BTNSave_Click may change it
                        ' to "INTER STATE TAX" before saving.
                        If LTaxType.Text = "" Then LTaxType.Text = "STATE TAX"
                    Catch ex As Exception
                    End Try
                    Try
                        ' The header's TotalWs is kept on the first row's Weight cell Tag.
                        PGrid.Rows(i).Cells("Weight").Tag = DT.Rows(i)("TotalWs")
                    Catch ex As Exception
                    End Try
                    Try
                        ' The bill discount's percentage is rebuilt from the stored amount against
                        ' the stored net: net 1000 with Discount1 50 gives a Tag of 5. Summations
                        ' later turns the Tag back into an amount when the label works in "%"
                        ' mode.
                        Dim Amount As Decimal = Val(DT.Rows(i)("TNetamount"))
                        Dim Dis As Decimal = Val(DT.Rows(i)("Discount1"))
                        Dim netper As Decimal = 0
                        If Amount <> 0 Then netper = (100 * Dis) / Val(Amount)
                        LDiscount_II.Tag = netper
                        LDiscount_II.Text = Dis
                        TMessage.Text = DT.Rows(i)("Message")
                    Catch ex As Exception
                    End Try
                    Try
                        Pointscustomer.Text = SingleString("Select Name From Master_Account Where ID='" & DT.Rows(i)("Pointscustomer") & "'")
                        Pointscustomer.Tag = DT.Rows(i)("Pointscustomer")
                        TPricelist.Text = DT.Rows(i)("Pricelist")
                    Catch ex As Exception
                    End Try
                End If
                Try
                    PGrid.Rows(i).Cells(WeightPlusQty.Name).Value = DT.Rows(i)("Remarks3")
                Catch ex As Exception
                End Try
                Try
                    ' The Cess cell holds the cess account (ID in Tag, name in Value). The
                    ' CessAmount cell holds the cess rate in Tag and the amount in Value;
                    ' RowSummations reads the rate from that Tag.
                    PGrid.Rows(i).Cells(Cess.Name).Tag = Val(DT.Rows(i)("Cess"))
                    PGrid.Rows(i).Cells(Cess.Name).Value = DT.Rows(i)("Cessname")
                    PGrid.Rows(i).Cells(CessAmount.Name).Tag = Val(DT.Rows(i)("CessRate"))
                    PGrid.Rows(i).Cells(CessAmount.Name).Value = Val(DT.Rows(i)("BCessAmount"))
                Catch ex As Exception
                End Try
                Try


                    ' SP_Rate keeps the per-unit rate in Tag, and RowSummations later sets the
                    ' cell to Tag times Quantity.
                    PGrid.Rows(i).Cells(SP_Rate.Name).Tag = Val(DT.Rows(i)("SP_Rate"))
                    PGrid.Rows(i).Cells(SP_Rate.Name).Value = Val(DT.Rows(i)("NSP_Rate"))

                Catch ex As Exception
                End Try
                ' Row Tag is the product's Batch flag. 1 makes the row batch-tracked: its stock is
                ' looked up by batch, it is priced on UnitQty in RowSummations, and its batch is
                ' validated in Check_Error_Grid. 0 shows "BASE" as the batch.
                PGrid.Rows(i).Tag = SingleInteger("Select Batch From Master_Product Where ID='" & DT.Rows(i)("Product") & "'", False)
                ' Product type; "Service" forces the balance quantity below to 1.
                PGrid.Rows(i).Cells(Groupname.Name).Tag = SingleString("Select Producttype From Master_Product Where ID='" & DT.Rows(i)("Product") & "'")
                PGrid.Rows(i).Cells("Weightscale").Tag = SingleInteger("Select Weightscale From Master_Product Where ID='" & DT.Rows(i)("Product") & "'", False)
                ' An inclrate Tag of 1 marks a rate inclusive of tax, so RowSummations backs tax
                ' and cess out of the line total instead of adding them.
                PGrid.Rows(i).Cells("inclrate").Tag = SingleInteger("Select inclrate From Master_Product Where ID='" & DT.Rows(i)("Product") & "'", False)
                If Val(PGrid.Rows(i).Cells("inclrate").Tag) = 1 Then
                    PGrid.Rows(i).Cells("Inclrate").Value = Decimal.Round(DT.Rows(i)("inclrate"), 4)
                    PGrid.Rows(i).Cells(Inclrate.Name).ToolTipText = Decimal.Round(DT.Rows(i)("inclrate"), 4)
                End If
                ' Only weighed products may have their weight typed in.
                If PGrid.Rows(i).Cells("Weightscale").Tag = 0 Then PGrid.Rows(i).Cells("Weight").ReadOnly = True Else PGrid.Rows(i).Cells("Weight").ReadOnly = False
                PGrid.Rows(i).Cells("BatchNO").Value = DT.Rows(i)("BatchNO")
                PGrid.Rows(i).Cells("BatchNO").Tag = DT.Rows(i)("BatchID")
                ' Non-batch rows show "BASE" and the product barcode; batch rows show the batch
                ' number in the barcode column.
                If PGrid.Rows(i).Tag = 0 Then
                    PGrid.Rows(i).Cells("BatchNO").Value = "BASE"
                    PGrid.Rows(i).Cells(Barcode.Name).Value = DT.Rows(i)("BarCode")
                Else
                    PGrid.Rows(i).Cells(Barcode.Name).Value = DT.Rows(i)("BatchNo")
                End If
                PGrid.Rows(i).Cells("Product").Tag = DT.Rows(i)("PRODUCT")
                ' A bill opened for editing keeps each line's body ID, so SaveHeader updates that line.
                If Mode = "VIEW" Then PGrid.Rows(i).Cells(RID.Name).Value = DT.Rows(i)("ID")
                Try
                    ' Company from the product. For rows with a batch it is replaced further down
                    ' by the batch's own company.
                    PGrid.Rows(i).Cells("Company").Tag = SingleString("Select Company From Master_Product where ID='" & DT.Rows(i)("Product") & "'")
                    PGrid.Rows(i).Cells("Company").Value = SingleString("Select Name From Master_Company where ID='" & Val(PGrid.Rows(i).Cells("Company").Tag) & "'")
                Catch ex As Exception
                End Try
                Try
                    ' Allocation is the line's stored location. A nonzero UnderUnit marks the row
                    ' as weighed, so RowSummations multiplies by weight and Check_Error_Grid
                    ' requires a positive weight.
                    PGrid.Rows(i).Cells(Allocation.Name).Tag = DT.Rows(i)("location")
                    PGrid.Rows(i).Cells(Allocation.Name).Value = SingleString("Select Name From Master_Location where ID='" & Val(PGrid.Rows(i).Cells(Allocation.Name).Tag) & "'")
                    PGrid.Rows(i).Cells(UnderUnit.Name).Value = DT.Rows(i)("UnderUnit")
                    If Val(PGrid.Rows(i).Cells(UnderUnit.Name).Value) <> 0 Then
                        PGrid.Rows(i).Cells(Weightscale.Name).Tag = 1
                    End If
                Catch ex As Exception
                End Try

                Try
                    PGrid.Rows(i).Cells("BDescription").Value = SingleString("Select BDescription From Master_BatchList where ID='" & DT.Rows(i)("BatchID") & "'")
                    PGrid.Rows(i).Cells("BWeight").Value = SingleString("Select BWeight From Master_BatchList where ID='" & DT.Rows(i)("BatchID") & "'")
                Catch ex As Exception
                End Try
                Try
                    ' Free quantity per unit sold, from the batch. RowSummations multiplies it by
                    ' Quantity to fill the FreeProductQty cell.
                    PGrid.Rows(i).Cells(FreeProductQty.Name).Tag = SingleInteger("Select FreeProductQty From Master_BatchList where ID='" & DT.Rows(i)("BatchID") & "'", False)
                Catch ex As Exception
                End Try
                Try
                    PGrid.Rows(i).Cells(Inc_GrossVat.Name).Value = DT.Rows(i)("Inc_GrossRate")
                    PGrid.Rows(i).Cells(Inc_GrossDiscount.Name).Value = DT.Rows(i)("Inc_GrossDiscount")
                    PGrid.Rows(i).Cells(Inc_Rate.Name).Value = DT.Rows(i)("Inc_Rate")
                Catch ex As Exception

                End Try
                PGrid.Rows(i).Cells("Benefit").Value = SingleString("SELECT NAME FROM Master_Benefit WHERE ID IN ( SELECT BenefitName FROM Master_Product WHERE ID='" & DT.Rows(i)("Product") & "')")
                PGrid.Rows(i).Cells("Locations").Value = SingleString("SELECT NAME FROM Master_Location WHERE ID IN ( SELECT Location FROM Master_Product WHERE ID='" & DT.Rows(i)("Product") & "')")
                PGrid.Rows(i).Cells("Product").Value = SingleString("Select Name From Master_Product  Where ID='" & DT.Rows(i)("Product") & "'")
                Dim WH As String = ""
                Dim trace As Decimal = 0.0
                ' With stock kept per location, the ledger balance below is limited to the bill's
                ' location.
                If LOCATION_WISE_STOCK_MAINTAIN = 1 Then
                    WH = " Location='" & LLocation.Tag & "' And "
                End If
                Try
                    ' Stock balance: a sales order with LWS 1 or NS "NOT ALLOW" takes the ledger
                    ' balance at the bill's location, and a sale with NEGATIVE_STOCK "NOT ALLOW"
                    ' or location-wise stock takes the ledger balance with the filter set above.
                    ' All other cases jump to AHEAD and show the quantity kept on the product or
                    ' batch master.
                    If (LWS = 1 Or NS = "NOT ALLOW") And TABLE = "SALESORDER" Then
                        WH = " Location='" & LLocation.Tag & "' And "
                    ElseIf (NEGATIVE_STOCK = "NOT ALLOW" Or LOCATION_WISE_STOCK_MAINTAIN = 1) And TABLE = "SALES" Then
                    Else
                        GoTo AHEAD
                    End If
                    ' Receipts minus issues from StockLedger, by product for non-batch rows and by
                    ' batch otherwise; for example 10 received and 4 issued shows 6.
                    If PGrid.Rows(i).Tag = 0 Then
                        trace = SingleDecimal("Select IsNull(Sum(Receipt),0)-IsNull(Sum(Issued),0) from StockLedger Where " & WH & " Product='" & DT.Rows(i)("Product") & "'")
                    Else
                        trace = SingleDecimal("Select IsNull(Sum(Receipt),0)-IsNull(Sum(Issued),0) from StockLedger Where " & WH & " BatchNo='" & DT.Rows(i)("BatchID") & "' ")
                    End If
                    PGrid.Rows(i).Cells("BALANCEQTY").Value = Val(trace)
                    GoTo SERVICECHECK
' Reached when no ledger balance is wanted: the quantity stored on the product or batch master is
' shown instead.
AHEAD:
                    If PGrid.Rows(i).Tag = 0 Then
                        PGrid.Rows(i).Cells("BALANCEQTY").Value = SingleDouble("Select Quantity From Master_Product Where ID='" & DT.Rows(i)("Product") & "'")
                    Else
                        PGrid.Rows(i).Cells("BALANCEQTY").Value = SingleDouble("Select Quantity From Master_Batchlist Where ID='" & DT.Rows(i)("BatchID") & "'")
                    End If
SERVICECHECK:
                    ' Service items are never short of stock, so their balance is fixed at 1
                    ' whichever path set it.
                    If PGrid.Rows(i).Cells(Groupname.Name).Tag = "Service" Then
                        PGrid.Rows(i).Cells("BALANCEQTY").Value = 1
                    End If
                Catch ex As Exception
                End Try
                PGrid.Rows(i).Cells("Package").Value = DT.Rows(i)("Package")
                PGrid.Rows(i).Cells("DiscountRate").Value = Val(Decimal.Round(DT.Rows(i)("DiscountRate"), 4))
                PGrid.Rows(i).Cells("DiscountAmount").Value = Val(Decimal.Round(DT.Rows(i)("DiscountAmount"), 4))
                PGrid.Rows(i).Cells("PurchaseRate").Value = Val(Decimal.Round(DT.Rows(i)("PurchaseRate"), 4))
                PGrid.Rows(i).Cells("MRPRate").Value = Val(Decimal.Round(DT.Rows(i)("MRPRate"), 4))
                PGrid.Rows(i).Cells("SalesRate").Value = Val(Decimal.Round(DT.Rows(i)("SalesRate"), 4))
                ' While the "tax in basic rate" toggle is on, a loaded row is treated as
                ' tax-exclusive, so RowSummations adds tax on top of its rate.
                If BTN_Sales_Tax_In_Basic_Rate.Text = "NOW_Sales_Tax_In_Basic_Rate" Then
                    Try
                        PGrid.Rows(i).Cells("inclrate").Tag = 0
                    Catch ex As Exception
                    End Try
                End If
                ' Tax holds the tax account ID in Tag and its name in Value. TAXAmount holds the
                ' amount in Value and the account's tax rate in Tag; that Tag is the rate
                ' RowSummations uses.
                PGrid.Rows(i).Cells("Tax").Tag = Val(Decimal.Round(DT.Rows(i)("Tax"), 4))
                PGrid.Rows(i).Cells("inclrate").Value = Val(Decimal.Round(DT.Rows(i)("inclrate"), 4))
                PGrid.Rows(i).Cells("Tax").Value = SingleString("Select Name From Master_Account Where ID='" & DT.Rows(i)("Tax") & "'")
                PGrid.Rows(i).Cells("Gross").Value = Val(Decimal.Round(DT.Rows(i)("Gross"), 4))
                ' Gross shows the amount before discount, and its Tag keeps the taxable value as
                ' saved.
                PGrid.Rows(i).Cells("Gross").Tag = Val(Decimal.Round(DT.Rows(i)("Taxable"), 4))
                PGrid.Rows(i).Cells("TaxAmount").Value = Val(Decimal.Round(DT.Rows(i)("TaxAmount"), 4))
                PGrid.Rows(i).Cells("TAXAmount").Tag = SingleDouble("Select TaxRate From Master_Account Where ID='" & DT.Rows(i)("Tax") & "'")
                PGrid.Rows(i).Cells("Quantity").Value = Val(Decimal.Round(DT.Rows(i)("Quantity"), 4))
                ' A sales order taken into a new sales bill starts with an OldQty of 0. Any other
                ' load keeps the saved quantity there.
                If TableName = "SALESORDER" And Mode = "NEW" And TABLE = "SALES" Then
                    PGrid.Rows(i).Cells(OldQty.Name).Value = 0
                Else
                    PGrid.Rows(i).Cells(OldQty.Name).Value = Val(Decimal.Round(DT.Rows(i)("Quantity"), 4))
                End If
                PGrid.Rows(i).Cells("Pricelist").Value = DT.Rows(i)("BPricelist")
                ' For orders and delivery notes the quantity is replaced by the one Orderreport
                ' holds for that body line, and the source number is kept in OrderDeliveryVNo.
                ' so_stop 0 is needed for this.
                If TableName.ToLower.Contains("salesorder") Or TableName.ToLower.Contains("deliverynote") Then
                    If so_stop = 0 Then
                        Dim Quant As Decimal = SingleDecimal("Select Quantity From Orderreport Where VNo='" + Replace(VNo, "'", "''") + "' And ID='" & DT.Rows(i)("ID") & "'")
                        PGrid.Rows(i).Cells("Quantity").Value = Quant
                        PGrid.Rows(i).Cells("OrderDeliveryVNo").Value = VNo
                        ' An order taken into a new bill gets the bill's number; an order found on its own screen keeps its own.
                        If Mode = "NEW" Then TInvoice.Text = InvoiceID(Salestype.Text, TABLE + "_Header", Val(MAINFORM.Username.Tag), "", Val(TAccount.Tag), Format(DateValue, "dd/MM/yy"), TInvoice.Tag)
                    End If

                End If
                ' UnitQty.Tag is the number of units in the line's price-list entry (Unit.Tag
                ' holds that entry's ID). RowSummations uses it to turn Quantity into UnitQty.
                PGrid.Rows(i).Cells("UnitQty").Value = DT.Rows(i)("UnitQty")
                PGrid.Rows(i).Cells("UnitQty").Tag = SingleInteger("Select Qty From  Master_Pricelist Where ID='" & DT.Rows(i)("Unit") & "'", False)
                PGrid.Rows(i).Cells("Unit").Tag = DT.Rows(i)("Unit")
                PGrid.Rows(i).Cells("Unit").Value = SingleString("Select (Select Name From Master_Unit Where ID=P.Unit) From  Master_Pricelist P Where ID='" & DT.Rows(i)("Unit") & "'")
                PGrid.Rows(i).Cells("FreeProduct").Value = DT.Rows(i)("FreeProductName")
                PGrid.Rows(i).Cells("FreeProduct").Tag = DT.Rows(i)("FreeProduct")
                PGrid.Rows(i).Cells("Salesman").Value = DT.Rows(i)("SalesmanName")
                PGrid.Rows(i).Cells("Salesman").Tag = DT.Rows(i)("Salesman")
                PGrid.Rows(i).Cells("weightscale").Value = DT.Rows(i)("weightscale")
                PGrid.Rows(i).Cells("weight").Value = DT.Rows(i)("weight")
                ' Other-cost rate 1 keeps 4 decimals; the other other-cost values and the free
                ' quantity are cut to 2.
                PGrid.Rows(i).Cells("othercostrate1").Value = Val(Decimal.Round(DT.Rows(i)("othercostrate1"), 4))
                PGrid.Rows(i).Cells("othercostamount1").Value = Val(Decimal.Round(DT.Rows(i)("othercostamount1"), 2))
                PGrid.Rows(i).Cells("othercostrate2").Value = Val(Decimal.Round(DT.Rows(i)("othercostrate2"), 2))
                PGrid.Rows(i).Cells("othercostamount2").Value = Val(Decimal.Round(DT.Rows(i)("othercostamount2"), 2))
                PGrid.Rows(i).Cells("FreeProductQty").Value = Val(Decimal.Round(DT.Rows(i)("FreeProductQty"), 2))
                PGrid.Rows(i).Cells("NetAmount").Value = Val(Decimal.Round(DT.Rows(i)("NetAmount"), 4))
                Try
                    PGrid.Rows(i).Cells("Deductionrate1").Value = Val(Decimal.Round(DT.Rows(i)("Deductionrate1"), 4))
                    PGrid.Rows(i).Cells("Deductionamount1").Value = Val(Decimal.Round(DT.Rows(i)("Deductionamount1"), 4))
                Catch ex As Exception
                End Try
                Try
                    PGrid.Rows(i).Cells("Remarks2").Value = DT.Rows(i)("Remarks2")
                Catch ex As Exception
                End Try
                Try
                    PGrid.Rows(i).Cells("Deductionrate2").Value = Val(Decimal.Round(DT.Rows(i)("Deductionrate2"), 4))
                    PGrid.Rows(i).Cells("Deductionamount2").Value = Val(Decimal.Round(DT.Rows(i)("Deductionamount2"), 4))
                Catch ex As Exception
                End Try
                ' Only rows with a batch take size, colour, style, pattern, remarks and company
                ' from the batch.
                Try
                    If Val(DT.Rows(i)("BatchID").ToString) <> 0 Then
                        PGrid.Rows(i).Cells("BSize").Value = DT.Rows(i)("BSize")

                        PGrid.Rows(i).Cells("Company").Tag = SingleString("Select Companyname From Master_BatchList where ID='" & DT.Rows(i)("BatchID") & "'")
                        PGrid.Rows(i).Cells("Company").Value = SingleString("Select Name From Master_Company where ID='" & Val(PGrid.Rows(i).Cells("Company").Tag) & "'")
                        PGrid.Rows(i).Cells("Remarks1").Value = DT.Rows(i)("Remarks1")
                        PGrid.Rows(i).Cells("BColor").Value = DT.Rows(i)("BColor")
                        PGrid.Rows(i).Cells("BStyle").Value = DT.Rows(i)("BStyle")
                        PGrid.Rows(i).Cells("BPattern").Value = DT.Rows(i)("BPattern")

                    End If
                Catch ex As Exception
                End Try
                Dim bweight As String = ""
                Try
                    bweight = SingleString("Select BWeight From Master_BatchList where ID='" & DT.Rows(i)("BatchID") & "'")

                Catch ex As Exception
                End Try
                ' The batch weight text is appended to the product description, separated by a
                ' space.
                PGrid.Rows(i).Cells("Description").Value = SingleString("Select Description From Master_Product Where ID='" & DT.Rows(i)("Product") & "'") + " " + bweight
                ' Order and delivery-note rows are priced again right away, because their quantity
                ' may have been replaced from Orderreport above.
                If TableName.ToLower.Contains("salesorder") Or TableName.ToLower.Contains("deliverynote") Then
                    RowSummations(i, "")
                    Summations("")
                End If
                ' An order being turned into a new sales bill is checked line by line, so lines
                ' that break the stock or rate rules show their errors at once.
                If TableName = "SALESORDER" And Mode = "NEW" And TABLE = "SALES" Then

                    Try
                        Check_Error_Grid(i)
                    Catch ex As Exception
                    End Try
                End If
            Next


        Catch ex As Exception

        Finally

        End Try

        ' Runs even when the loop stopped on an error, so the totals match whatever rows were
        ' loaded.
        LoadShipping(TInvoice.Text)
        Summations("View")
        ' Refreshes the account name, type and address lines, then the ledger balance shown in
        ' LBalance.
        Try
            TAccount.Text = SingleString("Select Name From Master_Account Where ID='" & TAccount.Tag & "'")
            TAccount.AccessibleDescription = SingleInteger("Select AccountType From Master_Account Where ID='" & TAccount.Tag & "'", False)
            LAcccountinformation.Text = SingleString("Select Name from Master_Account Where ID='" & TAccount.Tag & "'") + vbNewLine
            LAcccountinformation.Text += SingleString("Select FullName from Master_Account Where ID='" & TAccount.Tag & "'") + vbNewLine
            LAcccountinformation.Text += SingleString("Select Address1 from Master_Account Where ID='" & TAccount.Tag & "'") + vbNewLine
            LAcccountinformation.Text += SingleString("Select City from Master_Account Where ID='" & TAccount.Tag & "'")
            Balanceinfo()
        Catch ex As Exception
        End Try
        ' A bill opened for viewing gets its net charges string and is locked: grid read-only,
        ' cash entry, save and print disabled, and the user is told how to start editing.
        If StopCreditNote = False Then
            ' When the bill has no saved charges, Load_Netcharges returns the string already held,
            ' so charges entered on the screen are kept.
            NetchargeLBL.AccessibleDescription = Load_Netcharges()
            Try
                PGrid.Focus()
                If Barcode.Visible Then
                    PGrid.CurrentCell = PGrid.Rows(PGrid.NewRowIndex).Cells(Barcode.Name)
                ElseIf Product.Visible Then
                    PGrid.CurrentCell = PGrid.Rows(PGrid.NewRowIndex).Cells(Product.Name)
                End If

            Catch ex As Exception
            End Try
            Try
                PGrid.ReadOnly = True
                Lstatus.Text = "Press Ctrl+E to Edit the " & TableName & " Invoice"
                TCashreceipt.Enabled = False
                BTNSave.Enabled = False
                BTNPrint.Enabled = False
                ' Users set up for read-only bill search see a different message, and the grid
                ' stays read-only.
                If Set_ReadOnly_User_Search_Bill = 1 Then
                    Lstatus.Text = "User Not Allowed To Edit Bill"
                    PGrid.ReadOnly = True
                End If
            Catch ex As Exception
            End Try
            Try
                ' Written last, after the locking above; this raises TCashreceipt_TextChanged with
                ' the stored cash amount.
                TCashreceipt.Text = Amoun
            Catch ex As Exception
            End Try
        End If
    End Sub


    ''' <summary>
    ''' Moves TPricelist to the next price list and, unless Pricelist_Changes_for is "EACH PRODUCT",
    ''' reprices every line from it. With lines present, "FIRST PRODUCT ONLY" leaves everything
    ''' unchanged, and "" or "CHANGE PRICELIST UPDATE RATE ALL PRODUCT" first asks the user to
    ''' confirm.
    ''' </summary>
    Private Sub Click_Pricelist_info(sender As System.Object, e As System.EventArgs)

        If (PGrid.RowCount <> 0) Then
            If Pricelist_Changes_for = "FIRST PRODUCT ONLY" Then
                Exit Sub
            ElseIf Pricelist_Changes_for = "CHANGE PRICELIST UPDATE RATE ALL PRODUCT" Or Pricelist_Changes_for = "" Then
                If Not General_Class.Cus_Msg_Box("Price Change", "Already Some product added! " & vbCrLf & "If you change pricelist  " & vbCrLf & "then Price will change all existing product " & vbCrLf & "Do you want update?", False, "", "YESNO") = "YES" Then
                    Exit Sub
                End If
            End If
        End If

        ' Pricing option standard cycle
        If DISABLE_PRICELIST_TO_CASHIER = 0 Then
            ' The cycle length follows PRICELIST_COUNT. With 2 it runs STANDARD, PRICE1, PRICE2
            ' and back to STANDARD. With 0 the list stays as it is, and a name outside the cycle
            ' for the current count is left unchanged.
            If PRICELIST_COUNT = 0 Then
                If TPricelist.Text = "STANDARD" Then
                    TPricelist.Text = "STANDARD"
                End If
            ElseIf PRICELIST_COUNT = 1 Then
                If TPricelist.Text = "STANDARD" Then
                    TPricelist.Text = "PRICE1"
                ElseIf TPricelist.Text = "PRICE1" Then
                    TPricelist.Text = "STANDARD"
                End If
            ElseIf PRICELIST_COUNT = 2 Then
                If TPricelist.Text = "STANDARD" Then
                    TPricelist.Text = "PRICE1"
                ElseIf TPricelist.Text = "PRICE1" Then
                    TPricelist.Text = "PRICE2"
                ElseIf TPricelist.Text = "PRICE2" Then
                    TPricelist.Text = "STANDARD"
                End If
            ElseIf PRICELIST_COUNT = 3 Then
                If TPricelist.Text = "STANDARD" Then
                    TPricelist.Text = "PRICE1"
                ElseIf TPricelist.Text = "PRICE1" Then
                    TPricelist.Text = "PRICE2"
                ElseIf TPricelist.Text = "PRICE2" Then
                    TPricelist.Text = "PRICE3"
                ElseIf TPricelist.Text = "PRICE3" Then
                    TPricelist.Text = "STANDARD"
                End If
            ElseIf PRICELIST_COUNT = 4 Then
                If TPricelist.Text = "STANDARD" Then
                    TPricelist.Text = "PRICE1"
                ElseIf TPricelist.Text = "PRICE1" Then
                    TPricelist.Text = "PRICE2"
                ElseIf TPricelist.Text = "PRICE2" Then
                    TPricelist.Text = "PRICE3"
                ElseIf TPricelist.Text = "PRICE3" Then
                    TPricelist.Text = "PRICE4"
                ElseIf TPricelist.Text = "PRICE4" Then
                    TPricelist.Text = "STANDARD"
                End If
            End If
        End If

        ' "EACH PRODUCT" only changes the list name, so just lines added from now on take the new
        ' prices.
        If Pricelist_Changes_for = "EACH PRODUCT" Then
            Exit Sub
        End If
        If (PGrid.RowCount <> 0) Then
            For J As Integer = 0 To PGrid.RowCount - 1 Step +1
                Dim Qry As String = ""
                ' Batch lines read the new rate from their batch, and other lines from their
                ' price-list entry (Unit.Tag). PRICE4 maps to the SPLINCLRATE column.
                If Val(PGrid.Rows(J).Tag) = 1 Then
                    Qry = "select Case When '" & TPricelist.Text & "' = 'STANDARD' then SalesRate When '" & TPricelist.Text & "' = 'PRICE1' then SalesRate1 When '" & TPricelist.Text & "' = 'PRICE2' then SalesRate2 When '" & TPricelist.Text & "' = 'PRICE3' then SalesRate3 When '" & TPricelist.Text & "' = 'PRICE4' then SPLINCLRATE END from master_batchlist WHERE ID='" & Val(PGrid.Rows(J).Cells(BatchNO.Name).Tag) & "'"
                Else
                    Qry = "select Case When '" & TPricelist.Text & "' = 'STANDARD' then SalesRate When '" & TPricelist.Text & "' = 'PRICE1' then SalesRate1 When '" & TPricelist.Text & "' = 'PRICE2' then SalesRate2 When '" & TPricelist.Text & "' = 'PRICE3' then SalesRate3 When '" & TPricelist.Text & "' = 'PRICE4' then SPLINCLRATE END from master_pricelist WHERE ID='" & Val(PGrid.Rows(J).Cells(Unit.Name).Tag) & "'"
                End If
                Dim DatatableBATCH As DataTable = General_Class.Get_Datatable(Qry)
                If DatatableBATCH.Rows.Count <> 0 Then
                    ' For tax-inclusive lines only the reference inclusive rate in the ToolTipText
                    ' changes; exclusive lines get a new SalesRate. The discount amount and the
                    ' line are then recomputed from it.
                    If Val(PGrid.Rows(J).Cells("Inclrate").Tag) = 1 Then
                        PGrid.Rows(J).Cells(Inclrate.Name).ToolTipText = Val(DatatableBATCH.Rows(0).Item(0))
                    Else
                        PGrid.Rows(J).Cells(SalesRate.Name).Value = Val(DatatableBATCH.Rows(0).Item(0))
                    End If
                    Grid_Row_Batch_Less("DiscountRate", J)
                    RowSummations(J, "")
                End If
                ' Totals are redone after each line, so the summary stays current while the loop
                ' runs.
                Summations("")
            Next
        End If
    End Sub


    ''' <summary>
    ''' Card payment for sales bills only. The dialog opens with this bill's card amount, mode and
    ''' transaction number. A bill with no card amount defaults to the highest-named account of type
    ''' 5 whose Shortname is Creditcard, or to any non-group account of type 5 when there is none.
    ''' </summary>
    Private Sub LCard_Click(sender As System.Object, e As System.EventArgs) Handles LCard.Click

        If TABLE.ToLower = "sales" Then
            Try
                Using SearchFORM As New frmCardsales
                SearchFORM.TAmount.Text = Val(LCard.Text)
                SearchFORM.TMode.Text = GPay
                SearchFORM.TransactionNo.Text = Transno
                If Val(LCard.Text) = 0 Then
                    SearchFORM.LoadBank()
                    SearchFORM.Tbank.Text = General_Class.SingleString("Select Max(Name) from Master_Account Where ( Shortname='Creditcard') And Accounttype=5 and isgroup=0")
                    If SearchFORM.Tbank.Text = "" Then
                        SearchFORM.Tbank.Text = General_Class.SingleString("Select Max(Name) from Master_Account Where  Accounttype=5 and isgroup=0")
                    End If
                    SearchFORM.TMode.SelectedIndex = 0
                Else
                    SearchFORM.LoadBank()
                    SearchFORM.TMode.Text = GPay
                    SearchFORM.Tbank.Text = General_Class.SingleString("Select Name from Master_Account Where ID='" & CreditCard & "'")
                    SearchFORM.TransactionNo.Text = Transno
                End If
                If SearchFORM.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    LCard.Text = Val(SearchFORM.TAmount.Text)
                    Dim CreditCashBalances As Decimal = 0
                    ' The part of the invoice still unpaid after card and cash: invoice 1000, card
                    ' 500 and cash 600 give -100.
                    CreditCashBalances = Val(LInvoicevalue.Text) - Val(LCard.Text) - Val(TCashreceipt.Text)
                    ' With the cash box hidden, an overpayment is taken off the cash when the cash
                    ' covers it. In the example above the cash drops to 500 and the balance
                    ' becomes 0.
                    If TCashreceipt.Visible = False Then
                        If CreditCashBalances < 0 Then
                            If Val(TCashreceipt.Text) >= Math.Abs(CreditCashBalances) Then
                                TCashreceipt.Text = Val(TCashreceipt.Text) + CreditCashBalances
                                CreditCashBalances = 0
                            End If
                        Else
                        End If
                    End If
                    ' An overpayment the cash cannot absorb clears the card amount and warns the
                    ' user.
                    If Val(CreditCashBalances) < 0 Then
                        LCard.Text = 0
                        General_Class.Cus_Msg_Box("Invalid Card Amount", "Invalid Card Amount", False, "", "OK")
                    End If
                    ' The card account is found by the bank name chosen in the dialog. Transaction
                    ' number and mode are kept for the next time the dialog opens and for saving.
                    CreditCard = General_Class.SingleInteger("Select ID from Master_Account Where Name='" & SearchFORM.Tbank.Text.Replace("'", "''") & "'", False)
                    Transno = SearchFORM.TransactionNo.Text
                    GPay = SearchFORM.TMode.Text
                    Summations("")
                End If
                End Using
            Catch ex As Exception
                General_Class.Cus_Msg_Box("Error", ex.Message, False, "", "OK")
            End Try
        End If
    End Sub


    ''' <summary>
    ''' With multi-user billing and a user who is not ADMIN, each call moves the bill to the next
    ''' user in MAINFORM.UList and numbers the bill again for that user. K is the position of the
    ''' next entry; past the end it restarts at the first, so with three entries the fourth call
    ''' shows the first user again.
    ''' </summary>
    Sub Loadinfo()
        If MULTIUSER_BILLING = 1 And MAINFORM.Usertype.Caption <> "ADMIN" Then
            If MAINFORM.UList.Count > K Then
                BTN_Username.Text = MAINFORM.UList.Item(K)
                ' Each UList entry is "ID~Name~Type". The parts go into the button and into
                ' MAINFORM's user fields, which InvoiceID and saving then use.
                BTN_Username.Tag = MAINFORM.UList(K).ToString.Split("~")(0)
                MAINFORM.Username.Tag = MAINFORM.UList(K).ToString.Split("~")(0)
                MAINFORM.Username.Caption = MAINFORM.UList(K).ToString.Split("~")(1)
                MAINFORM.Usertype.Caption = MAINFORM.UList(K).ToString.Split("~")(2)
                BTN_Username.AccessibleDescription = MAINFORM.Usertype.Caption
                BTN_Username.AccessibleName = MAINFORM.Username.Caption
                K += 1
            Else
                K = 0
                BTN_Username.Text = MAINFORM.UList.Item(K)
                BTN_Username.Tag = MAINFORM.UList(K).ToString.Split("~")(0)
                MAINFORM.Username.Tag = MAINFORM.UList(K).ToString.Split("~")(0)
                MAINFORM.Username.Caption = MAINFORM.UList(K).ToString.Split("~")(1)
                MAINFORM.Usertype.Caption = MAINFORM.UList(K).ToString.Split("~")(2)
                BTN_Username.AccessibleDescription = MAINFORM.Usertype.Caption
                BTN_Username.AccessibleName = MAINFORM.Username.Caption
                K += 1
            End If
            ' The bill number depends on the user, so it is taken again after the switch.
            TInvoice.Text = General_Class.InvoiceID(Salestype.Text, TABLE & "_Header", Val(MAINFORM.Username.Tag), "", Val(TAccount.Tag), Format(DateValue, "dd/MM/yy"), TInvoice.Tag)
        End If
    End Sub


    ''' <summary>
    ''' Before saving under multi-user billing, makes MAINFORM's user match the one chosen on
    ''' BTN_Username, and renumbers the bill only when the two differ.
    ''' </summary>
    Sub Check_Update()
        Dim Usertype As Integer
        If MULTIUSER_BILLING = 1 And MAINFORM.Usertype.Caption <> "ADMIN" Then
            Usertype = Val(MAINFORM.Username.Tag)
            If Val(BTN_Username.Tag) = Usertype Then
            Else
                MAINFORM.Username.Tag = Val(BTN_Username.Tag)
                MAINFORM.Usertype.Caption = BTN_Username.AccessibleDescription
                MAINFORM.Username.Caption = BTN_Username.AccessibleName
                TInvoice.Text = General_Class.InvoiceID(Salestype.Text, TABLE & "_Header", Val(MAINFORM.Username.Tag), "", Val(TAccount.Tag), Format(DateValue, "dd/MM/yy"), TInvoice.Tag)
            End If
        End If
    End Sub


    ''' <summary>
    ''' Prices line RN from its quantity, rate, discount, tax and cess, and writes DiscountAmount,
    ''' TAXAmount, CessAmount, Gross (and its taxable Tag), NetAmount, Inclrate, FreeProductQty and
    ''' SP_Rate. Sender is the edited column's name, or "TRate" to mark a typed rate. Errors in the
    ''' pricing block are swallowed and leave the cells written so far.
    ''' </summary>
    Public Sub RowSummations(ByVal RN As Integer, Optional ByVal Sender As String = "")
        Dim Rate As Decimal = 0, LineDiscount As Decimal = 0, TAX As Decimal = 0, Total As Decimal = 0, Total_SF As Decimal = 0, Cess As Decimal = 0
        Dim TaxCessRate As Decimal = 0, Qty As Decimal = 0, ActQty As Decimal = 0, MRP As Decimal = 0, Pd As Decimal = 0, TQ As Decimal = 0, ND As Decimal = 0, GRACT As Decimal = 0
        Dim WBT As Decimal = 0
        Dim C1 As Decimal = 0, C2 As Decimal = 0
        Dim CGT As Double = 1, CGT1 As Double = 0
        Dim CNT As Integer = 0, CNT1 As Integer = 0

        ' Units whose description is "WHOLE" take whole quantities only, so 2.3 becomes 3.
        If PGrid.Rows(RN).Cells(Me.Unit.Name).ToolTipText.ToString.ToUpper = "WHOLE" Then PGrid.Rows(RN).Cells(Quantity.Name).Value = Math.Ceiling(Val(PGrid.Rows(RN).Cells(Quantity.Name).Value))

        ' UnitQty counts base units: 2 boxes of a 12-piece price-list entry give 24.
        PGrid.Rows(RN).Cells("UnitQty").Value = Val(PGrid.Rows(RN).Cells(Quantity.Name).Value) * Val(PGrid.Rows(RN).Cells("UnitQty").Tag)

        ' Quantity.Tag holds the wholesale threshold (WSQty). With a threshold of 10, a quantity
        ' of 12 sets CNT and a quantity of 5 sets CNT1; both flags stay 0 when there is no
        ' threshold.
        If Val(PGrid.Rows(RN).Cells(Quantity.Name).Tag) > 0 And Val(PGrid.Rows(RN).Cells("Quantity").Value) >= Val(PGrid.Rows(RN).Cells("Quantity").Tag) And ALLOW_WHOLE_SALE_QTY = 1 Then
            CNT = 1
        End If
        If Val(PGrid.Rows(RN).Cells(Quantity.Name).Tag) > 0 And Val(PGrid.Rows(RN).Cells("Quantity").Value) < Val(PGrid.Rows(RN).Cells("Quantity").Tag) And ALLOW_WHOLE_SALE_QTY = 1 Then
            CNT1 = 1
        End If
        ' A rate typed by hand turns off the wholesale switch and becomes both stored rates, so
        ' later recalculations keep it.
        If Sender = "TRate" Then
            CNT1 = 0 : CNT = 0
            PGrid.Rows(RN).Cells("SalesRate").Tag = PGrid.Rows(RN).Cells("Salesrate").Value
            PGrid.Rows(RN).Cells("SalesRate").ToolTipText = PGrid.Rows(RN).Cells("Salesrate").Value
        End If
        Try
            ' The row's own error text is cleared only when the sales-rate error was its sole
            ' error (Check_Error_Grid writes "Error: <rate header>;" for that) and the rate is now
            ' nonzero.
            If PGrid.Rows(RN).ErrorText <> "" Then
                Dim text As String = PGrid.Rows(RN).ErrorText
                If "Error: " & PGrid.Columns("Salesrate").HeaderText & ";" = PGrid.Rows(RN).ErrorText Then
                    If Val(PGrid.Rows(RN).Cells("SalesRate").Value) <> 0 Then PGrid.Rows(RN).Cells("SalesRate").ErrorText = "" : PGrid.Rows(RN).ErrorText = ""
                End If
            End If
        Catch ex As Exception
        End Try
        ' Cess rate from CessAmount.Tag and tax rate from TAXAmount.Tag, both in percent.
        ' TaxCessRate is their sum, the rate the inclusive branch divides by.
        Cess = 0 : Try : Cess = Val(PGrid.Rows(RN).Cells("CessAmount").Tag) : Catch : End Try : CGT = 0 : CGT1 = 0
        C1 = Val(PGrid.Rows(RN).Cells("TAXAmount").Tag) : TaxCessRate = C1 + Cess
        CGT = TaxCessRate * 0.01 + 1 : CGT1 = TaxCessRate * 0.01 : WBT = 0
        Try
            If CNT = 1 Then PGrid.Rows(RN).Cells("SalesRate").Value = PGrid.Rows(RN).Cells("Salesrate").ToolTipText
            If CNT1 = 1 Then PGrid.Rows(RN).Cells("SalesRate").Value = PGrid.Rows(RN).Cells("Salesrate").Tag
            Rate = Val(PGrid.Rows(RN).Cells("SalesRate").Value)

            PGrid.Rows(RN).Cells("UnitQty").Value = Val(PGrid.Rows(RN).Cells("Quantity").Value) * Val(PGrid.Rows(RN).Cells("UnitQty").Tag)
            ActQty = Val(PGrid.Rows(RN).Cells("UnitQty").Value)

            ' Batch lines are priced per base unit (UnitQty), other lines per entered Quantity.
            If PGrid.Rows(RN).Tag = 1 Then
                Qty = Val(PGrid.Rows(RN).Cells("UnitQty").Value)
            Else
                Qty = Val(PGrid.Rows(RN).Cells("Quantity").Value)
            End If
            ' An empty quantity is priced as one unit, so a line shows a value while it is being
            ' typed.
            If Qty = 0 Then Qty = 1
            ' For weighed items the quantity is scaled by weight. A zero weight makes Qty zero,
            ' and the per-unit rate is then 0.
            If Val(PGrid.Rows(RN).Cells("Weightscale").Tag) = 1 Then
                WBT = Val(PGrid.Rows(RN).Cells("weight").Value)
                Qty = WBT * Qty
            End If

            ' With a 10% discount, quantity 2 and MRP 60, the rate becomes 60, the gross 120 and
            ' the discount amount 12.
            If SALES_DISCOUNT_FROM = "MRP" And Val(PGrid.Rows(RN).Cells("DiscountRate").Value) <> 0 Then
                PGrid.Rows(RN).Cells("SalesRate").Value = Val(PGrid.Rows(RN).Cells(MRPRate.Name).Value)
                Rate = Val(PGrid.Rows(RN).Cells("SalesRate").Value)

                Total_SF = Qty * Rate
                Pd = Val(PGrid.Rows(RN).Cells("DiscountRate").Value)
                LineDiscount = (Pd / 100) * Total_SF
                LineDiscount = Math.Round(LineDiscount, 3)
                PGrid.Rows(RN).Cells("DiscountAmount").Value = LineDiscount
            Else
                ' The discount is the percentage of quantity times rate, rounded to 3 decimals; it
                ' is written back, so any amount typed earlier is replaced.
                Total_SF = Qty * Rate
                Pd = Val(PGrid.Rows(RN).Cells("DiscountRate").Value)
                LineDiscount = (Pd / 100) * Total_SF
                LineDiscount = Math.Round(LineDiscount, 3)
                PGrid.Rows(RN).Cells("DiscountAmount").Value = LineDiscount
            End If

            TQ = Val(PGrid.Rows(RN).Cells("TAXAmount").Tag) : TAX = 0
            ' Inclusive rate: tax and cess are backed out of the discounted total. At 12% tax and
            ' 6% cess a total of 118 gives a taxable value of 100 and 18 of levies, split 12 tax
            ' and 6 cess by their share of the 18% combined rate. WBT now holds the tax and TAX
            ' the cess.
            If Val(PGrid.Rows(RN).Cells("Inclrate").Tag) = 1 Then '-----WITHTAx
                Total = Total_SF - LineDiscount
                ND = Total / ((TaxCessRate * 0.01) + 1)
                GRACT = Total - ND
                ' The tax share is only computed when the tax rate is nonzero, and the cess share
                ' only when the cess rate is nonzero, so TaxCessRate is never 0 when it divides.
                If C1 = 0 Then WBT = 0 Else WBT = (GRACT / TaxCessRate) * TQ
                If Cess = 0 Then TAX = 0 Else TAX = (GRACT / TaxCessRate) * Cess
                PGrid.Rows(RN).Cells(Cessamount.Name).Value = TAX
                PGrid.Rows(RN).Cells(TAXAmount.Name).Value = WBT

            Else
                ' Exclusive rate: 2 at 50 with no discount gives 100, plus 12 tax at 12% and 6
                ' cess at 6%, a total of 118.
                Total = Total_SF - LineDiscount
                PGrid.Rows(RN).Cells("TAXAmount").Value = Val(PGrid.Rows(RN).Cells("TAXAmount").Tag) / 100 * Total
                PGrid.Rows(RN).Cells(Cessamount.Name).Value = Val(PGrid.Rows(RN).Cells(Cessamount.Name).Tag) / 100 * Total
                WBT = PGrid.Rows(RN).Cells(TAXAmount.Name).Value
                TAX = Val(PGrid.Rows(RN).Cells(Cessamount.Name).Value)
                Total = Total + WBT + TAX
            End If

            ' GROSS shows the amount before discount, and its tag keeps the taxable amount: the
            ' unrounded net less its tax and cess.
            PGrid.Rows(RN).Cells("GROSS").Value = Total_SF
            PGrid.Rows(RN).Cells("GROSS").Tag = Total - WBT - TAX
            ' In both examples the net is 118 and the Gross Tag is 100; the Tag uses the unrounded
            ' total.
            PGrid.Rows(RN).Cells("NetAmount").Value = Math.Round(Total, 2)
            ' Inclrate becomes the per-unit price including tax, 118 / 2 = 59 in the exclusive
            ' example, or 0 when a zero weight made Qty 0.
            If Qty <> 0 Then PGrid.Rows(RN).Cells("Inclrate").Value = Total / Qty Else PGrid.Rows(RN).Cells("Inclrate").Value = 0
        Catch ex As Exception
        Finally
        End Try
        Dim Unit As String = ""
        Try
            Unit = PGrid.Rows(RN).Cells(Me.Unit.Name).Value.ToString.ToLower
        Catch ex As Exception
            Unit = ""
        End Try

        Try
            ' Counted units round the free quantity to a whole number with the default banker's
            ' rounding: 0.5 free per unit times 5 gives 2.5, shown as 2. Other units keep the
            ' fraction.
            If Unit = "pcs" Or Unit = "pc" Or Unit = "ps" Or Unit = "no" Or Unit = "nos" Then
                PGrid.Rows(RN).Cells("FreeProductQty").Value = Math.Round(Val(PGrid.Rows(RN).Cells("FreeProductQty").Tag) * Val(PGrid.Rows(RN).Cells("Quantity").Value), 0)
            Else
                PGrid.Rows(RN).Cells("FreeProductQty").Value = Val(PGrid.Rows(RN).Cells("FreeProductQty").Tag) * Val(PGrid.Rows(RN).Cells("Quantity").Value)
            End If
        Catch ex As Exception

        End Try
        Try
            ' SP_Rate.Tag holds the per-unit value, so the cell shows it for the whole quantity.
            PGrid.Rows(RN).Cells(SP_Rate.Name).Value = Val(PGrid.Rows(RN).Cells(SP_Rate.Name).Tag) * Val(PGrid.Rows(RN).Cells("Quantity").Value)
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Adds every grid row into the summary labels. It then applies the bill discount, net charges
    ''' and TCS to reach LInvoiceamount, rounds that to Roundoff decimals for LInvoicevalue, and
    ''' finally reruns the cash split. actionFrom is not used in the calculation.
    ''' </summary>
    Public Sub Summations(Optional ByVal actionFrom As String = "")
        Dim Total As Decimal = 0, Total_Q As Decimal = 0, LnDiscount As Double = 0, Freqty As Double = 0
        Dim Tquantity As Decimal = 0, TMRPValue As Decimal = 0, ValueDiscount As Double = 0
        Dim TAXAmount As Decimal = 0, Points As Decimal = 0, NETAmt As Double = 0
        Dim TPRQty As Decimal = 0, TSQty As Decimal = 0, UnitQty As Decimal = 0, TotalWeight As Decimal = 0
        Grossamount = 0
        Try
            For iRowIndex As Integer = 0 To PGrid.RowCount() - 1
                ' A row whose cells throw is skipped whole; the new-row line, whose Unit cell is
                ' empty, ends here on the Unit test.
                Try
                    LnDiscount = LnDiscount + Val(PGrid.Rows(iRowIndex).Cells("Gross").Value)
                    ' Item count for LQty: each "kgm" line counts as 1, batch lines add their
                    ' UnitQty and other lines their Quantity. Two kgm lines and a batch line of 24
                    ' units give 26.
                    If PGrid.Rows(iRowIndex).Cells(Unit.Name).Value.ToString.ToLower = "kgm" Then TSQty = TSQty + 1 Else If PGrid.Rows(iRowIndex).Tag = 1 Then TSQty = TSQty + Val(PGrid.Rows(iRowIndex).Cells("UnitQty").Value) Else TSQty = TSQty + Val(PGrid.Rows(iRowIndex).Cells("Quantity").Value)
                    ' An empty weight is stored back as 0, so later reads of the cell get a
                    ' number.
                    If IsDBNull(PGrid.Rows(iRowIndex).Cells("weight").Value) Then PGrid.Rows(iRowIndex).Cells("weight").Value = 0
                    If PGrid.Rows(iRowIndex).Cells("weight").Value Is Nothing Then PGrid.Rows(iRowIndex).Cells("weight").Value = 0
                    TotalWeight = TotalWeight + Val(PGrid.Rows(iRowIndex).Cells("weight").Value)
                    UnitQty = UnitQty + Val(PGrid.Rows(iRowIndex).Cells("UnitQty").Value)

                    If IsDBNull(PGrid.Rows(iRowIndex).Cells("FreeProductQty").Value) Then
                        Freqty = Freqty + 0
                    Else
                        Freqty = Freqty + Val(PGrid.Rows(iRowIndex).Cells("FreeProductQty").Value)
                    End If
                    Dim MRP_Value As Decimal = 0
                    ' MRP value uses the entered Quantity, not UnitQty.
                    MRP_Value = Val(PGrid.Rows(iRowIndex).Cells("Quantity").Value) * Val(PGrid.Rows(iRowIndex).Cells("Mrprate").Value)
                    TMRPValue = TMRPValue + MRP_Value
                    ValueDiscount = ValueDiscount + Val(PGrid.Rows(iRowIndex).Cells("DiscountAmount").Value)
                    TAXAmount = TAXAmount + Val(PGrid.Rows(iRowIndex).Cells("TaxAmount").Value)
                    NETAmt = NETAmt + Val(PGrid.Rows(iRowIndex).Cells("NetAmount").Value)
                    TPRQty = TPRQty + (Val(PGrid.Rows(iRowIndex).Cells("PurchaseRate").Value) * Val(PGrid.Rows(iRowIndex).Cells("Quantity").Value))
                    Try
                        If Val(Pointscustomer.Tag) <> 0 Then ' LOAD POINTS BILL WISE
                            Dim PackageTag As String = PGrid.Rows(iRowIndex).Cells(Package.Name).Tag
                            If Val(PGrid.Rows(iRowIndex).Cells(Package.Name).Tag) = 1 Or PackageTag Then
                                Points = Points + Val(PGrid.Rows(iRowIndex).Cells("NetAmount").Value)
                            End If
                        End If
                    Catch ex As Exception
                    End Try
                Catch
                End Try
            Next iRowIndex
            Dim DII As Decimal = 0
            ' The bill discount percentage kept in LDiscount_II.Tag; a Tag that is not a number
            ' leaves 0.
            Try : DII = Val(LDiscount_II.Tag) : Catch : End Try
            Grossamount = LnDiscount : LGross.Text = Grossamount
            LTax.Text = TAXAmount : LQty.Text = TSQty
            LFreeQty.Text = Freqty : LMrpValue.Text = TMRPValue
            LDiscount.Text = Math.Round(ValueDiscount, 2) : LNetamount.Text = NETAmt
            Try
                ' In "%" mode the amount follows the net: 5% of a net of 2000 is 100.
                If LDiscount_II.AccessibleName = "%" Then
                    LDiscount_II.Text = Math.Round(NETAmt * (DII / 100), 2)
                Else
                    ' In amount mode the percentage is rebuilt from the typed amount and the
                    ' amount from it again, so 100 off 2000 stays 100 and the Tag becomes 5.
                    LDiscount_II.Tag = (Val(LDiscount_II.Text) / Val(NETAmt)) * 100
                    DII = Val(LDiscount_II.Tag)
                    LDiscount_II.Text = Math.Round(NETAmt * (DII / 100), 2)
                End If
            Catch : End Try
            ' TCS is the LTCS percentage of the bill after its discount and net charges, and is added to it.
            LTCSAmount.Text = Math.Round((Val(LNetamount.Text) - Val(LDiscount_II.Text) + Val(NetchargeLBL.Text)) * Val(LTCS.Text) / 100, 2)
            ' Invoice amount = net - bill discount + net charges + TCS: 1000 - 50 + 20 = 970, with
            ' 1% TCS of 9.70 giving 979.70.
            LInvoiceamount.Text = Math.Round(Val(LNetamount.Text) - Val(LDiscount_II.Text) + Val(NetchargeLBL.Text) + Val(LTCSAmount.Text), 2)
            Dim INVAMT As Double = Val(LInvoiceamount.Text)

            ' The rounded value is the one the cash split and saving use; with Roundoff 0, 979.70
            ' becomes 980.
            LInvoicevalue.Text = Math.Round(INVAMT, Roundoff, MidpointRounding.AwayFromZero)
        Catch
        Finally
        End Try
        ' The payment split depends on the total, so it is recomputed every time the totals
        ' change.
        TCashreceipt_TextChanged(Nothing, Nothing)
    End Sub


    ''' <summary>
    ''' Clears the screen for a new bill. Calls from the New or Cancel button ask for confirmation
    ''' first. Any other caller, such as saving, which passes its own sender, clears without asking.
    ''' </summary>
    Private Sub BTNNew_Click(sender As Object, e As EventArgs) Handles BTNNew.Click
        Dim Array As String = If(sender Is Nothing, "", sender.Name)
        ' The question is asked only when the grid has rows.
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


    ''' <summary>
    ''' Opens the search dialog for a bill of this TABLE and shows the chosen one through Goto_Edit
    ''' in VIEW mode.
    ''' </summary>
    Private Sub BTNSearch_Click(sender As Object, e As EventArgs, Optional ByVal Search As String = "")
        ' Searching is allowed only when the grid holds just its new-row line.
        If PGrid.RowCount <> 1 Then
            LStatus.Text = "Cancel/Save Current Records!, Can't Search"
            Exit Sub
        End If
        ' MODE is set before the dialog, so a cancelled or unmatched search leaves it at "EDIT".
        MODE = "EDIT"
        Dim FORM As New frmSearchdialog
        Try
            FORM.Table_Name = TABLE & "_HEADER"
            FORM.Tag = "INVOICE"

            ' With DATESEARCH set to 1, the search only lists bills of the screen's current date.
            If MAINFORM.GENERAL_OPTIONS_1("DATESEARCH") = 1 Then
                FORM.AccessibleDescription = " AND DATE='" & Format(DateValue, "yyyy-MM-dd") & "'"
            End If
            If FORM.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' The typed number is accepted only when it exists for the signed-in company.
                Dim TableID As String = General_Class.SingleString("Select VNo From " & TABLE & "_Header Where VNo='" & FORM.SEARCHTXT.Text.Replace("'", "''") & "' And Company='" & Val(Mainform.CompanyName.Tag) & "'")
                If TableID = "" Then
                    Exit Sub
                Else
                    ' AccessibleName is "VIEW" only while Goto_Edit runs and is cleared right
                    ' after.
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
    ''' Chooses the bill's customer account. A viewed bill that already has receipts against it, and
    ''' a sales return under bill-wise transactions, keep their account. Otherwise a search dialog
    ''' lists accounts, and a name not found opens the account card to create it.
    ''' </summary>
    Private Sub Creditaccount_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TAccount.Click
        Dim AN As String
        Try
            ' Receipts recorded in cash_body against this bill number make the account fixed; the
            ' user is shown the receipt that refers to it.
            If MODE = "VIEW" Then
                Dim TXT As Integer
                TXT = General_Class.SingleInteger("Select COUNT(*) from cash_body Where TowardsVNo='" & TInvoice.Text.Replace("'", "''") & "'", False)
                If TXT <> Nothing Then
                    AN = General_Class.SingleString("select '*(1).VNo:'+vno+',On Date:'+Convert(NVarchar(20),Date,103)   as Descr from cash_body Where TowardsVNo='" & TInvoice.Text.Replace("'", "''") & "'")
                    General_Class.MSG_BOX("OK", "CREDIT ACCOUNT", "This Bill Already Amount Received!" & vbCrLf & AN, Windows.Forms.DialogResult.OK)
                    Exit Sub
                End If



            End If
        Catch ex As Exception
        End Try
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
            ' Account types the search lists, by the Sales_Account_Search option: "Customer Only"
            ' gives 3 and 1, the "Salesman" choice adds 6, and anything else gives 3, 4 and 1.
            Dim SID As String = "3,4,1"
            If AccTyep = "Customer Only" Then
                SID = "3,1"
            ElseIf AccTyep = "Customer,Supplier Only" Then
                SID = "3,4,1"
            ElseIf AccTyep = "Customer,Supplier,Salesman Only" Then
                SID = "3,4,6,1"
            End If
            Dim ComBAccType As String = ""
            ' Account types set as company-wise are listed only when they belong to the signed-in
            ' company.
            If COMPANY_WISE_ACCOUNT_TYPE <> "" Then
                ComBAccType = " And  ( Accounttype In (" & COMPANY_WISE_ACCOUNT_TYPE & ") AND cOMPANY='" & Mainform.CompanyName.Tag & "') "
            End If
            ' Besides the chosen types, non-group type 9 accounts under the parent "expensessales"
            ' are listed too.
            FORM.AccessibleDescription = " And IsGroup=0 AND (accounttype IN (" & SID & ")  Or (Lower(Parent)='expensessales' And AccountType=9)) " & ComBAccType
            If FORM.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' A typed name with no account opens the card for a new type 3 account;
                ' EDIT_ACCOUNT writes the saved name and ID into TAccount itself.
                If General_Class.SingleInteger("Select Id from Master_Account Where Name='" & FORM.SEARCHTXT.Text.Replace("'", "''") & "'", False) = Nothing Then
                    General_Class.EDIT_ACCOUNT(TAccount, 0, "CUSTOMER", 3, FORM.SEARCHTXT.Text, "")
                Else
                    TAccount.Text = FORM.SEARCHTXT.Text
                    TAccount.Tag = General_Class.SingleInteger("Select Id from Master_Account Where Name='" & FORM.SEARCHTXT.Text.Replace("'", "''") & "'", False)
                End If
                ' Accountinfor reads TAccount.Tag itself to refresh the address and balance.
                Accountinfor(TAccount.Tag)
            End If
        Finally
            If Not FORM Is Nothing Then FORM.Dispose()
        End Try
    End Sub




    ''' <summary>
    ''' Saves the bill, then prints, sends the SMS and clears the screen, each step in its own Try
    ''' so one failing step is logged and the rest still run. PStr "PRINT" prints after saving;
    ''' "SELECT PRINT" keeps the bill on screen after saving, apart from the final BTNNew_Click.
    ''' </summary>
    Private Sub BTNSave_Click(ByVal sender As Object, ByVal e As EventArgs, Optional ByVal PStr As String = "")
        If EInvoiceGenerate = "GSTIN CUSTOMERS" Then
            Dim CustomerAccount As String = SingleString("Select REgister From Master_Company Where ID='" & TAccount.Tag & "'").Replace(" ", "")
            Dim SupplierAccount As String = SingleString("Select REgisterNo From Master_Account Where ID='" & TAccount.Tag & "'").Replace(" ", "")
            If CustomerAccount <> "" And LName.Text = "" Then Lship_Click(sender, e)
            ' Two 15-character registration numbers whose first two characters differ make the
            ' bill inter-state: "33…" against "29…" sets "INTER STATE TAX" before SaveHeader runs.
            If Len(CustomerAccount) = 15 And Len(SupplierAccount) = 15 Then
                If CustomerAccount.Substring(0, 2) <> SupplierAccount.Substring(0, 2) Then LTaxType.Text = "INTER STATE TAX"

            End If
        End If
        ' Nothing after this runs when SaveHeader returns False, so a refused bill stays on screen
        ' unchanged.
        If SaveHeader() = True Then
            G_VNo = TInvoice.Text
            PGrid.Focus()
            ' Printing and the SMS use the number in TInvoice, so they run before the screen is
            ' cleared.
            If PStr = "PRINT" Then
                Try
                    Set_PrintInfo(Salestype.Text, TInvoice.Text, False, "", 0, "")
                Catch ex As Exception
                    Error_Update(ex.Message)
                Finally
                End Try
            End If
            Try
                Send_sms(Salestype.Text, Action, TInvoice.Text)
            Catch ex As Exception
                Error_Update(ex.Message)
            Finally
            End Try
            ' The sender here is the save button or the cash box, so BTNNew_Click clears without
            ' asking.
            If PStr <> "SELECT PRINT" Then
                Try
                    BTNNew_Click(sender, e)
                Catch ex As Exception
                    Error_Update(ex.Message)
                Finally

                End Try
                Try
                    Clear()
                Catch ex As Exception
                    Error_Update(ex.Message)
                Finally


                End Try
            End If
            Try
                BTNNew_Click(sender, e)
            Catch ex As Exception
                Error_Update(ex.Message)
            Finally

            End Try
        End If
    End Sub


    ''' <summary>
    ''' Keeps a line's discount rate and amount, unit quantity or tax amount in step after one of
    ''' them is edited; ColumnName names the edited column. Errors are swallowed and leave the line
    ''' as it was.
    ''' </summary>
    Public Sub Grid_Row_Batch_Less(ByVal ColumnName As String, ByVal I As Integer)
        Try
            Dim _sales_rate As Decimal = PGrid.Rows(I).Cells("SalesRate").Value
            ' Amount from percentage: rate 50, 10% and UnitQty 2 give 10.
            If ColumnName = "DiscountRate" Then
                Dim _discountrate As Decimal = Val(PGrid.Rows(I).Cells("DiscountRate").Value)
                Dim _unitpcs As Decimal = PGrid.Rows(I).Cells("UnitQty").Value
                PGrid.Rows(I).Cells("DiscountRate").Value = _discountrate
                Dim _discount As Decimal = _sales_rate * (_discountrate / 100) * _unitpcs
                PGrid.Rows(I).Cells("DiscountAmount").Value = _discount
            ElseIf ColumnName = "DiscountAmount" Then
                Dim _discountamt As Decimal = Val(PGrid.Rows(I).Cells("SalesRate").Value)
                Dim Qty As Decimal = Nothing
                If PGrid.CurrentRow.Tag = 1 Then
                    Qty = Val(PGrid.Rows(I).Cells("UnitQty").Value)
                Else
                    Qty = Val(PGrid.Rows(I).Cells("Quantity").Value)
                End If
                Try
                    If Val(PGrid.Rows(I).Cells("Weightscale").Tag) = 1 Then
                        Qty = Qty * Val(PGrid.Rows(I).Cells("Weight").Value)
                    End If
                Catch ex As Exception
                End Try
                Dim _totalamount As Decimal = Qty * _discountamt
                Dim _discountrate As Decimal = Val(PGrid.Rows(I).Cells("DiscountAmount").Value)
                Dim _disc As Decimal = (_discountrate * 100) / _totalamount
                PGrid.Rows(I).Cells("DiscountRate").Value = _disc
            Else
                ' A unit change recomputes base units, and a tax change recomputes TAXAmount as
                ' its Tag percentage.
                If ColumnName = "Unit" Then
                    PGrid.Rows(I).Cells("UnitQty").Value = PGrid.Rows(I).Cells("Quantity").Value * PGrid.Rows(I).Cells("UnitQty").Tag
                Else
                    If ColumnName = "TAX" Then
                        PGrid.Rows(I).Cells("TAXAmount").Value = (Val(PGrid.Rows(I).Cells("TAXAmount").Tag) / 100) * (PGrid.Rows(I).Cells("SalesRate").Value - Val(PGrid.CurrentRow.Cells("DiscountRate").Value))
                    End If
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Adds the batch BatchValue to the bill, or fills an existing row with it, taking rates, tax,
    ''' cess, unit, stock and free quantity from the batch and its product. ExistQty is the quantity
    ''' to add, with 0 or non-numeric text counting as 1. The row is then priced, totalled, checked
    ''' and coloured. Any error ends the routine silently.
    ''' </summary>
    Public Sub Grid_Row_BatchAdd_Only(ByVal BatchValue As String, ByVal Indexfrom As String, Optional ByVal ExistQty As String = "ExistQty")
        Try
            If BatchValue = "" Then Exit Sub
            ' One row: the batch, its product and names. The tax is the batch's PTax when that
            ' account has type 50, and account 34 otherwise. SP_Rate is the batch's special
            ' inclusive rate when set, or else its purchase rate plus that tax.
            DT = General_Class.Get_Datatable("Select B.ID as BatchID,IsNull(P.Points,0) as Points,IsNull(WSQty,0) as WSQty,IsNull(Freedescriptions,'') as Freedescriptions,IsNull(P.MinQty,0) as MinQty,B.Product,B.Quantity,IsNull(P.Weightscale,0) as Weightscale,P.Batch,P.Name,IsNull(P.InclRate,0) as InclRate,ISNull(B.SPlInclrate,0) as SPlInclrate,P.Parent,B.Package,B.BatchNO,B.Discount,B.MRP,B.SalesRate,B.SalesRate1,B.SalesRate2,B.SalesRate3,IsNull((Select ID from Master_Account Where ID=B.PTax And Accounttype=50),34) as STax,B.PurchaseRate,B.Code,B.FreeProduct,(Select Name From Master_Product Where ID=B.FreeProduct) AS FreeProductName,IsNull((Select Name From Master_Size Where ID=B.Size),'') AS BSize,IsNull((Select Name From Master_Style Where ID=B.Style),'') AS BStyle,IsNull((Select Name From Master_Color Where ID=B.Color),'') AS BColor,IsNull((Select Name From Master_Pattern Where ID=B.Pattern),'') AS BPattern,B.FreeProductQty,IsNull(B.BDescription,'') as BDescription,IsNull(B.BWeight,'') as BWeight,IsNull((Select Name from Master_Location Where p.location=id),'') as Location ,IsNull(P.Points,'') as Points,IsNull((Select MIN(Qty) From  Master_Pricelist Where ID=P.DefaultUnit ),0) as PL_Qty,IsNull((Select MIN(Unit) From  Master_Pricelist Where ID=P.DefaultUnit),0) as PL_Unit,IsNull((Select Name from Master_UNIT Where ID=(Select MIN(Unit) From  Master_Pricelist Where ID=P.DefaultUnit)),'') as PL_UName,IsNull(P.DefaultUnit,0) as PL_DefaultID,(case when isnull(b.splinclrate,0)<>0 then  b.splinclrate else b.purchaserate+b.purchaserate*isnull((select Taxrate*0.01 from master_account where id=IsNull(b.PTAX,34) And Accounttype=50),0) end) as SP_Rate,IsNull((Select TaxRate From Master_Account Where ID=IsNull(B.pTax,34) And Accounttype=50),0.00) as TaxRate,IsNull((Select Name From Master_Account Where ID= IsNull(B.PTax,34) And Accounttype=50),'0%') as Tax ,IsNull(P.Description,'') as Description,IsNull(B.BWeight,'') as BWeight,(Select name from Master_Company Where ID=IsNull(B.Companyname,1)) as Companyname, IsNull(Companyname,1) as Company,IsNull(B.Cess,0) as Cess  From Master_BatchList B Left Join Master_Product P On B.Product=P.ID Where B.ID = '" & BatchValue.Replace("'", "''") & "' ")
            If DT.Rows.Count = 0 Then Exit Sub
            Dim ExistingQty As Decimal = 0
            Dim LOCSTR As String = ""
            ' ExistingQty is only read here when negative stock is barred, at the bill's location
            ' when stock is kept per location. A balance of 0 or less stops before any row is
            ' touched.
            If LOCATION_WISE_STOCK_MAINTAIN = 1 Then LOCSTR = " Location='" & LLocation.Tag & "' And "
            Try
                If NEGATIVE_STOCK = "NOT ALLOW" Then
                    ExistingQty = General_Class.SingleDecimal("Select IsNull(Sum(Receipt),0)-IsNull(Sum(Issued),0) from StockLedger Where " & LOCSTR & " BatchNo='" & DT.Rows(0)("BatchID") & "' ")
                    If ExistingQty <= 0 Then General_Class.Cus_Msg_Box("NOT Exist", "Stock Not Available In " & LLocation.Text, False, "", "OK") : Exit Sub
                End If
            Catch ex As Exception
            End Try
            Try
                ' A zero rate, or a purchase rate equal to or above the sales rate, asks whether
                ' to cancel; Yes drops the add and No goes on.
                Dim _sPri As Decimal = Val(DT.Rows(0)("SalesRate"))
                Dim _pPri As Decimal = Val(DT.Rows(0)("PurchaseRate"))
                If 0 = _sPri Then
                    If MsgBox("Sales Rate Zero? Cancel!..Press Yes!", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        Exit Sub
                    End If
                ElseIf _pPri = _sPri Then
                    If MsgBox("Purchase Rate Are Equal To Sales Rate? Cancel!..Press Yes!", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        Exit Sub
                    End If
                ElseIf _pPri > _sPri Then
                    If MsgBox("Purchase Rate Are Greater Than Sales Rate? Cancel!..Press Yes!", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        Exit Sub
                    End If
                End If
            Catch ex As Exception

            End Try
            Dim Index As Integer = 0
            ' A batch picked in the grid fills the row it was picked in. Otherwise a result of 10001
            ' means the batch is not yet on the grid.
            Index = If(Indexfrom = "Grid", PGrid.CurrentRow.Index, BATCHEXIST(DT.Rows(0)("BatchID"), 0, ExistQty))           'Check Already Exist In The Grid..... 
            Dim BatchNo As String = DT.Rows(0)("BatchNO")
            Dim newDescription As String = ""
            Dim nagaraj1 As Decimal = 0
            ' Batch "*" is an open item. Outside the grid, setting Index to 10001 always gives it a new
            ' row, even when the same batch is already on the bill; in the grid it has its own row.
            If BatchNo = "*" Then
                If Indexfrom <> "Grid" Then Index = 10001
' The name of an open item is asked again until something other than spaces is given; a cancelled
' InputBox returns "" and asks again.
SalesDiscAmt:   If Manual_Tamil_Dummy_Product = 1 Then
                    Dim frm As New frmTamilproduct
                    If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                        newDescription = frm.Nametxt.Text
                    End If
                    frm.Close()
                    frm.Dispose()
                Else
                    newDescription = InputBox("Enter Productname?", "Own Description")
                End If
                If newDescription.Replace(" ", "") = "" Then
                    GoTo SalesDiscAmt
                End If

' The rate is asked again until it is nonzero; text that is not a number throws, and the outer Try
' drops the whole add before any row is created.
SalesDiscAmt1:  nagaraj1 = InputBox("Enter " & newDescription & " Rate?", "Own Salesrate")
                If Val(nagaraj1) = 0 Then
                    GoTo SalesDiscAmt1
                End If
            End If
            ' A new row goes just above the new-row line, at index Count - 1.
            If Index = 10001 Then                                         'Already Not Exist The Batch 
                PGrid.Rows.Add()
                Index = PGrid.Rows.Count - 1
            End If

            Dim _Qty As Double = 0                        'Assign Quantity Based On Qty Textbox Value

            ' The ExistQty argument is both the quantity and, through BATCHEXIST, the lookup mode,
            ' so callers pass a number here.
            If Val(ExistQty) = 0 Then
                _Qty = 1
            Else
                _Qty = Val(ExistQty)
            End If

            If Not BatchNo = "*" Then
                ' BATCHEXIST adds the new quantity to the first row already holding this batch: 2
                ' already on the bill plus 1 gives 3.
                PGrid.Rows(Index).Cells("Quantity").Value = BATCHEXIST(DT.Rows(0)("BatchID"), _Qty, "Qty")
            Else
                PGrid.Rows(Index).Cells("Quantity").Value = 1
            End If
            ' The free quantity is merged the same way, only while the FreeProduct column is
            ' visible.
            DT.Rows(0)("FreeProductQty") = BATCHEXIST(DT.Rows(0)("BatchID"), Val(DT.Rows(0)("FreeProductQty")), "FQty")            'Freeproductqty
            PGrid.Rows(Index).Cells("Product").Tag = DT.Rows(0)("Product")                                                           'Category  )
            PGrid.CurrentCell = PGrid.Rows(Index).Cells("Product")

            Dim StockQty As Decimal = Val(DT.Rows(0)("Quantity") & "")             'Stock Available Quantity
            Dim WeightScale As Integer = Math.Abs(Val(DT.Rows(0)("Weightscale")))         'WeightScale
            Dim Batch As Integer = Val(DT.Rows(0)("Batch"))

            PGrid.Rows(Index).Cells("BALANCEQTY").Value = StockQty

            ' The master quantity is replaced by a ledger balance. Location-wise stock takes
            ' ExistingQty from the check above, which is only read when negative stock is barred
            ' and is 0 otherwise; other setups take the balance of the batch over all locations.
            If LOCATION_WISE_STOCK_MAINTAIN = 1 Then
                PGrid.Rows(Index).Cells("BALANCEQTY").Value = Val(ExistingQty)
            Else
                ExistingQty = General_Class.SingleDecimal("Select IsNull(Sum(Receipt),0)-IsNull(Sum(Issued),0) from StockLedger Where " & " BatchNo='" & DT.Rows(0)("BatchID") & "' ")
                PGrid.Rows(Index).Cells("BALANCEQTY").Value = Val(ExistingQty)
            End If
            Try
                ' BALANCEQTY.Tag keeps the product's minimum quantity.
                PGrid.Rows(Index).Cells("BALANCEQTY").Tag = Val(DT.Rows(0)("MinQty"))
            Catch ex As Exception
            End Try

            Try
                ' The Package Tag holds the product's points value, which Summations tests for
                ' points.
                PGrid.Rows(Index).Cells(Package.Name).Tag = DT.Rows(0)("Points")
            Catch ex As Exception

            End Try

            PGrid.Rows(Index).Cells("Weightscale").Tag = WeightScale
            PGrid.Rows(Index).Cells("Company").Value = DT.Rows(0)("Parent")                                     'Company WIse Migration
            PGrid.Rows(Index).Cells("Product").Value = DT.Rows(0)("Name")
            PGrid.Rows(Index).Cells("Package").Value = DT.Rows(0)("Package")
            PGrid.Rows(Index).Cells("BatchNO").Value = DT.Rows(0)("BatchNO")
            PGrid.Rows(Index).Cells("BatchNO").Tag = DT.Rows(0)("BatchID")
            PGrid.Rows(Index).Cells("inclrate").Tag = Math.Abs(Val(DT.Rows(0)("Inclrate")))
            Try
                PGrid.Rows(Index).Cells(Salesinclrate.Name).Value = Val(DT.Rows(0)("SPlInclrate"))
            Catch ex As Exception

            End Try
            PGrid.Rows(Index).Cells("Package").Tag = DT.Rows(0)("Points")
            PGrid.Rows(Index).Tag = Batch

            Dim Pl_Qty As Integer = DT.Rows(0)("Pl_Qty")               'Price List Details
            Dim Pl_Unit As Integer = DT.Rows(0)("Pl_Unit")
            Dim Pl_UName As String = DT.Rows(0)("Pl_UName")
            Dim Pl_DefaultID As Integer = DT.Rows(0)("Pl_DefaultID")
            ' With no default price-list entry, the product's entry with the smallest Qty is used:
            ' entries of 1 and 12 give 1, its unit and that entry's ID.
            If DT.Rows(0)("PL_DefaultID") = 0 Then                          'Price List Not Available Then Default Unitconversion 
                Pl_Qty = General_Class.SingleInteger("Select MIN(Qty) From  Master_Pricelist Where ProductName ='" & PGrid.Rows(Index).Cells("Product").Tag & "'", False)
                Pl_Unit = General_Class.SingleInteger("Select MIN(Unit) From  Master_Pricelist Where ProductName ='" & PGrid.Rows(Index).Cells("Product").Tag & "' And Qty='" & Pl_Qty & "'", False)
                Pl_UName = General_Class.SingleString("Select Name From Master_Unit Where ID ='" & Pl_Unit & "'")
                Pl_DefaultID = General_Class.SingleInteger("Select ID From  Master_Pricelist Where ProductName ='" & PGrid.Rows(Index).Cells("Product").Tag & "' And Unit='" & Pl_Unit & "'", False)
            End If
            ' Unit.Tag is the price-list entry's ID and the ToolTipText the unit's description.
            ' RowSummations tests that description for "WHOLE", and PGrid_CellEndEdit tests it for
            ' "pcs.1".
            PGrid.Rows(Index).Cells("Unit").Tag = Pl_DefaultID                     'Default Price list unit Assign 
            PGrid.Rows(Index).Cells("Unit").Value = Pl_UName
            PGrid.Rows(Index).Cells("Unit").ToolTipText = General_Class.SingleString("Select Description From Master_Unit Where ID ='" & Pl_Unit & "'")
            ' Value and Tag both start at the entry's Qty, so RowSummations' Quantity × Tag gives
            ' UnitQty for the quantity set above.
            PGrid.Rows(Index).Cells("UnitQty").Value = Pl_Qty
            PGrid.Rows(Index).Cells("UnitQty").Tag = Pl_Qty
            PGrid.Rows(Index).Cells("PRICELIST").Value = TPricelist.Text.ToUpper                  'Pricelist Assign 

            ' The rate follows the bill's price list; a list other than PRICE1 to PRICE3 takes the
            ' standard rate.
            If TPricelist.Text = "STANDARD" Then
                PGrid.Rows(Index).Cells("SalesRate").Value = Decimal.Round(DT.Rows(0)("SalesRate"), 2)
            ElseIf TPricelist.Text = "PRICE1" Then
                PGrid.Rows(Index).Cells("SalesRate").Value = Decimal.Round(DT.Rows(0)("SalesRate1"), 2)
            ElseIf TPricelist.Text = "PRICE2" Then
                PGrid.Rows(Index).Cells("SalesRate").Value = Decimal.Round(DT.Rows(0)("SalesRate2"), 2)
            ElseIf TPricelist.Text = "PRICE3" Then
                PGrid.Rows(Index).Cells("SalesRate").Value = Decimal.Round(DT.Rows(0)("SalesRate3"), 2)
            Else
                PGrid.Rows(Index).Cells("SalesRate").Value = Decimal.Round(DT.Rows(0)("SalesRate"), 2)
            End If

            Try
                ' Only weighed products allow a weight entry. With VEGITABLEREAD set to 1, the
                ' weight is pre-filled from W_S_Value.
                If PGrid.Rows(Index).Cells("Weightscale").Tag = 0 Then
                    PGrid.Rows(Index).Cells("Weight").ReadOnly = True
                Else
                    PGrid.Rows(Index).Cells("Weight").ReadOnly = False
                    If VEGITABLEREAD = 1 Then
                        PGrid.Rows(Index).Cells("Weight").Value = Val(W_S_Value)
                    End If
                End If
            Catch ex As Exception

            End Try
            Try
                PGrid.Rows(Index).Cells("BWeight").Value = DT.Rows(0)("BWeight")
                PGrid.Rows(Index).Cells("BDescription").Value = DT.Rows(0)("BDescription")
            Catch ex As Exception

            End Try
            PGrid.Rows(Index).Cells("PRICELIST").Value = TPricelist.Text
            PGrid.Rows(Index).Cells("MRPRate").Value = Decimal.Round(CDec(Val(DT.Rows(0)("MRP"))), 2)
            PGrid.Rows(Index).Cells("Code").Value = DT.Rows(0)("Code")                                      'PTS & PRS Assign
            PGrid.Rows(Index).Cells("PurchaseRate").Value = DT.Rows(0)("PurchaseRate")
            ' With MEDICAL or PACKQTY set to 1, purchase rate and MRP are per piece: an MRP of 100
            ' on a pack of 10 gives 10. A pack size of 0 or less counts as 1.
            If MAINFORM.GENERAL_OPTIONS_1("MEDICAL") = 1 Or MAINFORM.GENERAL_OPTIONS_1("PACKQTY") = 1 Then
                Dim PackQty As Decimal = Val(DT.Rows(0)("Package"))
                If Val(PackQty) <= 0 Then PackQty = 1
                PGrid.Rows(Index).Cells("PurchaseRate").Value = Val(DT.Rows(0)("PurchaseRate")) / PackQty
                PGrid.Rows(Index).Cells("MRPRate").Value = Val(Decimal.Round(CDec(Val(DT.Rows(0)("MRP"))), 2)) / PackQty
            End If

            Dim SRate As Decimal = Decimal.Round(PGrid.Rows(Index).Cells("SalesRate").Value, 2)             'Excl,Incl,Discount Rate Calculation
            Dim DiscRate As Decimal = 0
            Try
                DiscRate = Val(DT.Rows(0)("Discount"))
            Catch ex As Exception
            End Try
            PGrid.Rows(Index).Cells("DiscountRate").Value = DiscRate
            Dim ExtQty As Decimal = PGrid.Rows(Index).Cells("UnitQty").Value           'Unit Qty Assign 


            Try
                ' With no tax found, the row takes the lowest-ID type 50 account with a zero rate.
                If IsDBNull(DT.Rows(0)("STAX")) Then                                              'Tax Filling 
                    PGrid.Rows(Index).Cells("TAX").Tag = 0
                Else
                    PGrid.Rows(Index).Cells("TAX").Tag = DT.Rows(0)("STAX")                       'Tax Other Wise Else Minimum Value
                End If
            Catch ex As Exception
            End Try
            If PGrid.Rows(Index).Cells("TAX").Tag Is Nothing Then
                PGrid.Rows(Index).Cells("TAX").Tag = General_Class.SingleInteger("Select Min(ID) From Master_Account Where AccountType=50  AND TAXRATE=0", False)
            Else
                If Val(PGrid.Rows(Index).Cells("TAX").Tag) = 0 Then
                    PGrid.Rows(Index).Cells("TAX").Tag = General_Class.SingleInteger("Select Min(ID) From Master_Account Where AccountType=50  AND TAXRATE=0", False)
                End If
            End If
            Try
                ' With no cess, the Cess Tag points at the same zero-rate account and the cess
                ' rate in CessAmount.Tag is left as it is; otherwise that rate comes from the cess
                ' account.
                If Val(DT.Rows(0)("Cess")) = 0 Then
                    PGrid.Rows(Index).Cells("Cess").Tag = General_Class.SingleInteger("Select Min(ID) From Master_Account Where AccountType=50  AND TAXRATE=0", False)
                Else
                    PGrid.Rows(Index).Cells("Cess").Tag = DT.Rows(0)("Cess")
                    PGrid.Rows(Index).Cells(Cessamount.Name).Tag = General_Class.SingleDecimal("Select TaxRate from Master_Account Where ID='" & Val(PGrid.Rows(Index).Cells("Cess").Tag) & "'")
                End If
            Catch ex As Exception
            End Try


            ' The ToolTipText keeps the reference inclusive rate that repricing and inclusive
            ' edits work from.
            PGrid.Rows(Index).Cells("inclrate").ToolTipText = SRate                                  'Assigning all rates
            PGrid.Rows(Index).Cells(SP_Rate.Name).Tag = Val(DT.Rows(0)("SP_Rate"))
            PGrid.Rows(Index).Cells("TAXAmount").Tag = Val(DT.Rows(0)("TaxRate"))
            ' A first tax amount only; RowSummations below replaces it.
            PGrid.Rows(Index).Cells("TAXAmount").Value = Val(PGrid.Rows(Index).Cells("TAXAmount").Tag) / 100 * (PGrid.Rows(Index).Cells("SalesRate").Value - Val(PGrid.Rows(Index).Cells("DiscountRate").Value))
            ' Val keeps only a leading number of the tax name, so "12%" shows 12.
            PGrid.Rows(Index).Cells("TAX").Value = Val(DT.Rows(0)("Tax"))
            PGrid.Rows(Index).Cells("FreeProduct").Tag = DT.Rows(0)("FreeProduct")
            PGrid.Rows(Index).Cells("FreeProduct").Value = DT.Rows(0)("FreeProductName")
            PGrid.Rows(Index).Cells("FreeProductQty").Value = DT.Rows(0)("FreeProductQty")
            PGrid.Rows(Index).Cells("FreeProductQty").Tag = DT.Rows(0)("FreeProductQty")
            PGrid.Rows(Index).Cells("CODE").Value = General_Class.Get_Code(PGrid.Rows(Index).Cells("PurchaseRate").Value)
            Try
                PGrid.Rows(Index).Cells("BSize").Value = DT.Rows(0)("BSize")
                PGrid.Rows(Index).Cells("Company").Tag = DT.Rows(0)("Company")
                PGrid.Rows(Index).Cells("Company").Value = DT.Rows(0)("CompanyName")
                PGrid.Rows(Index).Cells("BPattern").Value = DT.Rows(0)("BPattern")
                PGrid.Rows(Index).Cells("BColor").Value = DT.Rows(0)("BColor")
                PGrid.Rows(Index).Cells("BStyle").Value = DT.Rows(0)("BStyle")
            Catch ex As Exception

            End Try
            Dim weight As String = ""
            Try
                weight = DT.Rows(0)("BWeight")
                PGrid.Rows(Index).Cells("Description").Value = DT.Rows(0)("Description")
            Catch ex As Exception
            End Try

            Try
                ' Quantity.Tag is the wholesale threshold RowSummations compares the quantity
                ' with.
                PGrid.Rows(Index).Cells(Quantity.Name).Tag = DT.Rows(0)("WSQty")
            Catch ex As Exception

            End Try
            ' Open items show the typed name and rate instead of the product's.
            If BatchNo = "*" Then
                PGrid.Rows(Index).Cells("Description").Value = newDescription
                PGrid.Rows(Index).Cells(Description.Name).Value = newDescription
                PGrid.Rows(Index).Cells(SalesRate.Name).Value = Val(nagaraj1)
            End If

            Try
                PGrid.Rows(Index).Cells(FreeProductQty.Name).ToolTipText = DT.Rows(0)("Freedescriptions")       ' Free Products Assign 
            Catch ex As Exception

            End Try
            ErrorLable.Text = ""                                                                                        ' Error Message Plot In The Grid
            ' With SALESALERT set to 1, a rate at or below purchase is shown red and struck out.
            ' Otherwise, a balance of 0 or less is shown red and underlined.
            If MAINFORM.GENERAL_OPTIONS_1("SALESALERT") = 1 Then
                If PGrid.Rows(Index).Cells("SalesRate").Value <= PGrid.Rows(Index).Cells("PurchaseRate").Value Then
                    PGrid.Rows(Index).DefaultCellStyle.ForeColor = Color.Red
                    PGrid.Rows(Index).DefaultCellStyle.Font = New Font(PGrid.DefaultCellStyle.Font, FontStyle.Strikeout)
                    ErrorLable.Text = "LOSS OF SALE"
                ElseIf PGrid.Rows(Index).Cells("BALANCEQTY").Value <= 0 Then
                    PGrid.Rows(Index).DefaultCellStyle.ForeColor = Color.Red
                    PGrid.Rows(Index).DefaultCellStyle.Font = New Font(PGrid.DefaultCellStyle.Font, FontStyle.Underline)
                    ErrorLable.Text = "NEGATIVE STOCK"
                End If
            End If


            Try

                ' With TEXTILES set to 1, each new line takes the lowest-ID type 6 account as its
                ' salesman.
                If MAINFORM.GENERAL_OPTIONS_1("TEXTILES") = 1 Then
                    PGrid.Rows(Index).Cells("Salesman").Tag = General_Class.SingleInteger("Select Min(ID) from Master_Account Where AccountType=6", False)
                    PGrid.Rows(Index).Cells("Salesman").Value = General_Class.SingleString("Select Name from Master_Account Where ID=" & Val(PGrid.Rows(Index).Cells("Salesman").Tag))
                End If
            Catch ex As Exception
            End Try
            Try
                ' SalesRate.Tag keeps the chosen rate and the ToolTipText the batch's SalesRate1;
                ' these are the rates RowSummations swaps between below and above the wholesale
                ' threshold.
                PGrid.Rows(Index).Cells("SalesRate").Tag = Val(PGrid.Rows(Index).Cells("SalesRate").Value)
                PGrid.Rows(Index).Cells("SalesRate").ToolTipText = Val(DT.Rows(0)("Salesrate1"))
            Catch ex As Exception

            End Try
            ' The row is priced before the totals, and checked before it is coloured, since
            ' Warningcolors reads the row's error text.
            RowSummations(Index, "")                                                                        'Calculating Grid & Summations
            Summations("")

            Check_Error_Grid(Index)

            Warningcolors(Index)

        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Splits the invoice value between cash, card and balance, and sets LTERM to CASH, CREDIT or
    ''' CREDITCARD. Summations calls it after every total, and it also runs as the cash box's text
    ''' changes.
    ''' </summary>
    Private Sub TCashreceipt_TextChanged(sender As System.Object, e As System.EventArgs) Handles TCashreceipt.TextChanged
        Dim cashbalances As Decimal = Val(LInvoicevalue.Text) - Val(TCashreceipt.Text) - Val(LCard.Text)
        ' With no invoice value, nothing is changed, not even the balance and refund labels.
        If Val(LInvoicevalue.Text) = 0 Then
            Exit Sub
        End If
        LCBalance.Text = 0 : LRefund.Text = 0
        ' With the cash box hidden, the cash is set here instead of being typed.
        If TCashreceipt.Visible = False Then
            ' A cash bill takes whatever the card leaves: invoice 1000 with card 300 gives cash
            ' 700.
            If LTERM.Text = "CASH" Then
                LCBalance.Text = 0
                TCashreceipt.Text = Val(LInvoicevalue.Text) - Val(LCard.Text)
            ElseIf LTERM.Text = "CREDIT" Then
                TCashreceipt.Text = 0
                LCBalance.Text = cashbalances
            ElseIf Val(LInvoicevalue.Text) = Val(LCard.Text) Then
                LTERM.Text = "CREDITCARD"
                LCBalance.Text = 0
                TCashreceipt.Text = 0
            ElseIf LTERM.Text = "CREDITCARD" And Val(LInvoicevalue.Text) <> Val(LCard.Text) Then
                If Val(TAccount.AccessibleDescription) <> 1 Then
                    LCBalance.Text = Val(LInvoicevalue.Text) - Val(LCard.Text)
                    LTERM.Text = "CREDIT"
                    TCashreceipt.Text = 0
                Else
                    LCBalance.Text = 0
                    TCashreceipt.Text = Val(LInvoicevalue.Text) - Val(LCard.Text)
                    LTERM.Text = "CASH"
                End If
            End If
        Else
            ' With the cash box shown: invoice 1000 and cash 1200 give a refund of 200; cash 800
            ' gives a balance of 200.
            If cashbalances >= 0 Then
                LCBalance.Text = cashbalances
            Else
                LRefund.Text = Math.Abs(cashbalances)
            End If
            ' Account type 1 is never left on credit: it is CREDITCARD when the card pays all, and
            ' CASH otherwise.
            If Val(TAccount.AccessibleDescription) = 1 Then
                If Val(LInvoicevalue.Text) = Val(LCard.Text) Then
                    LTERM.Text = "CREDITCARD"
                Else
                    LTERM.Text = "CASH"
                End If
            Else
                ' Other accounts go on credit whenever a balance remains.
                If Val(LCBalance.Text) <> 0 Or Val(LInvoicevalue.Text) = 0 Then
                    LTERM.Text = "CREDIT"
                ElseIf Val(LInvoicevalue.Text) = Val(LCard.Text) And Val(LInvoicevalue.Text) <> 0 Then
                    LTERM.Text = "CREDITCARD"
                Else
                    LTERM.Text = "CASH"
                End If
            End If
        End If
    End Sub


    ''' <summary>
    ''' Shows the customer's ledger balance, debit less credit: -250 shows as "Cr 250.00". Accounts
    ''' of type 1 keep "Dr 0.00".
    ''' </summary>
    Sub Balanceinfo()
        LBalance.Text = "Dr 0.00"
        Try
            If SingleString("Select Accounttype from Master_Account Where ID='" & TAccount.Tag & "'") <> 1 Then
                Dim b As Decimal = SingleDecimal("select Convert(Decimal(15,2),ISNULL (Sum(Debit),0)-ISNULL (Sum(Credit),0)) from S_B_AccountLedger Where Account='" & TAccount.Tag & "'")
                If b < 0 Then
                    LBalance.Text = "Cr " & Math.Abs(b)
                Else
                    LBalance.Text = "Dr " & b
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Returns the bill's saved net charges as a string, one record per row ended by "~", each of
    ''' its nine columns followed by "`". A row "Add", account 12, amount 50 starts "Add`12`50`".
    ''' Save_Netcharges and the charges dialog read the same format.
    ''' </summary>
    Function Load_Netcharges() As String
        Dim netchargestring As String = ""
        Try
            Dim Dt1 As DataTable
            Dt1 = Sql_Table("Select Type,Account,Amount,Remarks1,Remarks2,Remarks3,Remarks4,Remarks5,Remarks6 From Netcharges_Body Where Vno=@P0", TInvoice.Text)
            For Rows As Integer = 0 To Dt1.Rows.Count - 1
                For Columns As Integer = 0 To Dt1.Columns.Count - 1
                    netchargestring += Dt1.Rows(Rows).Item(Columns) & "`"
                Next
                netchargestring += "~"
            Next
            ' With no saved rows, the string already on the screen is returned, so charges entered
            ' before the first save are not lost.
            If Dt1.Rows.Count = 0 Then
                Return NetchargeLBL.AccessibleDescription
            End If

        Catch ex As Exception

        Finally

        End Try
        Return netchargestring
    End Function


    ''' <summary>
    ''' Rewrites the bill's net charges from the string in NetchargeLBL.AccessibleDescription. Old
    ''' rows are deleted first, so saving again never doubles them.
    ''' </summary>
    Sub Save_Netcharges(ByVal acttype As Integer)
        Try
            Sql_Execute("Delete from Netcharges_Body Where VNo=@P0", TInvoice.Text)
            If NetchargeLBL.AccessibleDescription <> "" Then
                Dim QS() As String
                Dim Detail() As String
                Detail = NetchargeLBL.AccessibleDescription.Split(New Char() {"~"c})
                ' The text after the final "~" is empty, so the loop stops one short of the last
                ' part.
                For i = 0 To Detail.Length - 2
                    QS = Detail(i).Split(New Char() {"`"c})
                    ' On a purchase return "add" charges are credited, and elsewhere "less"
                    ' charges are: "Less`12`50" on a sale saves Debit 0 and Credit 50, with Amount
                    ' 50. The other side gets "0".
                    Dim ToCredit As Boolean = If(TABLE.ToLower = "purchasereturn", QS(0).ToLower = "add", QS(0).ToLower = "less")
                    Sql_Execute("Insert Into Netcharges_Body(VNo,Contra,Account,Type,Debit,Credit,Amount,Remarks1,Remarks2,Remarks3,Remarks4,Remarks5,Remarks6,Date) Values(@P0,@P1,@P2,@P3,@P4,@P5,@P6,@P7,@P8,@P9,@P10,@P11,@P12,@P13)",
                                TInvoice.Text, Salestype.Tag, QS(1), QS(0), If(ToCredit, "0", QS(2)), If(ToCredit, QS(2), "0"), QS(2), QS(3), QS(4), QS(5), QS(6), QS(7), QS(8), Format(DateValue, "yyyy-MM-dd"))
                Next
            End If
        Catch ex As Exception

        Finally

        End Try
    End Sub


    ''' <summary>
    ''' Opens the net charges dialog with the bill's charges, rebuilds the charges string from its
    ''' grid, and totals again. SaveCall 1 skips the dialog and only recomputes and saves.
    ''' </summary>
    Private Sub BTNNetcharges_Click(ByVal sender As System.Object, ByVal e As System.EventArgs, Optional ByVal SaveCall As Integer = 0)
        If SaveCall <> 1 Then
            Dim F As New MASTER_NETCHARGES3
            F.TVNo.Text = TInvoice.Text
            F.Tag = Salestype.Text
            F.SType = "Sales"
            F.NetchargeLBL.AccessibleDescription = Load_Netcharges()


            Dim cnt As Integer = 1
            ' When the dialog grid has a new-row line, it is left out of the rows read back.
            If F.DGV.AllowUserToAddRows = True Then cnt = 2

            If F.ShowDialog <> Windows.Forms.DialogResult.OK Then Exit Sub
            NetchargeLBL.AccessibleDescription = ""
            For i As Integer = 0 To F.DGV.RowCount - cnt
                NetchargeLBL.AccessibleDescription += F.DGV.Rows(i).Cells("type").Value & "`" & F.DGV.Rows(i).Cells("Account").Tag & "`" & F.DGV.Rows(i).Cells("Amount").Value & "`" & F.DGV.Rows(i).Cells("Remarks1").Value & "`" & F.DGV.Rows(i).Cells("Remarks2").Value & "`" & F.DGV.Rows(i).Cells("Remarks3").Value & "`" & F.DGV.Rows(i).Cells("Remarks4").Value & "`" & F.DGV.Rows(i).Cells("Remarks5").Value & "`" & F.DGV.Rows(i).Cells("Remarks5").Value & "~"
            Next
            ' The dialog's total label ends in "= amount", so "Total = 120" gives 120.
            NetchargeLBL.Text = Val(F.NetchargeLBL.Text.ToString.Split("=").Last)
        End If
        OtherCost2Amount()
        Summations("")

        ' Charges are written at once only for a bill already saved; a new bill's charges are
        ' saved with the bill.
        If Sql_Decimal("Select Count(*) from " & TABLE & "_header Where vno=@P0", TInvoice.Text) <> 0 Then
            Save_Netcharges(0)
        End If
    End Sub


    ''' <summary>
    ''' Lets the bill date be picked from a calendar. Users other than ADMIN cannot change it while
    ''' SET_DISABLE_USERDATE_CHANGE_ONLY_CASHIER is 1.
    ''' </summary>
    Private Sub TDate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TDate.Click
        If MAINFORM.Usertype.Caption <> "ADMIN" Then
            If MAINFORM.GENERAL_OPTIONS_1.Item("SET_DISABLE_USERDATE_CHANGE_ONLY_CASHIER") = 1 Then Exit Sub
        End If

        Using DATECALID As New frmMonthCalender
            If DATECALID.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Me.TDate.Text = Format(DATECALID.MCalender.SelectionStart.Date, "dddd,  dd , MMMM,  yyyy")
                Me.DateValue = DATECALID.MCalender.SelectionStart.Date
            End If
        End Using
    End Sub


    ''' <summary>
    ''' Validates row RowIndex and marks each bad cell with its own error text. The row gets "Error:
    ''' " plus the failed items, each ended by ";"; for example, a zero quantity and a zero rate
    ''' give "Error: Qty;" followed by the rate header and ";". Warningcolors and RowSummations read
    ''' this text back.
    ''' </summary>
    Public Sub Check_Error_Grid(ByVal RowIndex As Integer)
        Dim ERROR_COUNT As Boolean = False
        Dim ERROR_MESSAGE As String = ""
        Dim DIFFERENCE_RATE As Decimal
        Try
            ' The new-row line is never checked.
            If RowIndex = PGrid.NewRowIndex Then
                Exit Sub
            End If
            ' A zero quantity is an error only while the ZEROQTY setting holds 0.
            If Val(PGrid.Rows(RowIndex).Cells("Quantity").Value) = 0 Then
                If General_Class.SingleInteger("SELECT Value1 FROM General_Settings WHERE Description ='ZEROQTY'", False) = 0 Then
                    PGrid.Rows(RowIndex).Cells("Quantity").ErrorText = "Invalid Quantity"
                    ERROR_MESSAGE = "Qty;"
                    ERROR_COUNT = True
                End If
            Else
                PGrid.Rows(RowIndex).Cells("Quantity").ErrorText = ""
            End If
            If Val(PGrid.Rows(RowIndex).Cells("Product").Tag) = 0 Or PGrid.Rows(RowIndex).Cells("Product").Value = "" Then
                PGrid.Rows(RowIndex).Cells("Product").ErrorText = "Invalid Product"
                ERROR_MESSAGE = ERROR_MESSAGE & "Product" & ";"
                ERROR_COUNT = True
            Else
                PGrid.Rows(RowIndex).Cells("Product").ErrorText = ""
            End If
            ' Batch rows with no batch Tag at all skip the batch check. A Tag of 0 or an empty
            ' batch number is an error.
            If Val(PGrid.Rows(RowIndex).Tag) = 1 Then
                If IsDBNull(PGrid.Rows(RowIndex).Cells("BatchNO").Tag) = True Then
                    GoTo NEXT_STEP
                End If
                If PGrid.Rows(RowIndex).Cells("BatchNO").Tag = Nothing Then
                    GoTo NEXT_STEP
                End If
                If PGrid.Rows(RowIndex).Cells("BatchNO").Value.ToString = "" Or Val(PGrid.Rows(RowIndex).Cells("BatchNO").Tag) = 0 Then
                    PGrid.Rows(RowIndex).Cells("BatchNO").ErrorText = "Invalid BatchNO"
                    ERROR_MESSAGE = ERROR_MESSAGE & "BatchNO" & ";"
                    ERROR_COUNT = True
                Else
                    PGrid.Rows(RowIndex).Cells("BatchNO").ErrorText = ""
                End If
            Else
                ' Rows without batches always show "BASE".
                PGrid.Rows(RowIndex).Cells("BatchNO").Value = "BASE"
                PGrid.Rows(RowIndex).Cells("BatchNO").ErrorText = ""
            End If
NEXT_STEP:
            ' Weighed rows need a weight above 0, and other rows have their weight set to 0.
            If Val(PGrid.Rows(RowIndex).Cells("Weightscale").Tag) = 1 Then
                If Val(PGrid.Rows(RowIndex).Cells("weight").Value) <= 0.0 Then
                    PGrid.Rows(RowIndex).Cells("weight").ErrorText = "Invalid Unit"
                    ERROR_MESSAGE = ERROR_MESSAGE & "weight" & ";"
                    ERROR_COUNT = True
                Else
                    PGrid.Rows(RowIndex).Cells("weight").ErrorText = ""
                End If
            Else
                PGrid.Rows(RowIndex).Cells("weight").ErrorText = ""
                PGrid.Rows(RowIndex).Cells("weight").Value = 0
            End If
            If Val(PGrid.Rows(RowIndex).Cells("Unit").Tag) = 0 Or PGrid.Rows(RowIndex).Cells("Unit").Value = "" Then
                PGrid.Rows(RowIndex).Cells("Unit").ErrorText = "Invalid Unit"
                ERROR_MESSAGE = ERROR_MESSAGE & "Unit" & ";"
                ERROR_COUNT = True
            Else
                PGrid.Rows(RowIndex).Cells("Unit").ErrorText = ""
            End If
            Try
                If Val(PGrid.Rows(RowIndex).Cells("Tax").Tag) = 0 Then
                    PGrid.Rows(RowIndex).Cells("Tax").ErrorText = "Invalid Tax"
                    ERROR_MESSAGE = ERROR_MESSAGE & "Tax" & ";"
                    ERROR_COUNT = True
                Else
                    PGrid.Rows(RowIndex).Cells("Tax").ErrorText = ""
                End If
            Catch ex As Exception
            End Try
            ' The rate message uses the column header, matching the text RowSummations compares
            ' when it clears this error.
            If Val(PGrid.Rows(RowIndex).Cells("Salesrate").Value) <= 0.0 Then
                PGrid.Rows(RowIndex).Cells("Salesrate").ErrorText = "Invalid " & PGrid.Columns("Salesrate").HeaderText
                ERROR_MESSAGE = ERROR_MESSAGE & PGrid.Columns("Salesrate").HeaderText & ";"
                ERROR_COUNT = True
            Else
                PGrid.Rows(RowIndex).Cells("Salesrate").ErrorText = ""
            End If
            Try
                ' The loss-of-sale note is added to the message without setting ERROR_COUNT, so by
                ' itself it does not give the row an error text.
                If MAINFORM.GENERAL_OPTIONS_1.Item("SALESALERT") = 1 Then
                    If Val(PGrid.Rows(RowIndex).Cells("SalesRate").Value) <= Val(PGrid.Rows(RowIndex).Cells("PurchaseRate").Value) Then
                        PGrid.Rows(RowIndex).Cells("Salesrate").ErrorText = "Purchaserate>=SalesRate Please Change"
                        PGrid.Rows(RowIndex).Cells("Salesrate").Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                        DIFFERENCE_RATE = Val(PGrid.Rows(RowIndex).Cells("SalesRate").Value) - Val(PGrid.Rows(RowIndex).Cells("PurchaseRate").Value)
                        ERROR_MESSAGE = ERROR_MESSAGE & "Purchaserate>=SalesRate Please Change"
                    End If
                End If
            Catch ex As Exception
            End Try
            ' On sales with negative stock barred, a quantity of 5 against a balance of 3 marks
            ' the quantity "Negative Stock".
            If TABLE = "SALES" Then
                If NEGATIVE_STOCK = "NOT ALLOW" Then
                    If Val(PGrid.Rows(RowIndex).Cells("BALANCEQTY").Value) < Val(PGrid.Rows(RowIndex).Cells("Quantity").Value) Then
                        ERROR_MESSAGE = ERROR_MESSAGE & PGrid.Columns("Quantity").HeaderText & ";"
                        PGrid.Rows(RowIndex).Cells("Quantity").ErrorText = "Negative Stock"
                        ERROR_COUNT = True
                    Else
                        PGrid.Rows(RowIndex).Cells("Quantity").ErrorText = ""
                    End If
                End If
            End If
        Catch ex As Exception
        End Try
        ' With no error the row text is cleared, so a corrected row loses its pink colour in
        ' Warningcolors.
        If ERROR_COUNT = True Then
            PGrid.Rows(RowIndex).ErrorText = "Error: " & ERROR_MESSAGE
        Else
            PGrid.Rows(RowIndex).ErrorText = ""
        End If
        If ERROR_COUNT = True Then
            PGrid.Rows(RowIndex).ErrorText = "Error: " & ERROR_MESSAGE
        Else
            PGrid.Rows(RowIndex).ErrorText = ""
        End If
    End Sub

    ' The lookup list shows while a lookup column is edited (PGrid_CellENTER hides it again);
    ' the Quantity list (a customer's last sales) is shown or not by PGrid_CellENTER, as this screen decides it.
    Private Sub PGrid_CellBeginEdit(sender As Object, e As DataGridViewCellCancelEventArgs) Handles PGrid.CellBeginEdit
        Try
            Dim J As String = PGrid.Columns(e.ColumnIndex).Name
            If J = Product.Name Or J = Allocation.Name Or J = Groupname.Name Or Unit.Name = J Then
                CGrid.Visible = True
            End If
        Catch ex As Exception

        End Try
        ' Columns whose DataPropertyName is "1" have their current value kept in the ToolTipText,
        ' so a zero or blank entry can be undone when editing ends.
        Clear_Un_Releted_GridValue(e.RowIndex, e.ColumnIndex, "B")
    End Sub

    ''' <summary>
    ''' Applies a finished cell edit: lookup columns take CGrid's first row, and barcode or product
    ''' entries add or fill the line. The line's dependent values, the totals and its errors are
    ''' then recomputed. SendKeys moves the cursor where the next entry is expected.
    ''' </summary>
    Private Sub PGrid_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles PGrid.CellEndEdit
        C_E_i_t = 1
        Dim SUPF As Boolean
        HeaderIn = False
        Grid_Search_By = "Body"
        ' A zero left in a remembered column is put back to its old value before anything reads
        ' it.
        Clear_Un_Releted_GridValue(e.RowIndex, e.ColumnIndex, "E")
        Select Case PGrid.Columns(e.ColumnIndex).Name
            Case "BENEFIT"
                If CGrid.CurrentRow Is Nothing Then Exit Sub
                PGrid.CurrentRow.Cells("BENEFIT").Tag = CGrid.CurrentRow.Cells("ID").Value
                PGrid.CurrentRow.Cells("BENEFIT").Value = CGrid.CurrentRow.Cells("Name").Value
            Case "Barcode"
                ' A found barcode moves down and left when SALESBARCODEDOWN is 1; an unknown one
                ' moves back left for another try.
                If BARCODESEARCH(PGrid.CurrentRow.Cells("Barcode").Value, "Grid", PGrid.CurrentRow.Index) = True Then
                    If MAINFORM.GENERAL_OPTIONS_1("SALESBARCODEDOWN") = 1 Then
                        SendKeys.Send("{Down}")
                        SendKeys.Send("{Left}")
                    End If
                Else
                    SendKeys.Send("{Left}")
                End If
            Case "Product"
                ' No match clears the line and reopens the product cell (F2) so another name can
                ' be typed.
                If CGrid.RowCount = 0 Then
                    Grid_Row_Clear(PGrid.CurrentRow.Index)
                    PGrid.CurrentRow.Cells("Product").Value = ""
                    PGrid.CurrentRow.Cells("Product").Tag = ""
                    SendKeys.Send("{Left}")
                    SendKeys.Send("{F2}")
                    Exit Sub
                End If
                If PGrid.CurrentRow.Cells("Product").Value = "" Then
                    SendKeys.Send("{Left}")
                    SendKeys.Send("{F2}")
                    Exit Sub
                End If
                ' The first listed product is taken, as the list is filtered by what was typed.
                PGrid.CurrentRow.Cells("Product").Tag = CGrid.Rows(0).Cells("ID").Value
                PGrid.CurrentRow.Cells("Product").Value = CGrid.Rows(0).Cells("Name").Value
                PGrid.CurrentRow.Cells("Locations").Value = General_Class.SingleString("Select Name From Master_Location Where ID=(Select Location From Master_Product Where ID='" & SqlLiteral(PGrid.CurrentRow.Cells("Product").Tag) & "')")
                PGrid.CurrentRow.Tag = General_Class.SingleInteger("Select Batch From Master_Product Where ID='" & SqlLiteral(PGrid.CurrentRow.Cells("Product").Tag) & "'", False)

                Dim BNO As String = ""
                Try
                    BNO = CGrid.Rows(0).Cells("Bno").Value
                Catch ex As Exception

                End Try

                Try
                    ' With location-wise stock, a batch product takes the batch named in CGrid's
                    ' Bno column directly, without the batch dialog.
                    If LOCATION_WISE_STOCK_MAINTAIN = 1 Then
                        PGrid.CurrentRow.Tag = General_Class.SingleInteger("Select Batch From Master_Product Where ID='" & Val(PGrid.CurrentRow.Cells("Product").Tag) & "'", False)
                        If PGrid.CurrentRow.Tag = 1 Then
                            Dim BATCHID As String = General_Class.SingleInteger("Select id From Master_batchlist Where batchno='" & Replace(BNO, "'", "''") & "'", False)
                            Grid_Row_Clear(PGrid.CurrentRow.Index)
                            Grid_Row_BatchAdd_Only(BATCHID, "Grid", 0)
                            Check_Error_Grid(PGrid.CurrentRow.Index)
                            RowSummations(PGrid.CurrentRow.Index)
                            Summations()
                            Exit Sub
                        End If
                    End If
                Catch ex As Exception

                End Try


                ' Otherwise a batch product opens the batch choice unless the Purchase_KeyDN
                ' setting is on; a cancelled choice empties the batch and clears the line.
                If PGrid.CurrentRow.Tag = 1 Then
                    If CBool(My.Settings.Purchase_KeyDN) = False Then
                        SUPF = BATCHSEARCH("SELECT", Val(PGrid.CurrentRow.Cells("Product").Tag), "Grid", PGrid.CurrentRow.Index, 0)
                        If SUPF = False Then
                            PGrid.CurrentRow.Cells("BatchNO").Value = ""
                            PGrid.CurrentRow.Cells("BatchNO").Tag = ""
                            Check_Error_Grid(PGrid.CurrentRow.Index)
                            Grid_Row_Clear(PGrid.CurrentRow.Index)
                            SendKeys.Send("{Left}")
                            Exit Sub
                        End If
                    End If
                End If
                ' A product without batches is filled through Grid_Row_Product_Only.
                If PGrid.CurrentRow.Tag = 0 Then
                    PGrid.CurrentRow.Cells("BatchNO").Value = "BASE"
                    PGrid.CurrentRow.Cells("BatchNO").Tag = 0
                    Grid_Row_Clear(PGrid.CurrentRow.Index)
                    Grid_Row_Product_Only(PGrid.CurrentRow.Index, "Grid", PGrid.CurrentRow.Cells("Product").Tag)
                End If
            Case Groupname.Name
                If CGrid.RowCount = 0 Then
                    PGrid.CurrentRow.Cells(Groupname.Name).Value = ""
                    PGrid.CurrentRow.Cells(Groupname.Name).Tag = ""
                    Exit Sub
                End If
                PGrid.CurrentRow.Cells(Groupname.Name).Tag = CGrid.Rows(0).Cells("ID").Value
                PGrid.CurrentRow.Cells(Groupname.Name).Value = CGrid.Rows(0).Cells("Name").Value
                Exit Sub
            Case Allocation.Name
                If CGrid.RowCount = 0 Then
                    PGrid.CurrentRow.Cells(Allocation.Name).Value = ""
                    PGrid.CurrentRow.Cells(Allocation.Name).Tag = ""
                    Exit Sub
                End If
                PGrid.CurrentRow.Cells(Allocation.Name).Tag = CGrid.Rows(0).Cells("ID").Value
                PGrid.CurrentRow.Cells(Allocation.Name).Value = CGrid.Rows(0).Cells("Name").Value
                Try
                    PGrid.CurrentRow.Cells(Allocation.Name).ToolTipText = Val(CGrid.Rows(0).Cells("Stock").Value)
                    Check_Error_Grid(PGrid.CurrentRow.Index)
                Catch ex As Exception

                End Try
                Exit Sub
            Case "FreeProduct"
                If CGrid.RowCount = 0 Then
                    PGrid.CurrentRow.Cells("FreeProduct").Value = ""
                    PGrid.CurrentRow.Cells("FreeProduct").Tag = ""
                    Exit Sub
                End If
                PGrid.CurrentRow.Cells("FreeProduct").Tag = CGrid.Rows(0).Cells("ID").Value
                PGrid.CurrentRow.Cells("FreeProduct").Value = CGrid.Rows(0).Cells("Name").Value
                Exit Sub
            Case "Salesman"
                If CGrid.RowCount = 0 Then
                    PGrid.CurrentRow.Cells("Salesman").Value = ""
                    PGrid.CurrentRow.Cells("Salesman").Tag = ""
                    Exit Sub
                End If
                PGrid.CurrentRow.Cells("Salesman").Tag = CGrid.Rows(0).Cells("ID").Value
                PGrid.CurrentRow.Cells("Salesman").Value = CGrid.Rows(0).Cells("Name").Value
            Case "Unit"
                If CGrid.RowCount = 0 Then Exit Sub
                ' The unit list's columns are used by position: ID, unit name and units per entry.
                PGrid.CurrentRow.Cells("Unit").Tag = CGrid.Rows(0).Cells(0).Value
                PGrid.CurrentRow.Cells("Unit").Value = CGrid.Rows(0).Cells(1).Value
                PGrid.CurrentRow.Cells("UnitQty").Tag = CGrid.Rows(0).Cells(2).Value
                PGrid.CurrentRow.Tag = General_Class.SingleInteger("Select Batch from Master_Product Where ID='" & SqlLiteral(PGrid.CurrentRow.Cells(Product.Name).Tag) & "'", False)
                Dim PQty As Decimal = CGrid.Rows(0).Cells(2).Value
                ' For products without batches the same row also gives discount (3), standard rate
                ' (4), MRP (5), free product (6), free quantity (7), purchase rate (8), PRICE1 (9)
                ' and PRICE2 (10). Under PRICE3 the rate is left as it was.
                If PGrid.CurrentRow.Tag = 0 Then
                    PGrid.CurrentRow.Cells(SP_Rate.Name).Tag = General_Class.SingleDecimal("select  case when isnull(splinclrate,0)<>0 then  splinclrate else purchaserate+purchaserate*isnull((select Taxrate*0.01 from master_account where id=(select tax from master_product where ID=m.ProductName )),0) end  from master_pricelist m where productname=" & Val(PGrid.CurrentRow.Cells("Product").Tag) & "  and id=" & Val(PGrid.CurrentRow.Cells("Unit").Tag) & " order by id desc")
                    PGrid.CurrentRow.Cells("DiscountRate").Value = CGrid.Rows(0).Cells(3).Value
                    If TPricelist.Text = "STANDARD" Then
                        Dim PRATE As Decimal = CGrid.Rows(0).Cells(4).Value
                        PGrid.CurrentRow.Cells("SalesRate").Value = CGrid.Rows(0).Cells(4).Value
                    ElseIf TPricelist.Text = "PRICE1" Then
                        PGrid.CurrentRow.Cells("SalesRate").Value = CGrid.Rows(0).Cells(9).Value
                    ElseIf TPricelist.Text = "PRICE2" Then
                        PGrid.CurrentRow.Cells("SalesRate").Value = CGrid.Rows(0).Cells(10).Value
                    End If
                    PGrid.CurrentRow.Cells("MRPRate").Value = CGrid.Rows(0).Cells(5).Value
                    PGrid.CurrentRow.Cells("FreeProduct").Tag = CGrid.Rows(0).Cells(6).Value
                    PGrid.CurrentRow.Cells("FreeProduct").Value = General_Class.SingleString("Select Name From Master_Product Where ID='" & SqlLiteral(CGrid.Rows(0).Cells(6).Value) & "'")
                    PGrid.CurrentRow.Cells("FreeProductQty").Tag = Val(CGrid.Rows(0).Cells(7).Value)
                    PGrid.CurrentRow.Cells(PurchaseRate.Name).Value = CGrid.Rows(0).Cells(8).Value
                    PGrid.CurrentRow.Cells(Inclrate.Name).Value = PGrid.CurrentRow.Cells("SalesRate").Value
                    PGrid.CurrentRow.Cells(Inclrate.Name).ToolTipText = PGrid.CurrentRow.Cells("SalesRate").Value
                Else
                    ' Batch products scale the batch's purchase and sales rates by the units in
                    ' the new entry: a rate of 5 on a 12-unit entry gives 60.
                    Try
                        PGrid.CurrentRow.Cells(PurchaseRate.Name).Value = Val(CDbl(General_Class.SingleDecimal("SELECT Purchaserate FROM Master_Batchlist Where ID='" & Val(PGrid.CurrentRow.Cells("BatchNo").Tag) & "'")) * Val(PGrid.CurrentRow.Cells("UnitQty").Tag))
                    Catch
                    End Try
                    Try
                        PGrid.CurrentRow.Cells(SalesRate.Name).Value = Val(CDbl(General_Class.SingleDecimal("SELECT Salesrate FROM Master_Batchlist Where ID='" & Val(PGrid.CurrentRow.Cells("BatchNo").Tag) & "'")) * Val(PGrid.CurrentRow.Cells("UnitQty").Tag))
                    Catch
                    End Try
                    PGrid.CurrentRow.Cells(Inclrate.Name).Value = PGrid.CurrentRow.Cells(SalesRate.Name).Value
                    PGrid.CurrentRow.Cells(Inclrate.Name).ToolTipText = PGrid.CurrentRow.Cells(SalesRate.Name).Value
                    Dim rowInd As Integer = PGrid.CurrentRow.Cells("Unit").Tag
                    PGrid.CurrentRow.Cells(UnitQty.Name).Tag = General_Class.SingleDecimal("SELECT Qty  FROM Master_Pricelist WHERE ID='" & Val(PGrid.CurrentRow.Cells("Unit").Tag) & "'")
                End If
            Case "Weightscale"
                ' With WEIGHTSCALE set to 1, the entry is read as an expression and its result
                ' becomes the weight.
                If Val(MAINFORM.GENERAL_OPTIONS_1("WEIGHTSCALE")) = 1 Then PGrid.CurrentRow.Cells("Weight").Value = General_Class.Get_Expression(PGrid.CurrentRow.Cells("Weightscale").Value)
            Case "TAX"
                If CGrid.RowCount = 0 Then Exit Sub
                ' Tax and cess rows give ID, name and rate; the rate goes into the Tag
                ' RowSummations uses.
                PGrid.CurrentRow.Cells("TAX").Tag = CGrid.Rows(0).Cells(0).Value
                PGrid.CurrentRow.Cells("TAX").Value = CGrid.Rows(0).Cells(1).Value
                PGrid.CurrentRow.Cells("TAXAmount").Tag = CGrid.Rows(0).Cells(2).Value
            Case "Cess"
                If CGrid.RowCount = 0 Then Exit Sub
                PGrid.CurrentRow.Cells("Cess").Tag = CGrid.Rows(0).Cells(0).Value
                PGrid.CurrentRow.Cells("Cess").Value = CGrid.Rows(0).Cells(1).Value
                PGrid.CurrentRow.Cells("CessAmount").Tag = CGrid.Rows(0).Cells(2).Value
            Case "Inclrate"
                ' A typed inclusive rate becomes the reference rate kept in the ToolTipText.
                PGrid.CurrentRow.Cells("Inclrate").ToolTipText = Val(PGrid.CurrentRow.Cells("Inclrate").Value)
            Case "Quantity"
                Try
                    ' A "pcs.1" unit allows whole quantities only, so 2.5 becomes 3.
                    If PGrid.CurrentRow.Cells("Unit").ToolTipText.ToLower = "pcs.1" Then
                        PGrid.CurrentRow.Cells(Quantity.Name).Value = Math.Ceiling(Val(PGrid.CurrentRow.Cells(Quantity.Name).Value))
                    End If
                    If MAINFORM.GENERAL_OPTIONS_1("SALESBARCODEDOWN") = 1 Then
                        SendKeys.Send("{Down}")
                        SendKeys.Send("{Left}")
                        If Barcode.Visible Then PGrid.CurrentCell = PGrid.CurrentRow.Cells(Barcode.Name) Else PGrid.CurrentCell = PGrid.CurrentRow.Cells(Product.Name)
                    End If
                Catch ex As Exception

                End Try
        End Select
        ' A rate edit rebuilds the discount amount from the percentage. Other columns are passed
        ' by name: DiscountAmount gives a new percentage, Unit new base units, TAX a new tax
        ' amount.
        If PGrid.Columns(e.ColumnIndex).Name = "Inclrate" Or PGrid.Columns(e.ColumnIndex).Name = "SalesRate" Then Grid_Row_Batch_Less("DiscountRate", PGrid.CurrentRow.Index) Else Grid_Row_Batch_Less(PGrid.Columns(e.ColumnIndex).Name, PGrid.CurrentRow.Index)
        RowSummations(PGrid.CurrentRow.Index, PGrid.Columns(e.ColumnIndex).Name)
        Summations()
        Check_Error_Grid(PGrid.CurrentCell.RowIndex)

        ' Product and barcode entries move the cursor themselves above, so only other columns use
        ' KeyEnterMove.
        If PGrid.Columns(e.ColumnIndex).Name <> "Product" And PGrid.Columns(e.ColumnIndex).Name <> "Barcode" Then KeyEnterMove(PGrid.Columns(e.ColumnIndex).Name, True)
        Try
            ' Textile layout: leaving the item code tabs on; leaving "#ss" on a batch row moves to
            ' the start of the next row.
            If MAINFORM.GENERAL_OPTIONS_1("TEXTILES") = 1 Then
                Dim HeaderText As String = PGrid.Columns(e.ColumnIndex).HeaderText
                Dim HdrB = PGrid.Columns("Barcode").HeaderText
                Dim SNO As String = Val(PGrid.Rows(e.RowIndex).Tag)
                If HdrB.ToLower = "itemcode" Then
                    If HeaderText.ToLower = "itemcode" Then
                        Try
                            SendKeys.Send("{Tab}")
                            PGrid.Focus()
                        Catch ex As Exception

                        End Try
                    ElseIf HeaderText.ToLower = "#ss" Then
                        Try
                            If SNO <> "0" Then
                                SendKeys.Send("{Down}")
                                SendKeys.Send("{Home}")
                                PGrid.Focus()
                            End If
                        Catch ex As Exception

                        End Try
                    End If
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Adds the line a scanned or typed code stands for and returns True when one was added. The
    ''' BARCODESEARCH option picks the lookup. Paths with no Return, such as an empty code, return
    ''' False.
    ''' </summary>
    Public Function BARCODESEARCH(ByVal BARCODEVALUE As String, ByVal Indexfrom As String, ByVal I As Integer) As Boolean
        If BARCODEVALUE = "" Then
        Else

            Dim MAINFORM_General_Options_1 As String = MAINFORM.GENERAL_OPTIONS_1.Item("BARCODESEARCH")
            ' BARCODE or SHORTNAME: that column of the product is matched. A batch product then
            ' opens the batch choice, or reports that it has no batch.
            If MAINFORM_General_Options_1 = "BARCODE" Or MAINFORM_General_Options_1 = "SHORTNAME" Then
                Dim PRODUCTID As Integer = SingleInteger("SELECT ID FROM MASTER_PRODUCT WHERE " & MAINFORM_General_Options_1 & "='" & BARCODEVALUE.Replace("'", "''") & "'", False)
                If SingleInteger("Select Batch From Master_Product Where ID='" & PRODUCTID & "'", False) = 1 Then
                    Dim RecordCount As Integer = SingleInteger("Select Count(*) From Master_BatchList Where Product='" & PRODUCTID & "'", False)
                    If RecordCount = 0 Then
                        MsgBox("No Batch Found")
                    Else
                        Return BATCHSEARCH("NEW", PRODUCTID, Indexfrom, I)
                    End If
                Else
                    If Val(PRODUCTID) = 0 Then
                        Return False
                    Else
                        Grid_Row_Product_Only(0, Indexfrom, PRODUCTID, 0)
                        Return True
                    End If
                End If
            ElseIf MAINFORM_General_Options_1 = "BATCH/PRODUCT" Then

                ' In BATCH/PRODUCT mode, "." opens the batch search dialog instead.
                If BARCODEVALUE = "." Then
                    SEARCHBATCH_INFO("TBatchNo")
                Else
                    ' A code matching a batch number adds that batch.
                    Dim BATCHID As Integer = SingleInteger("SELECT ID FROM MASTER_BATCHLIST WHERE BATCHNO='" & BARCODEVALUE.Replace("'", "''") & "'", False)
                    If BATCHID <> 0 Then
                        Dim Exists As Integer = SingleInteger("Select Count(*) From Master_BatchList Where ID='" & BATCHID & "'", False)
                        If Exists = 0 Then
                            Return BATCHIDSEARCH("NEW", BATCHID, Indexfrom, I)
                        Else
                            Return BATCHIDSEARCH("SELECT", BATCHID, Indexfrom, I)
                        End If
                    ElseIf BATCHID = 0 Then
                        ' Otherwise a non-batch product with this barcode is added, and failing
                        ' that the product search dialog opens with the code.
                        Dim PRODUCTID As Integer = SingleInteger("SELECT ID FROM MASTER_PRODUCT WHERE BARCODE='" & BARCODEVALUE.Replace("'", "''") & "' AND BATCH=0", False)
                        If PRODUCTID = 0 Then
                            If PRODUCTSEARCH(BARCODEVALUE, Indexfrom) = False Then
                                Return False
                            Else
                                Return True
                            End If
                        Else
                            Grid_Row_Product_Only(0, Indexfrom, PRODUCTID, 0)
                            Return True
                        End If
                    Else
                    End If
                End If
            Else
                Return False
            End If
        End If
    End Function


    ''' <summary>
    ''' Looks up batch BatchNo among the filled rows, skipping the new-row line. "Qty" returns QTY
    ''' plus the first match's quantity, "FQty" the same for free quantity while FreeProduct is
    ''' visible, and "ExistQty" the index of the first match or 10001. With batch 7 at index 1
    ''' holding 3: ("Qty", 2) gives 5 and "ExistQty" gives 1. Any other type returns QTY.
    ''' </summary>
    Public Function BATCHEXIST(ByVal BatchNo As Integer, ByVal QTY As Double, ByVal TYPE As String) As Double
        Dim IsUpdated As Boolean = False
        If TYPE = "Qty" Then
            BATCHEXIST = QTY
            For k As Integer = 0 To PGrid.Rows.Count - 2
                If Val(PGrid.Rows(k).Cells("BatchNo").Tag) = BatchNo Then
                    BATCHEXIST = QTY + Val(PGrid.Rows(k).Cells("Quantity").Value)
                    IsUpdated = True
                    Exit For
                End If
            Next
            If IsUpdated Then Exit Function
        ElseIf TYPE = "FQty" Then
            BATCHEXIST = QTY
            If FreeProduct.Visible Then
                For k As Integer = 0 To PGrid.Rows.Count - 2
                    If Val(PGrid.Rows(k).Cells("BatchNo").Tag) = BatchNo Then

                        BATCHEXIST = QTY + Val(PGrid.Rows(k).Cells("FreeProductQty").Value)
                        IsUpdated = True
                        Exit For
                    End If
                Next
                If IsUpdated Then Exit Function
            End If
        ElseIf TYPE = "ExistQty" Then
            ' 10001 is the "not on the grid" answer that Grid_Row_BatchAdd_Only tests for.
            BATCHEXIST = QTY
            For k As Integer = 0 To PGrid.Rows.Count - 2
                If Val(PGrid.Rows(k).Cells("BatchNo").Tag) = BatchNo Then
                    Return k
                Else
                End If
            Next
            Return (10001)
        End If
        Return QTY
    End Function


    ''' <summary>
    ''' Adds batch BatchID after checking that it exists, is not expired (when EXPIRYPRODUCT is "NOT
    ''' ALLOW") and passes NEGATIVESTOCK. Returns False when a check fails or an error is thrown.
    ''' </summary>
    Public Function BATCHIDSEARCH(ByVal AccessDesc As String, ByVal BatchID As Integer, ByVal Indexfrom As String, ByVal I As Integer) As Boolean
        Try
            If SingleInteger("Select Count(*) From Master_BatchList Where ID='" & BatchID & "'", False) = 0 Then Return False
            If MAINFORM.GENERAL_OPTIONS_1.Item("EXPIRYPRODUCT") = "NOT ALLOW" Then
                ' Expiry is measured against today's date here, while BATCHSEARCH measures it
                ' against the bill date.
                If SingleInteger("Select Count(*) From Master_BatchList Where ID='" & BatchID & "' and ExpiryDate<'" & Format(Now, "MM/dd/yyyy") & "'", False) = 1 Then
                    MsgBox("Expiry stock not allowed")
                    Return False
                End If
            End If

            ' A refused stock check leaves through Exit Function, which returns False.
            If NEGATIVESTOCK("Master_BatchList", BatchID, I) = False Then Exit Function
            Grid_Row_BatchAdd_Only(BatchID, Indexfrom, 0)
            If Indexfrom = "Grid" Then PGrid.Focus()
            Return True
        Catch ex As Exception
            Return False
        Finally

        End Try
    End Function


    ''' <summary>
    ''' Picks a batch of ProductID and adds it. A product with exactly one batch open for sale takes
    ''' it without asking; otherwise the batch dialog opens. PurchaseQty is the quantity passed on,
    ''' with 0 counting as 1.
    ''' </summary>
    Public Function BATCHSEARCH(ByVal AccessDesc As String, ByVal ProductID As Integer, ByVal Indexfrom As String, ByVal I As Integer, Optional ByVal PurchaseQty As Integer = 0) As Boolean
        Dim BatchID As Integer = 0
        Dim STR_Batch As String = ""
        If SingleInteger("Select Count(*) From Master_BatchList Where Product='" & ProductID & "' And IsNull(StopSales,0)=0", False) = 1 Then
            BatchID = SingleInteger("Select ID From Master_BatchList Where Product='" & ProductID & "' And IsNull(StopSales,0)=0", False)
        Else
            ' Products without batches return False before the dialog is shown.
            If SingleInteger("Select count(*) From Master_Product Where Batch=1 and ID='" & ProductID & "'", False) = 0 Then Return False
            Using BATCHINFO As New MASTER_BATCH
            BATCHINFO.VNo = TInvoice.Text
            BATCHINFO.GridName = "MASTERBATCH_SALES"
            BATCHINFO.AccessibleDescription = AccessDesc
            BATCHINFO.Tag = ProductID
            BATCHINFO.AccessibleName = SingleString("Select Name From Master_Product Where ID='" & ProductID & "'")
            If BATCHINFO.ShowDialog = Windows.Forms.DialogResult.OK Then
                BatchID = BATCHINFO.BATCHTXT.Tag
                STR_Batch = BATCHINFO.BATCHTXT.AccessibleName
            Else
                Return False
            End If
            End Using
        End If
        Try
            If SingleInteger("Select Count(*) From Master_BatchList Where ID='" & BatchID & "'", False) = 0 Then Return False
            If MAINFORM.GENERAL_OPTIONS_1.Item("EXPIRYPRODUCT") = "NOT ALLOW" Then
                ' Expiry is measured against the bill date.
                If SingleInteger("Select Count(*) From Master_BatchList Where ID='" & BatchID & "' and ExpiryDate<'" & Format(DateValue, "MM/dd/yyyy") & "'", False) = 1 Then
                    MsgBox("Expiry stock not allowed")
                    Return False
                End If
            End If
            ' Only sales returns run the stock check here.
            If TABLE = "SALESRETURN" Then
                If NEGATIVESTOCK("Master_BatchList", BatchID, I) = False Then Exit Function
            End If
            If IsNothing(STR_Batch) Then STR_Batch = ""
            ' When the dialog returns a comma-separated AccessibleName, that text is passed on in
            ' place of the ID.
            If STR_Batch.Contains(",") Then
                Grid_Row_BatchAdd_Only(STR_Batch, Indexfrom, PurchaseQty)
            Else
                Grid_Row_BatchAdd_Only(BatchID, Indexfrom, PurchaseQty)
            End If
            If Indexfrom = "Grid" Then PGrid.Focus()
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function


    ''' <summary>
    ''' Same lookups as BATCHEXIST, matched on the Product Tag instead of the batch.
    ''' </summary>
    Public Function PRODUCTEXIST(ByVal ProductID As Integer, ByVal QTY As Double, ByVal TYPE As String) As Double
        Dim IsUpdated As Boolean = False
        If TYPE = "Qty" Then
            PRODUCTEXIST = QTY
            For k As Integer = 0 To PGrid.Rows.Count - 2
                If Val(PGrid.Rows(k).Cells("Product").Tag) = ProductID Then
                    PRODUCTEXIST = QTY + Val(PGrid.Rows(k).Cells("Quantity").Value)
                    IsUpdated = True
                    Exit For
                End If
            Next
            If IsUpdated Then Exit Function
        ElseIf TYPE = "FQty" Then
            PRODUCTEXIST = QTY
            If FreeProduct.Visible Then
                For k As Integer = 0 To PGrid.Rows.Count - 2
                    If Val(PGrid.Rows(k).Cells("Product").Tag) = ProductID Then
                        PRODUCTEXIST = QTY + Val(PGrid.Rows(k).Cells("FreeProductQty").Value)
                        IsUpdated = True
                        Exit For
                    End If
                Next
                If IsUpdated Then Exit Function
            End If
        ElseIf TYPE = "ExistQty" Then
            PRODUCTEXIST = QTY
            For k As Integer = 0 To PGrid.Rows.Count - 2
                If Val(PGrid.Rows(k).Cells("Product").Tag) = ProductID Then
                    Return k
                Else
                End If
            Next
            Return (10001)
        End If
        Return QTY
    End Function


    ''' <summary>
    ''' Opens the product search. A name with no product opens the product editor first. A batch
    ''' product then opens the batch dialog and adds the chosen batch with the quantity of its first
    ''' row; other products fill the current row. Returns False when a dialog is cancelled or no
    ''' product is found.
    ''' </summary>
    Public Function PRODUCTSEARCH(ByVal BarcodeText As String, ByVal INDEXFROM As String) As Boolean
        Using SearchDialog = New frmSearchdialog
        SearchDialog.Tag = "PRODUCT"
        If LOCATION_WISE_STOCK_MAINTAIN = 1 Then
            SearchDialog.LocationID = Val(LLocation.Tag)
        End If
        SearchDialog.AccessibleDescription = "STOPENTER"
        If SearchDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' Blank text leaves through Exit Function, which returns False.
            If SearchDialog.SEARCHTXT.Text.Replace(" ", "") = "" Then Exit Function

            SearchDialog.SEARCHTXT.Text = SearchDialog.SEARCHTXT.Text.Replace("#", "")
            ' Text that matches no product and carries no ID opens the product editor with it. The
            ' name returned there is then looked up again.
            If SingleInteger("Select ID From Master_Product Where Name='" & SearchDialog.SEARCHTXT.Text.Replace("'", "''") & "'", False) = 0 And Val(SearchDialog.SEARCHTXT.Tag) = 0 Then
                Dim Str_Text As String = EDIT_PRODUCT(0, SearchDialog.SEARCHTXT.Text)
                If Str_Text = "" Then Exit Function
                SearchDialog.SEARCHTXT.Text = Str_Text
                SearchDialog.SEARCHTXT.Tag = SingleInteger("Select Id from Master_product where name='" & SearchDialog.SEARCHTXT.Text.Replace("'", "''") & "'", False)
                ' A name that still has no product ID returns False without adding a row.
                If Val(SearchDialog.SEARCHTXT.Tag) = 0 Then Return False
            End If
            ' A typed name of an existing product, with no row picked, takes that product's ID.
            If Val(SearchDialog.SEARCHTXT.Tag) = 0 Then SearchDialog.SEARCHTXT.Tag = SingleInteger("Select Id from Master_product where name='" & SearchDialog.SEARCHTXT.Text.Replace("'", "''") & "'", False)
            Dim I As Integer
            I = SearchDialog.SEARCHTXT.Tag
            Using BATCHINFO As New MASTER_BATCH
            BATCHINFO.VNo = TInvoice.Text
            BATCHINFO.GridName = "MASTERBATCH_SALES"
            BATCHINFO.AccessibleDescription = "NEW"
            BATCHINFO.Tag = I
            BATCHINFO.AccessibleName = SearchDialog.SEARCHTXT.Text
            BATCHINFO.AccessibleDefaultActionDescription = BarcodeText
            ' The batch dialog opens with the scanned code, so a new batch can be made from it.
            If SingleInteger("Select Batch From Master_Product Where ID='" & I & "'", False) = 1 Then
                If BATCHINFO.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim Quantity As Decimal = 0
                    Try
                        ' A batch dialog without rows leaves the quantity at 0, which adds 1.
                        Quantity = Val(BATCHINFO.DGV.Rows(0).Cells("BQty").Value)
                    Catch BATCHINFOExceptionError As Exception
                    End Try
                    Grid_Row_BatchAdd_Only(BATCHINFO.BATCHTXT.Tag, INDEXFROM, Quantity)
                Else
                    Return False
                End If
            Else
                Grid_Row_Product_Only(PGrid.CurrentRow.Index, INDEXFROM, I, 0)
            End If
            End Using
        Else
            Return False
        End If
        End Using
        Return True
    End Function


    ''' <summary>
    ''' Opens the batch search and adds the chosen batch to the current row, with the barcode cell
    ''' showing the chosen text. No value is ever returned, so the result is always 0.
    ''' </summary>
    Public Function SEARCHBATCH_INFO(ByVal Str_Name As String) As Integer
        Try
            Dim BATCHID As Integer = 0
            Dim BATCHINFO As String = ""
            If Str_Name = "TBatchNo" Then
                Dim result As Object
                Using SearchDialog = New frmSearchdialog
                    SearchDialog.Tag = "BATCHINFO"
                    SearchDialog.Searchfrom = "SALES"
                    result = SearchDialog.ShowDialog()
                    BATCHINFO = SearchDialog.SEARCHTXT.Text
                    BATCHID = SearchDialog.SEARCHTXT.Tag
                End Using

                ' The dialog is disposed before its result is used, so its text and Tag are copied
                ' out first.
                If result = Windows.Forms.DialogResult.OK Then
                    Try
                        Grid_Row_BatchAdd_Only(BATCHID, "Grid", 0)
                        PGrid.CurrentRow.Cells(Barcode.Name).Value = BATCHINFO
                        PGrid.Focus()
                    Catch ex As Exception
                    End Try
                End If
            End If
        Catch ex As Exception
        End Try
    End Function


    ''' <summary>
    ''' Nothing becomes "" through the concatenation, and quotes are doubled for use inside '…' SQL
    ''' literals.
    ''' </summary>
    Private Function SqlLiteral(ByVal value As Object) As String
        Return ("" & value).Replace("'", "''")
    End Function


    Private Sub Data_GotFocus(sender As Object, e As EventArgs) Handles TCashreceipt.GotFocus
        sender.BackColor = Color.NavajoWhite
        sender.ForeColor = Color.Blue
    End Sub


    ''' <summary>
    ''' Leaving the cash box empties it, and that change raises TCashreceipt_TextChanged with a cash
    ''' amount of 0.
    ''' </summary>
    Private Sub Data_LostFocus(sender As Object, e As EventArgs) Handles TCashreceipt.LostFocus
        sender.BackColor = Color.Azure
        sender.ForeColor = Color.Black
        sender.Text = ""
    End Sub


    ''' <summary>
    ''' The rounded panel shapes are applied again on every resize, as they depend on the panels'
    ''' size.
    ''' </summary>
    Private Sub MASTER_SALES_GST_NEW_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        Roundshapemod.RoundShape(Panel29, 48)
        Roundshapemod.RoundShape(PNL_SUMMARY, 48)
        Roundshapemod.RoundShape(TopPanel, 48)
    End Sub


    ''' <summary>
    ''' Home saves the bill; with the cash box shown, End saves and prints. Enter returns to the
    ''' barcode or product cell of the new-row line to start the next item.
    ''' </summary>
    Private Sub TCashreceipt_KeyDown(sender As Object, e As KeyEventArgs) Handles TCashreceipt.KeyDown
        If e.KeyCode = Keys.Home Then BTNSave_Click(sender, e, "")
        If TCashreceipt.Visible = True Then
            If e.KeyCode = Keys.End Then BTNSave_Click(sender, e, "PRINT") : SendKeys.Send("{HOME}")
            If e.KeyCode = Keys.Home Then
                If e.KeyCode = Keys.S Then BTNSave_Click(sender, e, "") : SendKeys.Send("{HOME}")
            End If
        End If
        If e.KeyCode = Keys.Enter Then
            If Barcode.Visible = True Then
                PGrid.CurrentCell = PGrid.Rows(PGrid.NewRowIndex).Cells(Barcode.Name)
            Else
                PGrid.CurrentCell = PGrid.Rows(PGrid.NewRowIndex).Cells(Product.Name)
            End If
            PGrid.Focus()
            Try
                PGrid.CurrentCell.Style.SelectionBackColor = Color.Goldenrod
            Catch ex As Exception

            End Try
        End If
    End Sub


    ''' <summary>
    ''' Opens the column layout editor for this voucher type's grid, already filled.
    ''' </summary>
    Private Sub GridAdjustToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GridAdjust.Click
        Dim GRIDRES As New Rep_Gridadjust()
        GRIDRES.GridName.Text = Salestype.Text
        GRIDRES.Rep_Type = "Rep_Grid."
        GRIDRES.Tag = "grid"
        GRIDRES.USER_RIGHTS_Load(sender, e)
        GRIDRES.BTN_SHOW_Click(sender, e)
        If GRIDRES.ShowDialog() = Windows.Forms.DialogResult.OK Then

        End If
    End Sub


    Private Sub LTERM_Click(sender As System.Object, e As System.EventArgs) Handles LTERM.Click
        f3_mode_of_payment()
    End Sub


    Private Sub BTN_Multiple_Print_Click(sender As System.Object, e As System.EventArgs) Handles BTN_Multiple_Print.Click
        Try
            Dim SearchFORM As New frmSalesprint()
            If SearchFORM.ShowDialog() = Windows.Forms.DialogResult.OK Then

            End If
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Fills an empty bill from an online order: the first line sets the customer, and each line
    ''' adds its product with the ordered quantity. A batch product whose batch choice is cancelled
    ''' clears that line and stops before the remaining lines.
    ''' </summary>
    Private Sub BTN_Sales_Order_Click(sender As Object, e As EventArgs) Handles BTN_Sales_Order.Click
        Try
            ' Only an empty grid, holding nothing but the new-row line, may take an order.
            If PGrid.Rows.Count > 0 AndAlso Not PGrid.Rows(0).IsNewRow Then
                Lstatus.Text = "Please Save/Clear Data..."
                Exit Sub
            End If
            Using OrderWindow As New Online_Salesorder
            If OrderWindow.ShowDialog = Windows.Forms.DialogResult.OK Then
                Dim Dt As New DataTable
                BTN_Sales_Order.Tag = Val(OrderWindow.Text)
                Dt = General_Class.Get_Datatable("select VNo,AccountID,ProductID ,Quantity as qtys from onlinesales_order Where Vno='" & OrderWindow.Text.Replace("'", "''") & "'")
                Dim Quantity As Decimal = 0
                For I As Integer = 0 To Dt.Rows.Count - 1
                    If I = 0 Then
                        TAccount.Tag = Val(Dt.Rows(I)("AccountID"))
                        Accountinfo()
                    End If
                    PGrid.Rows.Add()
                    Quantity = Val(Dt.Rows(I)("qtys"))
                    Grid_Row_Product_Only(I, "", Val(Dt.Rows(I)("ProductID")), Quantity)
                    If PGrid.Rows(I).Tag = 1 Then
                        PGrid.CurrentCell = PGrid.Rows(I).Cells(Product.Name)
                        If BATCHSEARCH("SELECT", Val(PGrid.Rows(I).Cells("Product").Tag), "Grid", I, Convert.ToInt32(Quantity)) = False Then
                            PGrid.Rows(I).Cells("BatchNO").Value = ""
                            PGrid.Rows(I).Cells("BatchNO").Tag = ""
                            Check_Error_Grid(PGrid.Rows(I).Index)
                            Grid_Row_Clear(PGrid.Rows(I).Index)
                            Exit Sub
                        End If
                    End If
                    If PGrid.Rows(I).Tag = 0 Then
                        PGrid.Rows(I).Cells("BatchNO").Value = "BASE"
                        PGrid.Rows(I).Cells("BatchNO").Tag = 0
                    End If
                Next
            End If
            End Using
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Like BTN_Sales_Order_Click, but from a doctor's product order, which also sets the doctor
    ''' and the payment mode. The order number is kept as text in BTN_Sales_Order.Tag.
    ''' </summary>
    Private Sub BTN_Doctor_consultant_Click(sender As Object, e As EventArgs) Handles BTN_Doctor_Consultant.Click
        Try
            If PGrid.Rows.Count > 0 AndAlso Not PGrid.Rows(0).IsNewRow Then Lstatus.Text = "Please Save/Clear Data..." : Exit Sub
            Using SearchFORM As New Doctor_Consultant
            If SearchFORM.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Dim dttableOver As New DataTable
                BTN_Sales_Order.Tag = SearchFORM.Text
                dttableOver = General_Class.Get_Datatable("select VNo,Account as AccountID,Product as ProductID ,qty as Quantity,Isnull(Doctor,0) as Doctor,Isnull((Select Fullname from Master_Account Where ID=M.Doctor),'') as DoctorName from Doctor_ProductOrder M Where Vno='" & SearchFORM.Text.Replace("'", "''") & "'")
                Dim Batchcatchvalue As Decimal = 0
                For i As Integer = 0 To (dttableOver.Rows.Count - 1)
                    If i = 0 Then
                        TAccount.Tag = Val(dttableOver.Rows(i).Item("AccountID"))
                        Accountinfo()
                        f3_mode_of_payment()
                        LDoctor.Text = dttableOver.Rows(i).Item("Doctorname")
                        LDoctor.Tag = Val(dttableOver.Rows(i).Item("Doctor"))
                    End If
                    PGrid.Rows.Add()
                    Batchcatchvalue = Val(dttableOver.Rows(i).Item("Quantity"))
                    Grid_Row_Product_Only(i, "", Val(dttableOver.Rows(i).Item("ProductID")), Batchcatchvalue)
                    If PGrid.Rows(i).Tag = 1 Then
                        PGrid.CurrentCell = PGrid.Rows(i).Cells(Product.Name)
                        If BATCHSEARCH("SELECT", Val(PGrid.Rows(i).Cells("Product").Tag), "Grid", i, Convert.ToInt32(Batchcatchvalue)) = False Then
                            PGrid.Rows(i).Cells("BatchNO").Value = "" : PGrid.Rows(i).Cells("BatchNO").Tag = ""
                            Check_Error_Grid(PGrid.Rows(i).Index)
                            Grid_Row_Clear(PGrid.Rows(i).Index)
                            Exit Sub
                        End If
                    End If

                    If PGrid.Rows(i).Tag = 0 Then
                        PGrid.Rows(i).Cells("BatchNO").Value = "BASE" : PGrid.Rows(i).Cells("BatchNO").Tag = 0
                    End If
                Next
            End If
            End Using
        Catch ex As Exception
            General_Class.Cus_Msg_Box("Error", ex.Message, False, "", "OK")
        End Try
    End Sub


    ''' <summary>
    ''' Copies the saved bill, header and body, into the proforma tables of another company under a
    ''' new number from that company's sequence. Sales returns go to SALESPERFORMARETURN and other
    ''' bills to SALESPERFORMA. The copy is made from the saved tables, so unsaved changes on screen
    ''' are not copied.
    ''' </summary>
    Private Sub BTNMovetoPerforma_Click(sender As Object, e As EventArgs) Handles BTNMovetoPerforma.Click
        If TABLE = "SALESRETURN" Then
            Try
                Dim Changevno = My.Settings.ChangeVNo
                Dim SearchEmployee As New frmSearchdialog
                SearchEmployee.TABLENAME = "Company"
                SearchEmployee.Tag = "Company"

                ' The current company is left out of the choice.
                SearchEmployee.AccessibleDescription = "  ID<>" & Val(MAINFORM.CompanyName.Tag)
                Dim CompanyId As Integer = 0
                If SearchEmployee.ShowDialog = Windows.Forms.DialogResult.OK Then
                    CompanyId = Val(SearchEmployee.SEARCHTXT.Tag)
                Else : Exit Sub
                End If
                Dim Prefix As String = ""
                ' Company prefix plus the voucher prefix; accounts of a type other than 1 use only
                ' the return voucher prefix, or "CN" when it is blank.
                Dim CmpPrefix As String = SingleString("select Prefix from Master_Company Where ID='" & Val(CompanyId) & "'")
                Dim VouPrefix As String = SingleString("Select Defaultprefix from Settings_VoucherPrefix Where subform='SALESPERFORMARETURN_5'")
                Prefix = CmpPrefix & VouPrefix
                If SingleInteger("Select Accounttype from Master_Account where Id='" & Replace(CStr(TAccount.Tag), "'", "''") & "'", False) <> 1 Then
                    Prefix = SingleString("Select Defaultprefix from Settings_VoucherPrefix Where subform='SALESPERFORMARETURN_5'")
                    If Prefix = "" Then Prefix = "CN"
                End If
                Dim ref As String = ""
                Dim OLD As Integer = CInt(MAINFORM.CompanyName.Tag)
                ' Point the main form at the target company only while InvoiceID runs, so the new
                ' number comes from that company's sequence. The old value is put back right
                ' after, and when InvoiceID throws it is put back before the exception is passed on.
                MAINFORM.CompanyName.Tag = CompanyId
                Try
                    ref = InvoiceID("SALESPERFORMARETURN_5", "SALESPERFORMARETURN_Header", Val(MAINFORM.Username.Tag), "", Val(TAccount.Tag), Format(DateValue, "dd/MM/yy"), Prefix)
                Catch ex As Exception
                    MAINFORM.CompanyName.Tag = OLD
                    Throw
                End Try
                MAINFORM.CompanyName.Tag = OLD
                ' The header copy keeps every column but the number and the company, which are
                ' replaced by the new number and the chosen company.
                If Cmd_Execute("Insert into SALESPERFORMARETURN_Header ([VNo],[Account],[Contra],[Salesman],[Doctor],[Patient],[Pricelist],[TowardsVNo],[Date],[BillTime] ,[Quantity]   ,[FreeProductQty] ,[TotalItems] ,[Gross]  ,[Tax]  ,[DiscountID] ,[Discount] ,[Discount1] ,[NetAmount] ,[RoundedPaise] ,[Netcharges] ,[InvoiceValue] ,[CashRefund],[DueDays]  ,[CompBy]   ,[CheckedBy]  ,[OrderTaken]   ,[Message]    ,[RefVNo] ,[RefDate] ,[Systemname],[UserName] ,[Pointscustomer] ,[Referrer] ,[Company]  ,[CashReceipt]   ,[Cashaccount]  ,[BankReceipt]  ,[Bankaccount]  ,[Status]    ,[Remarks1] ,[Remarks2]  ,[Remarks3] ,[Remarks4] ,[Remarks5] ,[Remarks6] ,[PointDiscount]   ,[Branch]  ,[Division]    ,[Location],[Project]   ,[Billingtime],[POINTSVALUE]	      ,[POINTS]	      ,[DeliveryBoy]	      ,[CardDescription]	      ,[CoupenQty]	      ,[CoupenValue]	           ,[IGST]	      ,[Voucher]	      ,[VoucherAccount]	    	      ,[Term]	      ,[TAXTYPE]	      ,[SName]	      ,[SAddress1]	      ,[SAddress2]	      ,[SCity]	      ,[SPhone]	  ,[SPIN]    ,[SVerify]	      ,[SDeliverydetails]	      ,[SDeliveryCharges]	      ,[SVehicle]	      ,[SCharges]	      ,[Shipping]	      ,[DiscMessage]	      ,[SOtherreferrence]	      ,[IRNCode]	      ,[AckNo]	      ,[Ewaybillno]	   ,Transin,Transporter ,Distance ,TransMode,VehType ,TransDocNo ,TransDocDate ,EWayBDate,SignedInvoice ,SignedQR ,AckDate   ,[Card]	      ,[UPI]	      ,[UPIService]	      ,[Cheque]	      ,[Chequedate]	      ,[Message1]	      ,[Message2]	      ,[Message3]	      ,Cessamount,TCS,TCSAmount)SELECT '" & ref & "' AS [VNo],[Account],[Contra],[Salesman],[Doctor],[Patient],[Pricelist],[TowardsVNo],[Date],[BillTime] ,[Quantity]   ,[FreeProductQty] ,[TotalItems] ,[Gross]  ,[Tax]  ,[DiscountID] ,[Discount] ,[Discount1] ,[NetAmount] ,[RoundedPaise] ,[Netcharges] ,[InvoiceValue] ,[CashRefund],[DueDays]  ,[CompBy]   ,[CheckedBy]  ,[OrderTaken]   ,[Message]    ,[RefVNo] ,[RefDate] ,[Systemname],[UserName] ,[Pointscustomer] ,[Referrer] ," & CompanyId & " AS [Company]  ,[CashReceipt]   ,[Cashaccount]  ,[BankReceipt]  ,[Bankaccount]  ,[Status]    ,[Remarks1] ,[Remarks2]  ,[Remarks3] ,[Remarks4] ,[Remarks5] ,[Remarks6] ,[PointDiscount]   ,[Branch]  ,[Division]    ,[Location],[Project]   ,[Billingtime],[POINTSVALUE]	      ,[POINTS]	      ,[DeliveryBoy]	      ,[CardDescription]	      ,[CoupenQty]	      ,[CoupenValue]	         ,[IGST]	      ,[Voucher]	      ,[VoucherAccount]	           ,[Term]	      ,[TAXTYPE]	      ,[SName]	      ,[SAddress1]	      ,[SAddress2]	      ,[SCity]	      ,[SPhone]	 ,[SPIN]     ,[SVerify]	      ,[SDeliverydetails]	      ,[SDeliveryCharges]	      ,[SVehicle]	      ,[SCharges]	      ,[Shipping]	      ,[DiscMessage]	      ,[SOtherreferrence]	      ,[IRNCode]	      ,[AckNo]	      ,[Ewaybillno]	   ,Transin,Transporter ,Distance ,TransMode,VehType ,TransDocNo ,TransDocDate ,EWayBDate,SignedInvoice ,SignedQR ,AckDate    ,[Card]	      ,[UPI]	      ,[UPIService]	      ,[Cheque]	      ,[Chequedate]	      ,[Message1]	      ,[Message2]	      ,[Message3]	      ,Cessamount,TCS,TCSAmount FROM [SalesRETURN_Header] where VNo='" & Replace(TInvoice.Text, "'", "''") & "'") Then
                    ' The body lines are copied the same way under the new number.
                    If Cmd_Execute("INSERT INTO SALESPERFORMARETURN_BODY ([VNo]	      ,[Product]	      ,[Package]	      ,[BatchNo]	      ,[Pricelist]	      ,[Unit]	      ,[UnitQty]	      ,[PurchaseRate]	      ,[SalesRate]	      ,[MRPRate]	      ,[Gross]	      ,[Tax]	      ,[TaxAmount]	      ,[DiscountRate]	      ,[DiscountAmount]	      ,[Variance]	      ,[OrderNo]	      ,[MaterialNo]	      ,[DeliveryNo]	      ,[Quantity]	      ,[FreeProduct]	      ,[FreeProductQty]	      ,[NetAmount]	      ,[Salesman]	      ,[Branch]	      ,[Division]	      ,[Location]	      ,[Project]	      ,[Company]	      ,[Systemname]	      ,[Username]	      ,[Remarks1]	      ,[Remarks2]	      ,[Remarks3]	      ,[Remarks4]	      ,[Remarks5]	      ,[Remarks6]	      ,[ExDuty]	      ,[ExDutyAmount]	      ,[WeightScale]	      ,[Weight]	      ,[Inclrate]	      ,[Deductionrate1]	      ,[Deductionamount1]	      ,[Deductionrate2]	      ,[Deductionamount2]	      ,[Othercostrate1]	      ,[Othercostamount1]	      ,[Othercostrate2]	      ,[Othercostamount2]	      ,[SPInclrate]	      ,[SalesMargin]	          ,[BPTax]	      ,[Taxable]	      ,[TaxRate]	      ,[Profit]	      ,[SP_Rate]	      ,[NSP_Rate]	      ,[Cess]	      ,[Cessamount]	      ,[Inc_GrossRate]	      ,[Inc_GrossDiscount]	      ,[Inc_Rate]	      ,[TotalWS]) SELECT '" & ref & "' AS  [VNo]	      ,[Product]	      ,[Package]	      ,[BatchNo]	      ,[Pricelist]	      ,[Unit]	      ,[UnitQty]	      ,[PurchaseRate]	      ,[SalesRate]	      ,[MRPRate]	      ,[Gross]	      ,[Tax]	      ,[TaxAmount]	      ,[DiscountRate]	      ,[DiscountAmount]	      ,[Variance]	      ,[OrderNo]	      ,[MaterialNo]	      ,[DeliveryNo]	      ,[Quantity]	      ,[FreeProduct]	      ,[FreeProductQty]	      ,[NetAmount]	      ,[Salesman]	      ,[Branch]	      ,[Division]	      ,[Location]	      ,[Project]	      ,'" & CompanyId & "' AS [Company]	      ,[Systemname]	      ,[Username]	      ,[Remarks1]	      ,[Remarks2]	      ,[Remarks3]	      ,[Remarks4]	      ,[Remarks5]	      ,[Remarks6]	      ,[ExDuty]	      ,[ExDutyAmount]	      ,[WeightScale]	      ,[Weight]	      ,[Inclrate]	      ,[Deductionrate1]	      ,[Deductionamount1]	      ,[Deductionrate2]	      ,[Deductionamount2]	      ,[Othercostrate1]	      ,[Othercostamount1]	      ,[Othercostrate2]	      ,[Othercostamount2]	      ,[SPInclrate]	      ,[SalesMargin]	         ,[BPTax]	      ,[Taxable]	      ,[TaxRate]	      ,[Profit]	      ,[SP_Rate]	      ,[NSP_Rate]	      ,[Cess]	      ,[Cessamount]	      ,[Inc_GrossRate]	      ,[Inc_GrossDiscount]	      ,[Inc_Rate]	      ,[TotalWS] FROM SALESRETURN_body WHERE VNo='" & Replace(TInvoice.Text, "'", "''") & "'") Then
                        Cus_Msg_Box("Transferred", ref & " Copied", False, "", "OK")
                        Clear()
                    Else
                        ' When the body copy fails, the header just written is removed too, so no
                        ' empty proforma is left.
                        Cmd_Execute("Delete from SalesperformaRETURN_Body where vno='" & ref & "'")
                        Cmd_Execute("Delete from SalesperformaRETURN_Header where vno='" & ref & "'")
                    End If
                End If
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        Else
            ' The same copy for sales bills into SALESPERFORMA, with "INV" as the fallback prefix.
            Try
                Dim Changevno = My.Settings.ChangeVNo
                Dim SearchEmployee As New frmSearchdialog
                SearchEmployee.TABLENAME = "Company"
                SearchEmployee.Tag = "Company"

                SearchEmployee.AccessibleDescription = "  ID<>" & Val(MAINFORM.CompanyName.Tag)
                Dim CompanyId As Integer = 0
                If SearchEmployee.ShowDialog = Windows.Forms.DialogResult.OK Then
                    CompanyId = Val(SearchEmployee.SEARCHTXT.Tag)
                Else : Exit Sub
                End If
                Dim Prefix As String = ""
                Dim CmpPrefix As String = SingleString("select Prefix from Master_Company Where ID='" & Val(CompanyId) & "'")
                Dim VouPrefix As String = SingleString("Select Defaultprefix from Settings_VoucherPrefix Where subform='SALESPERFORMA_3'")
                Prefix = CmpPrefix & VouPrefix
                ' Accounts of a type other than 1 use the SALESCREDIT prefix alone.
                If SingleInteger("Select Accounttype from Master_Account where Id='" & Replace(CStr(TAccount.Tag), "'", "''") & "'", False) <> 1 Then
                    Prefix = SingleString("Select Defaultprefix from Settings_VoucherPrefix Where subform='SALESCREDIT'")
                    If Prefix = "" Then Prefix = "INV"
                End If
                Dim ref As String = ""
                Dim OLD As Integer = CInt(MAINFORM.CompanyName.Tag)
                ' The same temporary switch of company as in the return branch, restored after
                ' InvoiceID whether or not it throws.
                MAINFORM.CompanyName.Tag = CompanyId
                Try
                    ref = InvoiceID("SALESPERFORMA_3", "SALESPERFORMA_Header", Val(MAINFORM.Username.Tag), "", Val(TAccount.Tag), Format(DateValue, "dd/MM/yy"), Prefix)
                Catch ex As Exception
                    MAINFORM.CompanyName.Tag = OLD
                    Throw
                End Try
                MAINFORM.CompanyName.Tag = OLD
                If Cmd_Execute("Insert into Salesperforma_Header ([VNo],[Account],[Contra],[Salesman],[Doctor],[Patient],[Pricelist],[TowardsVNo],[Date],[BillTime] ,[Quantity]   ,[FreeProductQty] ,[TotalItems] ,[Gross]  ,[Tax]  ,[DiscountID] ,[Discount] ,[Discount1] ,[NetAmount] ,[RoundedPaise] ,[Netcharges] ,[InvoiceValue] ,[CashRefund],[DueDays]  ,[CompBy]   ,[CheckedBy]  ,[OrderTaken]   ,[Message]    ,[RefVNo] ,[RefDate] ,[Systemname],[UserName] ,[Pointscustomer] ,[Referrer] ,[Company]  ,[CashReceipt]   ,[Cashaccount]  ,[BankReceipt]  ,[Bankaccount]  ,[Status]    ,[Remarks1] ,[Remarks2]  ,[Remarks3] ,[Remarks4] ,[Remarks5] ,[Remarks6] ,[PointDiscount]   ,[Branch]  ,[Division]    ,[Location],[Project]   ,[Billingtime],[POINTSVALUE]	      ,[POINTS]	      ,[DeliveryBoy]	      ,[CardDescription]	      ,[CoupenQty]	      ,[CoupenValue]	           ,[IGST]	      ,[Voucher]	      ,[VoucherAccount]	      ,[ChitmemberID]	      ,[ChitCash]	      ,[ChitGold]	      ,[Term]	      ,[TAXTYPE]	      ,[SName]	      ,[SAddress1]	      ,[SAddress2]	      ,[SCity]	      ,[SPhone]	  ,[SPIN]    ,[SVerify]	      ,[SDeliverydetails]	      ,[SDeliveryCharges]	      ,[SVehicle]	      ,[SCharges]	      ,[Shipping]	      ,[DiscMessage]	      ,[SOtherreferrence]	      ,[IRNCode]	      ,[AckNo]	      ,[Ewaybillno]	   ,Transin,Transporter ,Distance ,TransMode,VehType ,TransDocNo ,TransDocDate ,EWayBDate,SignedInvoice ,SignedQR ,AckDate   ,[Card]	      ,[UPI]	      ,[UPIService]	      ,[Cheque]	      ,[Chequedate]	      ,[Message1]	      ,[Message2]	      ,[Message3]	      ,Cessamount,TCS,TCSAmount)SELECT '" & ref & "' AS [VNo],[Account],[Contra],[Salesman],[Doctor],[Patient],[Pricelist],[TowardsVNo],[Date],[BillTime] ,[Quantity]   ,[FreeProductQty] ,[TotalItems] ,[Gross]  ,[Tax]  ,[DiscountID] ,[Discount] ,[Discount1] ,[NetAmount] ,[RoundedPaise] ,[Netcharges] ,[InvoiceValue] ,[CashRefund],[DueDays]  ,[CompBy]   ,[CheckedBy]  ,[OrderTaken]   ,[Message]    ,[RefVNo] ,[RefDate] ,[Systemname],[UserName] ,[Pointscustomer] ,[Referrer] ," & CompanyId & " AS [Company]  ,[CashReceipt]   ,[Cashaccount]  ,[BankReceipt]  ,[Bankaccount]  ,[Status]    ,[Remarks1] ,[Remarks2]  ,[Remarks3] ,[Remarks4] ,[Remarks5] ,[Remarks6] ,[PointDiscount]   ,[Branch]  ,[Division]    ,[Location],[Project]   ,[Billingtime],[POINTSVALUE]	      ,[POINTS]	      ,[DeliveryBoy]	      ,[CardDescription]	      ,[CoupenQty]	      ,[CoupenValue]	         ,[IGST]	      ,[Voucher]	      ,[VoucherAccount]	      ,[ChitmemberID]	      ,[ChitCash]	      ,[ChitGold]	      ,[Term]	      ,[TAXTYPE]	      ,[SName]	      ,[SAddress1]	      ,[SAddress2]	      ,[SCity]	      ,[SPhone]	 ,[SPIN]     ,[SVerify]	      ,[SDeliverydetails]	      ,[SDeliveryCharges]	      ,[SVehicle]	      ,[SCharges]	      ,[Shipping]	      ,[DiscMessage]	      ,[SOtherreferrence]	      ,[IRNCode]	      ,[AckNo]	      ,[Ewaybillno]	   ,Transin,Transporter ,Distance ,TransMode,VehType ,TransDocNo ,TransDocDate ,EWayBDate,SignedInvoice ,SignedQR ,AckDate    ,[Card]	      ,[UPI]	      ,[UPIService]	      ,[Cheque]	      ,[Chequedate]	      ,[Message1]	      ,[Message2]	      ,[Message3]	      ,Cessamount,TCS,TCSAmount FROM [Sales_Header] where VNo='" & Replace(TInvoice.Text, "'", "''") & "'") Then
                    If Cmd_Execute("INSERT INTO SALESPERFORMA_BODY ([VNo]	      ,[Product]	      ,[Package]	      ,[BatchNo]	      ,[Pricelist]	      ,[Unit]	      ,[UnitQty]	      ,[PurchaseRate]	      ,[SalesRate]	      ,[MRPRate]	      ,[Gross]	      ,[Tax]	      ,[TaxAmount]	      ,[DiscountRate]	      ,[DiscountAmount]	      ,[Variance]	      ,[OrderNo]	      ,[MaterialNo]	      ,[DeliveryNo]	      ,[Quantity]	      ,[FreeProduct]	      ,[FreeProductQty]	      ,[NetAmount]	      ,[Salesman]	      ,[Branch]	      ,[Division]	      ,[Location]	      ,[Project]	      ,[Company]	      ,[Systemname]	      ,[Username]	      ,[Remarks1]	      ,[Remarks2]	      ,[Remarks3]	      ,[Remarks4]	      ,[Remarks5]	      ,[Remarks6]	      ,[ExDuty]	      ,[ExDutyAmount]	      ,[WeightScale]	      ,[Weight]	      ,[Inclrate]	      ,[Deductionrate1]	      ,[Deductionamount1]	      ,[Deductionrate2]	      ,[Deductionamount2]	      ,[Othercostrate1]	      ,[Othercostamount1]	      ,[Othercostrate2]	      ,[Othercostamount2]	      ,[SPInclrate]	      ,[SalesMargin]	          ,[BPTax]	      ,[Taxable]	      ,[TaxRate]	      ,[Profit]	      ,[SP_Rate]	      ,[NSP_Rate]	      ,[Cess]	      ,[Cessamount]	      ,[Inc_GrossRate]	      ,[Inc_GrossDiscount]	      ,[Inc_Rate]	      ,[TotalWS]) SELECT '" & ref & "' AS  [VNo]	      ,[Product]	      ,[Package]	      ,[BatchNo]	      ,[Pricelist]	      ,[Unit]	      ,[UnitQty]	      ,[PurchaseRate]	      ,[SalesRate]	      ,[MRPRate]	      ,[Gross]	      ,[Tax]	      ,[TaxAmount]	      ,[DiscountRate]	      ,[DiscountAmount]	      ,[Variance]	      ,[OrderNo]	      ,[MaterialNo]	      ,[DeliveryNo]	      ,[Quantity]	      ,[FreeProduct]	      ,[FreeProductQty]	      ,[NetAmount]	      ,[Salesman]	      ,[Branch]	      ,[Division]	      ,[Location]	      ,[Project]	      ,'" & CompanyId & "' AS [Company]	      ,[Systemname]	      ,[Username]	      ,[Remarks1]	      ,[Remarks2]	      ,[Remarks3]	      ,[Remarks4]	      ,[Remarks5]	      ,[Remarks6]	      ,[ExDuty]	      ,[ExDutyAmount]	      ,[WeightScale]	      ,[Weight]	      ,[Inclrate]	      ,[Deductionrate1]	      ,[Deductionamount1]	      ,[Deductionrate2]	      ,[Deductionamount2]	      ,[Othercostrate1]	      ,[Othercostamount1]	      ,[Othercostrate2]	      ,[Othercostamount2]	      ,[SPInclrate]	      ,[SalesMargin]	         ,[BPTax]	      ,[Taxable]	      ,[TaxRate]	      ,[Profit]	      ,[SP_Rate]	      ,[NSP_Rate]	      ,[Cess]	      ,[Cessamount]	      ,[Inc_GrossRate]	      ,[Inc_GrossDiscount]	      ,[Inc_Rate]	      ,[TotalWS] FROM SALES_body WHERE VNo='" & Replace(TInvoice.Text, "'", "''") & "'") Then
                        Cus_Msg_Box("Transferred", ref & " Copied", False, "", "OK")
                        Clear()
                    Else
                        Cmd_Execute("Delete from Salesperforma_Body where vno='" & ref & "'")
                        Cmd_Execute("Delete from Salesperforma_Header where vno='" & ref & "'")
                    End If
                End If
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        End If
    End Sub


    ''' <summary>
    ''' Toggles the "tax in basic rate" mode through the button's own text and shows it in Lstatus2;
    ''' VIEWRowAdd reads that text to load rates as tax-exclusive.
    ''' </summary>
    Private Sub BTN_Sales_Tax_In_Basic_Rate_Click(sender As Object, e As EventArgs) Handles BTN_Sales_Tax_In_Basic_Rate.Click
        If BTN_Sales_Tax_In_Basic_Rate.Text = "SET_Sales_Tax_In_Basic_Rate" Then
            BTN_Sales_Tax_In_Basic_Rate.Text = "NOW_Sales_Tax_In_Basic_Rate"
            Lstatus2.Text = BTN_Sales_Tax_In_Basic_Rate.Text
        Else
            Lstatus2.Text = "" : BTN_Sales_Tax_In_Basic_Rate.Text = "SET_Sales_Tax_In_Basic_Rate"
        End If
    End Sub


    ''' <summary>
    ''' Shows the name, address, credit limit and balance of the account in TAccount.Tag. A viewed
    ''' bill that already has receipts shows them and stops first. strName is not read.
    ''' </summary>
    Sub Accountinfor(Optional ByVal strName As String = "")
        Try
            Try
                If MODE = "VIEW" Then
                    If SingleInteger("Select COUNT(*) from cash_body Where TowardsVNo='" & TInvoice.Text.Replace("'", "''") & "'", False) <> 0 Then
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
            ' The balance is debit less credit from the ledger for accounts of a type other than
            ' 1, and 0 for type 1.
            pc = Get_Datatable("Select Name,Address1,City,Phone1,ISNULL(CreditLimit,0) as Creditlimit,accounttype,Case When Accounttype<>1 Then (Select ISNULL (SUM(Debit),0)-ISNULL (SUM(Credit),0)  from S_B_AccountLedger wHERE Account=M.ID) else 0 End as Balance,Balancepoints from Master_Account M Where ID='" & TAccount.Tag & "'")
            If Not pc.Rows.Count = 0 Then
                TAccount.Text = pc.Rows(0)("Name")
                LAcccountinformation.Text = pc.Rows(0)("Name") & vbNewLine & pc.Rows(0)("Address1") & vbNewLine & pc.Rows(0)("City") & vbNewLine & pc.Rows(0)("Phone1")
                AccountCreditLimit = pc.Rows(0)("Creditlimit")
                LBalance.Tag = pc.Rows(0)("Balance")
                AccountCreditBalance = Val(LBalance.Tag)
            End If

            LBalances = ""
            ' A positive balance is a debit: 300 shows "Dr.300" and -300 shows "Cr.300". When the
            ' account is not found, the previous Tag is shown again.
            If Val(LBalance.Tag) > 0 Then
                LBalances = "Dr." & Math.Abs(LBalance.Tag)
            Else
                LBalances = "Cr." & Math.Abs(LBalance.Tag)
            End If
            LBalance.Text = LBalances
        Catch ex As Exception
        End Try
    End Sub


    Public Sub Accountinfo()
        Accountinfor("")
    End Sub

    ''' <summary>Colours a grid row after Check_Error_Grid: a row with an error is shown in pink.</summary>
    Public Sub Warningcolors(ByVal RowIndex As Integer)
        Try
            If PGrid.Rows(RowIndex).ErrorText <> "" Then
                PGrid.Rows(RowIndex).DefaultCellStyle.BackColor = Color.MistyRose
            Else
                PGrid.Rows(RowIndex).DefaultCellStyle.BackColor = Color.Empty
            End If
        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Saves ("B", when editing starts) and restores ("E", when it ends) the values of columns
    ''' whose DataPropertyName is "1". A rate of 45 cleared to blank comes back as 45.
    ''' </summary>
    Public Sub Clear_Un_Releted_GridValue(ByVal I As Integer, ByVal J As Integer, ByVal Tag As String)
        If Tag = "B" Then
            If Val(PGrid.Columns(J).DataPropertyName) = 1 Then
                PGrid.Rows(I).Cells(J).ToolTipText = PGrid.Rows(I).Cells(J).Value
            End If
        ElseIf Tag = "E" Then
            ' A zero quantity is kept as typed while PURCHASEZEROQTY is 1.
            If PGrid.Columns(J).Name = Quantity.Name Then
                If Val(PGrid.Rows(I).Cells(Quantity.Name).Value) = 0 Then

                    If MAINFORM.GENERAL_OPTIONS_1("PURCHASEZEROQTY") = 1 Then
                        Exit Sub
                    End If
                End If
            End If
            ' A value that ends as 0 takes the kept one back, or 0 when nothing was kept.
            If Val(PGrid.Columns(J).DataPropertyName) = 1 Then
                If Val(PGrid.Rows(I).Cells(J).Value) = 0 Then
                    If Val(PGrid.Rows(I).Cells(J).ToolTipText) = 0 Then
                        PGrid.Rows(I).Cells(J).Value = 0
                    Else
                        PGrid.Rows(I).Cells(J).Value = PGrid.Rows(I).Cells(J).ToolTipText
                    End If
                End If
            End If
        End If
    End Sub


    Private Function Adminpassword() As Boolean
        Return Sales_Adminpassword()
    End Function

    ''' <summary>
    ''' Deletes the shown bill after the admin password and a confirmation. The screen is cleared
    ''' once the user confirms, whether the delete succeeded or not.
    ''' </summary>
    Private Sub BTNDelete_click(sender As Object, e As EventArgs) Handles BTNDELETE.Click
        If BTNDELETE.Visible = False Or TInvoice.Text = "" Then Exit Sub
        If Not Adminpassword() Then Exit Sub
        If MsgBox("Confirm To Delete This " & TInvoice.Text & " Voucher?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            If Sales_DeleteVoucher(TABLE, TInvoice.Text) Then MsgBox("Deleted Successfully")
            Mode = "NEW"
            Clear()
        End If
    End Sub

    ''' <summary>
    ''' Prints the shown bill again, with the reprint flag passed to Set_PrintInfo.
    ''' </summary>
    Private Sub BTNReprint_Click(sender As Object, e As EventArgs) Handles BTNReprint.Click
        If BTNReprint.Visible = False Or TInvoice.Text = "" Then Exit Sub
        Set_PrintInfo(Salestype.Text, TInvoice.Text, True, "", 0, "")
    End Sub

    ''' <summary>
    ''' Edits the bill discount; the totals are redone only when Sales_BillDiscount reports a
    ''' change.
    ''' </summary>
    Private Sub LDiscount_II_Click(sender As Object, e As EventArgs, Optional ByVal Code As String = "")
        If Sales_BillDiscount(LDiscount_II, Code) Then Summations("")
    End Sub


    ''' <summary>
    ''' Prepares the screen: lookup list height, grid template, today's date, Goto_Edit with no
    ''' sender, and colours per table.
    ''' </summary>
    Private Sub Master_Sales_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        CGrid.Height = Me.Height
        PGrid.AllowUserToAddRows = True
        Template()
        DateValue = Now()
        TDate.Text = Format(DateValue, "ddd,dd-MM-yyyy")
        Goto_Edit(Nothing, Nothing)
        If TABLE.ToLower = "salesreturn" Then PGrid.BackgroundColor = Color.LightGreen
        If TABLE.ToLower = "salesorder" Then PGrid.BackgroundColor = Color.Turquoise
        ' Sales returns bring stock back in, so stock shortage is never checked on them.
        If TABLE = "SALESRETURN" Then NEGATIVE_STOCK = "ALLOW"
    End Sub

    Private Sub Master_Sales_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        PGrid.Focus()
    End Sub

    Private Sub BTNSave_Click1(sender As Object, e As EventArgs) Handles BTNSave.Click
        BTNSave_Click(sender, e, "")
    End Sub

    Private Sub BTNPrint_Click(sender As Object, e As EventArgs) Handles BTNPrint.Click
        BTNSave_Click(sender, e, "PRINT")
    End Sub

    Private Sub BTNSearch_Click1(sender As Object, e As EventArgs) Handles BTNSearch.Click
        BTNSearch_Click(sender, e, "")
    End Sub

    ''' <summary>
    ''' Clicking the net charges total opens the same dialog as the button.
    ''' </summary>
    Private Sub BTNNetcharges_Click1(sender As Object, e As EventArgs) Handles BTNNetcharges.Click, NetchargeLBL.Click
        BTNNetcharges_Click(sender, e)
    End Sub

    Private Sub LDiscount_II_Click1(sender As Object, e As EventArgs) Handles LDiscount_II.Click, LBL_Discount_II.Click
        LDiscount_II_Click(sender, e, "")
    End Sub



    Private Sub BTN_Refresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_Refresh.Click
        Me.AccessibleDescription = "" '  this refers the flag of the next vouchertype
        Me.AccessibleName = "NEW"  ' Form Current Mode

        Mode = "NEW"
        ' Running the Load handler again restores the template, today's date and the empty edit
        ' state.
        Master_Sales_Load(sender, e)

    End Sub

End Class
