Imports DevExpress.Spreadsheet
Imports CarlosAg.ExcelXmlWriter
Partial Public Class MASTER_AGENCY_SALES_old
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Rebuilds a saved bill on the form from TableName_Header and TableName_Body: it clears the
    ''' grid, runs one joined query, copies header fields from the first result row, then fills one
    ''' grid row per body line with names and flags looked up from the master tables. It ends by
    ''' totalling, filling account details and, unless StopCreditNote is set, locking the form for
    ''' viewing. For example, TableName "HOLD" reads HOLD_Header and HOLD_Body. Change_Company only
    ''' switches company while VNoId is 0, and this method sets VNoId to the loaded header's ID.
    ''' </summary>
    Public Sub VIEWRowAdd(TableName As String, VNo As String, Optional OrderNo As String = "")

        ' Amoun holds the cash receipt read for the first row and is written to TCashreceipt only
        ' at the very end, and only in view mode.
        Dim Amoun As Decimal = 0.0
        ' VNoId is reset before anything is read. If nothing is found, or the load fails before
        ' the header ID is read, the form still counts as an unsaved entry.
        VNoId = 0
        Try

            ' The grid is cleared so that grid row i lines up with result row i. Rows.Add inserts
            ' above the new-entry row, so the indexes keep matching.
            PGrid.Rows.Clear()
            Dim WhereOrderNo As String = ""
            ' Only whether OrderNo is empty matters; its value is never used. When it is set, body
            ' lines are limited to the IDs listed in Orderreport for the same VNo. For example,
            ' VNo "SO5" keeps only the lines whose ID appears in Orderreport rows for SO5.
            If OrderNo <> "" Then WhereOrderNo = " And SB.ID In (Select ID From Orderreport Where VNo='" & Replace(VNo, "'", "''") & "')"
            If TableName = "HOLD" Then
            End If
            ' The join is filtered on SH.VNo, so only body lines that have a matching header come
            ' back, sorted by body ID. The IsNull defaults give the Val and Decimal.Round calls
            ' below numbers instead of DBNull.
            DT = Get_Datatable("Select  SH.ID as SHID,IsNull(Doctor,0) as Doctor,IsNull(SH.Cessamount,0) as Hcessamount,IsNull((Select FullName from Master_Account Where ID=sh.doctor),'') as DoctorName,IsNull(SH.Bankreceipt,0) as Bankreceipt,IsNull(SH.TERM,'') as TERM,IsNull(SB.SP_Rate,0) as SP_Rate,IsNull(SB.NSP_Rate,0) as NSP_Rate,IsNull(SB.Remarks1,'') as Remarks1,IsNull(TotalWs,'0') as TotalWS,isnull(ORDERTAKEN,'') as ORDERTAKEN,IsNull(sb.Taxable,0) as Taxable,isNull(SB.Location,0) as Location,IsNull(TaxType,'') as TaxType,IsNull(Inc_GrossRate,0) as Inc_GrossRate, IsNull(Inc_GrossDiscount,0) as Inc_GrossDiscount ,IsNull(Inc_Rate,0) as Inc_Rate,IsNull(SB.Remarks2,'') as Remarks2,IsNull(SB.Remarks3,'') as Remarks3,IsNull(SH.Remarks5,'') as Remarks5,IsNull(SH.Remarks3,'') as EWayBill,IsNull(Message,'') as Message,IsNull(Message1,'') as Message1,IsNull(Message2,'') as Message2,IsNull(Message3,'') as Message3,IsNull(SH.BankAccount,0) as Creditcard,SB.ID,IsNull(SH.PointsCustomer,0) as PointsCustomer, SB.Product,IsNull(deductionrate1,0) As Deductionrate1,IsNull(deductionamount1,0) As deductionamount1 ,IsNull(deductionrate2,0) As Deductionrate2,IsNull(deductionamount2,0) As deductionamount2 ,IsNull(sb.inclrate,0) as inclrate,Sb.Weightscale,sb.weight,SH.TowardsVNo,SH.Pricelist,SB.Pricelist as BPriceList,IsNull(SB.Gross,0) As Gross,(Select Package from Master_Product Where ID=Sb.Product) as Package,SB.BatchNo as BatchID,(Select BatchNo From Master_BatchList Where ID=SB.BatchNo) as BatchNo,IsNull(SB.DiscountRate,0) As DiscountRate,IsNull(SB.DiscountAmount,0)  As DiscountAmount,IsNull(SB.PurchaseRate,0)  As PurchaseRate,IsNull(SB.MRPRate,0)  As  MRPRate,IsNull(SB.SalesRate,0)  As SalesRate,IsNull(SB.Quantity,0)  As Quantity,SB.Unit,IsNull(SB.UnitQty,0)  As  UnitQty,(Select BarCode From Master_Product Where ID=SB.Product) As BarCode,(Select Name From Master_Product Where ID=SB.FreeProduct) As FreeProductName,IsNull((Select Name From Master_Size Where ID=(Select Min(Size) From Master_BatchList  Where SB.BatchNo =ID)),'') AS BSize,IsNull((Select Name From Master_Pattern Where ID=(Select Min(Pattern) From Master_BatchList  Where SB.BatchNo =ID)),'') AS BPattern,IsNull((Select Name From Master_Style Where ID=(Select Min(Style) From Master_BatchList  Where SB.BatchNo =ID)),'') AS BStyle,IsNull((Select Name From Master_Color Where ID=(Select Min(Color) From Master_BatchList  Where SB.BatchNo =ID)),'') AS BColor,(Select Name From Master_Account Where ID=SB.Salesman) As SalesmanName,(Select Name From Master_Account Where ID=SH.Salesman) As HSalesmanName,SH.Salesman as HSaleman,SB.FreeProduct,SB.Salesman,IsNull(SB.FreeProductQty,0)  As FreeProductQty ,SB.TAX,IsNull(SB.TAXAmount,0)  As TAXAmount,IsNull(SB.NetAmount,0) As NetAmount,SH.Account,SH.Salesman,SH.Doctor,isnull(SH.Salesrep,0) as Salesrep,isnull((Select Name from Master_Account Where ID=Sh.Salesrep),'') as Salesrepname  ,SH.Date,isnull(sb.othercostrate1,0) as othercostrate1,isnull(sb.othercostrate2,0) as othercostrate2,isnull(sb.othercostamount1,0) as othercostamount1,isnull(sb.othercostamount2,0) as othercostamount2,IsNull(sh.UserName,0) as UserName,SH.Discount1,SH.Netamount as TNetamount,IsNull(SH.CashRefund,0)+IsNull(Sh.Invoicevalue,0) as CashReceived,IsNull(SB.Cess,0) as Cess,IsNull((Select TaxRate from Master_Account Where ID=SB.Cess),0) as CessRate,IsNull((Select Name from Master_Account Where ID=SB.Cess),'') as CessName,IsNull(SB.CessAmount,0) as BCessAmount,IsNull(TCS,0) as Tcs,IsNull(TcsAmount,0) as TcsAmount,IsNull(SH.Remarks1,'') as GPay,IsNull(SH.Remarks4,'') as TransNo,iSnULL(Sh.Location,0) as LocationID,isnull((Select Name From Master_location Where ID=sh.Location),'') as LocationIDName,IsNull(UnderUnit,'') as UnderUnit   From " & TableName & "_Header SH Right Join " & TableName & "_Body SB On SH.VNo =SB.VNo Where SH.VNo='" & Replace(VNo, "'", "''") & "' " & WhereOrderNo & " Order By sb.ID")


            ' With no lines, the method sets ViewData and leaves at once. The grid stays empty,
            ' and the header controls, totals and read-only state are left as they were.
            If DT.Rows.Count = 0 Then
                ViewData = True
                Exit Sub
            End If
            ' Every result row repeats the same header columns, so the header is read only once,
            ' from row 0. Each row still becomes one grid line.
            For i As Integer = 0 To DT.Rows.Count - 1

                PGrid.Rows.Add()

                If i = 0 Then
                    Dim type As Integer = SingleInteger("Select accounttype From Master_Account Where ID='" & DT.Rows(i)("Account") & "'", False)
                    ' This reads by the invoice number already in TInvoice, not by the VNo
                    ' argument, so the caller decides which sale it matches.
                    Amoun = Val(SingleDecimal("Select CashReceipt From Sales_Header Where VNo='" & Replace(TInvoice.Text, "'", "''") & "'"))
                    ' A zero location leaves the form's current location in place. The stock
                    ' filter further down uses LLocation.Tag.
                    If Val(DT.Rows(i)("LocationID")) <> 0 Then
                        Try

                            LLocation.Tag = Val(DT.Rows(i)("LocationID"))
                            LLocation.Text = DT.Rows(i)("LocationIDName")

                        Catch ex As Exception

                        End Try
                    End If
                    ' With StopCreditNote set, the saved date, header ID and e-way bill are not
                    ' copied, so VNoId stays 0 and the form keeps its own date.
                    If StopCreditNote = False Then
                        ' DateValue is used again when an invoice number is rebuilt for order and
                        ' delivery-note sources.
                        DateValue = DT.Rows(i)("Date")
                        TDate.Text = Format(DateValue, "dddd, dd,MMMM,yyyy")
                        Try
                            ' A nonzero VNoId marks the form as showing a saved bill.
                            VNoId = Val(DT.Rows(i)("SHID"))
                        Catch ex As Exception

                        End Try
                        Try
                            EWayBilltxt.Text = DT.Rows(i)("Ewaybill")
                        Catch ex As Exception

                        End Try
                    End If
                    ' Val turns text with no leading digits into 0 rather than raising an error.
                    CreditCard = Val(DT.Rows(i)("Creditcard"))
                    Transno = Val(DT.Rows(i)("Transno"))
                    GPay = DT.Rows(i)("Gpay")
                    TAccount.Tag = DT.Rows(i)("Account")
                    ' This uses the form-level TABLE and TInvoice, not TableName and VNo, so it
                    ' finds the loaded bill's net charges only when the caller has set those to
                    ' match.
                    NetchargeLBL.Text = SingleDouble("Select IsNull(Netcharges,0) From  " & TABLE & "_Header Where VNO='" & Replace(TInvoice.Text, "'", "''") & "'")
                    TAccount.Text = SingleString("Select Name From Master_Account Where ID='" & DT.Rows(i)("Account") & "'")
                    ' The account type is kept in AccessibleDescription, the same place
                    ' f3_mode_of_payment stores it.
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
                        ' The term and card amount come from the header. LCard is one of the
                        ' inputs f3_mode_of_payment uses to split cash, card and credit.
                        LTERM.Text = DT.Rows(i)("TERM")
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
                        ' An empty tax type falls back to STATE TAX.
                        If LTaxType.Text = "" Then LTaxType.Text = "STATE TAX"
                    Catch ex As Exception
                    End Try
                    Try
                        ' Only the first grid row carries the header's TotalWs, in its Weight cell
                        ' Tag.
                        PGrid.Rows(i).Cells("Weight").Tag = DT.Rows(i)("TotalWs")
                    Catch ex As Exception
                    End Try
                    Try
                        ' The Tag holds a percentage and the Text holds the amount. For example, a
                        ' net amount of 1000 with Discount1 of 50 gives a Tag of 5. A zero net
                        ' amount leaves the percentage at 0 instead of dividing by zero.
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
                    ' Body Remarks3 goes into WeightPlusQty for every line, not only the first.
                    PGrid.Rows(i).Cells(WeightPlusQty.Name).Value = DT.Rows(i)("Remarks3")
                Catch ex As Exception
                End Try
                Try
                    ' Each cell keeps a database ID or rate in its Tag and display text or an
                    ' amount in its Value. Here the cess account ID and cess rate go in the Tags,
                    ' and the cess name and amount in the Values.
                    PGrid.Rows(i).Cells(Cess.Name).Tag = Val(DT.Rows(i)("Cess"))
                    PGrid.Rows(i).Cells(Cess.Name).Value = DT.Rows(i)("Cessname")
                    PGrid.Rows(i).Cells(CessAmount.Name).Tag = Val(DT.Rows(i)("CessRate"))
                    PGrid.Rows(i).Cells(CessAmount.Name).Value = Val(DT.Rows(i)("BCessAmount"))
                Catch ex As Exception
                End Try
                Try


                    ' The Tag holds SP_Rate and the Value holds NSP_Rate.
                    PGrid.Rows(i).Cells(SP_Rate.Name).Tag = Val(DT.Rows(i)("SP_Rate"))
                    PGrid.Rows(i).Cells(SP_Rate.Name).Value = Val(DT.Rows(i)("NSP_Rate"))

                Catch ex As Exception
                End Try
                ' The row Tag is the product's Batch flag. Zero shows the batch as BASE with the
                ' product barcode, and stock is summed by product; any other value shows the batch
                ' number and sums stock by batch.
                PGrid.Rows(i).Tag = SingleInteger("Select Batch From Master_Product Where ID='" & DT.Rows(i)("Product") & "'", False)
                PGrid.Rows(i).Cells(Groupname.Name).Tag = SingleString("Select Producttype From Master_Product Where ID='" & DT.Rows(i)("Product") & "'")
                PGrid.Rows(i).Cells("Weightscale").Tag = SingleInteger("Select Weightscale From Master_Product Where ID='" & DT.Rows(i)("Product") & "'", False)
                ' When the product's inclrate flag is 1, the rounded rate is shown. The Tag can be
                ' cleared again further down, and the Value is set again for every row.
                PGrid.Rows(i).Cells("inclrate").Tag = SingleInteger("Select inclrate From Master_Product Where ID='" & DT.Rows(i)("Product") & "'", False)
                If Val(PGrid.Rows(i).Cells("inclrate").Tag) = 1 Then
                    PGrid.Rows(i).Cells("Inclrate").Value = Decimal.Round(DT.Rows(i)("inclrate"), 4)
                    PGrid.Rows(i).Cells(Inclrate.Name).ToolTipText = Decimal.Round(DT.Rows(i)("inclrate"), 4)
                End If
                ' A product whose Weightscale flag is 0 gets a read-only Weight cell. This is
                ' decided here, before the UnderUnit check below sets the flag.
                If PGrid.Rows(i).Cells("Weightscale").Tag = 0 Then PGrid.Rows(i).Cells("Weight").ReadOnly = True Else PGrid.Rows(i).Cells("Weight").ReadOnly = False
                ' The batch cell shows the batch number and keeps the batch ID in its Tag. Product
                ' rows without batches show BASE instead.
                PGrid.Rows(i).Cells("BatchNO").Value = DT.Rows(i)("BatchNO")
                PGrid.Rows(i).Cells("BatchNO").Tag = DT.Rows(i)("BatchID")
                If PGrid.Rows(i).Tag = 0 Then
                    PGrid.Rows(i).Cells("BatchNO").Value = "BASE"
                    PGrid.Rows(i).Cells(Barcode.Name).Value = DT.Rows(i)("BarCode")
                Else
                    PGrid.Rows(i).Cells(Barcode.Name).Value = DT.Rows(i)("BatchNo")
                End If
                PGrid.Rows(i).Cells("Product").Tag = DT.Rows(i)("PRODUCT")
                Try
                    ' The company first comes from the product. For rows with a nonzero batch ID
                    ' it is replaced further down by the batch's company.
                    PGrid.Rows(i).Cells("Company").Tag = SingleString("Select Company From Master_Product where ID='" & DT.Rows(i)("Product") & "'")
                    PGrid.Rows(i).Cells("Company").Value = SingleString("Select Name From Master_Company where ID='" & Val(PGrid.Rows(i).Cells("Company").Tag) & "'")
                Catch ex As Exception
                End Try
                Try
                    ' Body Location is the per-line allocation. A nonzero UnderUnit sets that
                    ' row's Weightscale Tag to 1.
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
                    ' The batch's free quantity is kept in the Tag, apart from the free quantity
                    ' saved on the line.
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
                ' WH is either empty or a location clause ending in And, so it can be placed
                ' straight in front of the product or batch filter.
                Dim WH As String = ""
                Dim trace As Decimal = 0.0
                If LOCATION_WISE_STOCK_MAINTAIN = 1 Then
                    WH = " Location='" & LLocation.Tag & "' And "
                End If
                Try
                    ' A SALESORDER form with LWS 1 or NS NOT ALLOW always filters by location. A
                    ' SALES form that does not allow negative stock, or keeps stock by location,
                    ' uses the ledger with WH as already set. Every other case jumps to AHEAD and
                    ' takes the quantity stored on the product or batch master.
                    If (LWS = 1 Or NS = "NOT ALLOW") And TABLE = "SALESORDER" Then
                        WH = " Location='" & LLocation.Tag & "' And "
                    ElseIf (NEGATIVE_STOCK = "NOT ALLOW" Or LOCATION_WISE_STOCK_MAINTAIN = 1) And TABLE = "SALES" Then
                    Else
                        GoTo AHEAD
                    End If
                    If PGrid.Rows(i).Tag = 0 Then
                        ' The ledger balance is total receipts minus total issues. For example,
                        ' receipts of 50 and issues of 35 give 15.
                        trace = SingleDecimal("Select IsNull(Sum(Receipt),0)-IsNull(Sum(Issued),0) from StockLedger Where " & WH & " Product='" & DT.Rows(i)("Product") & "'")
                    Else
                        trace = SingleDecimal("Select IsNull(Sum(Receipt),0)-IsNull(Sum(Issued),0) from StockLedger Where " & WH & " BatchNo='" & DT.Rows(i)("BatchID") & "' ")
                    End If
                    PGrid.Rows(i).Cells("BALANCEQTY").Value = Val(trace)
                    GoTo SERVICECHECK
