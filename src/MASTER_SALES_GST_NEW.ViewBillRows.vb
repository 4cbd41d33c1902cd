Partial Public Class MASTER_SALES_GST_NEW
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Loads a saved bill into the grid and header controls. One joined header/body query gives one
    ''' row per body line. The first row also fills the header fields, and every row fills one grid
    ''' line. The totals, shipping, account and lock-down steps then run after the loop.
    ''' </summary>
    Public Sub VIEWRowAdd(ByVal TableName As String, ByVal VNo As String, Optional ByVal OrderNo As String = "")
        ' VNoId is reset here so it stays 0 when nothing is found or when the header ID cannot be
        ' read.
        Dim CashRCPT As Decimal = 0 : VNoId = 0
        Try
            PGrid.Rows.Clear()
            Dim WhereClouse As String = ""
            ' Only whether OrderNo is empty matters here; its value is never used. When it is set,
            ' body rows are limited to IDs listed in Orderreport for the same VNo.
            If OrderNo <> "" Then
                WhereClouse = " And SB.ID In (Select ID From Orderreport Where VNo='" & SqlLiteralText(VNo) & "')"
            End If
            If TableName = "HOLD" Then
            End If

            ' The WHERE on SH.VNo drops body rows that have no header, even though the join is a
            ' right join. IsNull supplies 0 or '' for most columns, so later Val and string reads
            ' seldom meet DBNull. Rows come back in body ID order, which fixes the grid line
            ' order.
            DT = Get_Datatable("Select  SH.ID as SHID,IsNull(Doctor,0) as Doctor,IsNull(SH.Cessamount,0) as Hcessamount,IsNull((Select FullName from Master_Account Where ID=sh.doctor),'') as DoctorName,IsNull(SH.Bankreceipt,0) as Bankreceipt,IsNull(SH.TERM,'') as TERM,IsNull(SB.SP_Rate,0) as SP_Rate,IsNull(SB.NSP_Rate,0) as NSP_Rate,IsNull(SB.Remarks1,'') as Remarks1,IsNull(TotalWs,'0') as TotalWS,isnull(ORDERTAKEN,'') as ORDERTAKEN,IsNull(sb.Taxable,0) as Taxable,isNull(SB.Location,0) as Location,IsNull(TaxType,'') as TaxType,IsNull(Inc_GrossRate,0) as Inc_GrossRate, IsNull(Inc_GrossDiscount,0) as Inc_GrossDiscount ,IsNull(Inc_Rate,0) as Inc_Rate,IsNull(SB.Remarks2,'') as Remarks2,IsNull(SB.Remarks3,'') as Remarks3,IsNull(SH.Remarks4,'') as Remarks4,IsNull(SH.Remarks3,'') as EWayBill,IsNull(Message,'') as Message,IsNull(Message1,'') as Message1,IsNull(Message2,'') as Message2,IsNull(Message3,'') as Message3,SB.ID,IsNull(SH.PointsCustomer,0) as PointsCustomer, SB.Product,IsNull(deductionrate1,0) As Deductionrate1,IsNull(deductionamount1,0) As deductionamount1 ,IsNull(deductionrate2,0) As Deductionrate2,IsNull(deductionamount2,0) As deductionamount2 ,sb.inclrate,Sb.Weightscale,sb.weight,SH.TowardsVNo,SH.Pricelist,SB.Pricelist as BPriceList,IsNull(SB.Gross,0) As Gross,SB.Package,SB.BatchNo as BatchID,(Select BatchNo From Master_BatchList Where ID=SB.BatchNo) as BatchNo,IsNull(SB.DiscountRate,0) As DiscountRate,IsNull(SB.DiscountAmount,0)  As DiscountAmount,IsNull(SB.PurchaseRate,0)  As PurchaseRate,IsNull(SB.MRPRate,0)  As  MRPRate,IsNull(SB.SalesRate,0)  As SalesRate,IsNull(SB.Quantity,0)  As Quantity,SB.Unit,IsNull(SB.UnitQty,0)  As  UnitQty,(Select BarCode From Master_Product Where ID=SB.Product) As BarCode,(Select Name From Master_Product Where ID=SB.FreeProduct) As FreeProductName,IsNull((Select Name From Master_Size Where ID=(Select Min(Size) From Master_BatchList  Where SB.BatchNo =ID)),'') AS BSize,IsNull((Select Name From Master_Pattern Where ID=(Select Min(Pattern) From Master_BatchList  Where SB.BatchNo =ID)),'') AS BPattern,IsNull((Select Name From Master_Style Where ID=(Select Min(Style) From Master_BatchList  Where SB.BatchNo =ID)),'') AS BStyle,IsNull((Select Name From Master_Color Where ID=(Select Min(Color) From Master_BatchList  Where SB.BatchNo =ID)),'') AS BColor,(Select Name From Master_Account Where ID=SB.Salesman) As SalesmanName,(Select Name From Master_Account Where ID=SH.Salesman) As HSalesmanName,SH.Salesman as HSaleman,SB.FreeProduct,SB.Salesman,IsNull(SB.FreeProductQty,0)  As FreeProductQty ,SB.TAX,IsNull(SB.TAXAmount,0)  As TAXAmount,IsNull(SB.NetAmount,0) As NetAmount,SH.Account,SH.Salesman,SH.Doctor,SH.Patient ,SH.Date,isnull(sb.othercostrate1,0) as othercostrate1,isnull(sb.othercostrate2,0) as othercostrate2,isnull(sb.othercostamount1,0) as othercostamount1,isnull(sb.othercostamount2,0) as othercostamount2,IsNull(sh.UserName,0) as UserName,SH.Discount1,SH.Netamount as TNetamount,IsNull(SH.CashRefund,0)+IsNull(Sh.Invoicevalue,0) as CashReceived,IsNull(SB.Cess,0) as Cess,IsNull((Select TaxRate from Master_Account Where ID=SB.Cess),0) as CessRate,IsNull((Select Name from Master_Account Where ID=SB.Cess),'') as CessName,IsNull(SB.CessAmount,0) as BCessAmount,IsNull(TCS,0) as Tcs,IsNull(TcsAmount,0) as TcsAmount " _
                & " From " & TableName & "_Header SH Right Join " & TableName & "_Body SB On SH.VNo =SB.VNo Where SH.VNo='" & SqlLiteralText(VNo) & "' " & WhereClouse & " Order By sb.ID")
            ' On an empty result, ViewData is set and the method returns at once. LoadShipping,
            ' Summations and the read-only lock further down are all skipped in that case.
            If DT.Rows.Count = 0 Then
                ViewData = True : Exit Sub
            End If
            For I As Integer = 0 To DT.Rows.Count - 1
                PGrid.Rows.Add()
                ' Every joined row repeats the same header columns, so the header controls are
                ' filled only from the first row.
                If I = 0 Then
                    Dim AccountType As Integer = SingleInteger("Select accounttype From Master_Account Where ID='" & DT.Rows(I)("Account") & "'", False)
                    ' The cash receipt is always read from Sales_Header, keyed by the invoice
                    ' number already in TInvoice rather than by the VNo argument. It is shown only
                    ' at the end, inside the StopCreditNote branch.
                    CashRCPT = Val(SingleDecimal("Select CashReceipt From Sales_Header Where VNo='" & SqlLiteralText(TInvoice.Text) & "'"))
                    ' When StopCreditNote is True, the form's current date, VNoId and e-way bill
                    ' text are left as they are.
                    If StopCreditNote = False Then
                        DateValue = DT.Rows(I)("Date")
                        TDate.Text = Format(DateValue, "dddd, dd,MMMM,yyyy")
                        ' If SHID cannot be converted, the exception is swallowed and VNoId keeps
                        ' the 0 set above.
                        Try : VNoId = Val(DT.Rows(I)("SHID")) : Catch ex As Exception : End Try
                        ' DataTable column lookup ignores case, so "Ewaybill" finds the EWayBill
                        ' alias, which is taken from SH.Remarks3.
                        Try : EWayBilltxt.Text = DT.Rows(I)("Ewaybill") : Catch ex As Exception : End Try

                    End If
                    TAccount.Tag = DT.Rows(I)("Account")
                    ' The net charges come from the form's TABLE header, keyed by TInvoice.Text,
                    ' not from TableName and VNo.
                    NetchargeLBL.Text = SingleDouble("Select IsNull(Netcharges,0) From  " & TABLE & "_Header Where VNO='" & SqlLiteralText(TInvoice.Text) & "'")
                    TAccount.Text = SingleString("Select Name From Master_Account Where ID='" & DT.Rows(I)("Account") & "'")
                    ' AccessibleDescription is used to carry the account type number next to the
                    ' account name.
                    TAccount.AccessibleDescription = SingleInteger("Select AccountType From Master_Account Where ID='" & DT.Rows(I)("Account") & "'", False)
                    Try : LDoctor.Tag = Val(DT.Rows(I)("Doctor")) : LDoctor.Text = DT.Rows(I)("DoctorName") : Catch ex As Exception : End Try
                    Try : LTCS.Text = Val(DT.Rows(I)("TCS")) : LTCSAmount.Text = Val(DT.Rows(I)("TCSAmount")) : Catch ex As Exception : End Try
                    Try : LOrderTaken.Text = DT.Rows(I)("ORDERTAKEN") : CessAmount = DT.Rows(I)("HCessamount") : Catch ex As Exception : End Try
                    Try : LSalesman.Tag = DT.Rows(I)("HSaleman") : LSalesman.Text = DT.Rows(I)("HSalesmanName") : Catch ex As Exception : End Try
                    Try : LTERM.Text = DT.Rows(I)("TERM") : LCard.Text = Val(DT.Rows(0)("bankreceipt")) : Catch ex As Exception : End Try
                    ' Val keeps only the leading number in Remarks4, so text with no leading
                    ' number shows as 0.
                    Try : LAdditional.Text = Val(DT.Rows(I)("Remarks4")) : Catch ex As Exception : End Try
                    Try : LTaxType.Text = DT.Rows(I)("TaxType") : Catch ex As Exception : End Try
                    Try
                        ' A header with no tax type is shown as STATE TAX.
                        If LTaxType.Text = "" Then LTaxType.Text = "STATE TAX"
                    Catch ex As Exception
                    End Try
                    ' The header TotalWs is parked on the first row's Weight cell Tag.
                    Try : PGrid.Rows(I).Cells("Weight").Tag = DT.Rows(I)("TotalWs") : Catch ex As Exception : End Try
                    Try
                        Dim DblTotalAfterDisc As Decimal = Val(DT.Rows(I)("TNetamount"))
                        Dim DblDiscount As Decimal = Val(DT.Rows(I)("Discount1"))

                        Dim NewDiscount As Decimal = 0
                        ' The header discount is turned into a percentage of the header net
                        ' amount. For example, Discount1 90 on a net amount of 900 gives
                        ' 100*90/900 = 10. The guard leaves the percentage at 0 when the net
                        ' amount is 0, so there is no division by zero.
                        If DblTotalAfterDisc <> 0 Then NewDiscount = (100 * DblDiscount) / Val(DblTotalAfterDisc)
                        LDiscount_II.Tag = NewDiscount
                        LDiscount_II.Text = DblDiscount
                        TMessage.Text = DT.Rows(I)("Message")
                    Catch ex As Exception
                    End Try
                    Try : Pointscustomer.Text = SingleString("Select Name From Master_Account Where ID='" & DT.Rows(I)("Pointscustomer") & "'") : Pointscustomer.Tag = DT.Rows(I)("Pointscustomer") : Catch ex As Exception : End Try
                End If
                ' WeightPlusQty shows the body Remarks3 text.
                Try : PGrid.Rows(I).Cells(WeightPlusQty.Name).Value = DT.Rows(I)("Remarks3") : Catch ex As Exception : End Try
                ' Cess Tag holds the cess account ID and its Value holds the name. CessAmount Tag
                ' holds that account's rate and its Value holds the stored line cess amount.
                Try : PGrid.Rows(I).Cells(Cess.Name).Tag = Val(DT.Rows(I)("Cess")) : PGrid.Rows(I).Cells(Cess.Name).Value = DT.Rows(I)("Cessname") : PGrid.Rows(I).Cells(CessAmount.Name).Tag = Val(DT.Rows(I)("CessRate")) : PGrid.Rows(I).Cells(CessAmount.Name).Value = Val(DT.Rows(I)("BCessAmount")) : Catch ex As Exception : End Try
                ' The SP_Rate Tag keeps SP_Rate, while the visible Value shows NSP_Rate.
                Try : PGrid.Rows(I).Cells(SP_Rate.Name).Tag = Val(DT.Rows(I)("SP_Rate")) : PGrid.Rows(I).Cells(SP_Rate.Name).Value = Val(DT.Rows(I)("NSP_Rate")) : Catch ex As Exception : End Try
                ' The row Tag holds the product's Batch flag. Every later choice between product
                ' data and batch data tests this flag for 0.
                PGrid.Rows(I).Tag = SingleInteger("Select Batch From Master_Product Where ID='" & DT.Rows(I)("Product") & "'", False)
                ' A Weightscale Tag of 0 makes the Weight cell read-only further down; any other
                ' value leaves it editable.
                PGrid.Rows(I).Cells("Weightscale").Tag = SingleInteger("Select Weightscale From Master_Product Where ID='" & DT.Rows(I)("Product") & "'", False)
                PGrid.Rows(I).Cells("inclrate").Tag = SingleInteger("Select inclrate From Master_Product Where ID='" & DT.Rows(I)("Product") & "'", False)
                ' Only products flagged for inclusive rate get the rounded inclusive rate as a
                ' tooltip. The Value itself is set for every row further down.
                If Val(PGrid.Rows(I).Cells("inclrate").Tag) = 1 Then
                    PGrid.Rows(I).Cells("Inclrate").Value = Math.Round(DT.Rows(I)("inclrate"), 4)
                    PGrid.Rows(I).Cells(Inclrate.Name).ToolTipText = Math.Round(DT.Rows(I)("inclrate"), 4)
                End If
                If PGrid.Rows(I).Cells("Weightscale").Tag = 0 Then
                    PGrid.Rows(I).Cells("Weight").ReadOnly = True

                Else
                    PGrid.Rows(I).Cells("Weight").ReadOnly = False

                End If
                PGrid.Rows(I).Cells("BatchNO").Value = DT.Rows(I)("BatchNO")
                PGrid.Rows(I).Cells("BatchNO").Tag = DT.Rows(I)("BatchID")
                ' For a product without batches, the batch column shows BASE and the barcode
                ' column shows the product barcode. For a batch product, the barcode column shows
                ' the batch number.
                If PGrid.Rows(I).Tag = 0 Then
                    PGrid.Rows(I).Cells("BatchNO").Value = "BASE"
                    PGrid.Rows(I).Cells(Barcode.Name).Value = DT.Rows(I)("BarCode")
                Else
                    PGrid.Rows(I).Cells(Barcode.Name).Value = DT.Rows(I)("BatchNo")
                End If
                PGrid.Rows(I).Cells("Product").Tag = DT.Rows(I)("PRODUCT")

                Try
                    ' The company is first taken from the product. For a row with a nonzero
                    ' BatchID, it is replaced later by the batch's company.
                    PGrid.Rows(I).Cells("Company").Tag = SingleString("Select Company From Master_Product where ID='" & DT.Rows(I)("Product") & "'")
                    PGrid.Rows(I).Cells("Company").Value = SingleString("Select Name From Master_Company where ID='" & Val(PGrid.Rows(I).Cells("Company").Tag) & "'")
                Catch ex As Exception
                End Try


                ' The line's allocation location ID from the body goes in the Tag, and its name
                ' goes in the Value.
                Try : PGrid.Rows(I).Cells(Allocation.Name).Tag = DT.Rows(I)("location") : PGrid.Rows(I).Cells(Allocation.Name).Value = SingleString("Select Name From Master_Location where ID='" & Val(PGrid.Rows(I).Cells(Allocation.Name).Tag) & "'") : Catch ex As Exception : End Try
                Try : PGrid.Rows(I).Cells("BDescription").Value = SingleString("Select BDescription From Master_BatchList where ID='" & DT.Rows(I)("BatchID") & "'") : PGrid.Rows(I).Cells("BWeight").Value = SingleString("Select BWeight From Master_BatchList where ID='" & DT.Rows(I)("BatchID") & "'") : Catch ex As Exception : End Try
                ' The Tag keeps the batch's free quantity setting. The stored free quantity of
                ' this line goes in the Value further down.
                Try : PGrid.Rows(I).Cells(FreeProductQty.Name).Tag = SingleInteger("Select FreeProductQty From Master_BatchList where ID='" & DT.Rows(I)("BatchID") & "'", False) : Catch ex As Exception : End Try
                Try : PGrid.Rows(I).Cells(Inc_GrossVat.Name).Value = DT.Rows(I)("Inc_GrossRate") : PGrid.Rows(I).Cells(Inc_GrossDiscount.Name).Value = DT.Rows(I)("Inc_GrossDiscount") : PGrid.Rows(I).Cells(Inc_Rate.Name).Value = DT.Rows(I)("Inc_Rate") : Catch ex As Exception : End Try
                PGrid.Rows(I).Cells("Benefit").Value = SingleString("SELECT NAME FROM Master_Benefit WHERE ID IN ( SELECT BenefitName FROM Master_Product WHERE ID='" & DT.Rows(I)("Product") & "')")
                PGrid.Rows(I).Cells("Locations").Value = SingleString("SELECT NAME FROM Master_Location WHERE ID IN ( SELECT Location FROM Master_Product WHERE ID='" & DT.Rows(I)("Product") & "')")
                PGrid.Rows(I).Cells("Product").Value = SingleString("Select Name From Master_Product  Where ID='" & DT.Rows(I)("Product") & "'")

                ' Balance quantity is the product's stock for products without batches and the
                ' batch's stock otherwise.
                If PGrid.Rows(I).Tag = 0 Then
                    PGrid.Rows(I).Cells("BALANCEQTY").Value = SingleDouble("Select Quantity From Master_Product Where ID='" & DT.Rows(I)("Product") & "'")
                Else
                    PGrid.Rows(I).Cells("BALANCEQTY").Value = SingleDouble("Select Quantity From Master_Batchlist Where ID='" & DT.Rows(I)("BatchID") & "'")
                End If
                PGrid.Rows(I).Cells("Package").Value = DT.Rows(I)("Package")
                ' Amounts are rounded to 4 places before display, for example 12.345678 becomes
                ' 12.3457.
                PGrid.Rows(I).Cells("DiscountRate").Value = Val(Math.Round(DT.Rows(I)("DiscountRate"), 4))
                PGrid.Rows(I).Cells("DiscountAmount").Value = Val(Math.Round(DT.Rows(I)("DiscountAmount"), 4))
                PGrid.Rows(I).Cells("PurchaseRate").Value = Val(Math.Round(DT.Rows(I)("PurchaseRate"), 4))
                PGrid.Rows(I).Cells("MRPRate").Value = Val(Math.Round(DT.Rows(I)("MRPRate"), 4))
                PGrid.Rows(I).Cells("SalesRate").Value = Val(Math.Round(DT.Rows(I)("SalesRate"), 4))

                ' While this button shows the NOW_Sales_Tax_In_Basic_Rate text, the inclusive-rate
                ' flag is cleared on every row, whatever the product says.
                If BTN_Sales_Tax_In_Basic_Rate.Text = "NOW_Sales_Tax_In_Basic_Rate" Then
                    Try : PGrid.Rows(I).Cells("inclrate").Tag = 0 : Catch ex As Exception : End Try
                End If

                ' The Tax cell keeps the tax account ID in Tag and its name in Value. The
                ' TaxAmount Tag holds that account's tax rate.
                PGrid.Rows(I).Cells("Tax").Tag = Val(Math.Round(DT.Rows(I)("Tax"), 4))
                PGrid.Rows(I).Cells("inclrate").Value = Val(Math.Round(DT.Rows(I)("inclrate"), 4))
                PGrid.Rows(I).Cells("Tax").Value = SingleString("Select Name From Master_Account Where ID='" & DT.Rows(I)("Tax") & "'")
                PGrid.Rows(I).Cells("Gross").Value = Val(Math.Round(DT.Rows(I)("Gross"), 4))
                ' The Gross Tag holds the stored taxable value, separate from the gross shown.
                PGrid.Rows(I).Cells("Gross").Tag = Val(Math.Round(DT.Rows(I)("Taxable"), 4))
                PGrid.Rows(I).Cells("TaxAmount").Value = Val(Math.Round(DT.Rows(I)("TaxAmount"), 4))
                PGrid.Rows(I).Cells("TAXAmount").Tag = SingleDouble("Select TaxRate From Master_Account Where ID='" & DT.Rows(I)("Tax") & "'")
                PGrid.Rows(I).Cells("Quantity").Value = Val(Math.Round(DT.Rows(I)("Quantity"), 4))
                ' OldQty keeps the quantity as saved on the bill. The order branch below may
                ' replace Quantity, but OldQty stays at the saved value.
                PGrid.Rows(I).Cells(OldQty.Name).Value = Val(Math.Round(DT.Rows(I)("Quantity"), 4))
                PGrid.Rows(I).Cells("Pricelist").Value = DT.Rows(I)("BPricelist")

                ' When a sales order or delivery note is pulled in and so_stop is 0, each line's
                ' quantity is replaced by the Orderreport quantity for the same VNo and body ID.
                ' The source VNo is recorded on the line. TInvoice then gets a number from
                ' InvoiceID for the current sales type. That call runs once per row and uses the
                ' date read from the first row.
                If TableName.ToLower.Contains("salesorder") Or TableName.ToLower.Contains("deliverynote") Then
                    If so_stop = 0 Then
                        Dim So_Qty As Decimal = SingleDecimal("Select Quantity From Orderreport Where VNo='" & SqlLiteralText(VNo) & "' And ID='" & DT.Rows(I)("ID") & "'")
                        PGrid.Rows(I).Cells("Quantity").Value = So_Qty
                        PGrid.Rows(I).Cells("OrderDeliveryVNo").Value = VNo

                        TInvoice.Text = InvoiceID(Salestype.Text, TABLE & "_Header", Val(MAINFORM.Username.Tag), "", Val(TAccount.Tag), Format(DateValue, "dd/MM/yy"), TInvoice.Tag)
                    End If
                End If

                PGrid.Rows(I).Cells("UnitQty").Value = DT.Rows(I)("UnitQty")
                ' The body Unit value is a Master_Pricelist ID. Its Qty goes in the UnitQty Tag,
                ' and the unit name is resolved through the price list's Unit.
                PGrid.Rows(I).Cells("UnitQty").Tag = SingleInteger("Select Qty From  Master_Pricelist Where ID='" & DT.Rows(I)("Unit") & "'", False)
                PGrid.Rows(I).Cells("Unit").Tag = DT.Rows(I)("Unit")
                PGrid.Rows(I).Cells("Unit").Value = SingleString("Select (Select Name From Master_Unit Where ID=P.Unit) From  Master_Pricelist P Where ID='" & DT.Rows(I)("Unit") & "'")


                PGrid.Rows(I).Cells("FreeProduct").Value = DT.Rows(I)("FreeProductName") : PGrid.Rows(I).Cells("FreeProduct").Tag = DT.Rows(I)("FreeProduct")
                PGrid.Rows(I).Cells("Salesman").Value = DT.Rows(I)("SalesmanName") : PGrid.Rows(I).Cells("Salesman").Tag = DT.Rows(I)("Salesman")
                PGrid.Rows(I).Cells("weightscale").Value = DT.Rows(I)("weightscale")
                PGrid.Rows(I).Cells("weight").Value = DT.Rows(I)("weight")
                ' Rounding differs by column: othercostrate1 uses 4 places, while othercostrate2
                ' and the other-cost amounts use 2.
                PGrid.Rows(I).Cells("othercostrate1").Value = Val(Math.Round(DT.Rows(I)("othercostrate1"), 4))
                PGrid.Rows(I).Cells("othercostamount1").Value = Val(Math.Round(DT.Rows(I)("othercostamount1"), 2))
                PGrid.Rows(I).Cells("othercostrate2").Value = Val(Math.Round(DT.Rows(I)("othercostrate2"), 2))
                PGrid.Rows(I).Cells("othercostamount2").Value = Val(Math.Round(DT.Rows(I)("othercostamount2"), 2))
                PGrid.Rows(I).Cells("FreeProductQty").Value = Val(Math.Round(DT.Rows(I)("FreeProductQty"), 2))
                PGrid.Rows(I).Cells("NetAmount").Value = Val(Math.Round(DT.Rows(I)("NetAmount"), 4))
                ' The deduction, remark and batch attribute blocks are each wrapped, so a failing
                ' column leaves those cells empty instead of ending the load.
                Try
                    PGrid.Rows(I).Cells("Deductionrate1").Value = Val(Math.Round(DT.Rows(I)("Deductionrate1"), 4))
                    PGrid.Rows(I).Cells("Deductionamount1").Value = Val(Math.Round(DT.Rows(I)("Deductionamount1"), 4))
                Catch ex As Exception

                End Try
                Try
                    PGrid.Rows(I).Cells("Remarks2").Value = DT.Rows(I)("Remarks2")
                Catch ex As Exception

                End Try

                Try
                    PGrid.Rows(I).Cells("Deductionrate2").Value = Val(Math.Round(DT.Rows(I)("Deductionrate2"), 4))
                    PGrid.Rows(I).Cells("Deductionamount2").Value = Val(Math.Round(DT.Rows(I)("Deductionamount2"), 4))
                Catch ex As Exception

                End Try

                Try
                    ' Val on ToString turns a DBNull BatchID into 0, so batch attributes and the
                    ' batch company are applied only to lines that have a real batch.
                    If Val(DT.Rows(I)("BatchID").ToString) <> 0 Then
                        PGrid.Rows(I).Cells("BSize").Value = DT.Rows(I)("BSize")
                        PGrid.Rows(I).Cells("Company").Tag = SingleString("Select Companyname From Master_BatchList where ID='" & DT.Rows(I)("BatchID") & "'")
                        PGrid.Rows(I).Cells("Company").Value = SingleString("Select Name From Master_Company where ID='" & Val(PGrid.Rows(I).Cells("Company").Tag) & "'")
                        PGrid.Rows(I).Cells("Remarks1").Value = DT.Rows(I)("Remarks1")
                        PGrid.Rows(I).Cells("BColor").Value = DT.Rows(I)("BColor")
                        PGrid.Rows(I).Cells("BStyle").Value = DT.Rows(I)("BStyle")
                        PGrid.Rows(I).Cells("BPattern").Value = DT.Rows(I)("BPattern")
                    End If
                Catch ex As Exception

                End Try


                Dim Temp As String = ""
                ' If the batch weight lookup throws, Temp stays empty and the description becomes
                ' the product description followed by a space.
                Try : Temp = SingleString("Select BWeight From Master_BatchList where ID='" & DT.Rows(I)("BatchID") & "'") : Catch ex As Exception : End Try
                PGrid.Rows(I).Cells("Description").Value = SingleString("Select Description From Master_Product Where ID='" & DT.Rows(I)("Product") & "'") & " " & Temp

                ' Converted order or delivery lines have their quantities changed above, so the
                ' row and the running totals are recalculated after each line.
                If TableName.ToLower.Contains("salesorder") Or TableName.ToLower.Contains("deliverynote") Then
                    RowSummations(I, "")
                    Summations("")
                End If

            Next

        Catch ex As Exception
            ' On any error the partly filled grid is emptied. Execution then falls through to the
            ' shipping, totals and account steps below.
            PGrid.Rows.Clear()
            MsgBox(ex.Message)
        End Try
        ' TInvoice.Text is used as the key here, so for a converted order this is the newly
        ' assigned number, not the source VNo.
        LoadShipping(TInvoice.Text)
        ' The totals are recalculated in View mode over whatever rows are now in the grid.
        Summations("View")
        Try
            ' The account is refreshed from TAccount.Tag, which the first row set. The information
            ' label joins name, full name, address and city on separate lines.
            TAccount.Text = SingleString("Select Name From Master_Account Where ID='" & TAccount.Tag & "'")
            TAccount.AccessibleDescription = SingleInteger("Select AccountType From Master_Account Where ID='" & TAccount.Tag & "'", False)
            LAcccountinformation.Text = SingleString("Select Name from Master_Account Where ID='" & TAccount.Tag & "'") + vbCrLf
            LAcccountinformation.Text += SingleString("Select FullName from Master_Account Where ID='" & TAccount.Tag & "'") + vbCrLf
            LAcccountinformation.Text += SingleString("Select Address1 from Master_Account Where ID='" & TAccount.Tag & "'") + vbCrLf
            LAcccountinformation.Text += SingleString("Select City from Master_Account Where ID='" & TAccount.Tag & "'")
            Balanceinfo()
        Catch ex As Exception
        End Try
        If StopCreditNote = False Then
            ' The net charges value is kept in the label's AccessibleDescription. Footerclear
            ' empties it again for the next invoice.
            NetchargeLBL.AccessibleDescription = Load_Netcharges()
            Try : PGrid.Focus()
                If Barcode.Visible = True Then
                    ' The cursor goes to the blank entry row, in the barcode column if it is
                    ' visible, otherwise in the product column. The Try covers a grid that has no
                    ' such row.
                    PGrid.CurrentCell = PGrid.Rows(PGrid.NewRowIndex).Cells(Barcode.Name)
                ElseIf Product.Visible = True Then
                    PGrid.CurrentCell = PGrid.Rows(PGrid.NewRowIndex).Cells(Product.Name)
                End If
            Catch ex As Exception
            End Try
            Try
                ' A loaded bill opens locked: the grid is read-only and cash receipt, save and
                ' print are disabled until Ctrl+E is pressed. When Set_ReadOnly_User_Search_Bill
                ' is 1, the status says the user may not edit.
                PGrid.ReadOnly = True : Lstatus.Text = "Press Ctrl+E to Edit the " & TableName & " Invoice" : TCashreceipt.Enabled = False : BTNSave.Enabled = False : BTNPrint.Enabled = False
                If Set_ReadOnly_User_Search_Bill = 1 Then
                    Lstatus.Text = "User Not Allowed To Edit Bill" : PGrid.ReadOnly = True
                End If
            Catch ex As Exception
            End Try
            ' The cash receipt read from Sales_Header on the first row is shown here; it stays 0
            ' if no rows were read.
            Try : TCashreceipt.Text = CashRCPT : Catch ex As Exception : End Try
        End If

    End Sub

    ''' <summary>
    ''' Doubles single quotes so the value can sit inside a '...' SQL literal, for example it's
    ''' becomes it''s. Nothing becomes an empty string, so the caller's concatenation still works.
    ''' </summary>
    Private Shared Function SqlLiteralText(ByVal Value As String) As String
        If Value Is Nothing Then Return ""
        Return Value.Replace("'", "''")
    End Function
End Class
