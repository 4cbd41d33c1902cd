Partial Public Class MASTER_SALES_SUPERMART
    Dim Sales_Product_Edit_Set_Default_Qty As Integer = 0
    Dim COMBINED_STOCK_ALL_LOCATION_WISE_IN_SALES_SEARCH As Integer = 0
    Dim LWS As Integer = 0
    Dim NS As String = ""
    Dim CompanyWise As Integer = 0
    Public NEGATIVE_STOCK As String = ""
    Public LOCATION_WISE_STOCK_MAINTAIN As Integer = 0

    Private Sub HOLDCLICK_Click(sender As Object, e As EventArgs) Handles hold1.Click, hold2.Click, hold3.Click, hold4.Click, hold5.Click, hold6.Click, hold7.Click, hold8.Click, hold9.Click, hold10.Click, hold11.Click
        ' Concatenating with "" turns a Nothing tag into an empty string. A slot that
        ' Holdinformation left free therefore counts as "no held voucher", and the click holds the
        ' current bill instead of restoring one.
        Dim HoldVNo As String = sender.Tag & ""
        ' TABLE and the invoice text are saved here because the hold branch switches TABLE to
        ' "HOLD" and puts an "H-" number into TInvoice. Both are put back after the Try block.
        Dim TBL As String = TABLE
        Dim INVO As String = TInvoice.Text
        Try
            ' A non-empty tag is a held voucher number to restore. An empty tag means this click
            ' saves the current grid as a new hold.
            If HoldVNo <> "" Then
                ' VIEWRowAdd clears PGrid before loading, so unholding now would discard the rows
                ' being entered. The user is told to finish the current bill first.
                If PGrid.RowCount <> 0 Then
                    LStatus.Text = "Cancel/Save Current Record and UnHold Records"
                    Exit Sub
                End If
                ' The table prefix "HOLD" makes VIEWRowAdd read HOLD_Header and HOLD_Body for this
                ' voucher number.
                VIEWRowAdd("HOLD", HoldVNo, "")
                ' Once loaded into the grid, the held voucher is removed. The body rows are
                ' deleted before the header row.
                Sql_Execute("Delete From Hold_Body Where VNo=@P0", HoldVNo)
                Sql_Execute("Delete From Hold_Header Where VNo=@P0", HoldVNo)
                LStatus.Text = ""
            Else
                ' An empty grid has nothing to hold, so the click does nothing.
                If PGrid.RowCount = 0 Then Exit Sub
                ' TABLE stays "HOLD" while SaveHeader runs. Every path that reaches this line
                ' passes through the restore after the Try block.
                TABLE = "HOLD"
                ' The number after "H-" is converted to BIGINT before MAX, so it compares numbers,
                ' not text. With H-9 and H-10 stored, the next number is H-11 rather than H-10
                ' again.
                TInvoice.Text = "H-" & (General_Class.SingleInteger("Select MAX(CONVERT(BIGINT,REPLACE(VNO,'H-',''))) FROM HOLD_HEADER WHERE VNO LIKE 'H-%'", False) + 1)
                If SaveHeader() Then
                    ' TABLE is put back before BTNNew_Click runs, so that call sees the real sales
                    ' table and not "HOLD".
                    TABLE = TBL
                    BTNNew_Click(sender, e)
                End If
            End If
        Catch ex As Exception
            ' The error is passed to Error_Update, and the restore steps below still run.
            Error_Update(ex.Message)
        End Try
        ' This runs on every path that does not exit early, so a failure during a hold cannot
        ' leave the form on the HOLD table.
        TABLE = TBL
        MODE = "NEW"
        ' After a hold, the "H-" number in TInvoice is replaced by the invoice number saved at the
        ' start. After an unhold, the invoice box is left as it is.
        If HoldVNo = "" Then TInvoice.Text = INVO
        ' The eleven slot labels are refreshed to show the hold just added or removed.
        Holdinformation()
        If TBatchNo.Visible Then TBatchNo.Focus()
    End Sub


    Sub Grid_Row_Product_Only(ByVal I As Integer, Optional ByVal Indexfrom As String = "", Optional ByVal ProductID As String = "", Optional ByVal QTY As Decimal = 0)
        Try
            Dim Value As Decimal
            Dim SalesRate As Decimal
            Dim StkLocation As String
            Dim Defaultunit As Integer
            Dim DT_AllUnit As DataTable
            Dim DiscountRate As Decimal
            Dim l As Integer
            Dim Locatinwisebalqty As Decimal
            Dim CompanyCondition As String
            ' The HAVING clause keeps only locations with a positive balance in the location
            ' listing below.
            Dim Having As String = " having Sum(isnull(Receipt,0)-isnull(Issued,0))>0 "
            Dim SalesFreeQty As Decimal
            Dim DT_location As DataTable
            Dim ProductType As String

            ' This loads the product row and exits if the ID matches nothing. Incentives is three
            ' comma-separated rates, for example "1.50,2.00,0.00".
            DT = Get_Datatable("Select ID as Product,IsNull(MinQty,0) as MinQty,Description,Name,Parent,Package,IsNull(Barcode,'') as Barcode ,IsNull(InclRate,0) As InclRate ,IsNull(Weightscale,0) As Weightscale,DiscountRate,MRP,SalesRate ,Tax,PurchaseRate ,0 as Code,IsNull((Select Freeproductqty from Master_PriceList Where ID=MP.DefaultUnit),0) As Freeproductqty,Isnull(mP.Producttype,'Goods') as Producttype, convert(nvarchar(20),isnull(POSRate,0))+','+convert(nvarchar(20),isnull(SMRate,0))+','+convert(nvarchar(20),isnull(SRepRate,0)) as Incentives from Master_Product mp Where ID='" & Replace(ProductID, "'", "''") & "' ")
            If DT.Rows.Count = 0 Then Exit Sub
            ' 0 means no stock location has been chosen. Later steps then fall back to location 0
            ' or to the product's own default location.
            Dim LocationId As Integer = 0
            CompanyCondition = ""
            ' The company filter is added to the location listing only when CompanyWise is 1.
            If CompanyWise = 1 Then CompanyCondition = " And Company='" & MAINFORM.CompanyName.Tag & "'"
            ' Returns and orders list every location, even one with zero or negative stock,
            ' because the positive-balance filter is dropped.
            If TABLE = "SALESRETURN" Or TABLE = "SALESORDER" Then Having = ""
            If COMBINED_STOCK_ALL_LOCATION_WISE_IN_SALES_SEARCH = 1 And TABLE = "SALES" Then
                ' One row per location, holding the receipts minus issues for this product. For
                ' example, receipts 10 and issues 4 at one location give a balance of 6 there.
                DT_location = General_Class.Get_Datatable("Select Location,Sum(isnull(Receipt,0)-isnull(Issued,0)) as Balance from StockLedger Where Product='" & DT.Rows(0)("Product") & "' " & CompanyCondition & " group By Location " & Having & " ")
                ' A single location with stock is taken without asking.
                If DT_location.Rows.Count = 1 Then LocationId = DT_location.Rows(0)(0)
                ' The product is refused outright here: only the status label changes, with the
                ' product name shown between doubled single quotes.
                If DT_location.Rows.Count = 0 Then
                    Lstatus.Text = "There is not stock in any location" & vbNewLine & "''" & DT.Rows(0)("Name") & "''"
                    Exit Sub
                End If
                ' When several locations hold stock the user picks one. If the dialog is
                ' cancelled, LocationId stays 0 and the stock filter falls back to the form
                ' location.
                If DT_location.Rows.Count = 0 Or DT_location.Rows.Count > 1 Then
                    Dim Search As New frmSearchdialog
                    Search.Tag = "Location"
                    ' The location dialog gets the product ID followed by the company condition
                    ' text, for example "42" or "42 And Company='…'" when the company filter is
                    ' on.
                    Search.AccessibleName = Val(DT.Rows(0)("Product")) & CompanyCondition
                    If Search.ShowDialog = Windows.Forms.DialogResult.OK Then
                        ' As in PRODUCTSEARCH, the dialog's SEARCHTXT.Tag carries the chosen ID.
                        ' Here that is a location ID, converted to Integer on assignment.
                        LocationId = Search.SEARCHTXT.Tag
                    End If
                End If
            End If
            Locatinwisebalqty = 0
            StkLocation = ""
            ProductType = ""
            ' With location-wise stock, the filter starts at location 0. It is replaced below only
            ' if a location was picked.
            If LOCATION_WISE_STOCK_MAINTAIN = 1 Then StkLocation = " Location='0' And "
            ' Sales orders and returns that meet this condition always read stock at the form
            ' location and never jump to skipstock. ProductType stays empty here, so the service
            ' override below does not apply.
            If (LWS = 1 Or NS = "NOT ALLOW") And (TABLE = "SALESORDER" Or TABLE = "SALESRETURN") Then
                StkLocation = " Location='0' And "
            Else
                If LOCATION_WISE_STOCK_MAINTAIN = 1 Then
                    If StkLocation <> "" Then
                        If LocationId <> 0 Then
                            ' Only a picked location replaces the default. A cancelled or skipped
                            ' dialog keeps Location='0'.
                            StkLocation = " Location='" & LocationId & "' And "
                        End If
                    End If
                End If
                Try
                    ' The query returns 'Goods' for a NULL type, so this stays empty only when
                    ' reading the cell throws.
                    ProductType = DT.Rows(0)("Producttype")
                Catch ex As Exception

                End Try
                ' Stock is read only for sales that forbid negative stock or keep stock per
                ' location. Otherwise the balance stays 0 and everything down to skipstock is
                ' bypassed.
                If Not (TABLE = "SALES" And (NEGATIVE_STOCK = "NOT ALLOW" Or LOCATION_WISE_STOCK_MAINTAIN = 1)) Then GoTo skipstock
            End If
            ' Any failure while reading stock is swallowed, and the row is filled with whatever
            ' balance was reached.
            Try
                ' With StkLocation empty the sum covers all locations. The result is rounded to
                ' two decimals, so receipts 10 and issues 3.456 give 6.54.
                Locatinwisebalqty = Val(SingleDecimal("Select CONVERT(DECIMAL(15,2), IsNull(Sum(Receipt),0)-IsNull(Sum(Issued),0)) from StockLedger Where " & StkLocation & " Product='" & DT.Rows(0)("Product") & "' "))
                ' In combined-stock sales, a chosen location with no balance still passes when the
                ' total across all locations is positive. The jump skips the negative-stock
                ' refusal below.
                If Val(COMBINED_STOCK_ALL_LOCATION_WISE_IN_SALES_SEARCH) = 1 And TABLE = "SALES" Then
                    If Locatinwisebalqty <= 0 Then
                        Dim abc As Decimal = Val(SingleDecimal("Select CONVERT(DECIMAL(15,2), IsNull(Sum(Receipt),0)-IsNull(Sum(Issued),0)) from StockLedger Where  Product='" & DT.Rows(0)("Product") & "' "))
                        If abc > 0 Then GoTo getstock
                    End If
                End If
                ' Services always pass the stock check by forcing a balance of 1. With
                ' location-wise stock, that 1 is also what BALANCEQTY shows.
                If ProductType = "Service" Then Locatinwisebalqty = 1
                If Locatinwisebalqty <= 0 And TABLE = "SALES" And NEGATIVE_STOCK = "NOT ALLOW" Then
                    Cus_Msg_Box("NOT Exist", "Stock Not Available In " & "", False, "", "OK")
                    Exit Sub
                End If
' Jumping here leaves the location balance as read, even when it is zero or negative, and skips
' the refusal above.
getstock:
            Catch EX As Exception

            End Try
