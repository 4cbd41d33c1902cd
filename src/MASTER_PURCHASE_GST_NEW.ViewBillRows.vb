Imports System.Data.SqlClient
Imports System.Math
Imports CarlosAg.ExcelXmlWriter
Partial Public Class MASTER_PURCHASE_GST_NEW
    Inherits Form

   ''' <summary>
   ''' Loads one saved voucher into PGrid for viewing. The body rows of TableName_Body, joined to
   ''' TableName_Header for VNo, are read in one query, and each row fills one grid row plus lookups
   ''' by product, batch, tax and unit. Header controls are filled from the first row, totals are
   ''' refreshed, and the form is then locked read-only. A non-empty OrderNo only switches on a
   ''' filter; its value is not used.
   ''' </summary>
   Sub VIEWRowAdd(ByVal TableName As String, ByVal VNo As String, Optional ByVal OrderNo As String = "")
        Try
            ' OD_Stop is True only while the grid is cleared or a row is added, and is reset right
            ' after each such call. The same bracketing is used inside the loop.
            OD_Stop = True
            PGrid.Rows.Clear()
            OD_Stop = False
            Dim Filter As String = ""
            ' With an order number, only body rows whose matching Sales_OrderReceipt quantity is
            ' non-zero are kept. A body row with no receipt row gives NULL, the comparison is not
            ' true, and that row is dropped too.
            If OrderNo <> "" Then
                Filter = " And (Select Quantity From Sales_OrderReceipt Where VNo=SB.VNo And Product=SB.Product And BatchNo=SB.BatchNo)<>0"
            End If
            ' TableName is joined with _Header and _Body, so it must be a prefix that has both
            ' tables. Quotes in VNo are doubled. Most numeric columns are wrapped in IsNull so Val
            ' and Decimal.Round later get 0 instead of DBNull. Sub-selects turn product, batch,
            ' size, style, colour, pattern and account IDs into codes and names. Ordering by sb.ID
            ' keeps grid rows in saved line order. Because the WHERE tests SH.VNo, body rows
            ' without a header are not returned.
            DT = Get_Datatable("Select IsNull((Select Code from Master_Batchlist where id=Sb.Batchno),'') as BCode,sb.id,isNull((Select Code from Master_Pricelist where id=Sb.Product),'') as PCode, IsNull(SB.Cess,0) as Cess,IsNull((Select TaxRate from Master_Account Where ID=SB.Cess),0) as CessRate,IsNull((Select Name from Master_Account Where ID=SB.Cess),'') as CessName,IsNull(SB.CessAmount,0) as BCessAmount,SH.REMARKS4 as Term,IsNull(Discount1,0) as Discount1, IsNull(SB.Remarks2,'') as SPLInclrate,IsNull(SB.Remarks3,'') as Remarks3,isNull(Sb.Location,0) as Location,IsNull(TaxType,'') as TaxType,IsNull(SB.Taxable,0) as Taxable,Message,(Select BWeight From Master_BatchList  Where SB.BatchNo =ID) as BWeight,IsNull(deductionrate1,0) as deductionrate1,IsNull(deductionamount1,0) as deductionamount1,IsNull(SB.Othercostrate1,0) as Othercostrate1,IsNull(SB.Othercostrate2,0) as Othercostrate2,IsNull(Othercostamount1,0) as Othercostamount1,IsNull(Othercostamount2,0) as Othercostamount2, SB.Product ,ISNull(ESTIMATEVALUE,0) as ESTIMATEVALUE,(Select Min(Comment1) From Master_BatchList  Where SB.BatchNo =ID) as Comment1,(Select Min(Comment3) From Master_BatchList  Where SB.BatchNo =ID) as Comment3,sb.inclrate,Sb.Weightscale,sb.weight,SH.TowardsVNo,SH.Pricelist,SB.Pricelist as BPriceList,IsNull(SB.Gross,0) As Gross,SB.Package,SB.BatchNo as BatchID,(Select BatchNo From Master_BatchList Where ID=SB.BatchNo) as BatchNo,IsNull(SB.DiscountRate,0) As DiscountRate,IsNull(SB.DiscountAmount,0)  As DiscountAmount,IsNull(SB.PurchaseRate,0)  As PurchaseRate,IsNull(SB.MRPRate,0)  As  MRPRate,IsNull(SB.SalesRate,0)  As SalesRate,IsNull(SB.Quantity,0)  As Quantity,SB.Unit,IsNull(SB.UnitQty,0)  As  UnitQty,Case When Batchno is Null then (Select BarCode From Master_Product Where ID=SB.Product) else (Select Batchno From Master_Batchlist Where ID=SB.Batchno) end  As BarCode,(Select Name From Master_Product Where ID=SB.FreeProduct) As FreeProductName,SB.FreeProduct,IsNull(SB.FreeProductQty,0)  As FreeProductQty ,IsNull((Select Name From Master_Size Where ID=(Select Min(Size) From Master_BatchList  Where SB.BatchNo =ID)),'') AS BSize,IsNull((Select Name From Master_Style Where ID=(Select Min(Style) From Master_BatchList  Where SB.BatchNo =ID)),'') AS BStyle,IsNull((Select Name From Master_Color Where ID=(Select Min(Color) From Master_BatchList  Where SB.BatchNo =ID)),'') AS BColor,IsNull((Select Name From Master_Pattern Where ID=(Select Min(Pattern) From Master_BatchList  Where SB.BatchNo =ID)),'') AS BPattern,SB.TAX,IsNull(SB.TAXAmount,0)  As TAXAmount,IsNull(SB.NetAmount,0) As NetAmount,SH.Account,SH.Salesman,IsNull(Sh.Remarks5,'') as CommodityCode,SH.Doctor,SH.Patient ,SH.Date,IsNull(SH.RefVNo,'') as RefVNo,SH.RefDate as Refdate,IsNull(SH.Status,'0') as Status,IsNull(SH.TCS,0) as Tcs,(Select shortname from master_product where sb.product=id) as SN ,(Select Description from master_product where sb.product=id) as Description From " & TableName & "_Header SH Right Join " & TableName & "_Body SB On SH.VNo =SB.VNo Where SH.VNo='" & Replace(VNo, "'", "''") & "' " & Filter & " Order by sb.ID")
            ' An empty result leaves the Sub at once, so the read-only lock at the end is not
            ' applied and the grid stays cleared.
            If DT.Rows.Count = 0 Then
                MsgBox("NO DATA!")
                ViewData = True
                Exit Sub
            End If
            ' Grid row i always matches data row i, because the grid was cleared and each pass
            ' adds exactly one row before filling it.
            For i As Integer = 0 To DT.Rows.Count - 1
                Mode = "VIEW"
                ' DataView is True only during the Add of the last row and is cleared right after
                ' it.
                If DT.Rows.Count - 1 = i Then DataView = True
                OD_Stop = True
                PGrid.Rows.Add()
                ' This is set on every pass, so the label ends with the last row's Discount1.
                LDiscount_II.Text = Val(DT.Rows(i).Item("Discount1"))
                OD_Stop = False
                DataView = False
                Grid_Row_Clear(i)
                ' Header values are the same on every row, so they are read once, from the first
                ' row. A failure inside the inner Try skips the remaining reference fields but not
                ' the date and account below.
                If i = 0 Then
                    Try
                        BTNDELETE.Visible = True
                        BTNReprint.Visible = True
                        EstNetamountLBL.Text = Val(DT.Rows(i).Item("ESTIMATEVALUE"))
                        RefVNO.Text = DT.Rows(i).Item("RefVNo")
                        If Not IsDBNull(DT.Rows(i).Item("RefDate")) Then
                            RefDate.Tag = Format(DT.Rows(i).Item("RefDate"), "yyyy-MM-dd")
                            RefDate.Text = Format(DT.Rows(i).Item("RefDate"), "dd/MM/yyyy")
                        End If
                    Catch ex As Exception

                    End Try
                    DateValue = DT.Rows(i).Item("Date")
                    TDate.Text = Format(DateValue, "dddd,  dd , MMMM,  yyyy")
                    DateValue = DT.Rows(i).Item("Date")
                    TAccount.Tag = DT.Rows(i).Item("Account")
                    ' This reads from TABLE and TInvoice.Text rather than TableName and VNo. Both
                    ' must already name the voucher being viewed before the call.
                    NetchargeLBL.Text = SingleDouble("Select IsNull(Netcharges,0) From  " & TABLE & "_Header Where VNO='" & Replace(TInvoice.Text, "'", "''") & "'")
                    TAccount.Text = SingleString("Select Name From Master_Account Where ID='" & DT.Rows(i).Item("Account") & "'")
                    TMessage.Text = DT.Rows(i).Item("Message")
                End If
                ' TaxType and TCS are taken from every row, so the last row's values remain. An
                ' empty tax type falls back to STATE TAX.
                Try
                    LTaxType.Text = DT.Rows(i).Item("TaxType")
                Catch ex As Exception

                End Try
                Try
                    LTcs.Text = Val(DT.Rows(i).Item("TCS"))
                Catch ex As Exception

                End Try
                Try
                    If LTaxType.Text = "" Then
                        LTaxType.Text = "STATE TAX"

                    End If
                Catch ex As Exception

                End Try

                ' The row Tag holds the product's Batch flag. 0 means the product is not
                ' batch-wise, and this decides the code, barcode and stock lookups below.
                PGrid.Rows(i).Tag = SingleInteger("Select Batch From Master_Product Where ID='" & DT.Rows(i).Item("Product") & "'", False)
                PGrid.Rows(i).Cells("Weightscale").Tag = SingleInteger("Select Weightscale From Master_Product Where ID='" & DT.Rows(i).Item("Product") & "'", False)
                ' When the UNSET_INCLRATE_PURCHASEFORM option is 1, the cell Tag is forced to 0
                ' instead of the product's own inclrate flag.
                If Val(MAINFORM.GENERAL_OPTIONS_1.Item("UNSET_INCLRATE_PURCHASEFORM")) = 1 Then
                    PGrid.Rows(i).Cells("inclrate").Tag = 0
                Else
                    PGrid.Rows(i).Cells("inclrate").Tag = SingleInteger("Select inclrate From Master_Product Where ID='" & DT.Rows(i).Item("Product") & "'", False)
                End If
                PGrid.Rows(i).Cells(SN.Name).Value = DT.Rows(i).Item("sn")
                PGrid.Rows(i).Cells("BatchNO").Value = DT.Rows(i).Item("BatchNO")
                PGrid.Rows(i).Cells("inclrate").Value = DT.Rows(i).Item("inclrate")
                PGrid.Rows(i).Cells("BatchNO").Tag = DT.Rows(i).Item("BatchID")
                ' For a non-batch product, the batch column shows BASE, the barcode comes from the
                ' product and the code comes from the price list. The query's CASE picks the
                ' product barcode when the body has no batch. For a batch product, both code and
                ' barcode come from the batch. The batch ID stays in the BatchNO Tag either way.
                If PGrid.Rows(i).Tag = 0 Then
                    PGrid.Rows(i).Cells("BatchNO").Value = "BASE"
                    PGrid.Rows(i).Cells(Barcode.Name).Value = DT.Rows(i).Item("BarCode")
                    PGrid.Rows(i).Cells(CODE.Name).Value = DT.Rows(i).Item("PCode")
                Else
                    PGrid.Rows(i).Cells(CODE.Name).Value = DT.Rows(i).Item("bCode")
                    PGrid.Rows(i).Cells("Barcode").Value = DT.Rows(i).Item("BatchNO")
                End If
                Try
                    ' Tags hold IDs and rates, and values hold names and amounts. The Cess Tag is
                    ' the cess account ID, and the CessAmount Tag is that account's tax rate.
                    PGrid.Rows(i).Cells(Cess.Name).Tag = Val(DT.Rows(i).Item("Cess"))
                    PGrid.Rows(i).Cells(Cess.Name).Value = DT.Rows(i).Item("Cessname")
                    PGrid.Rows(i).Cells(CessAmount.Name).Tag = Val(DT.Rows(i).Item("CessRate"))
                    PGrid.Rows(i).Cells(CessAmount.Name).Value = Val(DT.Rows(i).Item("BCessAmount"))
                Catch ex As Exception

                End Try
                Try
                    PGrid.Rows(i).Cells(ID.Name).Value = DT.Rows(i).Item("ID")
                    PGrid.Rows(i).Cells(ID.Name).Tag = DT.Rows(i).Item("ID")
                    ' Mode was set to VIEW at the top of this pass, so the saved line ID stays
                    ' unless code called since then has changed Mode to NEW.
                    If Mode = "NEW" Then
                        PGrid.Rows(i).Cells(ID.Name).Value = 0
                        PGrid.Rows(i).Cells(ID.Name).Tag = 0
                    End If
                Catch ex As Exception

                End Try
                Try
                    PGrid.Rows(i).Cells(Allocation.Name).Tag = DT.Rows(i).Item("location")
                    PGrid.Rows(i).Cells(Allocation.Name).Value = SingleString("Select Name From Master_Location where ID='" & Val(PGrid.Rows(i).Cells(Allocation.Name).Tag) & "'")
                Catch ex As Exception

                End Try
                Try
                    PGrid.Rows(i).Cells(WeightPlusQty.Name).Value = DT.Rows(i).Item("Remarks3")
                Catch ex As Exception

                End Try
                Try
                    ' The small multiplier lifts exact midpoints before Decimal.Round, which by
                    ' default rounds half to even. For example, 2.665 alone rounds to 2.66, while
                    ' 2.665 × 1.000000001 is about 2.665000003 and rounds to 2.67. The same idea
                    ' applies to MRPRate and to the textiles rates below.
                    If Val(DT.Rows(i).Item("Comment1")) <> 0 Then
                        Dim ExclMRP As Decimal = Val(DT.Rows(i).Item("Comment1")) * 1.000000001
                        PGrid.Rows(i).Cells("Remarks1").Value = Decimal.Round(ExclMRP, 2)
                    End If
                Catch ex As Exception

                End Try
                Try
                    ' These batch lookups match Master_BatchList by product and by the batch
                    ' number text, not by batch ID. CONVERT style 103 returns the expiry date as
                    ' dd/mm/yyyy.
                    PGrid.Rows(i).Cells("BExpiryDate").Value = SingleString("Select IsNull(CONVERT(Nvarchar(20),Expirydate,103),'') as BExpirydate  From Master_BatchList Where Product='" & DT.Rows(i).Item("Product") & "' And BatchNo='" & DT.Rows(i).Item("BatchNO") & "'")

                Catch ex As Exception

                End Try
                Try
                    PGrid.Rows(i).Cells("Description").Value = DT.Rows(i).Item("Description")
                    PGrid.Rows(i).Cells("BDescription").Value = SingleString("Select IsNull(BDescription,'')  From Master_BatchList Where Product='" & DT.Rows(i).Item("Product") & "' And BatchNo='" & DT.Rows(i).Item("BatchNO") & "'")

                Catch ex As Exception

                End Try
                Try
                    PGrid.Rows(i).Cells("BMFRDate").Value = SingleString("Select IsNull(Comment2,'')  From Master_BatchList Where Product='" & DT.Rows(i).Item("Product") & "' And BatchNo='" & DT.Rows(i).Item("BatchNO") & "'")

                Catch ex As Exception

                End Try
                Try
                    PGrid.Rows(i).Cells("BWeight").Value = DT.Rows(i).Item("BWeight")
                Catch ex As Exception

                End Try
                PGrid.Rows(i).Cells("Product").Tag = DT.Rows(i).Item("PRODUCT")
                ' Company shows the product's Parent value. Benefit and DLocation resolve the
                ' product's benefit and default location IDs to names.
                PGrid.Rows(i).Cells("Company").Value = SingleString("Select Parent From Master_Product Where ID='" & DT.Rows(i).Item("Product") & "'")
                PGrid.Rows(i).Cells("Benefit").Value = SingleString("SELECT NAME FROM Master_Benefit WHERE ID IN ( SELECT BenefitName FROM Master_Product WHERE ID='" & DT.Rows(i).Item("Product") & "')")
                PGrid.Rows(i).Cells(DLocation.Name).Value = SingleString("SELECT NAME FROM Master_Location WHERE ID IN ( SELECT Location FROM Master_Product WHERE ID='" & DT.Rows(i).Item("Product") & "')")
                PGrid.Rows(i).Cells("Product").Value = SingleString("Select Name From Master_Product  Where ID='" & DT.Rows(i).Item("Product") & "'")
                '----LOCATION BASE STOCK
                Dim Condt As String = ""
                Dim StockQty As Decimal = 0
                Try
                    ' The stock balance is total Receipt minus total Issued in StockLedger. It is
                    ' counted by product for non-batch rows and by batch ID for batch rows. When
                    ' location-wise stock is on, it is limited to the row's allocation location.
                    ' For example, receipts of 10 and 5 and an issue of 3 give 12.
                    If LOCATION_WISE_STOCK_MAINTAIN = 1 Then
                        Condt = " Location='" & PGrid.Rows(i).Cells(Allocation.Name).Tag & "' And "
                        If PGrid.Rows(i).Tag = 0 Then
                            StockQty = SingleDecimal("Select IsNull(Sum(Receipt),0)-IsNull(Sum(Issued),0) from StockLedger Where " & Condt & " Product='" & DT.Rows(i).Item("Product") & "'")
                        Else
                            StockQty = SingleDecimal("Select IsNull(Sum(Receipt),0)-IsNull(Sum(Issued),0) from StockLedger Where " & Condt & " BatchNo='" & DT.Rows(i).Item("BatchID") & "' ")
                        End If
                    Else
                        If PGrid.Rows(i).Tag = 0 Then
                            StockQty = SingleDecimal("Select IsNull(Sum(Receipt),0)-IsNull(Sum(Issued),0) from StockLedger Where  Product='" & DT.Rows(i).Item("Product") & "'")
                        Else
                            StockQty = SingleDecimal("Select IsNull(Sum(Receipt),0)-IsNull(Sum(Issued),0) from StockLedger Where  BatchNo='" & DT.Rows(i).Item("BatchID") & "' ")
                        End If
                    End If
                    PGrid.Rows(i).Cells("BALANCEQTY").Value = Val(StockQty)
                    ' A row whose Groupname Tag is Service always shows a balance of 1.
                    If PGrid.Rows(i).Cells(Groupname.Name).Tag = "Service" Then PGrid.Rows(i).Cells("BALANCEQTY").Value = 1
                Catch ex As Exception

                End Try
                PGrid.Rows(i).Cells("Package").Value = DT.Rows(i).Item("Package")
                PGrid.Rows(i).Cells("DiscountRate").Value = DT.Rows(i).Item("DiscountRate")
                PGrid.Rows(i).Cells("DiscountAmount").Value = DT.Rows(i).Item("DiscountAmount")
                PGrid.Rows(i).Cells("PurchaseRate").Value = Val(DT.Rows(i).Item("PurchaseRate"))
                Try
                    Dim ExMRP As Decimal = (Val(DT.Rows(i).Item("MRPRate")) * 1.0000001)
                    PGrid.Rows(i).Cells("MRPRate").Value = Decimal.Round(ExMRP, 2)
                Catch ex As Exception

                End Try
                PGrid.Rows(i).Cells("SalesRate").Value = Decimal.Round(DT.Rows(i).Item("SalesRate"), 2)
                PGrid.Rows(i).Cells("Tax").Tag = DT.Rows(i).Item("Tax")
                PGrid.Rows(i).Cells("inclrate").Value = DT.Rows(i).Item("inclrate")
                PGrid.Rows(i).Cells("inclrate").ToolTipText = DT.Rows(i).Item("inclrate")
                PGrid.Rows(i).Cells("Tax").Value = SingleString("Select Name From Master_Account Where ID='" & DT.Rows(i).Item("Tax") & "'")
                PGrid.Rows(i).Cells("Gross").Value = DT.Rows(i).Item("Gross")
                ' The Gross Tag keeps the taxable value, and the TAXAmount Tag below keeps the tax
                ' account's rate, so both sit next to the displayed amounts.
                PGrid.Rows(i).Cells("Gross").Tag = DT.Rows(i).Item("Taxable")
                PGrid.Rows(i).Cells("Taxable").Value = DT.Rows(i).Item("Taxable")
                PGrid.Rows(i).Cells("TaxAmount").Value = DT.Rows(i).Item("TaxAmount")
                PGrid.Rows(i).Cells("TAXAmount").Tag = SingleDouble("Select TaxRate From Master_Account Where ID='" & DT.Rows(i).Item("Tax") & "'")
                PGrid.Rows(i).Cells("Quantity").Value = Decimal.Round(DT.Rows(i).Item("Quantity"), 3)
                PGrid.Rows(i).Cells("Pricelist").Value = DT.Rows(i).Item("BPricelist")
                ' For sales order and delivery note sources, the saved quantity is replaced by the
                ' Sales_OrderReceipt quantity for the same voucher, product and batch ID. The
                ' source voucher is kept in OrderDeliveryVNo, and TInvoice gets a new number from
                ' InvoiceID. This runs after the first row's header read, so the net charges
                ' lookup above still used the earlier TInvoice.
                If TableName.ToLower.Contains("salesorder") Or TableName.ToLower.Contains("deliverynote") Then
                    Dim OrdQty As Decimal = SingleDecimal("Select Quantity From Sales_OrderReceipt Where VNo='" & VNo & "' And Product='" & DT.Rows(i).Item("PRODUCT") & "' And BatchNo='" & PGrid.Rows(i).Cells("BatchNO").Tag & "' ")
                    PGrid.Rows(i).Cells("Quantity").Value = OrdQty
                    PGrid.Rows(i).Cells("OrderDeliveryVNo").Value = VNo
                    TInvoice.Text = InvoiceID(Salestype.Text, TABLE & "_Header", "", "", 0, "", "")
                End If
                Try
                    PGrid.Rows(i).Cells("BSize").Value = DT.Rows(i).Item("BSize")
                    PGrid.Rows(i).Cells("BPattern").Value = DT.Rows(i).Item("BPattern")
                    PGrid.Rows(i).Cells("BStyle").Value = DT.Rows(i).Item("BStyle")
                    PGrid.Rows(i).Cells("BColor").Value = DT.Rows(i).Item("BColor")
                Catch ex As Exception

                End Try

                Try
                    LTERM.Text = DT.Rows(i).Item("TERM")
                Catch ex As Exception

                End Try
                PGrid.Rows(i).Cells("UnitQty").Value = DT.Rows(i).Item("UnitQty")
                PGrid.Rows(i).Cells("UnitQty").Tag = SingleDecimal("Select Qty From  Master_Pricelist Where ID='" & DT.Rows(i).Item("Unit") & "'")
                ' With the MEDICAL or PACKQTY option on, the unit quantity Tag is the package size
                ' instead of the price list quantity. A package of 0 is written back to the data
                ' row as 1, so in this case the Tag is never 0.
                If MAINFORM.GENERAL_OPTIONS_1.Item("MEDICAL") = 1 Or MAINFORM.GENERAL_OPTIONS_1.Item("PACKQTY") = 1 Then
                    If Val(DT.Rows(i).Item("Package")) = 0 Then DT.Rows(i).Item("Package") = 1
                    PGrid.Rows(i).Cells("UnitQty").Tag = Val(DT.Rows(i).Item("Package"))
                End If
                PGrid.Rows(i).Cells("Unit").Tag = DT.Rows(i).Item("Unit")
                ' The Unit column stores a price list ID. Its name is found through that price
                ' list's Unit.
                PGrid.Rows(i).Cells("Unit").Value = SingleString("Select (Select Name From Master_Unit Where ID=P.Unit) From  Master_Pricelist P Where ID='" & DT.Rows(i).Item("Unit") & "'")
                PGrid.Rows(i).Cells("FreeProduct").Value = DT.Rows(i).Item("FreeProductName")
                PGrid.Rows(i).Cells("FreeProduct").Tag = DT.Rows(i).Item("FreeProduct")
                PGrid.Rows(i).Cells("weightscale").Value = DT.Rows(i).Item("weightscale")
                PGrid.Rows(i).Cells("weight").Value = DT.Rows(i).Item("weight")
                PGrid.Rows(i).Cells("FreeProductQty").Value = Decimal.Round(DT.Rows(i).Item("FreeProductQty"), 2)
                PGrid.Rows(i).Cells("NetAmount").Value = Decimal.Round(DT.Rows(i).Item("NetAmount"), 2)
                Try
                    PGrid.Rows(i).Cells("BComment3").Value = DT.Rows(i).Item("Comment3")
                Catch ex As Exception

                End Try
                Try
                    ' This repeats the first row's RefDate values, since every row carries the
                    ' same header.
                    If Not IsDBNull(DT.Rows(i).Item("RefDate")) Then
                        RefDate.Text = Format(DT.Rows(i).Item("RefDate"), "dd/MM/yyyy")
                        RefDate.Tag = Format(DT.Rows(i).Item("RefDate"), "yyyy-MM-dd")
                    End If
                Catch ex As Exception

                End Try
                Try
                    CommodityCode.Text = DT.Rows(i).Item("CommodityCode")
                Catch ex As Exception

                End Try
                ' Totals are recalculated after each row is filled, in View mode, and once more
                ' without a mode after the loop.
                Summations("View")
                Try
                    ' In textiles mode, the sales rate and Remarks1 are overwritten with nudged
                    ' and rounded values after this row's totals were already computed.
                    If MAINFORM.GENERAL_OPTIONS_1.Item("TEXTILES") = 1 Then
                        Dim Mrp As Decimal = Val(DT.Rows(i).Item("SalesRate")) * 1.0000000001
                        Dim Comm1 As Decimal = Val(DT.Rows(i).Item("Comment1")) * 1.0000000001
                        PGrid.Rows(i).Cells("SalesRate").Value = Decimal.Round(Mrp, 2)
                        PGrid.Rows(i).Cells("Remarks1").Value = Decimal.Round(Comm1, 2)
                    End If
                Catch ex As Exception
                End Try

                Accountinfor()
                Try
                    PGrid.Rows(i).Cells("splinclrate").Value = DT.Rows(i).Item("splinclrate")
                    PGrid.Rows(i).Cells("othercostrate1").Value = DT.Rows(i).Item("othercostrate1")
                    PGrid.Rows(i).Cells("othercostrate2").Value = DT.Rows(i).Item("othercostrate2")
                    PGrid.Rows(i).Cells("othercostamount1").Value = DT.Rows(i).Item("othercostamount1")
                    PGrid.Rows(i).Cells("othercostamount2").Value = DT.Rows(i).Item("othercostamount2")
                    PGrid.Rows(i).Cells("deductionrate1").Value = DT.Rows(i).Item("deductionrate1")
                    PGrid.Rows(i).Cells("deductionamount1").Value = DT.Rows(i).Item("deductionamount1")
                Catch ex As Exception

                End Try
                Roundof_info(i, 2)
            Next
            Try
                NetchargeLBL.AccessibleDescription = Load_Netcharges()
            Catch ex As Exception

            End Try
            Balanceinfo()
            ' Focus moves to the Product cell of the grid's new row, which needs the grid to allow
            ' added rows. Otherwise this throws and the outer handler shows the message.
            PGrid.CurrentCell = PGrid.Rows(PGrid.NewRowIndex).Cells(Product.Name)
            Summations("")
        Catch ex As Exception
            ' Any error not caught inside the loop stops filling and shows its message, and
            ' execution still continues to the lock below.
            MsgBox(ex.Message)
        Finally
        End Try
        Try
            ' Unless the no-data exit was taken, viewing ends with the grid read-only and with
            ' save and print off. The status line tells the user that Ctrl+E opens editing.
            PGrid.ReadOnly = True
            LStatus.Text = "Press Ctrl+E to Edit the " & TableName & " Invoice"
            BTNSave.Enabled = False
            BTNPrint.Enabled = False
        Catch ex As Exception

        End Try
    End Sub
End Class
