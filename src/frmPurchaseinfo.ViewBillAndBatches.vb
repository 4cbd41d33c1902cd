Imports System.Data.SqlClient

' The lines of a viewed bill (VIEWRowAdd), the negative stock check, the batch lines (Grid_Row_BatchAdd_Only)
' and the form's Load and New handlers.
Partial Public Class frmPurchaseinfo
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Read once in the Load handler. When it is 1, VIEWRowAdd limits each line's stock balance to
    ''' that line's location; otherwise, or if the option could not be read, stock is summed over
    ''' all locations.
    ''' </summary>
    Dim LOCATION_WISE_STOCK_MAINTAIN As Integer = 0

    Private Sub frmPurchaseinfo_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' If the option lookup throws, the field keeps 0 and Load still goes on to
            ' Master_Sales_Load.
            LOCATION_WISE_STOCK_MAINTAIN = Val(MAINFORM.GENERAL_OPTIONS_1("LOCATION_WISE_STOCK_MAINTAIN"))
        Catch ex As Exception
        End Try
        Master_Sales_Load(sender, e, False)
    End Sub

    Private Sub BTNNEw_Click(sender As Object, e As EventArgs) Handles BTNNEw.Click
        NewSales_Click(sender, e, True, False)
    End Sub

    ''' <summary>
    ''' Rebuilds PGrid from a stored bill. It clears the grid, reads the header and body of
    ''' TableName for VNo in body ID order, and fills each row's cells and tags from that data and
    ''' from master lookups. It then re-totals and rounds each row. Stored amounts are shown as
    ''' saved, because RowSummations is not called. Any exception ends the load silently and leaves
    ''' the rows already added.
    ''' </summary>
    Sub VIEWRowAdd(ByVal TableName As String, ByVal VNo As String, Optional ByVal OrderNo As String = "")
        Try
            ' Clearing comes first, so a bill with no lines or a failed query leaves an empty
            ' grid.
            PGrid.Rows.Clear()
            Dim TGWhere As String = ""
            If OrderNo <> "" Then
                ' Only whether OrderNo is empty matters; its value is not used in the SQL. A line
                ' with no matching Sales_OrderReceipt row gives NULL <> 0, which SQL treats as
                ' unknown, so that line is dropped as well.
                TGWhere = " And (Select Quantity From Sales_OrderReceipt Where VNo=SB.VNo And Product=SB.Product And BatchNo=SB.BatchNo)<>0"
            End If
            ' The Where tests SH.VNo, so only body lines with a matching header come back. BatchID
            ' is the body's batch key, BatchNo is the batch number text from Master_BatchList, and
            ' SPLInclrate is read from the body's Remarks2.
            DT = Get_Datatable("Select IsNull(Sb.Location,0) as Location,IsNull((Select Name from Master_Location where ID=Sb.Location),'') as Locationname, IsNull(SB.Remarks2,'') as SPLInclrate,IsNull(Message,'') as Message,(Select BWeight From Master_BatchList  Where SB.BatchNo =ID) as BWeight,IsNull(deductionrate1,0) as deductionrate1,IsNull(deductionamount1,0) as deductionamount1,IsNull(SB.Othercostrate1,0) as Othercostrate1,IsNull(SB.Othercostrate2,0) as Othercostrate2,IsNull(Othercostamount1,0) as Othercostamount1,IsNull(Othercostamount2,0) as Othercostamount2, SB.Product,(Select Min(Comment1) From Master_BatchList  Where SB.BatchNo =ID) as Comment1,(Select Min(Comment3) From Master_BatchList  Where SB.BatchNo =ID) as Comment3,sb.inclrate,Sb.Weightscale,sb.weight,SH.TowardsVNo,SH.Pricelist,SB.Pricelist as BPriceList,IsNull(SB.Gross,0) As Gross,SB.Package,SB.BatchNo as BatchID,(Select BatchNo From Master_BatchList Where ID=SB.BatchNo) as BatchNo,IsNull(SB.DiscountRate,0) As DiscountRate,IsNull(SB.DiscountAmount,0)  As DiscountAmount,IsNull(SB.PurchaseRate,0)  As PurchaseRate,IsNull(SB.MRPRate,0)  As  MRPRate,IsNull(SB.SalesRate,0)  As SalesRate,IsNull(SB.Quantity,0)  As Quantity,SB.Unit,IsNull(SB.UnitQty,0)  As  UnitQty,(Select Name From Master_Product Where ID=SB.FreeProduct) As FreeProductName,SB.FreeProduct,IsNull(SB.FreeProductQty,0)  As FreeProductQty ,IsNull((Select Name From Master_Size Where ID=(Select Min(Size) From Master_BatchList  Where SB.BatchNo =ID)),'') AS BSize,IsNull((Select Name From Master_Style Where ID=(Select Min(Style) From Master_BatchList  Where SB.BatchNo =ID)),'') AS BStyle,IsNull((Select Name From Master_Color Where ID=(Select Min(Color) From Master_BatchList  Where SB.BatchNo =ID)),'') AS BColor,IsNull((Select Name From Master_Pattern Where ID=(Select Min(Pattern) From Master_BatchList  Where SB.BatchNo =ID)),'') AS BPattern,SB.TAX,IsNull(SB.TAXAmount,0)  As TAXAmount,IsNull(SB.NetAmount,0) As NetAmount,SH.Account,SH.Salesman,SH.Doctor,SH.Patient ,SH.Date,IsNull(SH.RefVNo,'') as RefVNo From " & TableName & "_Header SH Right Join " & TableName & "_Body SB On SH.VNo =SB.VNo Where SH.VNo='" & Replace(VNo, "'", "''") & "' " & TGWhere & " Order by sb.ID")
            If DT.Rows.Count = 0 Then
                ' The grid was already cleared, so "no data" leaves it empty with ViewData set.
                MsgBox("NO DATA!") : ViewData = True : Exit Sub
            End If
            For RWS As Integer = 0 To DT.Rows.Count - 1
                ' Mode is the same field NEGATIVESTOCK tests as MODE, because VB names ignore
                ' case. After a bill is viewed, the negative stock check stays off until the mode
                ' is set back to "NEW".
                Mode = "VIEW"
                ' DataView is True only while the final line's row is being added and is False for
                ' every other Rows.Add.
                If DT.Rows.Count - 1 = RWS Then DataView = True
                PGrid.Rows.Add()
                DataView = False
                ' Grid row RWS matches data row RWS because the grid starts empty and each line
                ' adds exactly one row.
                Grid_Row_Clear(RWS)
                ' Every line carries the same header columns, so the buttons, date and account are
                ' filled from the first line only.
                If RWS = 0 Then
                    Try
                        BTNDELETE.Visible = True
                        BTNReprint.Visible = True
                    Catch ex As Exception

                    End Try


                    DateValue = CDate(DT.Rows(RWS).Item("Date"))
                    TDate.Text = Format(DateValue, "dddd,  dd , MMMM,  yyyy")
                    DateValue = CDate(DT.Rows(RWS).Item("Date"))
                    TAccount.Tag = DT.Rows(RWS).Item("Account")
                    TAccount.Text = SingleString("Select Name From Master_Account Where ID='" & DT.Rows(RWS).Item("Account") & "'")
                End If
                ' The product's Batch flag becomes the row Tag. RowSummations prices by UnitQty
                ' when it is 1, and a Tag of 0 makes the row show "BASE" and take its stock by
                ' product.
                PGrid.Rows(RWS).Tag = SingleInteger("Select Batch From Master_Product Where ID='" & DT.Rows(RWS).Item("Product") & "'", False)
                ' A Weightscale tag of 1 makes RowSummations multiply the priced quantity by the
                ' row's weight.
                PGrid.Rows(RWS).Cells("Weightscale").Tag = SingleInteger("Select Weightscale From Master_Product Where ID='" & DT.Rows(RWS).Item("Product") & "'", False)
                PGrid.Rows(RWS).Cells("inclrate").Tag = SingleInteger("Select inclrate From Master_Product Where ID='" & DT.Rows(RWS).Item("Product") & "'", False)
                PGrid.Rows(RWS).Cells("BatchNO").Value = DT.Rows(RWS).Item("BatchNO")
                PGrid.Rows(RWS).Cells("inclrate").Value = DT.Rows(RWS).Item("inclrate")
                ' The batch ID is kept in the Tag and the number text in the Value.
                ' Grid_Row_BatchAdd_Only finds an existing row by this Tag.
                PGrid.Rows(RWS).Cells("BatchNO").Tag = DT.Rows(RWS).Item("BatchID")
                Try
                    ' The location ID in this Tag is what the location-wise stock filter below
                    ' reads.
                    PGrid.Rows(RWS).Cells(LOCATION.Name).Tag = DT.Rows(RWS).Item("Location")
                    PGrid.Rows(RWS).Cells(LOCATION.Name).Value = DT.Rows(RWS).Item("Locationname")
                Catch ex As Exception

                End Try

                If PGrid.Rows(RWS).Tag = 0 Then PGrid.Rows(RWS).Cells("BatchNO").Value = "BASE"
                Try
                    If Val(DT.Rows(RWS).Item("Comment1")) <> 0 Then
                        ' Val gives a Double, and Decimal.Round rounds halves to even. Comment1 of
                        ' 2.345 alone would round to 2.34; scaled to 2.345000002345 it rounds to
                        ' 2.35.
                        Dim VALUER1 As Decimal = Val(DT.Rows(RWS).Item("Comment1")) * 1.000000001
                        PGrid.Rows(RWS).Cells("Remarks1").Value = (Decimal.Round(VALUER1, 2))
                    End If
                Catch ex As Exception
                End Try
                Try
                    ' These lookups match on product and batch number text, not batch ID. Each is
                    ' in its own Try, so one failure leaves the other batch cells filled. CONVERT
                    ' style 103 gives dd/mm/yyyy.
                    PGrid.Rows(RWS).Cells("BExpiryDate").Value = SingleString("Select IsNull(CONVERT(Nvarchar(20),Expirydate,103),'') as BExpirydate  From Master_BatchList Where Product='" & Replace(Convert.ToString(DT.Rows(RWS).Item("Product")), "'", "''") & "' And BatchNo='" & Replace(Convert.ToString(DT.Rows(RWS).Item("BatchNO")), "'", "''") & "'")
                Catch ex As Exception
                End Try
                Try
                    PGrid.Rows(RWS).Cells("BDescription").Value = SingleString("Select IsNull(BDescription,'')  From Master_BatchList Where Product='" & Replace(Convert.ToString(DT.Rows(RWS).Item("Product")), "'", "''") & "' And BatchNo='" & Replace(Convert.ToString(DT.Rows(RWS).Item("BatchNO")), "'", "''") & "'")
                Catch ex As Exception
                End Try
                Try
                    PGrid.Rows(RWS).Cells("BMFRDate").Value = SingleString("Select IsNull(Comment2,'')  From Master_BatchList Where Product='" & Replace(Convert.ToString(DT.Rows(RWS).Item("Product")), "'", "''") & "' And BatchNo='" & Replace(Convert.ToString(DT.Rows(RWS).Item("BatchNO")), "'", "''") & "'")
                Catch ex As Exception
                End Try
                Try
                    PGrid.Rows(RWS).Cells("BWeight").Value = DT.Rows(RWS).Item("BWeight")
                Catch ex As Exception
                End Try
                PGrid.Rows(RWS).Cells("Product").Tag = DT.Rows(RWS).Item("PRODUCT")
                PGrid.Rows(RWS).Cells("Company").Value = SingleString("Select Parent From Master_Product Where ID='" & DT.Rows(RWS).Item("Product") & "'")
                PGrid.Rows(RWS).Cells("Benefit").Value = SingleString("SELECT NAME FROM Master_Benefit WHERE ID IN ( SELECT BenefitName FROM Master_Product WHERE ID='" & DT.Rows(RWS).Item("Product") & "')")
                PGrid.Rows(RWS).Cells("Product").Value = SingleString("Select Name From Master_Product  Where ID='" & DT.Rows(RWS).Item("Product") & "'")
                Dim STOCK_QTY As Decimal = 0
                Dim LOCATION_WISE_STOCK_COND As String = ""
                ' The filter applies only when the option is 1 and the row has a location other
                ' than 0. It becomes a " Location='n' And " prefix inside the Where clause.
                If LOCATION_WISE_STOCK_MAINTAIN = 1 Then
                    Dim LocationID As Integer = Val(PGrid.Rows(RWS).Cells(LOCATION.Name).Tag)
                    If LocationID <> 0 Then LOCATION_WISE_STOCK_COND = " Location='" & LocationID & "' And "
                End If
                ' Stock is receipts minus issues in StockLedger, by product for non-batch rows and
                ' by batch ID otherwise. For example, 50 received and 12 issued show 38.
                If PGrid.Rows(RWS).Tag = 0 Then
                    STOCK_QTY = SingleDecimal("Select IsNull(Sum(Receipt),0)-IsNull(Sum(Issued),0) from StockLedger Where " & LOCATION_WISE_STOCK_COND & " Product='" & DT.Rows(RWS).Item("Product") & "'")
                Else
                    STOCK_QTY = SingleDecimal("Select IsNull(Sum(Receipt),0)-IsNull(Sum(Issued),0) from StockLedger Where " & LOCATION_WISE_STOCK_COND & " BatchNo='" & DT.Rows(RWS).Item("BatchID") & "' ")
                End If
                PGrid.Rows(RWS).Cells("BALANCEQTY").Value = Val(STOCK_QTY)
                PGrid.Rows(RWS).Cells("Package").Value = DT.Rows(RWS).Item("Package")
                PGrid.Rows(RWS).Cells("DiscountRate").Value = DT.Rows(RWS).Item("DiscountRate")
                PGrid.Rows(RWS).Cells("DiscountAmount").Value = DT.Rows(RWS).Item("DiscountAmount")
                PGrid.Rows(RWS).Cells("PurchaseRate").Value = Val(DT.Rows(RWS).Item("PurchaseRate"))
                Try
                    ' The small scale factor pushes a stored half upward before two-place
                    ' rounding, as with Remarks1 above.
                    PGrid.Rows(RWS).Cells("MRPRate").Value = Decimal.Round(CDec(Val(DT.Rows(RWS).Item("MRPRate")) * 1.0000001), 2)
                Catch ex As Exception
                End Try
                PGrid.Rows(RWS).Cells("SalesRate").Value = Decimal.Round(DT.Rows(RWS).Item("SalesRate"), 2)
                PGrid.Rows(RWS).Cells("Tax").Tag = DT.Rows(RWS).Item("Tax")
                PGrid.Rows(RWS).Cells("inclrate").Value = DT.Rows(RWS).Item("inclrate")
                PGrid.Rows(RWS).Cells("inclrate").ToolTipText = DT.Rows(RWS).Item("inclrate")
                PGrid.Rows(RWS).Cells("Tax").Value = SingleString("Select Name From Master_Account Where ID='" & DT.Rows(RWS).Item("Tax") & "'")
                PGrid.Rows(RWS).Cells("Gross").Value = DT.Rows(RWS).Item("Gross")
                PGrid.Rows(RWS).Cells("TaxAmount").Value = DT.Rows(RWS).Item("TaxAmount")
                ' The Tax cell Tag holds the tax account ID. The TAXAmount Tag holds that
                ' account's TaxRate, the percentage RowSummations applies to gross or to gross
                ' less discount.
                PGrid.Rows(RWS).Cells("TAXAmount").Tag = SingleDouble("Select TaxRate From Master_Account Where ID='" & DT.Rows(RWS).Item("Tax") & "'")
                PGrid.Rows(RWS).Cells("Quantity").Value = Decimal.Round(DT.Rows(RWS).Item("Quantity"), 3)
                PGrid.Rows(RWS).Cells("Pricelist").Value = DT.Rows(RWS).Item("BPricelist")
                ' This branch runs for sales order and delivery note tables, matched as
                ' case-insensitive substrings. The quantity is replaced by the Sales_OrderReceipt
                ' quantity for the same bill, product and batch ID. The invoice number is drawn
                ' from the form's TABLE, not TableName, and is redrawn on each line.
                If TableName.ToLower.Contains("salesorder") Or TableName.ToLower.Contains("deliverynote") Then
                    Dim Qty As Decimal = SingleInteger("Select Quantity From Sales_OrderReceipt Where VNo='" & Replace(VNo, "'", "''") & "' And Product='" & DT.Rows(RWS).Item("PRODUCT") & "' And BatchNo='" & PGrid.Rows(RWS).Cells("BatchNO").Tag & "' ", False)
                    PGrid.Rows(RWS).Cells("Quantity").Value = Qty
                    PGrid.Rows(RWS).Cells("OrderDeliveryVNo").Value = VNo
                    TInvoice.Text = InvoiceID(Salestype.Text, TABLE & "_Header", "", "", 0, "", "")
                End If
                Try
                    PGrid.Rows(RWS).Cells("BSize").Value = DT.Rows(RWS).Item("BSize")
                    PGrid.Rows(RWS).Cells("BPattern").Value = DT.Rows(RWS).Item("BPattern")
                    PGrid.Rows(RWS).Cells("BStyle").Value = DT.Rows(RWS).Item("BStyle")
                    PGrid.Rows(RWS).Cells("BColor").Value = DT.Rows(RWS).Item("BColor")
                Catch ex As Exception

                End Try
                PGrid.Rows(RWS).Cells("UnitQty").Value = DT.Rows(RWS).Item("UnitQty")
                ' By default the unit multiplier is the price list's Qty. RowSummations multiplies
                ' Quantity by this Tag to get UnitQty.
                PGrid.Rows(RWS).Cells("UnitQty").Tag = SingleInteger("Select Qty From  Master_Pricelist Where ID='" & DT.Rows(RWS).Item("Unit") & "'", False)

                ' In medical or pack mode the multiplier is the line's Package instead, with 0
                ' treated as 1 (written back into DT). Quantity 10, free 2 and Package 6 later
                ' give a UnitQty of 72.
                If MAINFORM.GENERAL_OPTIONS_1("MEDICAL") = 1 Or MAINFORM.GENERAL_OPTIONS_1("PACKQTY") = 1 Then
                    If Val(DT.Rows(RWS).Item("Package")) = 0 Then DT.Rows(RWS).Item("Package") = 1
                    PGrid.Rows(RWS).Cells("UnitQty").Tag = Val(DT.Rows(RWS).Item("Package"))
                End If

                ' The Unit Tag holds the price list ID; the shown name is reached through that
                ' price list's Unit.
                PGrid.Rows(RWS).Cells("Unit").Tag = DT.Rows(RWS).Item("Unit")
                PGrid.Rows(RWS).Cells("Unit").Value = SingleString("Select (Select Name From Master_Unit Where ID=P.Unit) From  Master_Pricelist P Where ID='" & DT.Rows(RWS).Item("Unit") & "'")
                PGrid.Rows(RWS).Cells("FreeProduct").Value = DT.Rows(RWS).Item("FreeProductName")
                PGrid.Rows(RWS).Cells("FreeProduct").Tag = DT.Rows(RWS).Item("FreeProduct")
                PGrid.Rows(RWS).Cells("weightscale").Value = DT.Rows(RWS).Item("weightscale")
                PGrid.Rows(RWS).Cells("weight").Value = DT.Rows(RWS).Item("weight")
                PGrid.Rows(RWS).Cells("FreeProductQty").Value = Decimal.Round(DT.Rows(RWS).Item("FreeProductQty"), 2)
                PGrid.Rows(RWS).Cells("NetAmount").Value = Decimal.Round(DT.Rows(RWS).Item("NetAmount"), 2)
                Try
                    PGrid.Rows(RWS).Cells("BComment3").Value = DT.Rows(RWS).Item("Comment3")
                Catch ex As Exception
                End Try
                ' Totals are recomputed after every line. The call after the last line gives the
                ' bill's totals. Cells filled further down (other costs, deductions) are not
                ' summed directly by Summations.
                Summations("View")
                Try
                    ' In textiles mode, SalesRate and Remarks1 are re-rounded from the raw data
                    ' with the same half-up nudge.
                    If MAINFORM.GENERAL_OPTIONS_1("TEXTILES") = 1 Then
                        Dim SalesRateval As Decimal = Val(DT.Rows(RWS).Item("SalesRate")) * 1.0000000001
                        Dim Remarksval As Decimal = Val(DT.Rows(RWS).Item("Comment1")) * 1.0000000001
                        PGrid.Rows(RWS).Cells("SalesRate").Value = Decimal.Round(SalesRateval, 2)
                        PGrid.Rows(RWS).Cells("Remarks1").Value = Decimal.Round(Remarksval, 2)
                    End If
                Catch ex As Exception
                End Try
                Accountinfor()
                ' Each line overwrites the message, so TMessage ends with the last line's value.
                Try : TMessage.Text = DT.Rows(RWS).Item("Message") : Catch ex As Exception : End Try
                Try
                    ' These cells share one Try, so one failing column leaves the ones after it
                    ' unset for this row.
                    PGrid.Rows(RWS).Cells("splinclrate").Value = DT.Rows(RWS).Item("splinclrate")
                    PGrid.Rows(RWS).Cells("othercostrate1").Value = DT.Rows(RWS).Item("othercostrate1")
                    PGrid.Rows(RWS).Cells("othercostrate2").Value = DT.Rows(RWS).Item("othercostrate2")
                    PGrid.Rows(RWS).Cells("othercostamount1").Value = DT.Rows(RWS).Item("othercostamount1")
                    PGrid.Rows(RWS).Cells("othercostamount2").Value = DT.Rows(RWS).Item("othercostamount2")
                    PGrid.Rows(RWS).Cells("deductionrate1").Value = DT.Rows(RWS).Item("deductionrate1")
                    PGrid.Rows(RWS).Cells("deductionamount1").Value = DT.Rows(RWS).Item("deductionamount1")
                Catch ex As Exception
                End Try
                ' Rounding runs per row on the loaded values; nothing is recalculated from rates.
                Roundof_info(RWS, 2)
            Next
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns True unless the stock check refuses, in which case a message is shown first. The
    ''' Quantity read comes from the table named in TABLEs at ID STOCKID, while the gate tests the
    ''' form's TABLE field.
    ''' </summary>
    Public Function NEGATIVESTOCK(ByVal TABLEs As String, ByVal STOCKID As Integer, Optional ByVal qty As Decimal = 0) As Boolean
        If TABLE.ToLower = "sales" And MODE = "NEW" Then
            If MAINFORM.GENERAL_OPTIONS_1("NEGATIVESTOCK") = "NOT ALLOW" Then
                ' The check applies only when the form's TABLE is "sales" (in any case) and MODE
                ' is "NEW". Stock plus qty below 0.01 is blocked, so with the default qty of 0, a
                ' stock of 0.005 is refused.
                If Convert.ToDouble(General_Class.SingleDecimal("Select Quantity From " & TABLEs & " Where ID='" & STOCKID & "' ") + qty) < 0.01 Then
                    MsgBox("Negative stock not allowed")
                    Return False
                End If
            End If
        End If
        Return True
    End Function

    ''' <summary>
    ''' Puts each batch of BatchValue (one Master_BatchList ID, or IDs joined by commas as the batch
    ''' dialog returns them) on PGrid: a batch already on the grid keeps its row, else the current
    ''' row (from the grid) or a new row is used. Product, unit, tax and location come from
    ''' Grid_Row_Product_Only (when the row holds another product or no unit yet); batch number, code
    ''' and rates from the batch. A Qty other than 0 becomes the row's quantity. The row is checked
    ''' again (Check_Error_Grid) with its batch.
    ''' </summary>
    Public Sub Grid_Row_BatchAdd_Only(ByVal BatchValue As Object, ByVal Indexfrom As String, Optional ByVal Qty As Decimal = 0)
        Try
            Dim BatchText As String = Convert.ToString(BatchValue)
            ' An empty or blank value exits before any row is touched, so totals are not
            ' refreshed.
            If BatchText.Trim = "" Then Exit Sub
            ' Only the first batch not already on the grid may take the current row. UseCurrent is
            ' cleared after each batch, so later IDs in the list add new rows.
            Dim UseCurrent As Boolean = (Indexfrom = "Grid")
            For Each BatchPart As String In BatchText.Split(","c)
                ' Val skips leading spaces, so "12, 15" yields 12 and 15. Parts that are not
                ' numbers give 0 and are skipped. A repeated ID finds the row made for its first
                ' copy and reuses it.
                Dim BatchID As Integer = CInt(Val(BatchPart))
                If BatchID = 0 Then Continue For
                Dim BDT As DataTable = Sql_Table("Select Product,IsNull(BatchNo,'') As BatchNo,IsNull(Code,'') As Code,IsNull(Purchaserate,0) As Purchaserate,IsNull(SalesRate,0) As SalesRate,IsNull(Mrp,0) As Mrp,IsNull(BDescription,'') As BDescription,ExpiryDate From Master_BatchList Where ID=@P0", BatchID)
                ' An ID with no Master_BatchList row is skipped without touching the grid.
                If BDT.Rows.Count = 0 Then Continue For
                ' 10001 marks "no row found yet".
                Dim RN As Integer = 10001
                For a As Integer = 0 To PGrid.Rows.Count - 1
                    ' The new-row placeholder is never matched, even if its Tag were set.
                    If Not PGrid.Rows(a).IsNewRow AndAlso Val(PGrid.Rows(a).Cells("BatchNO").Tag) = BatchID Then RN = a : Exit For
                Next
                If RN = 10001 Then
                    ' The current row is used only when it is a real row, not the placeholder.
                    If UseCurrent AndAlso PGrid.CurrentRow IsNot Nothing AndAlso Not PGrid.CurrentRow.IsNewRow Then
                        RN = PGrid.CurrentRow.Index
                    Else
                        PGrid.Rows.Add()
                        RN = PGrid.Rows.Count - 1
                        ' With user-added rows allowed, Rows.Add inserts before the placeholder.
                        ' With 3 data rows, the count becomes 5, index 4 is the placeholder, and
                        ' the new row is index 3.
                        If PGrid.AllowUserToAddRows AndAlso RN > 0 AndAlso PGrid.Rows(RN).IsNewRow Then RN -= 1
                    End If
                End If
                UseCurrent = False
                ' The quantity is captured before the product reload zeroes it, so a quantity
                ' typed on the row can be restored below.
                Dim OldQty As Decimal = Val(PGrid.Rows(RN).Cells("Quantity").Value)
                ' The product is reloaded when the row holds another product or has no unit yet.
                ' Quantity is zeroed first, so the reload starts from 0.
                If Val(PGrid.Rows(RN).Cells("Product").Tag) <> Val(BDT.Rows(0)("Product")) OrElse Val(PGrid.Rows(RN).Cells("Unit").Tag) = 0 Then
                    PGrid.Rows(RN).Cells("Quantity").Value = 0
                    Grid_Row_Product_Only(RN, "", CStr(BDT.Rows(0)("Product")))
                End If
                PGrid.Rows(RN).Cells("BatchNO").Value = BDT.Rows(0)("BatchNo")
                PGrid.Rows(RN).Cells("BatchNO").Tag = BatchID
                ' The batch rates are set after the product reload, so they replace any rates that
                ' reload put on the row.
                PGrid.Rows(RN).Cells("PurchaseRate").Value = Math.Round(CDec(BDT.Rows(0)("Purchaserate")), 4)
                PGrid.Rows(RN).Cells("SalesRate").Value = Math.Round(CDec(BDT.Rows(0)("SalesRate")), 4)
                PGrid.Rows(RN).Cells("MRPRate").Value = Math.Round(CDec(BDT.Rows(0)("Mrp")), 4)
                ' A batch with no code keeps the row's existing code.
                If BDT.Rows(0)("Code").ToString <> "" Then PGrid.Rows(RN).Cells("Code").Value = BDT.Rows(0)("Code")
                Try
                    PGrid.Rows(RN).Cells("BDescription").Value = BDT.Rows(0)("BDescription")
                    ' This uses the same dd/MM/yyyy form that VIEWRowAdd shows.
                    If Not IsDBNull(BDT.Rows(0)("ExpiryDate")) Then PGrid.Rows(RN).Cells("BExpiryDate").Value = Format(BDT.Rows(0)("ExpiryDate"), "dd/MM/yyyy")
                Catch ex As Exception
                End Try
                ' Precedence: the Qty argument, then the earlier quantity if the row now reads 0,
                ' then 1 if it is still 0. A row of 3 that changes product goes to 0 and back to
                ' 3; a fresh row gets 1.
                If Qty <> 0 Then
                    PGrid.Rows(RN).Cells("Quantity").Value = Qty
                ElseIf OldQty <> 0 And Val(PGrid.Rows(RN).Cells("Quantity").Value) = 0 Then
                    PGrid.Rows(RN).Cells("Quantity").Value = OldQty
                ElseIf Val(PGrid.Rows(RN).Cells("Quantity").Value) = 0 Then
                    PGrid.Rows(RN).Cells("Quantity").Value = 1
                End If
                ' A multiplier of 0 would give a UnitQty of 0. A row priced by UnitQty would then
                ' have no gross, and RowSummations' inclusive-rate division would throw. For
                ' example, quantity 4 with multiplier 12 gives 48.
                If Val(PGrid.Rows(RN).Cells("UnitQty").Tag) = 0 Then PGrid.Rows(RN).Cells("UnitQty").Tag = 1
                PGrid.Rows(RN).Cells("UnitQty").Value = Val(PGrid.Rows(RN).Cells("Quantity").Value) * Val(PGrid.Rows(RN).Cells("UnitQty").Tag)
                ' The row is recalculated before Check_Error_Grid so the check sees current
                ' amounts.
                RowSummations(RN, "")
                Check_Error_Grid(RN)
                ' Focus ends on the quantity cell of the last batch processed.
                PGrid.CurrentCell = PGrid.Rows(RN).Cells("Quantity")
            Next
            ' Totals are refreshed once, after all batches.
            Summations("")
        Catch ex As Exception
            ' Rows processed before the error keep their changes, but Summations is skipped. The
            ' message is logged with the method name.
            General_Class.Error_Update("Grid_Row_BatchAdd_Only: " & ex.Message)
        End Try
    End Sub

End Class