' Rows whose stock is not checked arrive here with a balance of 0.
skipstock:
            If Indexfrom = "Grid" And ProductID = "" Then
                ProductID = PGrid.Rows(I).Cells("Product").Tag
                If NEGATIVESTOCK("MASTER_PRODUCT", ProductID, I) = False Then Exit Sub
            ElseIf Indexfrom = "Grid" And I = 0 And ProductID <> "" Then
                ' A grid call that passes row 0 together with a product ID is taken to mean the
                ' current row, so the product goes into PGrid.CurrentRow.
                I = PGrid.CurrentRow.Index
                If TABLE = "PURCHASERETURN" Then
                    If NEGATIVESTOCK("MASTER_PRODUCT", ProductID, I) = False Then Exit Sub
                End If
            End If
            ' Making the Product cell current moves the grid's selection to the row being filled.
            PGrid.CurrentCell = PGrid.Rows(I).Cells("Product")
            ' The Product cell keeps the product ID in its Tag and the name in its Value.
            ' PRODUCTEXIST and Check_Error_Grid read the Tag.
            PGrid.Rows(I).Cells("Product").Tag = DT.Rows(0)("Product")
            If LOCATION_WISE_STOCK_MAINTAIN = 1 Then
                ' With location-wise stock, BALANCEQTY shows the two-decimal balance read above.
                ' That is 0 when the stock read was bypassed, or 1 for a service.
                PGrid.Rows(I).Cells("BALANCEQTY").Value = Locatinwisebalqty
            Else
                ' Without location-wise stock, the balance is the total over all locations,
                ' rounded to whole units.
                PGrid.Rows(I).Cells("BALANCEQTY").Value = SingleDouble("Select CONVERT(DECIMAL(15,0),  IsNull(Sum(Receipt),0)-IsNull(Sum(Issued),0)) From StockLedger Where Product='" & DT.Rows(0)("Product") & "'")
            End If
            PGrid.Rows(I).Cells("Company").Value = DT.Rows(0)("Parent")
            PGrid.Rows(I).Cells("Product").Value = DT.Rows(0)("Name")
            PGrid.Rows(I).Cells("Package").Value = DT.Rows(0)("Package")
            PGrid.Rows(I).Cells("Code").Value = DT.Rows(0)("Barcode")
            PGrid.Rows(I).Cells("Description").Value = DT.Rows(0)("Description")
            ' The row Tag takes the product's Batch flag. A value of 1 makes BATCHEXIST match the
            ' row and makes Check_Error_Grid demand a batch.
            PGrid.Rows(I).Tag = SingleInteger("Select  Batch From Master_Product Where ID='" & DT.Rows(0)("Product") & "'", False)
            ' The weighing-scale and inclusive-rate flags are stored as cell tags.
            ' Check_Error_Grid, Grid_Row_Batch_Less and the Weight cell's read-only setting below
            ' all test them.
            PGrid.Rows(I).Cells("Weightscale").Tag = SingleInteger("Select Weightscale From Master_Product Where ID='" & DT.Rows(0)("Product") & "'", False)
            PGrid.Rows(I).Cells("inclrate").Tag = SingleInteger("Select inclrate From Master_Product Where ID='" & DT.Rows(0)("Product") & "'", False)

            '***********BASIC BATCH ASSIGN**************
            If PGrid.Rows(I).Tag = 0 Then
                ' Non-batch rows carry the fixed batch "BASE", the same value Check_Error_Grid
                ' writes for such rows.
                PGrid.Rows(I).Cells("BatchNO").Value = "BASE"
                PGrid.Rows(I).Cells(Barcode.Name).Value = DT.Rows(0)("Barcode")
                ' The product query selects a constant 0 as Code, so this tag is set to 0.
                PGrid.Rows(I).Cells("Code").Tag = DT.Rows(0)("Code")
                If LocationId <> 0 Then
                    ' The picked location is kept as an ID in the Location cell's Tag, and its
                    ' name goes into the Value.
                    PGrid.Rows(I).Cells(LOCATION.Name).Tag = Val(LocationId)
                    PGrid.Rows(I).Cells(LOCATION.Name).Value = Sql_String("Select Name from Master_Location Where ID=@P0", Val(PGrid.Rows(I).Cells(LOCATION.Name).Tag))
                ElseIf 0 <> 0 Then
                    PGrid.Rows(I).Cells(LOCATION.Name).Tag = 0
                    PGrid.Rows(I).Cells(LOCATION.Name).Value = Sql_String("Select Name from Master_Location Where ID=@P0", Val(PGrid.Rows(I).Cells(LOCATION.Name).Tag))
                End If
                Try
                    ' Val of a missing tag is 0, so a row with no picked location takes the
                    ' product's own Location from Master_Product. A failed lookup is ignored.
                    If Val(PGrid.Rows(I).Cells(LOCATION.Name).Tag) = 0 Then
                        PGrid.Rows(I).Cells(LOCATION.Name).Tag = CInt(Sql_Decimal("Select Location from Master_Product Where ID=@P0", DT.Rows(0)("Product")))
                        PGrid.Rows(I).Cells(LOCATION.Name).Value = Sql_String("Select Name from Master_Location Where ID=@P0", Val(PGrid.Rows(I).Cells(LOCATION.Name).Tag))
                    End If
                Catch ex As Exception
                End Try
            Else
                ' Batch-tracked rows start with an empty batch number.
                PGrid.Rows(I).Cells("BatchNO").Value = ""
            End If
            '***********BASIC BATCH ASSIGN END**************

            If PGrid.Rows(I).Cells("Weightscale").Tag = 0 Then
                ' For products not weighed on a scale, the Weight cell is locked and zeroed, the
                ' same rule Check_Error_Grid applies.
                PGrid.Rows(I).Cells("Weight").ReadOnly = True
                PGrid.Rows(I).Cells("Weight").Value = 0
            Else
                PGrid.Rows(I).Cells("Weight").ReadOnly = False
            End If
            If QTY <> 0 Then
                ' A QTY of 0 means no quantity was passed, so the cell keeps what it held before.
                PGrid.Rows(I).Cells("Quantity").Value = QTY
            End If
            ' This setting overrides any passed QTY with 1. Otherwise the order is the passed QTY,
            ' the existing cell value, the product DefaultQty, then 1.
            If Sales_Product_Edit_Set_Default_Qty = 1 Then
                PGrid.Rows(I).Cells("Quantity").Value = 1
            End If
            ' The UnitQty tag is the default unit's conversion factor from its Master_Pricelist
            ' row. Quantity is multiplied by it below and again in Grid_Row_Batch_Less.
            PGrid.Rows(I).Cells("UnitQty").Tag = SingleDouble("Select Qty from  Master_Pricelist Where  ID=( Select DefaultUnit from Master_Product Where ID ='" & DT.Rows(0)("Product") & "')")
            If Val(PGrid.Rows(I).Cells("Quantity").Value) = 0 Then
                PGrid.Rows(I).Cells("Quantity").Value = SingleDouble("Select DefaultQty from Master_Product Where ID ='" & DT.Rows(0)("Product") & "'")
                If Val(PGrid.Rows(I).Cells("Quantity").Value) = 0 Then PGrid.Rows(I).Cells("Quantity").Value = 1
            End If
            If PGrid.Rows(I).Cells("Quantity").Value = 0 Then PGrid.Rows(I).Cells("Quantity").Value = 1
            ' Quantity is converted to base units through the default unit's Qty, so 3 × 12 = 36.
            PGrid.Rows(I).Cells("UnitQty").Value = PGrid.Rows(I).Cells("Quantity").Value * PGrid.Rows(I).Cells("UnitQty").Tag
            ' DefaultUnit is a Master_Pricelist row ID, not a Master_Unit ID. The unit name is
            ' reached through that row's Unit column.
            Defaultunit = SingleInteger("Select DefaultUnit from Master_Product Where ID ='" & DT.Rows(0)("Product") & "'", False)
            DT_AllUnit = New DataTable

            PGrid.Rows(I).Cells("Unit").Value = SingleString("Select (Select NAME From Master_Unit Where ID=P.Unit) from  Master_Pricelist P Where  ID=" & Defaultunit)
            PGrid.Rows(I).Cells("Unit").ToolTipText = SingleString("Select (Select Description From Master_Unit Where ID=P.Unit) from  Master_Pricelist P Where  ID=" & Defaultunit)
            ' The Unit cell shows the unit name, gives its description as a tooltip, and keeps the
            ' price-list row ID in its Tag, which Check_Error_Grid requires to be nonzero.
            PGrid.Rows(I).Cells("Unit").Tag = Defaultunit
            If PGrid.Rows(I).Tag = 0 Then
                ' Landing cost for non-batch rows uses the special inclusive rate when it is
                ' nonzero. Otherwise it is the purchase rate plus the product's tax, so 100 at 5%
                ' gives 105.
                PGrid.Rows(I).Cells(SP_Rate.Name).Tag = SingleDecimal("select " _
                                                        & " case when isnull(splinclrate,0)<>0 then  splinclrate" _
                                                        & " else purchaserate+purchaserate*isnull((select Taxrate*0.01 from master_account where id=(select tax from master_product where ID=m.ProductName )),0) end " _
                                                        & " from master_pricelist m" _
                                                        & " where productname=" & Val(PGrid.Rows(I).Cells("Product").Tag) & "  and id=" & Val(PGrid.Rows(I).Cells("Unit").Tag) & " order by id desc")
            End If
            ' A BASE default unit with an UnderUnit makes the row price in the under unit. Weight
            ' becomes 1/Qty rounded to 2 places, so Qty 4 gives 0.25 and Qty 3 gives 0.33.
            Dim Defaultunit_under As Integer = SingleInteger("Select UnderUnit from Master_Pricelist where ID='" & Defaultunit & "' aND Type='BASE' ", False)
            ' This starts as the default price-list ID and is replaced only when the under unit
            ' resolves below.
            Dim Defaultunit_under_object As String = Defaultunit
            If Defaultunit_under <> 0 Then
                ' The under unit's price-list row is the one for this product whose Unit equals
                ' the default unit's UnderUnit.
                Dim Under_Unit_ID As Integer = SingleInteger("Select ID from Master_Pricelist Where   ProductNAME='" & DT.Rows(0)("Product") & "' And Unit='" & Defaultunit_under & "' ", False)
                Dim Under_Unit_ID_QTY As Decimal = SingleDecimal("Select convert(decimal(15,2),1/Qty) from Master_Pricelist Where ID='" & Under_Unit_ID & "'")
                ' Both the ID and the rounded 1/Qty must be nonzero. A Qty above 200 rounds 1/Qty
                ' to 0.00, so the row stays on the default unit.
                If Under_Unit_ID <> 0 And Under_Unit_ID_QTY <> 0 Then
                    Defaultunit_under_object = Under_Unit_ID
                    ' Setting the Weightscale tag to 1 makes Check_Error_Grid require this weight.
                    ' Grid_Row_Batch_Less then multiplies the quantity by it when turning a
                    ' discount amount into a percent.
                    PGrid.Rows(I).Cells("Weightscale").Tag = 1
                    PGrid.Rows(I).Cells("Weight").Value = Under_Unit_ID_QTY
                End If
            End If
            ' The rates come from the under-unit row when one was found, otherwise from the
            ' default unit. If no row matches, the rate cells keep what they held.
            DT_AllUnit = Get_Datatable("Select IsNull(SalesRate,0) As SalesRate,IsNull(SalesRate1,0) as SalesRate1,IsNull(SalesRate2,0) As SalesRate2,IsNull(SalesRate3,0) As SalesRate3,ISNULL(SPLINCLRATE,0) as SPLINCLRATE,IsNull(PurchaseRate,0) As PurchaseRate,IsNull(MRPRate,0) AS MRPRate,IsNull(DiscountRate,0) AS DiscountRate,IsNull(Freeproduct,0) AS Freeproduct  From Master_PriceList Where ID='" & Defaultunit_under_object & "'")
            ' The loop reads only Rows(0). It therefore sets the rates once when a price-list row
            ' exists, and never when none does.
            For l = 0 To DT_AllUnit.Rows.Count - 1
                ' Unknown price list names fall back to the standard rate. PRICE4 maps to
                ' SPLINCLRATE.
                If TPricelist.Text = "STANDARD" Then
                    PGrid.Rows(I).Cells("SalesRate").Value = Decimal.Round(DT_AllUnit.Rows(0)("SalesRate"), 4)
                ElseIf TPricelist.Text = "PRICE1" Then
                    PGrid.Rows(I).Cells("SalesRate").Value = Decimal.Round(DT_AllUnit.Rows(0)("SalesRate1"), 4)
                ElseIf TPricelist.Text = "PRICE2" Then
                    PGrid.Rows(I).Cells("SalesRate").Value = Decimal.Round(DT_AllUnit.Rows(0)("SalesRate2"), 4)
                ElseIf TPricelist.Text = "PRICE3" Then
                    PGrid.Rows(I).Cells("SalesRate").Value = Decimal.Round(DT_AllUnit.Rows(0)("SalesRate3"), 4)
                ElseIf TPricelist.Text = "PRICE4" Then
                    PGrid.Rows(I).Cells("SalesRate").Value = Decimal.Round(DT_AllUnit.Rows(0)("SPLINCLRATE"), 4)
                Else
                    PGrid.Rows(I).Cells("SalesRate").Value = Decimal.Round(DT_AllUnit.Rows(0)("SalesRate"), 4)
                End If
                ' The purchase, MRP and discount rates are taken from the same price-list row
                ' regardless of the price list chosen, rounded to four places.
                PGrid.Rows(I).Cells("PurchaseRate").Value = Decimal.Round(DT_AllUnit.Rows(0)("PurchaseRate"), 4)
                PGrid.Rows(I).Cells("MRPRate").Value = Decimal.Round(DT_AllUnit.Rows(0)("MRPRate"), 4)
                PGrid.Rows(I).Cells("DiscountRate").Value = Decimal.Round(DT_AllUnit.Rows(0)("DiscountRate"), 4)
            Next

            ' The TAX cell keeps the tax account ID in its Tag. Check_Error_Grid flags the row
            ' when that Tag is 0.
            PGrid.Rows(I).Cells("TAX").Tag = DT.Rows(0)("TAX")
            PGrid.Rows(I).Cells("TAX").Value = SingleDouble("Select Name From Master_Account Where ID='" & DT.Rows(0)("TAX") & "'")
            ' The TAXAmount Tag holds the tax percent. The per-unit tax below and the TAX branch
            ' of Grid_Row_Batch_Less both divide it by 100.
            PGrid.Rows(I).Cells("TAXAmount").Tag = SingleDouble("Select TaxRate From Master_Account Where ID='" & DT.Rows(0)("TAX") & "'")
            ' In tax-in-basic-rate mode the rate is made tax-exclusive, so 105 at 5% becomes 100.
            ' The inclrate tag is cleared to match.
            Try
                ' BALANCEQTY was filled above, either from the location-wise balance or from the
                ' whole-unit total.
                Dim StockBalance As Decimal = Val(PGrid.Rows(I).Cells(BALANCEQTY.Name).Value)
                Dim Minimum As Decimal = Val(DT.Rows(0)("MinQty"))
                ' The warning fires when the balance is at or below a positive minimum.
                If Minimum > 0 Then
                    If Minimum >= StockBalance Then
                        Lstatus.ForeColor = Color.OrangeRed
                        Lstatus.Text = "Minimum Stock" & vbNewLine & PGrid.Rows(I).Cells(Product.Name).Value & " Less Than Minimum Stock (" & PGrid.Rows(I).Cells(BALANCEQTY.Name).Value & "<" & Minimum & ")"
                    End If
                End If
            Catch ex As Exception
            End Try
            ' SalesRate holds whichever price-list rate was picked in the loop above.
            SalesRate = PGrid.Rows(I).Cells("SalesRate").Value
            DiscountRate = PGrid.Rows(I).Cells("DiscountRate").Value
            SalesFreeQty = PGrid.Rows(I).Cells("UnitQty").Value
            ' The tooltip keeps the list rate as it was before the row totals run.
            PGrid.Rows(I).Cells(Inclrate.Name).ToolTipText = SalesRate
            ' The discount uses UnitQty, which is in base units, not Quantity. For example, 50 ×
            ' 10% × 36 = 180.
            Value = SalesRate * (DiscountRate / 100) * SalesFreeQty

            ' Decimal.Round uses banker's rounding by default, so 180.125 is stored as 180.12 and
            ' 180.135 as 180.14.
            PGrid.Rows(I).Cells("DiscountAmount").Value = Decimal.Round(Value, 2)

            ' Per-unit tax is the tax percent of SalesRate less the DiscountRate cell value. For
            ' example, (100 − 10) × 5% = 4.5.
            PGrid.Rows(I).Cells("TAXAmount").Value = (Val(PGrid.Rows(I).Cells("TAXAmount").Tag) / 100) * (PGrid.Rows(I).Cells("SalesRate").Value - Val(PGrid.Rows(I).Cells("DiscountRate").Value))
            PGrid.Rows(I).Cells("TAX").Value = SingleString("Select Name From Master_Account Where ID='" & PGrid.Rows(I).Cells("TAX").Tag & "'")
            ' The row totals are computed first and the form totals after them, so Summations sees
            ' the new row values.
            RowSummations(PGrid.Rows(I).Index, "")
            Summations("")
            ' This is read after RowSummations, so the tag takes the Inclrate value as it stands
            ' once the row is totalled.
            PGrid.Rows(I).Cells("SalesRate").Tag = PGrid.Rows(I).Cells(Inclrate.Name).Value
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Shades a row when it carries error text and clears the shade otherwise. It only reflects
    ''' what Check_Error_Grid last wrote, so it belongs after that call. A bad row index is ignored.
    ''' </summary>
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






    Private Sub LDiscount_II_Click(sender As Object, e As EventArgs, Optional ByVal Code As String = "")
        ' The bill discount is applied by Sales_BillDiscount, and the totals are recalculated only
        ' when it returns True.
        If Sales_BillDiscount(LDiscount_II, Code) Then Summations("")
    End Sub


    ''' <summary>
    ''' Maps the stored hold vouchers, oldest ID first, onto the eleven slot labels. When
    ''' ALLOW_UNHOLD_TO_ALL_USER is not 1, only the current user's holds are listed. A twelfth hold
    ''' or later gets no label.
    ''' </summary>
    Public Sub Holdinformation()
        Dim Holds() As Label = {hold1, hold2, hold3, hold4, hold5, hold6, hold7, hold8, hold9, hold10, hold11}
        Dim Dt As DataTable
        If ALLOW_UNHOLD_TO_ALL_USER = 1 Then
            Dt = Sql_Table("Select VNo From Hold_Header Order By ID")
        Else
            Dt = Sql_Table("Select VNo From Hold_Header Where Username=@P0 Order By ID", Val(MAINFORM.Username.Tag))
        End If
        For i As Integer = 0 To Holds.Length - 1
            ' Every slot always shows its number, 1 to 11. Only the colour and the Tag tell
            ' whether it holds a voucher.
            Holds(i).Text = (i + 1).ToString
            If i < Dt.Rows.Count Then
                ' The Tag carries the voucher number that HOLDCLICK_Click reads. Free slots get an
                ' empty Tag and a transparent background.
                Holds(i).Tag = Dt.Rows(i)(0).ToString
                Holds(i).BackColor = Color.Gold
            Else
                Holds(i).Tag = ""
                Holds(i).BackColor = Color.Transparent
            End If
        Next
    End Sub


    ''' <summary>
    ''' Validates one grid row by setting or clearing ErrorText on each checked cell and building a
    ''' row message of the failed fields. Checks do not stop at the first failure, so one call can
    ''' flag several cells. Warningcolors reads the resulting row text to shade the row.
    ''' </summary>
    Public Sub Check_Error_Grid(ByVal RowIndex As Integer)
        Dim ERROR_COUNT As Boolean = False
        Dim ERROR_MESSAGE As String = ""
        Dim DIFFERENCE_RATE As Decimal
        Try
            ' The placeholder row for adding a new line holds no data yet, so it is never checked.
            If RowIndex = PGrid.NewRowIndex Then
                Exit Sub
            End If
            If Val(PGrid.Rows(RowIndex).Cells("Quantity").Value) = 0 Then
                ' A zero quantity is flagged only when the ZEROQTY setting's Value1 is 0; any
                ' other value lets zero through.
                If General_Class.SingleInteger("SELECT Value1 FROM General_Settings WHERE Description ='ZEROQTY'", False) = 0 Then
                    PGrid.Rows(RowIndex).Cells("Quantity").ErrorText = "Invalid Quantity"
                    ERROR_MESSAGE = "Qty;"
                    ERROR_COUNT = True
                End If
            Else
                PGrid.Rows(RowIndex).Cells("Quantity").ErrorText = ""
            End If
            ' A product needs both a nonzero ID in the Tag and a name in the Value. A typed name
            ' with no ID is flagged.
            If Val(PGrid.Rows(RowIndex).Cells("Product").Tag) = 0 Or PGrid.Rows(RowIndex).Cells("Product").Value = "" Then
                PGrid.Rows(RowIndex).Cells("Product").ErrorText = "Invalid Product"
                ERROR_MESSAGE = ERROR_MESSAGE & "Product" & ";"
                ERROR_COUNT = True
            Else
                PGrid.Rows(RowIndex).Cells("Product").ErrorText = ""
            End If
            ' A row Tag of 1 marks a batch-tracked product. Other rows get the fixed batch "BASE"
            ' and are never flagged on batch.
            If Val(PGrid.Rows(RowIndex).Tag) = 1 Then
                ' A batch-tracked row with no batch Tag skips the batch check and goes straight to
                ' the weight check.
                If IsDBNull(PGrid.Rows(RowIndex).Cells("BatchNO").Tag) = True Then
                    GoTo NEXT_STEP
                End If
                If PGrid.Rows(RowIndex).Cells("BatchNO").Tag = Nothing Then
                    GoTo NEXT_STEP
                End If
                ' A batch row whose batch text is empty, or whose batch Tag is 0, is flagged.
                If PGrid.Rows(RowIndex).Cells("BatchNO").Value.ToString = "" Or Val(PGrid.Rows(RowIndex).Cells("BatchNO").Tag) = 0 Then
                    PGrid.Rows(RowIndex).Cells("BatchNO").ErrorText = "Invalid BatchNO"
                    ERROR_MESSAGE = ERROR_MESSAGE & "BatchNO" & ";"
                    ERROR_COUNT = True
                Else
                    PGrid.Rows(RowIndex).Cells("BatchNO").ErrorText = ""
                End If
            Else
                ' Non-batch rows have their batch rewritten to "BASE" on every check.
                PGrid.Rows(RowIndex).Cells("BatchNO").Value = "BASE"
                PGrid.Rows(RowIndex).Cells("BatchNO").ErrorText = ""
            End If