AHEAD:
                    If PGrid.Rows(i).Tag = 0 Then
                        PGrid.Rows(i).Cells("BALANCEQTY").Value = SingleDouble("Select Quantity From Master_Product Where ID='" & DT.Rows(i)("Product") & "'")
                    Else
                        PGrid.Rows(i).Cells("BALANCEQTY").Value = SingleDouble("Select Quantity From Master_Batchlist Where ID='" & DT.Rows(i)("BatchID") & "'")
                    End If
SERVICECHECK:
                    ' Service products always show a balance of 1, whatever was computed above.
                    If PGrid.Rows(i).Cells(Groupname.Name).Tag = "Service" Then
                        PGrid.Rows(i).Cells("BALANCEQTY").Value = 1
                    End If
                Catch ex As Exception
                End Try
                PGrid.Rows(i).Cells("Package").Value = DT.Rows(i)("Package")
                ' Rates and amounts are rounded to four decimals, though a few of the other-cost
                ' and free-quantity cells below round to two.
                PGrid.Rows(i).Cells("DiscountRate").Value = Val(Decimal.Round(DT.Rows(i)("DiscountRate"), 4))
                PGrid.Rows(i).Cells("DiscountAmount").Value = Val(Decimal.Round(DT.Rows(i)("DiscountAmount"), 4))
                PGrid.Rows(i).Cells("PurchaseRate").Value = Val(Decimal.Round(DT.Rows(i)("PurchaseRate"), 4))
                PGrid.Rows(i).Cells("MRPRate").Value = Val(Decimal.Round(DT.Rows(i)("MRPRate"), 4))
                PGrid.Rows(i).Cells("SalesRate").Value = Val(Decimal.Round(DT.Rows(i)("SalesRate"), 4))
                ' This button text turns off the inclusive-rate flag on every loaded row,
                ' overriding the product flag read above.
                If BTN_Sales_Tax_In_Basic_Rate.Text = "NOW_Sales_Tax_In_Basic_Rate" Then
                    Try
                        PGrid.Rows(i).Cells("inclrate").Tag = 0
                    Catch ex As Exception
                    End Try
                End If
                ' The Tax Tag holds the tax account ID, the Value shows its name, and the
                ' TAXAmount Tag holds that account's tax rate.
                PGrid.Rows(i).Cells("Tax").Tag = Val(Decimal.Round(DT.Rows(i)("Tax"), 4))
                PGrid.Rows(i).Cells("inclrate").Value = Val(Decimal.Round(DT.Rows(i)("inclrate"), 4))
                PGrid.Rows(i).Cells("Tax").Value = SingleString("Select Name From Master_Account Where ID='" & DT.Rows(i)("Tax") & "'")
                PGrid.Rows(i).Cells("Gross").Value = Val(Decimal.Round(DT.Rows(i)("Gross"), 4))
                ' The Gross Tag holds the stored taxable value.
                PGrid.Rows(i).Cells("Gross").Tag = Val(Decimal.Round(DT.Rows(i)("Taxable"), 4))
                PGrid.Rows(i).Cells("TaxAmount").Value = Val(Decimal.Round(DT.Rows(i)("TaxAmount"), 4))
                PGrid.Rows(i).Cells("TAXAmount").Tag = SingleDouble("Select TaxRate From Master_Account Where ID='" & DT.Rows(i)("Tax") & "'")
                PGrid.Rows(i).Cells("Quantity").Value = Val(Decimal.Round(DT.Rows(i)("Quantity"), 4))
                ' When a sales order is pulled into a new sale, OldQty starts at 0. In every other
                ' case it copies the loaded quantity.
                If TableName = "SALESORDER" And Mode = "NEW" And TABLE = "SALES" Then
                    PGrid.Rows(i).Cells(OldQty.Name).Value = 0
                Else
                    PGrid.Rows(i).Cells(OldQty.Name).Value = Val(Decimal.Round(DT.Rows(i)("Quantity"), 4))
                End If
                PGrid.Rows(i).Cells("Pricelist").Value = DT.Rows(i)("BPricelist")
                If TableName.ToLower.Contains("salesorder") Or TableName.ToLower.Contains("deliverynote") Then
                    If so_stop = 0 Then
                        ' For order and delivery-note sources, the quantity comes from the
                        ' Orderreport row with the same VNo and line ID, and the row records where
                        ' it came from. The invoice number is rebuilt from the form's TABLE with
                        ' the same inputs for each line.
                        Dim Quant As Decimal = SingleDecimal("Select Quantity From Orderreport Where VNo='" + Replace(VNo, "'", "''") + "' And ID='" & DT.Rows(i)("ID") & "'")
                        PGrid.Rows(i).Cells("Quantity").Value = Quant
                        PGrid.Rows(i).Cells("OrderDeliveryVNo").Value = VNo
                        TInvoice.Text = InvoiceID(Salestype.Text, TABLE + "_Header", Val(MAINFORM.Username.Tag), "", Val(TAccount.Tag), Format(DateValue, "dd/MM/yy"), TInvoice.Tag)
                    End If

                End If
                PGrid.Rows(i).Cells("UnitQty").Value = DT.Rows(i)("UnitQty")
                ' Unit holds a Master_Pricelist ID. Its Qty goes into the UnitQty Tag, and its
                ' unit name is looked up through the price list.
                PGrid.Rows(i).Cells("UnitQty").Tag = SingleInteger("Select Qty From  Master_Pricelist Where ID='" & DT.Rows(i)("Unit") & "'", False)
                PGrid.Rows(i).Cells("Unit").Tag = DT.Rows(i)("Unit")
                PGrid.Rows(i).Cells("Unit").Value = SingleString("Select (Select Name From Master_Unit Where ID=P.Unit) From  Master_Pricelist P Where ID='" & DT.Rows(i)("Unit") & "'")
                PGrid.Rows(i).Cells("FreeProduct").Value = DT.Rows(i)("FreeProductName")
                PGrid.Rows(i).Cells("FreeProduct").Tag = DT.Rows(i)("FreeProduct")
                PGrid.Rows(i).Cells("Salesman").Value = DT.Rows(i)("SalesmanName")
                PGrid.Rows(i).Cells("Salesman").Tag = DT.Rows(i)("Salesman")
                PGrid.Rows(i).Cells("weightscale").Value = DT.Rows(i)("weightscale")
                PGrid.Rows(i).Cells("weight").Value = DT.Rows(i)("weight")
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
                Try
                    ' Only rows with a nonzero batch ID take their size, color, style, pattern,
                    ' remarks and company from the batch.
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
                    ' If the batch weight lookup fails, bweight stays empty and the description
                    ' ends with a single space.
                    bweight = SingleString("Select BWeight From Master_BatchList where ID='" & DT.Rows(i)("BatchID") & "'")

                Catch ex As Exception
                End Try
                PGrid.Rows(i).Cells("Description").Value = SingleString("Select Description From Master_Product Where ID='" & DT.Rows(i)("Product") & "'") + " " + bweight
                If TableName.ToLower.Contains("salesorder") Or TableName.ToLower.Contains("deliverynote") Then
                    ' Quantities from Orderreport replace the stored ones, so line and form totals
                    ' are recomputed for those sources.
                    RowSummations(i, "")
                    Summations("")
                End If
                If TableName = "SALESORDER" And Mode = "NEW" And TABLE = "SALES" Then

                    Try
                        ' Each converted sales-order line is checked right after it is filled, and
                        ' any error from the check is ignored.
                        Check_Error_Grid(i)
                    Catch ex As Exception
                    End Try
                End If
            Next


        Catch ex As Exception

        Finally

        End Try

        ' The outer Catch is empty, so a failure partway through keeps the rows already filled and
        ' still runs the shipping, totals and account steps below.
        LoadShipping(TInvoice.Text)
        Summations("View")
        Try
            ' The account details box is built from four separate lookups, one per line.
            TAccount.Text = SingleString("Select Name From Master_Account Where ID='" & TAccount.Tag & "'")
            TAccount.AccessibleDescription = SingleInteger("Select AccountType From Master_Account Where ID='" & TAccount.Tag & "'", False)
            LAcccountinformation.Text = SingleString("Select Name from Master_Account Where ID='" & TAccount.Tag & "'") + vbNewLine
            LAcccountinformation.Text += SingleString("Select FullName from Master_Account Where ID='" & TAccount.Tag & "'") + vbNewLine
            LAcccountinformation.Text += SingleString("Select Address1 from Master_Account Where ID='" & TAccount.Tag & "'") + vbNewLine
            LAcccountinformation.Text += SingleString("Select City from Master_Account Where ID='" & TAccount.Tag & "'")
            Balanceinfo()
        Catch ex As Exception
        End Try
        ' The view-only setup and the cash receipt run only when StopCreditNote is not set.
        If StopCreditNote = False Then
            NetchargeLBL.AccessibleDescription = Load_Netcharges()
            Try
                PGrid.Focus()
                ' The cursor goes to the new-entry row, in the barcode column if it is visible,
                ' otherwise in the product column.
                If Barcode.Visible Then
                    PGrid.CurrentCell = PGrid.Rows(PGrid.NewRowIndex).Cells(Barcode.Name)
                ElseIf Product.Visible Then
                    PGrid.CurrentCell = PGrid.Rows(PGrid.NewRowIndex).Cells(Product.Name)
                End If

            Catch ex As Exception
            End Try
            Try
                ' The loaded bill is shown read-only, with saving and printing turned off until
                ' the user presses Ctrl+E as the status text says. Set_ReadOnly_User_Search_Bill
                ' set to 1 only changes the message.
                PGrid.ReadOnly = True
                Lstatus.Text = "Press Ctrl+E to Edit the " & TableName & " Invoice"
                TCashreceipt.Enabled = False
                BTNSave.Enabled = False
                BTNPrint.Enabled = False
                If Set_ReadOnly_User_Search_Bill = 1 Then
                    Lstatus.Text = "User Not Allowed To Edit Bill"
                    PGrid.ReadOnly = True
                End If
            Catch ex As Exception
            End Try
            Try
                ' This shows the cash receipt that was read for the first row.
                TCashreceipt.Text = Amoun
            Catch ex As Exception
            End Try
        End If
    End Sub

End Class
