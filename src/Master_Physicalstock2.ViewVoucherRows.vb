' Loads one saved voucher, a header row joined to its body rows from the tables named by the
' TableName prefix, and fills PGrid with one grid row per body line, in body ID order. The first
' row also fills the header controls (date, account, buttons). Each row's names, tax rates, batch
' details and stock balance come from separate single-value queries keyed by product, batch, unit
' or tax ID. Per row, the code sets Mode to "VIEW", raises DataView only while the last row is
' added, and calls Grid_Row_Clear, Summations("View"), Accountinfor and Roundof_info in that
' order. SqlText doubles quotes in every ID embedded in those queries.
Imports System.Data.SqlClient
Imports System.Math
Partial Public Class Master_Physicalstock2
    Inherits DevExpress.XtraEditors.XtraForm

    Public Sub VIEWRowAdd(TableName As String, VNo As String, Optional OrderNo As String = "")
        ' CheckWeight holds a SQL location-filter fragment, not a weight; Balance is reset for
        ' every row.
        Dim BatI As Integer, Balance As Decimal, CheckWeight As String
        Try
            PGrid.Rows.Clear()

            Dim PO As String = ""
            ' Only whether OrderNo is non-empty matters; its value is never read. The filter keeps
            ' body lines whose matching Sales_OrderReceipt quantity is non-zero. A line with no
            ' receipt row gives NULL, and NULL <> 0 is not true, so that line is dropped as well.
            If OrderNo <> "" Then PO = " And (Select Quantity From Sales_OrderReceipt Where VNo=SB.VNo And Product=SB.Product And BatchNo=SB.BatchNo)<>0"
            ' The WHERE on SH.VNo discards body rows without a header, so the right join acts like
            ' an inner join. IsNull defaults keep the later CDec and Decimal.Round calls away from
            ' DBNull. TableName goes straight into the SQL, while VNo has its quotes doubled.
            DT = Get_Datatable("Select IsNull(Sb.Location,0) as Location,IsNull((Select Name from Master_Location where ID=Sb.Location),'') as Locationname, IsNull(SB.Remarks2,'') as SPLInclrate,IsNull(Message,'') as Message,(Select BWeight From Master_BatchList  Where SB.BatchNo =ID) as BWeight,IsNull(deductionrate1,0) as deductionrate1,IsNull(deductionamount1,0) as deductionamount1,IsNull(SB.Othercostrate1,0) as Othercostrate1,IsNull(SB.Othercostrate2,0) as Othercostrate2,IsNull(Othercostamount1,0) as Othercostamount1,IsNull(Othercostamount2,0) as Othercostamount2, SB.Product,(Select Min(Comment1) From Master_BatchList  Where SB.BatchNo =ID) as Comment1,(Select Min(Comment3) From Master_BatchList  Where SB.BatchNo =ID) as Comment3,sb.inclrate,Sb.Weightscale,sb.weight,SH.TowardsVNo,SH.Pricelist,SB.Pricelist as BPriceList,IsNull(SB.Gross,0) As Gross,SB.Package,SB.BatchNo as BatchID,(Select BatchNo From Master_BatchList Where ID=SB.BatchNo) as BatchNo,IsNull(SB.DiscountRate,0) As DiscountRate,IsNull(SB.DiscountAmount,0)  As DiscountAmount,IsNull(SB.PurchaseRate,0)  As PurchaseRate,IsNull(SB.MRPRate,0)  As  MRPRate,IsNull(SB.SalesRate,0)  As SalesRate,IsNull(SB.Quantity,0)  As Quantity,SB.Unit,IsNull(SB.UnitQty,0)  As  UnitQty,(Select Name From Master_Product Where ID=SB.FreeProduct) As FreeProductName,SB.FreeProduct,IsNull(SB.FreeProductQty,0)  As FreeProductQty ,IsNull((Select Name From Master_Size Where ID=(Select Min(Size) From Master_BatchList  Where SB.BatchNo =ID)),'') AS BSize,IsNull((Select Name From Master_Style Where ID=(Select Min(Style) From Master_BatchList  Where SB.BatchNo =ID)),'') AS BStyle,IsNull((Select Name From Master_Color Where ID=(Select Min(Color) From Master_BatchList  Where SB.BatchNo =ID)),'') AS BColor,IsNull((Select Name From Master_Pattern Where ID=(Select Min(Pattern) From Master_BatchList  Where SB.BatchNo =ID)),'') AS BPattern,SB.TAX,IsNull(SB.TAXAmount,0)  As TAXAmount,IsNull(SB.NetAmount,0) As NetAmount,SH.Account,SH.Salesman,SH.Doctor,SH.Patient ,SH.Date,IsNull(SH.RefVNo,'') as RefVNo,isNull(SB.Variance,0) as Variance From " & TableName & "_Header SH Right Join " & TableName & "_Body SB On SH.VNo =SB.VNo Where SH.VNo='" & Replace(VNo, "'", "''") & "' " & PO & " Order by sb.ID")
            If DT.Rows.Count = 0 Then
                ' The grid was already cleared, so an empty voucher leaves an empty grid with
                ' ViewData set.
                MsgBox("NO DATA!") : ViewData = True : Exit Sub
            End If

            ' BatI is both the DataTable index and the grid row index; this holds only because the
            ' grid was cleared and rows are appended one by one in order.
            For BatI = 0 To DT.Rows.Count - 1
                Mode = "VIEW"
                ' DataView is True only during PGrid.Rows.Add for the final row, then reset right
                ' after.
                If DT.Rows.Count - 1 = BatI Then DataView = True

                PGrid.Rows.Add() : DataView = False : Grid_Row_Clear(BatI)
                ' All rows share one header (same VNo), so header controls are filled once, from
                ' the first row.
                If BatI = 0 Then
                    Try
                        BTNDELETE.Visible = True
                        BTNReprint.Visible = True
                    Catch ex As Exception
                    End Try
                    DateValue = DT.Rows(BatI).Item("Date")
                    ' Shows the weekday name, two-digit day, month name and four-digit year,
                    ' separated by commas.
                    TDate.Text = Format(DateValue, "dddd,  dd , MMMM,  yyyy")
                    DateValue = DT.Rows(BatI).Item("Date")
                    TAccount.Tag = DT.Rows(BatI).Item("Account")
                    TAccount.Text = SingleString("Select Name From Master_Account Where ID='" & SqlText(DT.Rows(BatI).Item("Account")) & "'")
                End If

                ' The row Tag stores the product's Batch flag; 0 later switches the batch cell to
                ' "BASE" and makes the stock balance product-wide instead of per batch.
                PGrid.Rows(BatI).Tag = SingleInteger("Select Batch From Master_Product Where ID='" & SqlText(DT.Rows(BatI).Item("Product")) & "'", False)
                PGrid.Rows(BatI).Cells("Weightscale").Tag = SingleInteger("Select Weightscale From Master_Product Where ID='" & SqlText(DT.Rows(BatI).Item("Product")) & "'", False)
                PGrid.Rows(BatI).Cells("inclrate").Tag = SingleInteger("Select inclrate From Master_Product Where ID='" & SqlText(DT.Rows(BatI).Item("Product")) & "'", False)
                PGrid.Rows(BatI).Cells("BatchNO").Value = DT.Rows(BatI).Item("BatchNO")
                PGrid.Rows(BatI).Cells("inclrate").Value = DT.Rows(BatI).Item("inclrate")
                PGrid.Rows(BatI).Cells("BatchNO").Tag = DT.Rows(BatI).Item("BatchID")

                Try
                    PGrid.Rows(BatI).Cells(LOCATION.Name).Tag = DT.Rows(BatI).Item("Location")
                    PGrid.Rows(BatI).Cells(LOCATION.Name).Value = DT.Rows(BatI).Item("Locationname")
                Catch ex As Exception
                End Try
                If PGrid.Rows(BatI).Tag = 0 Then PGrid.Rows(BatI).Cells("BatchNO").Value = "BASE"
                Try
                    If Val(DT.Rows(BatI).Item("Comment1")) <> 0 Then
                        ' Val returns a Double, so a value like 12.345 can be stored just under
                        ' the midpoint. Scaling by 1.000000001 gives about 12.345000012, which
                        ' Decimal.Round (banker's rounding) turns into 12.35 rather than 12.34.
                        Dim Round As Decimal = Val(DT.Rows(BatI).Item("Comment1")) * 1.000000001
                        PGrid.Rows(BatI).Cells("Remarks1").Value = Decimal.Round(Round, 2)
                    End If
                Catch ex As Exception
                End Try
                Try
                    ' Expiry comes back as text in style 103 (dd/mm/yyyy). This lookup and the
                    ' next two match the batch by its BatchNo text, not its ID, and a failed
                    ' lookup just leaves the cell empty.
                    PGrid.Rows(BatI).Cells("BExpiryDate").Value = SingleString("Select IsNull(CONVERT(Nvarchar(20),Expirydate,103),'') as BExpirydate  From Master_BatchList" & " Where Product='" & SqlText(DT.Rows(BatI).Item("Product")) & "' And BatchNo='" & SqlText(DT.Rows(BatI).Item("BatchNO")) & "'")
                Catch ex As Exception
                End Try
                Try
                    PGrid.Rows(BatI).Cells("BDescription").Value = SingleString("Select IsNull(BDescription,'')  From Master_BatchList" & " Where Product='" & SqlText(DT.Rows(BatI).Item("Product")) & "' And BatchNo='" & SqlText(DT.Rows(BatI).Item("BatchNO")) & "'")
                Catch ex As Exception
                End Try
                Try
                    ' The BMFRDate cell is filled from the batch's Comment2 column.
                    PGrid.Rows(BatI).Cells("BMFRDate").Value = SingleString("Select IsNull(Comment2,'')  From Master_BatchList" & " Where Product='" & SqlText(DT.Rows(BatI).Item("Product")) & "' And BatchNo='" & SqlText(DT.Rows(BatI).Item("BatchNO")) & "'")
                Catch ex As Exception
                End Try
                Try
                    PGrid.Rows(BatI).Cells("BWeight").Value = DT.Rows(BatI).Item("BWeight")
                Catch ex As Exception
                End Try
                PGrid.Rows(BatI).Cells("Product").Tag = DT.Rows(BatI).Item("PRODUCT")
                PGrid.Rows(BatI).Cells("Company").Value = SingleString("Select Parent From Master_Product Where ID='" & SqlText(DT.Rows(BatI).Item("Product")) & "'")
                PGrid.Rows(BatI).Cells("Benefit").Value = SingleString("SELECT NAME FROM Master_Benefit WHERE ID IN ( SELECT BenefitName FROM Master_Product WHERE ID='" & SqlText(DT.Rows(BatI).Item("Product")) & "')")
                PGrid.Rows(BatI).Cells("Product").Value = SingleString("Select Name From Master_Product  Where ID='" & SqlText(DT.Rows(BatI).Item("Product")) & "'")
                Balance = 0 : CheckWeight = ""
                ' The location filter applies only when location-wise stock is enabled and the row
                ' has a non-zero location. The fragment ends in "And " so it can precede the
                ' product or batch condition.
                If LOCATION_WISE_STOCK_MAINTAIN = 1 Then
                    Dim LocationID As Integer = Val(PGrid.Rows(BatI).Cells(LOCATION.Name).Tag)
                    If Not LocationID = 0 Then CheckWeight = " Location='" & LocationID & "' And "
                End If

                ' Balance is total receipts minus total issues in StockLedger, e.g. 50 received
                ' and 20 issued gives 30. Non-batch products are summed by product ID, batch
                ' products by batch ID.
                If PGrid.Rows(BatI).Tag = 0 Then Balance = SingleDecimal("Select IsNull(Sum(Receipt),0)-IsNull(Sum(Issued),0) from StockLedger" & " Where " & CheckWeight & " Product='" & SqlText(DT.Rows(BatI).Item("Product")) & "'") Else Balance = SingleDecimal("Select IsNull(Sum(Receipt),0)-IsNull(Sum(Issued),0) from StockLedger" & " Where " & CheckWeight & " BatchNo='" & SqlText(DT.Rows(BatI).Item("BatchID")) & "' ")
                PGrid.Rows(BatI).Cells("BALANCEQTY").Value = Val(Balance)
                PGrid.Rows(BatI).Cells("Package").Value = DT.Rows(BatI).Item("Package")

                PGrid.Rows(BatI).Cells("DiscountRate").Value = DT.Rows(BatI).Item("DiscountRate")
                PGrid.Rows(BatI).Cells("DiscountAmount").Value = DT.Rows(BatI).Item("DiscountAmount")
                PGrid.Rows(BatI).Cells("PurchaseRate").Value = Val(DT.Rows(BatI).Item("PurchaseRate"))
                Try
                    PGrid.Rows(BatI).Cells("MRPRate").Value = Val(DT.Rows(BatI).Item("MRPRate"))
                Catch ex As Exception
                End Try
                PGrid.Rows(BatI).Cells("SalesRate").Value = Decimal.Round(CDec(DT.Rows(BatI).Item("SalesRate")), 2)
                PGrid.Rows(BatI).Cells("Tax").Tag = DT.Rows(BatI).Item("Tax")
                PGrid.Rows(BatI).Cells("inclrate").Value = DT.Rows(BatI).Item("inclrate")
                PGrid.Rows(BatI).Cells("inclrate").ToolTipText = Convert.ToString(DT.Rows(BatI).Item("inclrate"))
                PGrid.Rows(BatI).Cells("Tax").Value = SingleString("Select Name From Master_Account Where ID='" & SqlText(DT.Rows(BatI).Item("Tax")) & "'")
                PGrid.Rows(BatI).Cells("Gross").Value = DT.Rows(BatI).Item("Gross")
                PGrid.Rows(BatI).Cells("TaxAmount").Value = DT.Rows(BatI).Item("TaxAmount")
                ' The TAXAmount cell's Tag carries the tax rate of the tax account, while its
                ' Value holds the stored amount.
                PGrid.Rows(BatI).Cells("TAXAmount").Tag = SingleDouble("Select TaxRate From Master_Account Where ID='" & SqlText(DT.Rows(BatI).Item("Tax")) & "'")
                PGrid.Rows(BatI).Cells("Quantity").Value = Decimal.Round(CDec(DT.Rows(BatI).Item("Quantity")), 3)
                PGrid.Rows(BatI).Cells("Pricelist").Value = DT.Rows(BatI).Item("BPricelist")

                ' For sales-order or delivery-note sources, the stored quantity is replaced by the
                ' Sales_OrderReceipt quantity for the same voucher, product and batch ID. The
                ' invoice number is regenerated on every such row, from the TABLE field rather
                ' than TableName.
                If TableName.ToLower.Contains("salesorder") Or TableName.ToLower.Contains("deliverynote") Then
                    Dim Bakiqty As Decimal = SingleDecimal("Select Quantity From Sales_OrderReceipt Where VNo='" & Replace(VNo, "'", "''") & "' And Product='" & SqlText(DT.Rows(BatI).Item("PRODUCT")) & "' And BatchNo='" & SqlText(PGrid.Rows(BatI).Cells("BatchNO").Tag) & "' ")
                    PGrid.Rows(BatI).Cells("Quantity").Value = Bakiqty
                    PGrid.Rows(BatI).Cells("OrderDeliveryVNo").Value = VNo
                    TInvoice.Text = InvoiceID(Salestype.Text, TABLE + "_Header", "", "", 0, "", "")
                End If
                Try
                    PGrid.Rows(BatI).Cells("BSize").Value = DT.Rows(BatI).Item("BSize")
                    PGrid.Rows(BatI).Cells("BPattern").Value = DT.Rows(BatI).Item("BPattern")
                    PGrid.Rows(BatI).Cells("BStyle").Value = DT.Rows(BatI).Item("BStyle")
                    PGrid.Rows(BatI).Cells("BColor").Value = DT.Rows(BatI).Item("BColor")
                Catch ex As Exception
                End Try
                PGrid.Rows(BatI).Cells("UnitQty").Value = DT.Rows(BatI).Item("UnitQty")
                PGrid.Rows(BatI).Cells(Variance.Name).Value = DT.Rows(BatI).Item(Variance.Name)
                ' UnitQty's Tag defaults to the pack quantity of the row's price-list unit.
                PGrid.Rows(BatI).Cells("UnitQty").Tag = SingleInteger("Select Qty From  Master_Pricelist Where ID='" & SqlText(DT.Rows(BatI).Item("Unit")) & "'", False)

                ' With the MEDICAL or PACKQTY option on, the Tag is replaced by the package count.
                ' A zero package becomes 1, and that value is also written back into DT.
                If MAINFORM.GENERAL_OPTIONS_1("MEDICAL") = 1 Or MAINFORM.GENERAL_OPTIONS_1("PACKQTY") = 1 Then
                    If Val(DT.Rows(BatI).Item("Package")) = 0 Then DT.Rows(BatI).Item("Package") = 1
                    PGrid.Rows(BatI).Cells("UnitQty").Tag = Val(DT.Rows(BatI).Item("Package"))
                End If

                PGrid.Rows(BatI).Cells("Unit").Tag = DT.Rows(BatI).Item("Unit")
                PGrid.Rows(BatI).Cells("Unit").Value = SingleString("Select (Select Name From Master_Unit Where ID=P.Unit) From  Master_Pricelist P Where ID='" & SqlText(DT.Rows(BatI).Item("Unit")) & "'")
                PGrid.Rows(BatI).Cells("FreeProduct").Value = DT.Rows(BatI).Item("FreeProductName")
                PGrid.Rows(BatI).Cells("FreeProduct").Tag = DT.Rows(BatI).Item("FreeProduct")
                PGrid.Rows(BatI).Cells("weightscale").Value = DT.Rows(BatI).Item("weightscale")
                PGrid.Rows(BatI).Cells("weight").Value = DT.Rows(BatI).Item("weight")
                PGrid.Rows(BatI).Cells("FreeProductQty").Value = Decimal.Round(CDec(DT.Rows(BatI).Item("FreeProductQty")), 2)
                PGrid.Rows(BatI).Cells("NetAmount").Value = Decimal.Round(CDec(DT.Rows(BatI).Item("NetAmount")), 2)
                Try
                    PGrid.Rows(BatI).Cells("BComment3").Value = DT.Rows(BatI).Item("Comment3")
                Catch ex As Exception
                End Try

                ' Summations runs after every row is filled, before the TEXTILES overrides and
                ' rounding below are applied.
                Summations("View")
                Try
                    If MAINFORM.GENERAL_OPTIONS_1("TEXTILES") = 1 Then
                        Dim RoundSales As Decimal = Val(DT.Rows(BatI).Item("SalesRate")) * 1.0000000001
                        Dim RoundMRP As Decimal = Val(DT.Rows(BatI).Item("Comment1")) * 1.0000000001
                        PGrid.Rows(BatI).Cells("SalesRate").Value = Decimal.Round(RoundSales, 2)
                        PGrid.Rows(BatI).Cells("Remarks1").Value = Decimal.Round(RoundMRP, 2)
                    End If
                Catch ex As Exception
                End Try
                Accountinfor()
                Try
                    ' Each row overwrites the message box, so the last row's Message value is what
                    ' remains.
                    TMessage.Text = DT.Rows(BatI).Item("Message")
                Catch ex As Exception
                End Try
                Try
                    PGrid.Rows(BatI).Cells("splinclrate").Value = DT.Rows(BatI).Item("splinclrate")
                    PGrid.Rows(BatI).Cells("othercostrate1").Value = DT.Rows(BatI).Item("othercostrate1")
                    PGrid.Rows(BatI).Cells("othercostrate2").Value = DT.Rows(BatI).Item("othercostrate2")
                    PGrid.Rows(BatI).Cells("othercostamount1").Value = DT.Rows(BatI).Item("othercostamount1")
                    PGrid.Rows(BatI).Cells("othercostamount2").Value = DT.Rows(BatI).Item("othercostamount2")
                    PGrid.Rows(BatI).Cells("deductionrate1").Value = DT.Rows(BatI).Item("deductionrate1")
                    PGrid.Rows(BatI).Cells("deductionamount1").Value = DT.Rows(BatI).Item("deductionamount1")
                Catch ex As Exception
                End Try

                ' Runs after all cells of this row are set, as the last step for the row.
                Roundof_info(BatI, 2)
            Next
        Catch ex As Exception
            ' Any error stops the loop, leaving rows already added in the grid and later rows
            ' missing.
            MsgBox(ex.Message)
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' Turns the value into a string and doubles single quotes so it can sit inside a quoted SQL
    ''' literal; Nothing and DBNull become an empty string.
    ''' </summary>
    Private Function SqlText(Value As Object) As String
        Return Convert.ToString(Value).Replace("'", "''")
    End Function

End Class