NEXT_STEP:
            ' Weighed products need a weight above 0. For other products the weight is forced to
            ' 0, so later sums do not pick it up.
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
            ' The Unit needs both a price-list row ID in its Tag and a visible name, as set by
            ' Grid_Row_Product_Only.
            If Val(PGrid.Rows(RowIndex).Cells("Unit").Tag) = 0 Or PGrid.Rows(RowIndex).Cells("Unit").Value = "" Then
                PGrid.Rows(RowIndex).Cells("Unit").ErrorText = "Invalid Unit"
                ERROR_MESSAGE = ERROR_MESSAGE & "Unit" & ";"
                ERROR_COUNT = True
            Else
                PGrid.Rows(RowIndex).Cells("Unit").ErrorText = ""
            End If
            ' A failure while reading the Tax cell skips only this check, not the rest of the row.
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
            ' A rate of 0 or below is flagged. The column's header text is used in the message, so
            ' it matches the caption the user sees.
            If Val(PGrid.Rows(RowIndex).Cells("Salesrate").Value) <= 0.0 Then
                PGrid.Rows(RowIndex).Cells("Salesrate").ErrorText = "Invalid " & PGrid.Columns("Salesrate").HeaderText
                ERROR_MESSAGE = ERROR_MESSAGE & PGrid.Columns("Salesrate").HeaderText & ";"
                ERROR_COUNT = True
            Else
                PGrid.Rows(RowIndex).Cells("Salesrate").ErrorText = ""
            End If
            Try
                ' This warning marks the rate cell and adds to the message but does not set
                ' ERROR_COUNT. On its own it leaves the row error text empty.
                If MAINFORM.GENERAL_OPTIONS_1.Item("SALESALERT") = 1 Then
                    ' For example, a sales rate of 90 against a purchase rate of 100 gets the
                    ' warning, and so does an equal rate of 100.
                    If Val(PGrid.Rows(RowIndex).Cells("SalesRate").Value) <= Val(PGrid.Rows(RowIndex).Cells("PurchaseRate").Value) Then
                        PGrid.Rows(RowIndex).Cells("Salesrate").ErrorText = "Purchaserate>=SalesRate Please Change"
                        PGrid.Rows(RowIndex).Cells("Salesrate").Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                        DIFFERENCE_RATE = Val(PGrid.Rows(RowIndex).Cells("SalesRate").Value) - Val(PGrid.Rows(RowIndex).Cells("PurchaseRate").Value)
                        ERROR_MESSAGE = ERROR_MESSAGE & "Purchaserate>=SalesRate Please Change"
                    End If
                End If
            Catch ex As Exception
            End Try
            ' Stock is checked only on the SALES table when negative stock is set to NOT ALLOW.
            ' This runs last: a negative stock replaces any earlier text on the Quantity cell, and
            ' enough stock clears it unless the quantity was flagged invalid above.
            If TABLE = "SALES" Then
                If NEGATIVE_STOCK = "NOT ALLOW" Then
                    ' For example, a balance of 3 with a quantity of 5 marks the Quantity cell
                    ' "Negative Stock" and fails the row.
                    If Val(PGrid.Rows(RowIndex).Cells("BALANCEQTY").Value) < Val(PGrid.Rows(RowIndex).Cells("Quantity").Value) Then
                        ERROR_MESSAGE = ERROR_MESSAGE & PGrid.Columns("Quantity").HeaderText & ";"
                        PGrid.Rows(RowIndex).Cells("Quantity").ErrorText = "Negative Stock"
                        ERROR_COUNT = True
                    ElseIf Not ERROR_MESSAGE.StartsWith("Qty;") Then
                        PGrid.Rows(RowIndex).Cells("Quantity").ErrorText = ""
                    End If
                End If
            End If
        Catch ex As Exception
        End Try
        ' The row text lists each failed field followed by ";", e.g. "Error: Qty;Unit;". If any
        ' step above throws, the row text still shows the checks done so far.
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


    Private Sub TDate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TDate.Click
        If MAINFORM.Usertype.Caption <> "ADMIN" Then
            ' Non-admin users cannot change the date when this option is set.
            If MAINFORM.GENERAL_OPTIONS_1.Item("SET_DISABLE_USERDATE_CHANGE_ONLY_CASHIER") = 1 Then Exit Sub
        End If

        ' The calendar dialog is disposed when the Using block ends, whether or not a date was
        ' picked.
        Using DATECALID As New frmMonthCalender
            If DATECALID.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' The label uses long day and month names. VIEWRowAdd writes the same kind of
                ' label with different spacing.
                Me.TDate.Text = Format(DATECALID.MCalender.SelectionStart.Date, "dddd,  dd , MMMM,  yyyy")
                ' DateValue, not the label text, is what saving, search and printing use. The time
                ' part is dropped.
                Me.DateValue = DATECALID.MCalender.SelectionStart.Date
            End If
        End Using
    End Sub


    Private Sub TCashreceipt_TextChanged(sender As System.Object, e As System.EventArgs) Handles TCashreceipt.TextChanged
        ' The amount still due after card, voucher and points (LCInvoicevalue) less the cash
        ' received: what is left is the balance, what is over is the refund.
        Dim BALAMOUNT As Decimal = Val(LCInvoicevalue.Text) - Val(TCashreceipt.Text)
        ' When the invoice value is 0, the balance and refund labels keep whatever they showed
        ' before.
        If Val(LInvoicevalue.Text) = 0 Then
        Else
            LBalance.Text = 0
            LRefund.Text = 0
            If BALAMOUNT >= 0 Then
                LBalance.Text = BALAMOUNT
            Else
                LRefund.Text = Math.Abs(BALAMOUNT)
            End If
        End If
    End Sub


    ''' <summary>
    ''' Adds the lookup-list row's batch to the bill. It returns False when a batch was added and
    ''' True when nothing was added, because the ID was 0 or an error occurred. Cells(0) is B.ID
    ''' from the query in TBatchNo_TextChanged.
    ''' </summary>
    Function SUPER_SALES_GRID(ByVal RowIndex As Integer) As Boolean
        Try
            Dim ID As String = CGrid.Rows(RowIndex).Cells(0).Value.ToString
            If Val(ID) = 0 Then Return True
            ' The batch goes in with origin "Textbox", matching typed and scanned entry.
            Grid_Row_BatchAdd_Only(ID, "Textbox", "ExistQty")
            ' Clearing the box also fires TBatchNo_TextChanged, which hides the list for empty
            ' text.
            TBatchNo.Text = ""
            CGrid.Visible = False
            Return False
        Catch ex As Exception
            Return True
        End Try
    End Function


    Sub PRICELIST_CHANGE()
        Try
            ' The price list is cycled only while the grid is empty, unless a change on each sales
            ' row is allowed. With three lists the order is STANDARD, PRICE1, PRICE2 and back to
            ' STANDARD. Any other name returns to the first list.
            If PGrid.RowCount = 0 Or Pricelist_Change_Each_Sales_Row = 1 Then
                ' WRSFORMAT 1 cycles through the RETAIL/WHOLE/SPECIAL SALE names instead.
                ' Grid_Row_Product_Only knows only STANDARD and PRICE1 to PRICE4, so these names
                ' take its fallback standard rate.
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
                        ' A count other than 2 or 3 keeps the first list, so clicking never moves
                        ' away from it.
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


    Function Lastbill() As Boolean
        ' TABLE is the prefix of the header table name, for example SALES gives SALES_Header.
        If SingleInteger("Select count(*) from " & TABLE & "_Header where vno='" & LLastInvoice.Text & "'", False) = 0 Then
            ' Reprinting is refused when no header row in the current table has the last invoice
            ' number.
            MsgBox("Bill No Not Available For Reprint?")
        Else
            ' Reprints the last invoice through Set_PrintInfo, using the current sales type.
            Set_PrintInfo(Salestype.Text, LLastInvoice.Text, True, "", 0, "")
        End If

    End Function


    Private Sub LVoucher_Click(sender As Object, e As EventArgs) Handles LVoucher.Click, Label11.Click
        ' The discount dialog is reused as an amount prompt, with its reason panel hidden.
        Dim DISCOUNT As New frmdiscount
        DISCOUNT.TDiscountReason.Text = "Enter Voucher Amount"
        DISCOUNT.Nametxt.Text = Val(LVoucher.Text)
        DISCOUNT.PReason.Visible = False
        If DISCOUNT.ShowDialog = DialogResult.OK Then
            ' Val turns a non-numeric entry into 0. The totals are recalculated only when the
            ' dialog returns OK.
            LVoucher.Text = Val(DISCOUNT.Nametxt.Text)
            Summations("")
        End If
    End Sub


    Private Sub LCard_Click(sender As System.Object, e As System.EventArgs) Handles LCard.Click, Label48.Click

        ' Card payments are accepted only when TABLE is "sales", in any letter case. Other tables
        ' ignore the click.
        If TABLE.ToLower = "sales" Then
            Try
                Dim SearchFORM As New frmCardsales
                ' The dialog opens with the current card amount, the last payment mode and the
                ' last transaction number.
                SearchFORM.TAmount.Text = Val(LCard.Text)
                SearchFORM.TMode.Text = GPay
                SearchFORM.TransactionNo.Text = Transno
                ' With no card amount yet, the bank defaults to the highest-named type 5 non-group
                ' account with short name Creditcard. If there is none, any type 5 non-group
                ' account is used.
                If Val(LCard.Text) = 0 Then
                    SearchFORM.LoadBank()
                    SearchFORM.Tbank.Text = General_Class.SingleString("Select Max(Name) from Master_Account Where ( Shortname='Creditcard') And Accounttype=5 and isgroup=0")
                    If SearchFORM.Tbank.Text = "" Then
                        SearchFORM.Tbank.Text = General_Class.SingleString("Select Max(Name) from Master_Account Where  Accounttype=5 and isgroup=0")
                    End If
                    ' For a first card entry, the payment mode is reset to the first item in its
                    ' list.
                    SearchFORM.TMode.SelectedIndex = 0
                Else
                    SearchFORM.LoadBank()
                    SearchFORM.TMode.Text = GPay
                    ' Once a card amount exists, the dialog reopens with the bank, mode and
                    ' transaction number saved from the last entry.
                    SearchFORM.Tbank.Text = General_Class.SingleString("Select Name from Master_Account Where ID='" & CreditCard & "'")
                    SearchFORM.TransactionNo.Text = Transno
                End If
                If SearchFORM.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    LCard.Text = Val(SearchFORM.TAmount.Text)
                    Dim CreditCashBalances As Decimal = 0
                    ' The shortfall is the invoice value minus card and cash. For example, invoice
                    ' 1000, card 300 and cash 500 leave 200 still due.
                    CreditCashBalances = Val(LInvoicevalue.Text) - Val(LCard.Text) - Val(TCashreceipt.Text)
                    ' With cash derived, an over-large card amount first eats into the auto-filled
                    ' cash. Invoice 1000, cash 1000, card 400 gives -400, and cash drops to 600.
                    If TCashreceipt.Visible = False Then
                        If CreditCashBalances < 0 Then
                            ' The cash is reduced only if it can absorb the whole excess. For
                            ' example, invoice 1000, cash 200 and card 1100 give −300, and 200
                            ' cannot cover it, so the card is reset below.
                            If Val(TCashreceipt.Text) >= Math.Abs(CreditCashBalances) Then
                                TCashreceipt.Text = Val(TCashreceipt.Text) + CreditCashBalances
                                CreditCashBalances = 0
                            End If
                        Else
                        End If
                    End If
                    ' Any shortfall still negative means the card exceeds what cash can absorb, so
                    ' the card amount is reset to 0.
                    If Val(CreditCashBalances) < 0 Then
                        LCard.Text = 0
                        General_Class.Cus_Msg_Box("Invalid Card Amount", "Invalid Card Amount", False, "", "OK")
                    End If
                    ' The chosen bank is stored by ID, looked up from its exact name.
                    CreditCard = General_Class.SingleInteger("Select ID from Master_Account Where Name='" & SearchFORM.Tbank.Text.Replace("'", "''") & "'", False)
                    ' The transaction number and mode are kept in form fields so the next opening
                    ' of the dialog shows them.
                    Transno = SearchFORM.TransactionNo.Text
                    GPay = SearchFORM.TMode.Text
                    ' The totals are recalculated after any card change, including a reset to 0.
                    Summations("")
                End If
            Catch ex As Exception

            End Try
        End If
    End Sub


    Private Sub Cashcustomer_Click(sender As Object, e As EventArgs) Handles BTN_Cashcustomer.Click, Label14.Click
        ' The walk-in customer is the lowest-ID type 1 account that is not a group.
        TAccount.Tag = Val(Sql_Scalar("Select Min(ID) From Master_Account Where AccountType=1 And IsGroup=0"))
        ' Accountinfor reads TAccount.Tag itself, so the Tag must be set before this call.
        Accountinfor(Val(TAccount.Tag))
        Summations("")
    End Sub


    Private Sub BTN_WeightSticker_Click(sender As Object, e As EventArgs)
        WeightSticker()
    End Sub


    ''' <summary>
    ''' Reads sticker lines from the dialog, each a batch number and a raw quantity joined by
    ''' Barcode_Sep. For each line it adds the batch to the grid and overwrites the new row's
    ''' quantity. It returns True only when every line was processed without an exception.
    ''' </summary>
    Function WeightSticker() As Boolean
        Try
            Dim FORM As New frmSalesBarcodeSticker

            If FORM.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' Splitting on vbCrLf uses only its first character, so each line may keep a
                ' leading line feed; Val skips line feeds, so the batch number still parses.
                Dim V() As String = FORM.TextBox1.Text.Split(vbCrLf)
                Dim Z() As String
                Dim ZBatchNo As String
                Dim ZQty As Decimal
                Dim ROWINDEX As Integer
                Dim BATCHID As Integer

                For J = 0 To V.Length - 1
                    ' Barcode_Sep is converted to a single character, so only its first character
                    ' splits the line.
                    Z = V(J).Split(Barcode_Sep)
                    ' Val keeps only the leading number, so leading zeros are dropped, "00123"
                    ' becomes "123", and the lookup below compares that text.
                    ZBatchNo = Val(Z(0).Replace(vbCrLf, ""))
                    ' The second field is scaled by 0.001, so 1250 becomes a quantity of 1.250. A
                    ' line with no separator, including an empty trailing line, throws here and
                    ' stops the loop, so rows already added stay in the grid and the function
                    ' returns False.
                    ZQty = Val(Z(1)) * 0.001
                    ' A batch that is not found, or that has StopSales set, gives an ID of 0.
                    BATCHID = SingleInteger("SELECT ID FROM MASTER_BATCHLIST WHERE  (BATCHNO='" & ZBatchNo & "' or Alternatebarcode='" & ZBatchNo & "') AND ISNULL(StopSales,0)=0", False)
                    ' The batch is added with origin "Textbox", the same way a typed batch is
                    ' added.
                    Grid_Row_BatchAdd_Only(BATCHID, "Textbox")
                    ' This assumes the batch row just added is the last row of the grid.
                    ROWINDEX = PGrid.Rows.Count - 1
                    PGrid.Rows(ROWINDEX).Cells(Quantity.Name).Value = ZQty
                    ' The row total is recalculated after the quantity is overwritten, because the
                    ' batch was added with its own quantity.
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


    Private Sub BTNReprint_Click(sender As Object, e As EventArgs)
        ' With no invoice number there is nothing to reprint.
        If TInvoice.Text = "" Then Exit Sub
        Set_PrintInfo(Salestype.Text, TInvoice.Text, True, "", 0, "")
    End Sub


    Private Sub BTNDeliveryboy_CLick(sender As Object, e As EventArgs) Handles LDeliveryBoy.Click, Label24.Click
        Using FORM As New frmDeliverydetails
            ' The dialog is prefilled as "name~id" only when both a name and a nonzero ID are
            ' present.
            If LDeliveryBoy.Text <> "" And Val(LDeliveryBoy.Tag) <> 0 Then FORM.TDeliverymans = LDeliveryBoy.Text & "~" & Val(LDeliveryBoy.Tag)
            If FORM.ShowDialog = DialogResult.OK Then
                Try
                    LDeliveryBoy.Text = FORM.TDeliveryman.Text.Split("~")(0)
                    ' Appending "~" before splitting makes element 1 exist even when the dialog
                    ' text has no "~". "NAME~12" gives the Tag "12", while "NAME" gives an empty
                    ' Tag.
                    LDeliveryBoy.Tag = (FORM.TDeliveryman.Text & "~").Split("~")(1)
                Catch ex As Exception
                End Try
            End If
        End Using
    End Sub


    Private Sub BTNCancel_Click(sender As Object, e As EventArgs)
        ' Cancelling a bill is the same as starting a new one.
        BTNNew_Click(sender, e)
    End Sub






    Private Sub BTNDELETE_Click(sender As Object, e As EventArgs)
        ' Deletion needs a visible button, an invoice number and a bill that is not new.
        If BTNDELETE.Visible = False Or TInvoice.Text = "" Or MODE = "NEW" Then Exit Sub
        ' Deletion goes ahead only after the admin password check passes.
        If Not Sales_Adminpassword() Then Exit Sub
        If MsgBox("Confirm To Delete This " & TInvoice.Text & " Voucher?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            ' Sales_DeleteVoucher is given the current table and invoice number. The success
            ' message appears only when it returns True.
            If Sales_DeleteVoucher(TABLE, TInvoice.Text) Then MsgBox("Deleted Successfully")
            ' After a confirmed delete the form returns to NEW mode and is cleared, even if the
            ' delete itself reported failure.
            MODE = "NEW"
            Clear()
        End If
    End Sub


    ''' <summary>
    ''' Recalculates the current row's dependent cells after one column is edited. ColumnName picks
    ''' the direction: percent to amount, amount to percent, the unit conversion, or the per-unit
    ''' tax. Any exception leaves the cells as they were.
    ''' </summary>
    Public Sub Grid_Row_Batch_Less(ByVal ColumnName As String)


        Dim Actualrate As Decimal = 0
        Dim Discount As Decimal = 0
        Dim DiscountRate As Decimal = 0
        Dim UnitQty As Decimal = 0
        Dim TotalValue As Decimal = 0
        Dim Discountamountedited As Decimal = 0

        Try

            ' A SalesRate that cannot convert to Decimal throws here, and then no column is
            ' recalculated.
            Actualrate = PGrid.CurrentRow.Cells("SalesRate").Value


            If ColumnName = "DiscountRate" Then 'FROM DIS% TO DISAMOUNT

                DiscountRate = Val(PGrid.CurrentRow.Cells("DiscountRate").Value)
                UnitQty = PGrid.CurrentRow.Cells("UnitQty").Value

                ' The cleaned number is written back, so an entry such as "abc" becomes 0.
                PGrid.CurrentRow.Cells("DiscountRate").Value = DiscountRate

                ' The discount is the rate times the percent times UnitQty. Example: a rate of 50
                ' at 10% with a UnitQty of 3 gives 15.
                Discount = ((Actualrate * (DiscountRate / 100)) * UnitQty)

                ' The amount is stored unrounded, unlike Grid_Row_Product_Only, which rounds it to
                ' two places.
                PGrid.CurrentRow.Cells("DiscountAmount").Value = Discount

            ElseIf ColumnName = "DiscountAmount" Then ' FROM DIS AMOUNT TO DIS %
                Dim rate As Decimal = Val(PGrid.CurrentRow.Cells("SalesRate").Value)
                Dim Qty As Decimal = 0
                ' Rows with Tag 1 use UnitQty, all others use Quantity. Weighing-scale rows are
                ' then scaled by weight.
                If PGrid.CurrentRow.Tag = 1 Then
                    Qty = Val(PGrid.CurrentRow.Cells("UnitQty").Value)
                Else
                    Qty = Val(PGrid.CurrentRow.Cells("Quantity").Value)
                End If

                Try
                    If Val(PGrid.CurrentRow.Cells("Weightscale").Tag) = 1 Then
                        Qty *= Val(PGrid.CurrentRow.Cells("Weight").Value)
                    End If
                Catch ex As Exception
                End Try

                TotalValue = Qty * rate
                Discountamountedited = Val(PGrid.CurrentRow.Cells("DiscountAmount").Value)

                ' Example: a Qty of 2, a weight of 1.5 and a rate of 100 give a total of 300, so a
                ' discount of 30 is 10%. A zero total makes the Decimal division throw, and
                ' DiscountRate keeps its old value.
                DiscountRate = (Discountamountedited * 100) / TotalValue
                ' The percent is stored unrounded, so 10 on a total of 300 gives 3.3333…
                PGrid.CurrentRow.Cells("DiscountRate").Value = DiscountRate


            ElseIf ColumnName = "Unit" Then
                ' UnitQty = Quantity * UnitValue

                PGrid.CurrentRow.Cells("UnitQty").Value = PGrid.CurrentRow.Cells("Quantity").Value * PGrid.CurrentRow.Cells("UnitQty").Tag
            ElseIf ColumnName = "TAX" Then
                ' This is the same per-unit tax formula as in Grid_Row_Product_Only. For example,
                ' a rate of 200, a discount cell of 20 and 12% tax give 21.6.
                PGrid.CurrentRow.Cells("TAXAmount").Value = (Val(PGrid.CurrentRow.Cells("TAXAmount").Tag) / 100) * (PGrid.CurrentRow.Cells("SalesRate").Value - (Val(PGrid.CurrentRow.Cells("DiscountRate").Value)))

            End If

        Catch ex As Exception

        End Try

    End Sub


    ''' <summary>
    ''' Resets the form for a new bill: it empties the grid, returns every amount label to zero,
    ''' sets the default price list, today's date and a new invoice number, and returns from a hold
    ''' table to the original sales table.
    ''' </summary>
    Sub Clear()
        PGrid.Rows.Clear()
        ' Tag "0" selects no customer account, both for InvoiceID below and for Accountinfor.
        TAccount.Tag = "0"
        LCard.Text = "0.00"
        LVoucher.Text = "0.00"
        CoupenValue.AccessibleDescription = ""
        CoupenValue.Text = 0
        CoupenQty.Text = 0
        LBalance.Text = 0
        ' STANDARD matches the first name PRICELIST_CHANGE cycles through.
        TPricelist.Text = "STANDARD"
        ' WRSFORMAT 1 replaces the default price list name set just above.
        If WRSFORMAT = 1 Then
            TPricelist.Text = "RETAIL SALE"
        End If

        ' The bill discount starts in percent mode.
        LDiscount_II.AccessibleName = "%"
        ' DateValue and TAccount.Tag are set above because InvoiceID below receives both. Moving
        ' these lines after that call would build the invoice number from stale values.
        DateValue = Now
        TDate.Text = Format(DateValue, "dddd,  dd , MMMM,  yyyy")
        LName.Text = ""
        LAddress.Text = ""
        ' The next invoice number comes from the "_Header" table named by TABLE as it stands here,
        ' before any hold-table switch below.
        TInvoice.Text = General_Class.InvoiceID(Salestype.Text, TABLE & "_Header", Val(MAINFORM.Username.Tag), TInvoice.Tag, Val(TAccount.Tag), Format(DateValue, "dd/MM/yy"), "")
        LDeliveryBoy.Tag = 0
        ' With the delivery option on, the label marks the bill as not a delivery. Otherwise it
        ' shows the salesman caption.
        If Delivery_Boy_Option = 1 Then
            LDeliveryBoy.Text = "NOT DELIVERYBILL"
        Else
            LDeliveryBoy.Text = "SALESMAN"
        End If

        LStatus.Text = ""
        LDiscount_II.Tag = 0
        TBatchNo.Text = ""
        LDiscount_II.Text = "0.00"
        ' Account details are reloaded for Tag "0". LBalance is set to "0.00" again a few lines
        ' below, replacing what Accountinfor writes there.
        Accountinfor("")
        LRefund.Text = "0.00"
        LBalance.Text = "0.00"
        LInvoiceamount.Text = "0.00"
        LCurrentpoints.Text = "0.00"
        LEditpoints.Text = "0.00"
        LIssuedpoints.Text = "0.00"
        LBalancepoint.Text = "0.00"
        LOldpoints.Text = "0.00"
        Grossamount = "0.00"
        LTax.Text = "0.00"
        LUnitQty.Text = "0.00"
        LQty.Text = "0.00"
        LFreeQty.Text = "0.00"
        LMrpValue.Text = "0.00"
        LDiscount.Text = "0.00"
        LNetamount.Text = "0.00"
        LInvoicevalue.Text = "0.00"
        LCard.Text = "0.00"
        LVoucher.Text = "0.00"
        ' After a held bill is cleared, work returns to the original sales table in NEW mode, but
        ' only if that table name contains "sales". TABLE must not be Nothing here, or ToLower
        ' throws.
        If TABLE.ToLower.Contains("hold") = True Then
            If ORIGINALTABLE.ToLower.Contains("sales") Then
                TABLE = ORIGINALTABLE 'REPLACE INSEAD OF SAVE POINT 
                MODE = "NEW"
            End If

        End If
        ' Called last so visibility is applied after all totals and the table/mode have been
        ' reset.

    End Sub


    Sub AssignInfo(ByVal I As Integer)
        ' Each tag that is empty or zero is replaced by the text "Null" through ASSINGNULLVALUE.
        ASSINGNULLVALUE(I, "TAX")
        ASSINGNULLVALUE(I, "FreeProduct")
        ASSINGNULLVALUE(I, "Salesman")
        ASSINGNULLVALUE(I, "BatchNo")

        ' A DBNull free-product quantity becomes 0, so the row holds a number.
        If IsDBNull(PGrid.Rows(I).Cells("FreeProductQty").Value) = True Then
            PGrid.Rows(I).Cells("FreeProductQty").Value = 0
        End If

    End Sub


    ''' <summary>
    ''' Loads the account whose ID is in TAccount.Tag into the name, address, type, balance and
    ''' points fields, then shows the ledger balance as Dr. or Cr. Any exception leaves the fields
    ''' partly updated.
    ''' </summary>
    Sub Accountinfor(Optional ByVal strName As String = "")
        Try
            Try
                If MODE = "VIEW" Then
                    ' A viewed bill that already has cash receipts against it keeps its displayed
                    ' account. The message shows the received total and voucher, and the sub exits
                    ' before anything is reloaded.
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
            ' The balance is the ledger debit minus credit. Accounts of type 1 always show 0.
            pc = Get_Datatable("Select Name,Address1,City,Phone1,ISNULL(CreditLimit,0) as Creditlimit,accounttype,Case When Accounttype<>1 Then (Select ISNULL (SUM(Debit),0)-ISNULL (SUM(Credit),0)  from S_B_AccountLedger wHERE Account=M.ID) else 0 End as Balance,Balancepoints from Master_Account M Where ID='" & TAccount.Tag & "'")
            ' If no row is found, the balance label is still rebuilt from the previous tag.
            If Not pc.Rows.Count = 0 Then
                TAccount.Text = pc.Rows(0)("Name")
                LAddress.Text = pc.Rows(0)("Address1") & " " & pc.Rows(0)("City") & " " & pc.Rows(0)("Phone1")
                Customer_accountType = pc.Rows(0)("accounttype")
                ' The signed balance is kept in LBalance.Tag, and the Dr./Cr. text below is built
                ' from it.
                LBalance.Tag = pc.Rows(0)("Balance")
                Point_Balance = pc.Rows(0)("BalancePoints")
                ' ADDPOINTS receives the account ID after Point_Balance has been set from the
                ' account row.
                ADDPOINTS(TAccount.Tag)
            End If

            LBalances = ""
            ' A positive balance is shown as Dr., and a zero or negative balance as Cr. For
            ' example, -150 is shown as "Cr.150".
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
    ''' Loads a saved voucher from TableName &amp; "_Header" and "_Body" into the grid and header
    ''' controls. Header fields come from the first joined row, and each body row becomes one grid
    ''' row filled with names and balances looked up again. Totals are recomputed once at the end
    ''' with Summations("View"), and the customer and entry boxes are refreshed.
    ''' </summary>
    Public Sub VIEWRowAdd(ByVal TableName As String, ByVal VNo As String, Optional ByVal OrderNo As String = "")
        Try
            PGrid.Rows.Clear()
            Dim Condition = ""
            If OrderNo <> "" Then
                ' With an order number, only body rows listed in Orderreport for this voucher
                ' number are loaded.
                Condition = " And SB.ID In (Select ID From Orderreport Where VNo='" & VNo & "')"
            End If
            If TableName = "HOLD" And ALLOW_UNHOLD_TO_ALL_USER = 0 Then
                ' A held voucher is limited to the current user's own rows. This replaces any
                ' order condition set above.
                Condition = " And SH.Username='" & Val(MAINFORM.Username.Tag) & "' and Sb.Username='" & Val(MAINFORM.Username.Tag) & "' "
            End If
            DT = Get_Datatable("Select IsNull(sh.Taxable,0) as Taxable,IsNull(CardDescription,'') as CardDescription,Isnull(BankReceipt,0) as Card,Isnull(Voucher,0) as Voucher,IsNull(CoupenQty,0) as CoupenQty ,IsNull(CoupenValue,0) as CoupenValue,IsNull(SB.Remarks1,'') as Remarks1,IsNull(SB.Remarks2,'') as DeliveryItem,IsNull(SB.SPInclrate,0) as SPLInclrate,SB.ID, IsNull(SH.DeliveryBoy,0) as Deliveryboy,IsNull((Select Name from Master_Account Where Sh.DeliveryBoy=ID),'') as DeliveryBoyname, SB.Product ,sb.inclrate,Sb.Weightscale,sb.weight,SH.TowardsVNo,SH.Pricelist,SB.Pricelist as BPriceList,IsNull(SB.Gross,0) As Gross,SB.Package,SB.BatchNo as BatchID,(Select BatchNo From Master_BatchList Where ID=SB.BatchNo) as BatchNo,IsNull(SB.DiscountRate,0) As DiscountRate,IsNull(SB.DiscountAmount,0)  As DiscountAmount,IsNull(SB.PurchaseRate,0)  As PurchaseRate,IsNull(SB.MRPRate,0)  As  MRPRate,IsNull(SB.SalesRate,0)  As SalesRate,IsNull(SB.Quantity,0)  As Quantity,SB.Unit,IsNull(SB.UnitQty,0)  As  UnitQty,(Select Name From Master_Product Where ID=SB.FreeProduct) As FreeProductName,IsNull((Select Name From Master_Size Where ID=(Select Min(Size) From Master_BatchList  Where SB.BatchNo =ID)),'') AS BSize,IsNull((Select Name From Master_Pattern Where ID=(Select Min(Pattern) From Master_BatchList  Where SB.BatchNo =ID)),'') AS BPattern,IsNull((Select Name From Master_Style Where ID=(Select Min(Style) From Master_BatchList  Where SB.BatchNo =ID)),'') AS BStyle,IsNull((Select Name From Master_Color Where ID=(Select Min(Color) From Master_BatchList  Where SB.BatchNo =ID)),'') AS BColor,(Select Name From Master_Account Where ID=SB.Salesman) As SalesmanName,SB.FreeProduct,SB.Salesman,IsNull(SB.FreeProductQty,0)  As FreeProductQty ,SB.TAX,IsNull(SB.TAXAmount,0)  As TAXAmount,IsNull(SB.NetAmount,0) As NetAmount,SH.Account,SH.Salesman,SH.Doctor,SH.Patient ,IsNull(SB.SP_Rate,0) as SP_Rate,IsNull(SB.NSP_Rate,0) as NSP_Rate,SH.Date,isnull(sb.othercostrate1,0) as othercostrate1,isnull(sb.othercostrate2,0) as othercostrate2,isnull(sb.othercostamount1,0) as othercostamount1,isnull(sb.othercostamount2,0) as othercostamount2,IsNull(sh.UserName,0) as UserName,SH.Discount1,SH.Netamount as TNetamount,IsNull(SH.CashRefund,0)+IsNull(Sh.Invoicevalue,0)-IsNull(Voucher,0)-IsNull(BankReceipt,0) as CashReceived,IsNull(Sh.Remarks2,0) as LName,IsNull(Sh.Remarks3,0) as Address,IsNull(Sh.Remarks5,'') as DeliveryPackages,IsNull(SB.Remarks6,'') as OwnDescription,IsNull(Points,0) as Points From " & TableName & "_Header SH Right Join " & TableName & "_Body SB On SH.VNo =SB.VNo Where SH.VNo='" & VNo.Replace("'", "''") & "' " & Condition & " Order By sb.ID")
            If DT.Rows.Count = 0 Then
                ' VIEWDATA flags that nothing was found. The grid is already empty, and the totals
                ' and account refresh below are skipped.
                VIEWDATA = True
                Exit Sub
            End If

            For RowCount As Integer = 0 To DT.Rows.Count - 1
                PGrid.Rows.Add()
                ' Header columns repeat on every joined row, so they are read only from the first
                ' row.
                If RowCount = 0 Then
                    DateValue = CDate(DT.Rows(RowCount)("Date"))
                    TDate.Text = Format(DateValue, "dddd, dd,MMMM,yyyy")
                    TAccount.Tag = DT.Rows(RowCount)("Account")
                    LDeliveryBoy.Text = DT.Rows(RowCount)("Deliveryboyname")
                    LDeliveryBoy.Tag = DT.Rows(RowCount)("Deliveryboy")
                    Point_Header_Balance = DT.Rows(RowCount)("Points")
                    Try
                        LCard.Text = Val(DT.Rows(RowCount)("Card"))
                        LVoucher.Text = Val(DT.Rows(RowCount)("Voucher"))
                    Catch ex As Exception
                    End Try
                    Try
                        CoupenQty.Text = Val(DT.Rows(RowCount)("CoupenQty"))
                        CoupenValue.Text = Val(DT.Rows(RowCount)("CoupenValue"))
                        CoupenValue.AccessibleDescription = DT.Rows(RowCount)("CardDescription")
                    Catch ex As Exception
                    End Try
                    Try
                        If Delivery_Boy_Option = 1 Then
                            If Val(LDeliveryBoy.Tag) <> 0 Then
                                LDeliveryBoy.Text = "DELIVERYBILL"
                            End If
                        Else
                            LDeliveryBoy.Text = DT.Rows(RowCount)("DeliveryBoyname")
                        End If
                    Catch ex As Exception
                    End Try
                    Try
                        TPricelist.Text = DT.Rows(RowCount)("PRICELIST")
                    Catch ex As Exception

                    End Try
                    TAccount.Text = SingleString("Select Name From Master_Account Where ID='" & DT.Rows(RowCount)("Account") & "'")
                    Dim CASH_CUSTOMER = SingleInteger("Select accounttype From Master_Account Where ID='" & DT.Rows(RowCount)("Account") & "'", False)
                    ' For a cash customer, the cash received is derived as refund + invoice value
                    ' − voucher − card. For example, 50 + 1000 − 100 − 300 gives 650.
                    If CASH_CUSTOMER = 1 Then
                        TCashreceipt.Text = Val(DT.Rows(RowCount)("CashReceived"))
                    Else
                        ' Credit customers take CashReceipt from Sales_Header, matched on the
                        ' invoice box text rather than on VNo.
                        TCashreceipt.Text = Val(SingleDecimal("Select CashReceipt From Sales_Header Where VNo='" + TInvoice.Text.Replace("'", "''") + "'"))
                    End If
                    TCashreceipt.Tag = "old"
                    ' This tests the form's TABLE, not TableName, and zeroes the cash for a held
                    ' bill.
                    If TABLE = "HOLD" Then
                        TCashreceipt.Text = 0
                    End If
                    Try
                        Dim NET_AMOUNT_BEFORE_DISCOUNT As Decimal = Val(DT.Rows(RowCount)("TNetamount"))
                        Dim DISCOUNT_RATE As Decimal = Val(DT.Rows(RowCount)("Discount1"))
                        ' The header discount is turned into a percent of the header net amount,
                        ' so 50 on 1000 gives 5. A zero net amount throws, and the Tag keeps its
                        ' old value.
                        Dim DISCOUNT_INCLUSIVE_RATE As Decimal = (100 * DISCOUNT_RATE) / Val(NET_AMOUNT_BEFORE_DISCOUNT)
                        LDiscount_II.Tag = DISCOUNT_INCLUSIVE_RATE
                    Catch ex As Exception

                    End Try
                    Try
                        LName.Text = DT.Rows(RowCount)("LName")
                        LAddress = DT.Rows(RowCount)("Address")
                    Catch ex As Exception
                    End Try
                End If
                ' The same product flags as in Grid_Row_Product_Only are set from Master_Product,
                ' not from the saved row.
                PGrid.Rows(RowCount).Tag = SingleInteger("Select Batch From Master_Product Where ID='" & DT.Rows(RowCount)("Product") & "'", False)
                PGrid.Rows(RowCount).Cells("Weightscale").Tag = SingleInteger("Select Weightscale From Master_Product Where ID='" & DT.Rows(RowCount)("Product") & "'", False)
                PGrid.Rows(RowCount).Cells("inclrate").Tag = SingleInteger("Select inclrate From Master_Product Where ID='" & DT.Rows(RowCount)("Product") & "'", False)
                Try
                    PGrid.Rows(RowCount).Cells(SPLInclrate.Name).Value = Decimal.Round(DT.Rows(RowCount)("SPLInclrate"), 4)
                Catch ex As Exception
                End Try
                ' The saved inclusive rate fills the tooltip only for products whose inclrate flag
                ' is 0.
                If Val(PGrid.Rows(RowCount).Cells("inclrate").Tag) = 0 Then
                    PGrid.Rows(RowCount).Cells("Inclrate").Value = Decimal.Round(DT.Rows(RowCount)("inclrate"), 4)
                    PGrid.Rows(RowCount).Cells("Inclrate").ToolTipText = Decimal.Round(DT.Rows(RowCount)("inclrate"), 4)
                End If
                If PGrid.Rows(RowCount).Cells("Weightscale").Tag = 0 Then
                    PGrid.Rows(RowCount).Cells("Weight").ReadOnly = True
                Else
                    PGrid.Rows(RowCount).Cells("Weight").ReadOnly = False
                End If
                Try
                    ' The SP_Rate cell keeps the saved SP_Rate in its Tag and shows NSP_Rate as
                    ' its value.
                    PGrid.Rows(RowCount).Cells(SP_Rate.Name).Tag = Val(DT.Rows(RowCount)("SP_Rate"))
                    PGrid.Rows(RowCount).Cells(SP_Rate.Name).Value = Val(DT.Rows(RowCount)("NSP_Rate"))
                Catch ex As Exception

                End Try
                Try
                    PGrid.Rows(RowCount).Cells(OwnDescription.Name).Value = DT.Rows(RowCount)("OwnDescription")
                Catch ex As Exception

                End Try
                PGrid.Rows(RowCount).Cells("BatchNO").Value = DT.Rows(RowCount)("BatchNO")
                ' The batch cell shows the batch number from Master_BatchList and keeps the saved
                ' batch ID in its Tag.
                PGrid.Rows(RowCount).Cells("BatchNO").Tag = DT.Rows(RowCount)("BatchID")
                Try
                    DeliveryPackages = DT.Rows(RowCount)("DeliveryPackages")
                Catch ex As Exception
                End Try
                ' Non-batch rows show "BASE" whatever batch ID was stored.
                If PGrid.Rows(RowCount).Tag = 0 Then
                    PGrid.Rows(RowCount).Cells("BatchNO").Value = "BASE"
                End If
                PGrid.Rows(RowCount).Cells("Product").Tag = DT.Rows(RowCount)("PRODUCT")
                Try
                    ' The company comes from the product here. Rows with a nonzero batch ID take
                    ' it from the batch further down.
                    PGrid.Rows(RowCount).Cells("Company").Tag = SingleString("Select Company From Master_Product where ID='" & DT.Rows(RowCount)("Product") & "'")
                    PGrid.Rows(RowCount).Cells("Company").Value = SingleString("Select Name From Master_Company where ID='" & Val(PGrid.Rows(RowCount).Cells("Company").Tag) & "'")
                Catch ex As Exception
                End Try
                Try
                    PGrid.Rows(RowCount).Cells("BDescription").Value = SingleString("Select BDescription From Master_BatchList where ID='" & DT.Rows(RowCount)("BatchID") & "'")
                    PGrid.Rows(RowCount).Cells("BWeight").Value = SingleString("Select BWeight From Master_BatchList where ID='" & DT.Rows(RowCount)("BatchID") & "'")
                Catch ex As Exception

                End Try
                Try
                    ' The batch's two sales rates are kept as the tooltip and Tag of the rate
                    ' cell, and its WSQty as the Quantity Tag.
                    PGrid.Rows(RowCount).Cells("Salesrate").ToolTipText = SingleDecimal("Select Salesrate1 From Master_BatchList where ID='" & DT.Rows(RowCount)("BatchID") & "'")
                    PGrid.Rows(RowCount).Cells("Salesrate").Tag = SingleDecimal("Select Salesrate From Master_BatchList where ID='" & DT.Rows(RowCount)("BatchID") & "'")
                    PGrid.Rows(RowCount).Cells(Quantity.Name).Tag = SingleDecimal("Select WSQty From Master_BatchList where ID='" & DT.Rows(RowCount)("BatchID") & "'")
                Catch ex As Exception
                End Try
                PGrid.Rows(RowCount).Cells("Benefit").Value = SingleString("SELECT NAME FROM Master_Benefit WHERE ID IN ( SELECT BenefitName FROM Master_Product WHERE ID='" & DT.Rows(RowCount)("Product") & "')")
                PGrid.Rows(RowCount).Cells("Location").Value = SingleString("SELECT NAME FROM Master_Location WHERE ID IN ( SELECT Location FROM Master_Product WHERE ID='" & DT.Rows(RowCount)("Product") & "')")
                PGrid.Rows(RowCount).Cells("Product").Value = SingleString("Select Name From Master_Product  Where ID='" & DT.Rows(RowCount)("Product") & "'")
                ' The balance comes from the Quantity column of the product or of the batch, not
                ' from StockLedger sums as in Grid_Row_Product_Only.
                If PGrid.Rows(RowCount).Tag = 0 Then
                    PGrid.Rows(RowCount).Cells("BALANCEQTY").Value = SingleDouble("Select Quantity From Master_Product Where ID='" & DT.Rows(RowCount)("Product") & "'")
                Else
                    PGrid.Rows(RowCount).Cells("BALANCEQTY").Value = SingleDouble("Select Quantity From Master_Batchlist Where ID='" & DT.Rows(RowCount)("BatchID") & "'")
                End If
                ' The BALANCEQTY Tag keeps the product's minimum quantity, and the Package Tag
                ' below keeps its points.
                PGrid.Rows(RowCount).Cells("BALANCEQTY").Tag = SingleDouble("Select MinQty From Master_Product Where ID='" & DT.Rows(RowCount)("Product") & "'")
                PGrid.Rows(RowCount).Cells("Package").Value = DT.Rows(RowCount)("Package")
                PGrid.Rows(RowCount).Cells("Package").Tag = SingleInteger("Select Points From Master_Product Where ID='" & DT.Rows(RowCount)("Product") & "'", False)
                PGrid.Rows(RowCount).Cells("DiscountRate").Value = Val(Decimal.Round(DT.Rows(RowCount)("DiscountRate"), 4))
                PGrid.Rows(RowCount).Cells("DiscountAmount").Value = Val(Decimal.Round(DT.Rows(RowCount)("DiscountAmount"), 4))
                PGrid.Rows(RowCount).Cells("PurchaseRate").Value = Val(Decimal.Round(DT.Rows(RowCount)("PurchaseRate"), 4))
                PGrid.Rows(RowCount).Cells("MRPRate").Value = Val(Decimal.Round(DT.Rows(RowCount)("MRPRate"), 4))
                PGrid.Rows(RowCount).Cells("SalesRate").Value = Val(Decimal.Round(DT.Rows(RowCount)("SalesRate"), 4))
                PGrid.Rows(RowCount).Cells("Tax").Tag = Val(Decimal.Round(DT.Rows(RowCount)("Tax"), 4))
                PGrid.Rows(RowCount).Cells("inclrate").Value = Val(Decimal.Round(DT.Rows(RowCount)("inclrate"), 4))
                PGrid.Rows(RowCount).Cells("Tax").Value = SingleString("Select Name From Master_Account Where ID='" & DT.Rows(RowCount)("Tax") & "'")
                PGrid.Rows(RowCount).Cells("Gross").Value = Val(Decimal.Round(DT.Rows(RowCount)("Gross"), 4))
                ' The Gross Tag keeps the header's Taxable value, which is the same on every row
                ' of the voucher.
                PGrid.Rows(RowCount).Cells("Gross").Tag = Val(Decimal.Round(DT.Rows(RowCount)("Taxable"), 4))
                PGrid.Rows(RowCount).Cells("TaxAmount").Value = Val(Decimal.Round(DT.Rows(RowCount)("TaxAmount"), 4))
                PGrid.Rows(RowCount).Cells("TAXAmount").Tag = SingleDouble("Select TaxRate From Master_Account Where ID='" & DT.Rows(RowCount)("Tax") & "'")
                PGrid.Rows(RowCount).Cells("Quantity").Value = Val(Decimal.Round(DT.Rows(RowCount)("Quantity"), 4))
                PGrid.Rows(RowCount).Cells("Pricelist").Value = DT.Rows(RowCount)("BPricelist")
                PGrid.Rows(RowCount).Cells("UnitQty").Value = DT.Rows(RowCount)("UnitQty")
                ' The unit conversion factor goes into the UnitQty Tag for later Unit
                ' recalculation in Grid_Row_Batch_Less.
                PGrid.Rows(RowCount).Cells("UnitQty").Tag = SingleInteger("Select Qty From  Master_Pricelist Where ID='" & DT.Rows(RowCount)("Unit") & "'", False)
                PGrid.Rows(RowCount).Cells("Unit").Tag = DT.Rows(RowCount)("Unit")
                PGrid.Rows(RowCount).Cells("Unit").Value = SingleString("Select (Select Name From Master_Unit Where ID=P.Unit) From  Master_Pricelist P Where ID='" & DT.Rows(RowCount)("Unit") & "'")
                PGrid.Rows(RowCount).Cells("FreeProduct").Value = DT.Rows(RowCount)("FreeProductName")
                PGrid.Rows(RowCount).Cells("FreeProduct").Tag = DT.Rows(RowCount)("FreeProduct")
                PGrid.Rows(RowCount).Cells("Salesman").Value = DT.Rows(RowCount)("SalesmanName")
                PGrid.Rows(RowCount).Cells("Salesman").Tag = DT.Rows(RowCount)("Salesman")
                PGrid.Rows(RowCount).Cells("weightscale").Value = DT.Rows(RowCount)("weightscale")
                Try
                    PGrid.Rows(RowCount).Cells("weight").Value = Val(DT.Rows(RowCount)("weight"))
                Catch ex As Exception
                End Try
                PGrid.Rows(RowCount).Cells("othercostrate1").Value = Val(Decimal.Round(DT.Rows(RowCount)("othercostrate1"), 4))
                PGrid.Rows(RowCount).Cells("othercostamount1").Value = Val(Decimal.Round(DT.Rows(RowCount)("othercostamount1"), 4))
                PGrid.Rows(RowCount).Cells("othercostrate2").Value = DT.Rows(RowCount)("othercostrate2")
                PGrid.Rows(RowCount).Cells("othercostamount2").Value = DT.Rows(RowCount)("othercostamount2")
                PGrid.Rows(RowCount).Cells("FreeProductQty").Value = Val(Decimal.Round(DT.Rows(RowCount)("FreeProductQty"), 4))
                PGrid.Rows(RowCount).Cells("NetAmount").Value = Val(Decimal.Round(DT.Rows(RowCount)("NetAmount"), 4))
                Try
                    ' Batch attributes and the batch company are loaded only when the saved batch
                    ' ID is nonzero.
                    If Val(DT.Rows(RowCount)("BatchID").ToString) <> 0 Then
                        PGrid.Rows(RowCount).Cells("BSize").Value = DT.Rows(RowCount)("BSize")
                        PGrid.Rows(RowCount).Cells("Company").Tag = SingleString("Select Companyname From Master_BatchList where ID='" & DT.Rows(RowCount)("BatchID") & "'")
                        PGrid.Rows(RowCount).Cells("Company").Value = SingleString("Select Name From Master_Company where ID='" & Val(PGrid.Rows(RowCount).Cells("Company").Tag) & "'")
                        PGrid.Rows(RowCount).Cells("Remarks1").Value = DT.Rows(RowCount)("Remarks1")
                        PGrid.Rows(RowCount).Cells("BColor").Value = DT.Rows(RowCount)("BColor")
                        PGrid.Rows(RowCount).Cells("BStyle").Value = DT.Rows(RowCount)("BStyle")
                        PGrid.Rows(RowCount).Cells("BPattern").Value = DT.Rows(RowCount)("BPattern")
                    End If
                Catch ex As Exception
                End Try
                Try
                    PGrid.Rows(RowCount).Cells(DeliveryItem.Name).Value = DT.Rows(RowCount)("DeliveryItem")
                Catch ex As Exception
                End Try
                Dim BWeight = ""
                Try
                    BWeight = SingleString("Select BWeight From Master_BatchList where ID='" & DT.Rows(RowCount)("BatchID") & "'")
                Catch ex As Exception
                End Try
                ' The batch BWeight text is appended to the product description, for example
                ' "Rice" followed by "5kg".
                PGrid.Rows(RowCount).Cells("Description").Value = SingleString("Select Description From Master_Product Where ID='" & DT.Rows(RowCount)("Product") & "'") + BWeight

                Try
                    Dim BatchFlg As String
                    BatchFlg = DT.Rows(RowCount)("BatchNo")
                    ' A batch number of "*" replaces the description with the row's own free-text
                    ' description. A DBNull batch number throws and is ignored.
                    If BatchFlg = "*" Then
                        PGrid.Rows(RowCount).Cells("Description").Value = DT.Rows(RowCount)(OwnDescription.Name)
                    End If
                Catch ex As Exception
                End Try

                ' Orders and delivery notes are totalled row by row from the rates just loaded.
                ' Other tables keep the stored amounts until Summations("View").
                If TableName.ToLower.Contains("salesorder") Or TableName.ToLower.Contains("deliverynote") Then
                    RowSummations(RowCount, "")
                    Summations("")
                End If
                Try
                    Warningcolors(RowCount)
                Catch ex As Exception
                End Try
                Try
                    ViewDeliveryItems(RowCount)
                Catch ex As Exception
                End Try
            Next
        Catch ex As Exception
        Finally
        End Try
        ' This runs once after loading, even when the loop failed partway.
        Summations("View")
        ''---------------------------------------condition view dealer account information       
        Try
            TAccount.Text = SingleString("Select Name From Master_Account Where ID='" & TAccount.Tag & "'")
            LAddress.Text = SingleString("Select Address1 from Master_Account Where ID='" & TAccount.Tag & "'")
            LAddress.Text += " " & Sql_String("Select Phone1+' '+City from Master_Account Where ID=@P0", Val(TAccount.Tag))
            Dim account_Type As Integer = SingleString("Select accounttype from Master_Account Where ID='" & TAccount.Tag & "'")
            Customer_accountType = account_Type
            ' Only non-cash accounts get a ledger balance, which is debit minus credit. It is
            ' written to LBalance only when CREDIT_LIMIT is 1, so debit 800 and credit 1000 show
            ' −200.
            If account_Type <> 1 Then
                Dim Credit As Decimal = Val(SingleDecimal("select ISNULL (SUM(dEBIT),0)-ISNULL (SUM(cREDIT),0) from S_B_AccountLedger wHERE Account ='" & TAccount.Tag & "'"))
                Dim balance As String = ""
                If Credit > 0 Then
                    balance = vbCrLf & "OLD BALANCE=Dr." & Math.Abs(Credit)
                Else
                    balance = vbCrLf & "OLD BALANCE=Cr." & Math.Abs(Credit)
                End If
                If CREDIT_LIMIT = 1 Then
                    LBalance.Text = Credit
                End If
            End If
        Catch ex As Exception
        End Try
        ' The entry boxes are cleared so the next scan starts fresh.
        TBatchNo.Text = ""
        TQuantity.Text = ""
        TRate.Text = ""
    End Sub


    ''' <summary>
    ''' Replaces a cell Tag with the text "Null" when it is Nothing, DBNull or numerically 0.
    ''' Val("abc") is 0, so a tag of "0" or "abc" becomes "Null", while "5" is kept.
    ''' </summary>
    Sub ASSINGNULLVALUE(ByVal I As Integer, ByVal COLNAME As String)
        Dim c As Boolean = False
        If PGrid.Rows(I).Cells(COLNAME).Tag Is Nothing Then
            c = True
        End If
        If c = False Then
            If IsDBNull(PGrid.Rows(I).Cells(COLNAME).Tag) = True Then
                c = True
            End If
        End If
        If c = False Then
            If Val(PGrid.Rows(I).Cells(COLNAME).Tag) = 0 Then
                c = True
            End If
        End If
        If c = True Then
            PGrid.Rows(I).Cells(COLNAME).Tag = "Null"
        End If

    End Sub

    ' The screen's labels and boxes: each label does what its key does.
    Private Sub LDiscount_II_Click1(sender As Object, e As EventArgs) Handles LDiscount_II.Click, Label4.Click
        LDiscount_II_Click(sender, e, "")
    End Sub

    Private Sub LLastBill_Click(sender As Object, e As EventArgs) Handles LLastBill.Click
        ' The Boolean result of Lastbill is not used here.
        Lastbill()
    End Sub

    ' The price list (Ctrl+H) and the coupon quantity (Ctrl+M).
    Private Sub TPricelist_Click(sender As Object, e As EventArgs) Handles TPricelist.Click, Label1.Click
        ' Each click moves the price list one step in the cycle that PRICELIST_CHANGE allows.
        PRICELIST_CHANGE()
    End Sub

    Private Sub Label34_Click(sender As Object, e As EventArgs) Handles Label34.Click
        Coupen_Sales_Load()
    End Sub

    ' Fill (the grid's context menu): the columns fill the grid's width, or keep their own widths again.
    Private Sub BTNFill_Click(sender As Object, e As EventArgs) Handles BTNFill.Click
        ' Each click toggles between Fill and None.
        PGrid.AutoSizeColumnsMode = If(PGrid.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill, DataGridViewAutoSizeColumnsMode.None, DataGridViewAutoSizeColumnsMode.Fill)
    End Sub

    ' Keys in the lookup list: Enter takes the highlighted batch into the bill, Escape closes the list.
    Private Sub CGrid_KeyDown(sender As Object, e As KeyEventArgs) Handles CGrid.KeyDown
        ' Enter adds the highlighted batch only when a row is selected. The next line closes the
        ' list either way.
        If e.KeyCode = Keys.Enter AndAlso CGrid.CurrentRow IsNot Nothing Then SUPER_SALES_GRID(CGrid.CurrentRow.Index)
        ' Marking the key handled keeps Enter and Escape from also acting on the lookup grid.
        If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Escape Then CGrid.Visible = False : TBatchNo.Focus() : e.Handled = True
    End Sub

    ' With SUPER_SALES_GRID_FOR_SEARCH, what is typed in the barcode box lists the batches it names in the lookup list.
    Private Sub TBatchNo_TextChanged(sender As Object, e As EventArgs) Handles TBatchNo.TextChanged
        ' With the option off, typing in the batch box never opens the lookup list.
        If Val(MAINFORM.GENERAL_OPTIONS_1("SUPER_SALES_GRID_FOR_SEARCH")) <> 1 Then Exit Sub
        If TBatchNo.Text.Trim = "" Then CGrid.Visible = False : Exit Sub
        ' The typed text is passed as a parameter wrapped in %…%, so it matches anywhere in a
        ' batch number or a product name. Stopped batches are excluded, and at most 50 rows are
        ' listed by product name. B.ID comes first because SUPER_SALES_GRID reads column 0.
        CGrid.DataSource = Sql_Table("Select Top(50) B.ID,B.BatchNo,P.Name as Product,Convert(Decimal(15,2),B.MRP) as MRP,Convert(Decimal(15,2),B.SalesRate) as SRate,Convert(Decimal(15,2),B.Quantity) as Stock From Master_BatchList B Join Master_Product P On P.ID=B.Product Where IsNull(B.Stopsales,0)=0 And (B.BatchNo Like @P0 Or P.Name Like @P0) Order By P.Name", "%" & TBatchNo.Text & "%")
        ' The list appears only when something matched.
        CGrid.Visible = CGrid.RowCount > 0
    End Sub

    ' A line of the bill entered closes the lookup list; each line shows its number; a line removed changes the totals.
    Private Sub PGrid_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles PGrid.CellEnter
        CGrid.Visible = False
    End Sub

    Private Sub PGrid_RowsAdded(sender As Object, e As DataGridViewRowsAddedEventArgs) Handles PGrid.RowsAdded
        ' Row headers are renumbered from the first added row to the end, one-based, so inserted
        ' rows shift the numbers after them.
        For I As Integer = e.RowIndex To PGrid.Rows.Count - 1 : PGrid.Rows(I).HeaderCell.Value = (I + 1).ToString : Next
    End Sub

    Private Sub PGrid_RowsRemoved(sender As Object, e As DataGridViewRowsRemovedEventArgs) Handles PGrid.RowsRemoved
        ' The totals are recalculated whenever grid rows are removed.
        Summations("")
    End Sub

    Private Sub Data_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TBatchNo.GotFocus, TQuantity.GotFocus, TCashreceipt.GotFocus
        ' The focused entry box is highlighted. Data_LostFocus restores the colours.
        sender.BackColor = Color.NavajoWhite
        sender.ForeColor = Color.Blue
    End Sub

    ' Only the batch and cash receipt boxes keep their text when focus leaves.
    Private Sub Data_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TBatchNo.LostFocus, TQuantity.LostFocus, TCashreceipt.LostFocus
        sender.BackColor = Color.Azure
        sender.ForeColor = Color.Black
        ' Of the three boxes only TQuantity is emptied when focus leaves.
        If sender.Name <> TBatchNo.Name And sender.Name <> TCashreceipt.Name Then sender.Text = ""
    End Sub

    ' Quantity and cash boxes take numbers only: digits, one decimal point and control keys.
    Private Sub Number_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TQuantity.KeyPress, TCashreceipt.KeyPress
        If Char.IsControl(e.KeyChar) Or Char.IsDigit(e.KeyChar) Then Exit Sub
        ' A decimal point is accepted only if the box has none yet, so "12.5" is allowed but a
        ' second "." is blocked.
        If e.KeyChar = "." AndAlso Not CStr(sender.Text & "").Contains(".") Then Exit Sub
        ' Any other key is swallowed.
        e.Handled = True
    End Sub

    Private Sub Hold_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles hold1.MouseHover, hold2.MouseHover, hold3.MouseHover, hold4.MouseHover, hold5.MouseHover, hold6.MouseHover, hold7.MouseHover, hold8.MouseHover, hold9.MouseHover, hold10.MouseHover, hold11.MouseHover
        CType(sender, Control).ForeColor = Color.Brown
        ' The hovered slot turns brown and bold. Hold_MouseLeave turns it back to black and
        ' regular.
        CType(sender, Control).Font = New Font(CType(sender, Control).Font, FontStyle.Bold)
    End Sub

    Private Sub Hold_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles hold1.MouseLeave, hold2.MouseLeave, hold3.MouseLeave, hold4.MouseLeave, hold5.MouseLeave, hold6.MouseLeave, hold7.MouseLeave, hold8.MouseLeave, hold9.MouseLeave, hold10.MouseLeave, hold11.MouseLeave
        CType(sender, Control).ForeColor = Color.Black
        ' A new Font is built from the current one with regular style, undoing the bold set on
        ' hover.
        CType(sender, Control).Font = New Font(CType(sender, Control).Font, FontStyle.Regular)
    End Sub
End Class
