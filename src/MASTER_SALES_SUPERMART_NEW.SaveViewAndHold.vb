Imports DevExpress.XtraBars
Partial Public Class MASTER_SALES_SUPERMART_NEW
    ''' <summary>
    ''' At 1, every product line filled by Grid_Row_Product_Only starts at quantity 1, even when a
    ''' quantity was passed in or the cell already held one. At 0, the passed quantity, the existing
    ''' cell value or the product's DefaultQty is kept.
    ''' </summary>
    Dim Sales_Product_Edit_Set_Default_Qty As Integer = 0
    ''' <summary>
    ''' At 1, a product added to a SALES bill first has its stock listed per location. A single
    ''' stocked location is taken as it is, several make the user pick one, and none at all stops
    ''' the product from being added.
    ''' </summary>
    Dim COMBINED_STOCK_ALL_LOCATION_WISE_IN_SALES_SEARCH As Integer = 0
    ''' <summary>
    ''' Used only in Grid_Row_Product_Only. When it is 1, sales orders and sales returns read stock
    ''' at the form's location and skip the negative-stock refusal.
    ''' </summary>
    Dim LWS As Integer = 0
    ''' <summary>
    ''' Compared with "NOT ALLOW" in Grid_Row_Product_Only. That value has the same effect on sales
    ''' orders and returns as LWS at 1.
    ''' </summary>
    Dim NS As String = ""
    ''' <summary>
    ''' Loaded by Template from PRICELIST_RWS_FORMAT. At 1, PRICELIST_CHANGE cycles through RETAIL
    ''' SALE, WHOLE SALE and SPECIAL SALE. At any other value it cycles through STANDARD, PRICE1 and
    ''' PRICE2.
    ''' </summary>
    Dim WRSFORMAT As Integer
    ''' <summary>
    ''' Set by Template from the DELIVERYBOY option. At 1, VIEWRowAdd labels a loaded bill that has
    ''' a delivery boy as DELIVERYBILL. At 0, the label shows the stored name and is captioned as
    ''' the salesman.
    ''' </summary>
    Dim Delivery_Boy_Option As Integer

    ''' <summary>
    ''' Puts one product on the bill. It loads the product, checks stock as the settings demand, and
    ''' fills row I, or a new row when Indexfrom is "Textbox". It then sets the batch, location,
    ''' quantity, unit, rates for the current price list, tax and discount, and finally totals the
    ''' row and then the bill. Any exception is swallowed, so a failure part-way leaves the row
    ''' partly filled.
    ''' </summary>
    Sub Grid_Row_Product_Only(ByVal I As Integer, Optional ByVal Indexfrom As String = "", Optional ByVal ProductID As String = "", Optional ByVal QTY As Decimal = 0)
        Try
            Dim Value As Decimal
            Dim SalesRate As Decimal
            Dim StkLocation As String
            Dim Defaultunit As Integer
            Dim DT_AllUnit As DataTable
            Dim DiscountRate As Decimal
            Dim l As Integer
            Dim Finalrate As Decimal
            Dim Locatinwisebalqty As Decimal
            Dim CompanyCondition As String
            ' The default HAVING clause keeps only locations whose receipts exceed their issues.
            ' In the location step below it drops every location that has a zero or negative
            ' balance.
            Dim Having As String = " having Sum(isnull(Receipt,0)-isnull(Issued,0))>0 "
            Dim SalesFreeQty As Decimal
            Dim DT_location As DataTable
            Dim ProductType As String

            ' This loads the product row and exits if the ID matches nothing. Incentives is three
            ' comma-separated rates, for example "1.50,2.00,0.00".
            DT = Get_Datatable("Select ID as Product,IsNull(MinQty,0) as MinQty,Description,Name,Parent,Package,IsNull(Barcode,'') as Barcode ,IsNull(InclRate,0) As InclRate ,IsNull(Weightscale,0) As Weightscale,DiscountRate,MRP,SalesRate ,Tax,PurchaseRate ,0 as Code,IsNull((Select Freeproductqty from Master_PriceList Where ID=MP.DefaultUnit),0) As Freeproductqty,Isnull(mP.Producttype,'Goods') as Producttype, convert(nvarchar(20),isnull(POSRate,0))+','+convert(nvarchar(20),isnull(SMRate,0))+','+convert(nvarchar(20),isnull(SRepRate,0)) as Incentives from Master_Product mp Where ID='" & Replace(ProductID, "'", "''") & "' ")
            If DT.Rows.Count = 0 Then Exit Sub
            Dim LocationId As Integer = 0
            CompanyCondition = ""
            ' The company filter is added to the location listing only when CompanyWise is 1.
            If CompanyWise = 1 Then CompanyCondition = " And Company='" & MAINFORM.CompanyName.Tag & "'"
            If TABLE = "SALESRETURN" Or TABLE = "SALESORDER" Then Having = ""
            If COMBINED_STOCK_ALL_LOCATION_WISE_IN_SALES_SEARCH = 1 And TABLE = "SALES" Then
                ' A location's balance is the sum of its receipts less its issues in StockLedger.
                ' The first column of each row is the location ID that is read just below.
                DT_location = General_Class.Get_Datatable("Select Location,Sum(isnull(Receipt,0)-isnull(Issued,0)) as Balance from StockLedger Where Product='" & DT.Rows(0)("Product") & "' " & CompanyCondition & " group By Location " & Having & " ")
                ' A single location with stock is taken without asking.
                If DT_location.Rows.Count = 1 Then LocationId = DT_location.Rows(0)(0)
                ' No location with stock leaves the status label naming the product and adds no
                ' row to the bill.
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
                    ' The product ID, followed by the company filter text, is handed to the
                    ' location dialog through AccessibleName.
                    Search.AccessibleName = Val(DT.Rows(0)("Product")) & CompanyCondition
                    If Search.ShowDialog = Windows.Forms.DialogResult.OK Then
                        ' The chosen location's ID is taken from the search box's Tag, not from
                        ' its text.
                        LocationId = Search.SEARCHTXT.Tag
                    End If
                End If
            End If
            Locatinwisebalqty = 0
            StkLocation = ""
            ProductType = ""
            ' The fragment ends in "And " so it can sit directly before the product condition in
            ' the stock query below.
            If LOCATION_WISE_STOCK_MAINTAIN = 1 Then StkLocation = " Location='" & LLocation.Tag & "' And "
            ' Sales orders and returns that meet this condition always read stock at the form
            ' location and never jump to skipstock. ProductType stays empty here, so the service
            ' override below does not apply.
            If (LWS = 1 Or NS = "NOT ALLOW") And (TABLE = "SALESORDER" Or TABLE = "SALESRETURN") Then
                StkLocation = " Location='" & LLocation.Tag & "' And "
            Else
                If LOCATION_WISE_STOCK_MAINTAIN = 1 Then
                    If StkLocation <> "" Then
                        ' A location that was found or picked in the combined-stock step replaces
                        ' the form's location. This happens only while location-wise stock is on,
                        ' because otherwise StkLocation stays empty.
                        If LocationId <> 0 Then
                            StkLocation = " Location='" & LocationId & "' And "
                        End If
                    End If
                End If
                Try
                    ' The product query defaults Producttype to 'Goods'. Only a product stored as
                    ' Service changes the stock result below.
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
                ' The balance is rounded to 2 places in SQL. When StkLocation is empty, it is the
                ' total across every location.
                Locatinwisebalqty = Val(SingleDecimal("Select CONVERT(DECIMAL(15,2), IsNull(Sum(Receipt),0)-IsNull(Sum(Issued),0)) from StockLedger Where " & StkLocation & " Product='" & DT.Rows(0)("Product") & "' "))
                ' In combined-stock sales, a chosen location with no balance still passes when the
                ' total across all locations is positive. The jump skips the negative-stock
                ' refusal below.
                If Val(COMBINED_STOCK_ALL_LOCATION_WISE_IN_SALES_SEARCH) = 1 And TABLE = "SALES" Then
                    If Locatinwisebalqty <= 0 Then
                        ' This second total ignores the location filter and adds receipts less
                        ' issues across all locations.
                        Dim abc As Decimal = Val(SingleDecimal("Select CONVERT(DECIMAL(15,2), IsNull(Sum(Receipt),0)-IsNull(Sum(Issued),0)) from StockLedger Where  Product='" & DT.Rows(0)("Product") & "' "))
                        If abc > 0 Then GoTo getstock
                    End If
                End If
                ' Services always pass the stock check by forcing a balance of 1. With
                ' location-wise stock, that 1 is also what BALANCEQTY shows.
                If ProductType = "Service" Then Locatinwisebalqty = 1
                ' The refusal names the form's location even when another location was chosen, and
                ' no row is added.
                If Locatinwisebalqty <= 0 And TABLE = "SALES" And NEGATIVE_STOCK = "NOT ALLOW" Then
                    Cus_Msg_Box("NOT Exist", "Stock Not Available In " & LLocation.Text, False, "", "OK")
                    Exit Sub
                End If
' The label sits inside the Try, so the combined-stock jump skips only the service override and
' the refusal.
getstock:
            Catch EX As Exception

            End Try
' Every path that has not exited arrives here, including bills whose settings skip the stock read.
' From here on, the row is filled.
skipstock:
            If Indexfrom = "Grid" And ProductID = "" Then
                ProductID = PGrid.Rows(I).Cells("Product").Tag
                If NEGATIVESTOCK("MASTER_PRODUCT", ProductID, I) = False Then Exit Sub
            ElseIf Indexfrom = "Grid" And I = 0 And ProductID <> "" Then
                I = PGrid.CurrentRow.Index
                If TABLE = "PURCHASERETURN" Then
                    If NEGATIVESTOCK("MASTER_PRODUCT", ProductID, I) = False Then Exit Sub
                End If
            End If
            ' A product from the barcode box goes on a new line, as a batch from it does.
            If Indexfrom = "Textbox" Then PGrid.Rows.Add() : I = PGrid.Rows.Count - 1
            ' Moving the current cell first means that later code reading PGrid.CurrentRow, such
            ' as Grid_Row_Batch_Less, works on this row.
            PGrid.CurrentCell = PGrid.Rows(I).Cells("Product")
            ' The Product cell keeps the product ID in its Tag and the name in its Value.
            ' Check_Error_Grid treats a Tag of 0 as an invalid product.
            PGrid.Rows(I).Cells("Product").Tag = DT.Rows(0)("Product")
            If LOCATION_WISE_STOCK_MAINTAIN = 1 Then
                ' This balance is what Check_Error_Grid compares with the quantity when negative
                ' stock is NOT ALLOW.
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
            ' The row Tag holds the product's Batch flag. At 1, the row needs a real batch, and at
            ' 0 it gets the BASE batch just below.
            PGrid.Rows(I).Tag = SingleInteger("Select  Batch From Master_Product Where ID='" & DT.Rows(0)("Product") & "'", False)
            ' A Weightscale Tag of 1 makes Check_Error_Grid demand a weight above 0. The
            ' under-unit step further down can also set it to 1.
            PGrid.Rows(I).Cells("Weightscale").Tag = SingleInteger("Select Weightscale From Master_Product Where ID='" & DT.Rows(0)("Product") & "'", False)
            PGrid.Rows(I).Cells("inclrate").Tag = SingleInteger("Select inclrate From Master_Product Where ID='" & DT.Rows(0)("Product") & "'", False)
            ' The line earns points when the product does, as a loaded bill's line (VIEWRowAdd) does.
            PGrid.Rows(I).Cells("Package").Tag = CInt(Sql_Decimal("Select Points From Master_Product Where ID=@P0", DT.Rows(0)("Product")))

            '***********BASIC BATCH ASSIGN**************
            If PGrid.Rows(I).Tag = 0 Then
                ' A product without batch tracking is sold against the batch name BASE. Its
                ' barcode and code come from the product row.
                PGrid.Rows(I).Cells("BatchNO").Value = "BASE"
                PGrid.Rows(I).Cells(Barcode.Name).Value = DT.Rows(0)("Barcode")
                PGrid.Rows(I).Cells("Code").Tag = DT.Rows(0)("Code")
                ' The location is taken in this order: the location picked or found for combined
                ' stock, then the form's location, then the product's own default location.
                If LocationId <> 0 Then
                    PGrid.Rows(I).Cells(Locations.Name).Tag = Val(LocationId)
                    PGrid.Rows(I).Cells(Locations.Name).Value = Sql_String("Select Name from Master_Location Where ID=@P0", Val(PGrid.Rows(I).Cells(Locations.Name).Tag))
                ElseIf Val(LLocation.Tag) <> 0 Then
                    PGrid.Rows(I).Cells(Locations.Name).Tag = Val(LLocation.Tag)
                    PGrid.Rows(I).Cells(Locations.Name).Value = Sql_String("Select Name from Master_Location Where ID=@P0", Val(PGrid.Rows(I).Cells(Locations.Name).Tag))
                End If
                Try
                    ' The product's default location is used only when neither earlier source gave
                    ' an ID. A failed lookup leaves the cell as it was.
                    If Val(PGrid.Rows(I).Cells(Locations.Name).Tag) = 0 Then
                        PGrid.Rows(I).Cells(Locations.Name).Tag = CInt(Sql_Decimal("Select Location from Master_Product Where ID=@P0", DT.Rows(0)("Product")))
                        PGrid.Rows(I).Cells(Locations.Name).Value = Sql_String("Select Name from Master_Location Where ID=@P0", Val(PGrid.Rows(I).Cells(Locations.Name).Tag))
                    End If
                Catch ex As Exception
                End Try
            Else
                ' A batch-tracked row starts with an empty batch, which Check_Error_Grid flags
                ' until a batch is chosen.
                PGrid.Rows(I).Cells("BatchNO").Value = ""
            End If
            '***********BASIC BATCH ASSIGN END**************

            If PGrid.Rows(I).Cells("Weightscale").Tag = 0 Then
                ' For products that are not weighed, the weight is locked at 0, so it cannot be
                ' typed in and it adds nothing to the totals.
                PGrid.Rows(I).Cells("Weight").ReadOnly = True
                PGrid.Rows(I).Cells("Weight").Value = 0
            Else
                PGrid.Rows(I).Cells("Weight").ReadOnly = False
            End If
            ' A nonzero QTY from the caller is written first. The default-quantity setting below
            ' can still replace it.
            If QTY <> 0 Then
                PGrid.Rows(I).Cells("Quantity").Value = QTY
            End If
            ' This setting overrides any passed QTY with 1. Otherwise the order is the passed QTY,
            ' the existing cell value, the product DefaultQty, then 1.
            If Sales_Product_Edit_Set_Default_Qty = 1 Then
                PGrid.Rows(I).Cells("Quantity").Value = 1
            End If
            ' The UnitQty Tag holds how many base units the default unit stands for. It is read
            ' from the Qty of the price-list row that the product names as its DefaultUnit.
            PGrid.Rows(I).Cells("UnitQty").Tag = SingleDouble("Select Qty from  Master_Pricelist Where  ID=( Select DefaultUnit from Master_Product Where ID ='" & DT.Rows(0)("Product") & "')")
            If Val(PGrid.Rows(I).Cells("Quantity").Value) = 0 Then
                ' An empty or zero quantity falls back to the product's DefaultQty. If that is
                ' also 0, it falls back to 1.
                PGrid.Rows(I).Cells("Quantity").Value = SingleDouble("Select DefaultQty from Master_Product Where ID ='" & DT.Rows(0)("Product") & "'")
                If Val(PGrid.Rows(I).Cells("Quantity").Value) = 0 Then PGrid.Rows(I).Cells("Quantity").Value = 1
            End If
            If PGrid.Rows(I).Cells("Quantity").Value = 0 Then PGrid.Rows(I).Cells("Quantity").Value = 1
            ' Quantity is converted to base units through the default unit's Qty, so 3 × 12 = 36.
            PGrid.Rows(I).Cells("UnitQty").Value = PGrid.Rows(I).Cells("Quantity").Value * PGrid.Rows(I).Cells("UnitQty").Tag
            ' DefaultUnit is the ID of a Master_Pricelist row, not of a Master_Unit. This is why
            ' the unit name below is reached through P.Unit.
            Defaultunit = SingleInteger("Select DefaultUnit from Master_Product Where ID ='" & DT.Rows(0)("Product") & "'", False)
            DT_AllUnit = New DataTable

            PGrid.Rows(I).Cells("Unit").Value = SingleString("Select (Select NAME From Master_Unit Where ID=P.Unit) from  Master_Pricelist P Where  ID=" & Defaultunit)
            PGrid.Rows(I).Cells("Unit").ToolTipText = SingleString("Select (Select Description From Master_Unit Where ID=P.Unit) from  Master_Pricelist P Where  ID=" & Defaultunit)
            ' The Unit Tag keeps the price-list row ID. Check_Error_Grid flags a Tag of 0, and
            ' SaveHeader stores it as the line's Unit.
            PGrid.Rows(I).Cells("Unit").Tag = Defaultunit
            ' Only rows without batch tracking get this landing cost here. SaveHeader stores the
            ' Tag, rounded to 2 places, as the line's SP_Rate.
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
            ' This holds the price-list ID that the rates are read from. It starts as the default
            ' unit and is switched to the under unit when one is found.
            Dim Defaultunit_under_object As String = Defaultunit
            If Defaultunit_under <> 0 Then
                ' This looks for this product's own price-list row whose Unit is the under unit.
                ' An ID of 0 means there is no such row.
                Dim Under_Unit_ID As Integer = SingleInteger("Select ID from Master_Pricelist Where   ProductNAME='" & DT.Rows(0)("Product") & "' And Unit='" & Defaultunit_under & "' ", False)
                Dim Under_Unit_ID_QTY As Decimal = SingleDecimal("Select convert(decimal(15,2),1/Qty) from Master_Pricelist Where ID='" & Under_Unit_ID & "'")
                ' Both values must be nonzero. The row then becomes weighed, so Check_Error_Grid
                ' requires its weight above 0 and the weight is no longer reset to 0.
                If Under_Unit_ID <> 0 And Under_Unit_ID_QTY <> 0 Then
                    Defaultunit_under_object = Under_Unit_ID
                    PGrid.Rows(I).Cells("Weightscale").Tag = 1
                    PGrid.Rows(I).Cells("Weight").Value = Under_Unit_ID_QTY
                End If
            End If
            ' The rates come from the under-unit row when one was found, otherwise from the
            ' default unit. If no row matches, the rate cells keep what they held.
            DT_AllUnit = Get_Datatable("Select IsNull(SalesRate,0) As SalesRate,IsNull(SalesRate1,0) as SalesRate1,IsNull(SalesRate2,0) As SalesRate2,IsNull(SalesRate3,0) As SalesRate3,ISNULL(SPLINCLRATE,0) as SPLINCLRATE,IsNull(PurchaseRate,0) As PurchaseRate,IsNull(MRPRate,0) AS MRPRate,IsNull(DiscountRate,0) AS DiscountRate,IsNull(Freeproduct,0) AS Freeproduct  From Master_PriceList Where ID='" & Defaultunit_under_object & "'")
            ' The body always reads row 0, so the rates come from the first matching price-list
            ' row. With no match, the loop does not run.
            For l = 0 To DT_AllUnit.Rows.Count - 1
                ' Unknown price list names fall back to the standard rate. PRICE4 maps to
                ' SPLINCLRATE.
                If TPricelist.Text = "STANDARD" Then
                    ' Each rate is rounded to 4 decimal places before it goes into the grid.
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
                ' The purchase, MRP and discount rates come from the same price-list row whatever
                ' price list is chosen.
                PGrid.Rows(I).Cells("PurchaseRate").Value = Decimal.Round(DT_AllUnit.Rows(0)("PurchaseRate"), 4)
                PGrid.Rows(I).Cells("MRPRate").Value = Decimal.Round(DT_AllUnit.Rows(0)("MRPRate"), 4)
                PGrid.Rows(I).Cells("DiscountRate").Value = Decimal.Round(DT_AllUnit.Rows(0)("DiscountRate"), 4)
            Next

            ' The TAX Tag is the tax account ID. Check_Error_Grid flags a Tag of 0, and the saved
            ' line stores it as the line's Tax.
            PGrid.Rows(I).Cells("TAX").Tag = DT.Rows(0)("TAX")
            PGrid.Rows(I).Cells("TAX").Value = SingleDouble("Select Name From Master_Account Where ID='" & DT.Rows(0)("TAX") & "'")
            ' The TAXAmount Tag holds the tax account's percentage rate. The per-unit tax below
            ' and Grid_Row_Batch_Less both read it.
            PGrid.Rows(I).Cells("TAXAmount").Tag = SingleDouble("Select TaxRate From Master_Account Where ID='" & DT.Rows(0)("TAX") & "'")
            ' In tax-in-basic-rate mode the rate is made tax-exclusive, so 105 at 5% becomes 100.
            ' The inclrate tag is cleared to match.
            Try
                ' Both values pass through Val, so an empty balance or minimum counts as 0. With a
                ' minimum of 10, a balance of 8 reads "(8<10)", and a balance of exactly 10 also
                ' warns.
                Dim StockBalance As Decimal = Val(PGrid.Rows(I).Cells(BALANCEQTY.Name).Value)
                Dim Minimum As Decimal = Val(DT.Rows(0)("MinQty"))
                ' The warning fires when the balance is at or below a positive minimum.
                If Minimum > 0 Then
                    If Minimum >= StockBalance Then
                        ' The status stays orange-red with this text until other code changes the
                        ' label.
                        Lstatus.ForeColor = Color.OrangeRed
                        Lstatus.Text = "Minimum Stock" & vbNewLine & PGrid.Rows(I).Cells(Product.Name).Value & " Less Than Minimum Stock (" & PGrid.Rows(I).Cells(BALANCEQTY.Name).Value & "<" & Minimum & ")"
                    End If
                End If
            Catch ex As Exception
            End Try
            SalesRate = PGrid.Rows(I).Cells("SalesRate").Value
            DiscountRate = PGrid.Rows(I).Cells("DiscountRate").Value
            SalesFreeQty = PGrid.Rows(I).Cells("UnitQty").Value
            ' The Inclrate cell's tooltip shows the sales rate chosen for the current price list.
            PGrid.Rows(I).Cells(Inclrate.Name).ToolTipText = SalesRate
            ' The discount uses UnitQty, which is in base units, not Quantity. For example, 50 ×
            ' 10% × 36 = 180.
            Value = SalesRate * (DiscountRate / 100) * SalesFreeQty

            ' The discount amount is rounded to 2 places. The unrounded value is not kept
            ' anywhere.
            PGrid.Rows(I).Cells("DiscountAmount").Value = Decimal.Round(Value, 2)

            ' Per-unit tax is the tax percent of SalesRate less the DiscountRate cell value. For
            ' example, (100 − 10) × 5% = 4.5.
            PGrid.Rows(I).Cells("TAXAmount").Value = (Val(PGrid.Rows(I).Cells("TAXAmount").Tag) / 100) * (PGrid.Rows(I).Cells("SalesRate").Value - Val(PGrid.Rows(I).Cells("DiscountRate").Value))
            ' The TAX cell ends up showing the tax account's name.
            PGrid.Rows(I).Cells("TAX").Value = SingleString("Select Name From Master_Account Where ID='" & PGrid.Rows(I).Cells("TAX").Tag & "'")
            ' Row totals are worked out before the bill totals, because Summations builds on them.
            RowSummations(PGrid.Rows(I).Index, "")
            Summations("")
            ' This is read after RowSummations, so the tag takes the Inclrate value as it stands
            ' once the row is totalled.
            PGrid.Rows(I).Cells("SalesRate").Tag = PGrid.Rows(I).Cells(Inclrate.Name).Value
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Saves the bill under the table prefix in TABLE, as header first and then one body row per
    ''' grid line. It returns True only when every line is written. Checks on the account, amount,
    ''' cash, coupon and credit limit come first. The invoice number is then chosen, and the header
    ''' is inserted for new bills or updated for viewed and held ones. An update deletes the old
    ''' lines and writes them again. Labels and GoTo steer between the retry, insert, update and
    ''' body steps.
    ''' </summary>
    Function SaveHeader() As Boolean
        ' An empty bill is never saved.
        If PGrid.RowCount = 0 Then Return False
        Dim SqlAccountType As Integer
        Dim s As String = ""
        ' Action records whether this call inserted or updated the header. A failed line removes
        ' the bill only when it was inserted.
        Action = ""
        Dim CashAccount As String = ""
        Dim Cashreceipt As Decimal = 0
        ' The account type is read before the account check. Type 1 marks a cash customer.
        SqlAccountType = General_Class.SingleInteger("Select AccountType From Master_Account Where ID='" & TAccount.Tag & "'", 0)
        If Val(TAccount.Tag) = 0 Then Return False
        If Val(LInvoicevalue.Text) = 0 Then
            LStatus.Text = "Zero Netamount Not Allowed!.." & LInvoicevalue.Text
            Return False

        End If
        ' A cash customer must pay at least the amount due, unless the bill is being held. For
        ' example, with 500 due, a cash receipt of 400 is refused and the cash box gets focus.
        If SqlAccountType = 1 Then
            ' With this option, the cash receipt is filled with the amount due, so the check below
            ' always passes.
            If NO_NEED_SALES_CASHRECEIPT = 1 Then TCashreceipt.Text = Val(LCInvoicevalue.Text)
            If Val(TCashreceipt.Text) < Val(LCInvoicevalue.Text) And TABLE <> "HOLD" Then
                LStatus.Text = "Cashbill Not Allow Less Than " & LCInvoicevalue.Text
                TCashreceipt.SelectAll()
                TCashreceipt.Focus()
                Return False
            End If
            ' VIEWRowAdd sets the "old" tag on a loaded bill. The first save only focuses the cash
            ' box and clears the tag, so the bill is saved on the next attempt.
            If TCashreceipt.Tag = "old" Then
                TCashreceipt.Focus()
                TCashreceipt.Tag = ""
                Return False
            End If

            ' For a cash customer, the customer's own account is the cash account.
            CashAccount = TAccount.Tag
            Cashreceipt = Val(TCashreceipt.Text)
        Else


            ' For a credit customer, the save goes ahead only while the cash box shows its focused
            ' colour. Data_GotFocus sets NavajoWhite. Otherwise the first attempt moves focus
            ' there and returns False.
            If TCashreceipt.BackColor <> Color.NavajoWhite Then
                TCashreceipt.Focus()
                Return False
            End If

            ' A credit bill books any cash against the lowest-ID non-group cash account.
            CashAccount = General_Class.SingleInteger("Select Min(ID) From Master_Account Where AccountType=1 and isgroup=0", 0)
            Cashreceipt = Val(TCashreceipt.Text)
        End If



        ' The account name is compared case-insensitively, so "CoupenSales" also matches.
        If TAccount.Text.ToLower = "coupensales" Then
            If Val(LBalance.Text) <> Val(CoupenValue.Text) Then
                ' The result is rounded to a whole number. For example, a balance of 100, cash of
                ' 0 and a coupon value of 150 give -50, which asks for a refund of 50.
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
            ' This check applies only to new bills. AccessibleName holds the credit limit and Tag
            ' holds the old balance, so with a limit of 5000 a balance of 5200 stops the save. A
            ' failure inside the check is ignored.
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
        ' IDs that are 0 are turned into the text NULL or Null so that they fall into the SQL
        ' unquoted as a null value.
        If Val(CreditCard) = 0 Then CreditCard = "NULL"
        ' The discount account is the lowest-ID account of type 16, or Null when there is none.
        Dim DiscountID As String = General_Class.SingleInteger("Select Min(ID) From Master_Account Where AccountType=16", 0)
        If DiscountID = 0 Then DiscountID = "Null"
        ' A points customer or delivery boy of 0 is stored as a SQL null, in the same way as the
        ' card account.
        Dim Pointscustomer As String = Val(LPointsCustomer.Tag)
        If Pointscustomer = 0 Then Pointscustomer = "Null"
        Dim Deliveryboy As String = Val(LDeliveryboy_Tag)
        If Deliveryboy = 0 Then Deliveryboy = "Null"
        Dim CashTran As Boolean = False
        ' The bill date is DateValue in yyyy-MM-dd form. The bill time is the current clock time
        ' in 12-hour form with AM or PM.
        Dim DateTime1 As String = Format(DateValue, "yyyy-MM-dd")
        Dim BillTime As String = Format(Now, "hh:mm tt")
        ' Roundoff comes from Template. For example, with 0 places an invoice of 123.45 gives
        ' Round 123 and RoundedValue -0.45, which is stored as RoundedPaise.
        Dim Round As Decimal = Math.Round(CDec(Val(LInvoicevalue.Text)), Roundoff)
        Dim RoundedValue As Decimal = CType(Round, Double) - Val(LInvoiceamount.Text)
        ' PointDiscount is written as 0 here. It is replaced by the points discount in the update
        ' that follows a successful save of the lines.
        Dim SStock As Integer = 0
        Dim TaxAc As String = ""
        ' A hold number that this user already has is updated in place. Any other hold number is
        ' inserted, and in both cases invoice numbering is skipped.
        If TABLE = "HOLD" Then
            If General_Class.SingleInteger("Select Count(*) From " & TABLE & "_Header Where VNO='" & TInvoice.Text & "' And Username=" & Val(MAINFORM.Username.Tag), 0) = 0 Then GoTo InsertHeader
            GoTo UpdateHeader
        End If
        Dim pp As Integer = 0
        ' Due days are stored in Remarks6 and are read only for credit accounts. Cash bills store
        ' 0.
        If SqlAccountType <> 1 Then pp = General_Class.SingleInteger("Select isnull(Duedays,0)  from Master_Account  Where ID='" & TAccount.Tag & "'", 0)
        Dim CardCreatedby As String = ""
        Dim k As Integer = 0
        ' Bills that are not new skip numbering and go to the VIEW check.
        If MODE <> "NEW" Then GoTo CheckView
        ' A number typed in with the menu's Insert (TInvoice.AccessibleDescription) is saved as it is, and refused
        ' when it is taken.
        If TInvoice.AccessibleDescription <> "Insert" Then TInvoice.Text = General_Class.InvoiceID(Salestype.Text, TABLE & "_Header", Val(MAINFORM.Username.Tag), TInvoice.Tag, Val(TAccount.Tag), Format(DateValue, "dd/MM/yy"), "")
        ' A number not yet in the header table goes straight to the insert.
        If General_Class.SingleInteger("Select Count(*) From " & TABLE & "_Header Where VNO='" & TInvoice.Text & "' ", 0) = 0 Then GoTo InsertHeader
        If TInvoice.AccessibleDescription = "Insert" Then
            MsgBox("Cannot Insert V.No " & TInvoice.Text & ",V.No Already Exist!")
            TInvoice.AccessibleDescription = ""
            Return False
        End If
RetryInvoice:
        ' Every retry draws a fresh number from InvoiceID. After the first attempt, k allows up to
        ' five more.
        TInvoice.Text = General_Class.InvoiceID(Salestype.Text, TABLE & "_Header", Val(MAINFORM.Username.Tag), TInvoice.Tag, Val(TAccount.Tag), Format(DateValue, "dd/MM/yy"), "")
InsertHeader:
        ' Contra takes the sales type's Tag and Status is 1. Billingtime joins the bill date with
        ' the current time. Text fields have their apostrophes doubled, and the card and voucher
        ' accounts go in unquoted.
        CashTran = Cmd_Execute("INSERT INTO " & TABLE & "_Header(VNo, Account,Contra,Doctor,Patient,Pricelist,Date,BillTime,Quantity,FreeProductQty,TotalItems,Tax,Discount,Discount1,PointDiscount,PointsCustomer,NetAmount,Salesman,Systemname,Username,Status,CashAccount,CashReceipt,RoundedPaise,InvoiceValue,TowardsVNo,DiscountID,Gross,Netcharges,Company,Remarks1,Remarks4,CashRefund,Billingtime,Remarks6,Remarks2,Remarks3,Points,Pointsvalue,DeliveryBoy,Remarks5,CardDescription,CoupenQty,CoupenValue,BankReceipt,Voucher,BankAccount,VoucherAccount,TaxType)VALUES ('" & TInvoice.Text & "' ," & TAccount.Tag & " ," & Salestype.Tag & " ,NULL ,NULL ,'" & TPricelist.Text & "','" & DateTime1 & "' ,'" & BillTime & "' ,'" & Val(LQty.Text) & "','" & Val(LFreeQty.Text) & "','" & Val(Me.PGrid.RowCount) & "','" & Val(LTax.Text) & "','" & Val(LDiscount.Text) & "','" & Val(LDiscount_II.Text) & "'," & Val(SStock) & "," & Pointscustomer & ",'" & Val(LNetamount.Text) & "', " & Val(MAINFORM.Username.Tag) & ", '" & MAINFORM.Systemname.Caption & "','" & Val(MAINFORM.Username.Tag) & "',1," & CashAccount & ",'" & Cashreceipt & "','" & RoundedValue & "','" & Round & "',''," & DiscountID & ",'" & Val(Grossamount) & "','" & 0 & "' ,'" & Val(MAINFORM.CompanyName.Tag) & "','" & GPay & "','" & Transno & "', '" & Val(LRefund.Text) & "','" & DateTime1 & Format(Now, " hh:mm:ss ttt") & "','" & Val(pp) & "',N'" & LName.Text.Replace("'", "''") & "',N'" & SAddress1.Replace("'", "''") & "',N'" & LCurrentpoints.Text & "',N'" & LPointsvalue.Text & "'," & Deliveryboy & ",'" & DeliveryPackages & "','" & CoupenValue.AccessibleDescription & "','" & Val(CoupenQty.Text) & "','" & Val(CoupenValue.Text) & "','" & Val(LCard.Text) & "','" & Val(LVoucher.Text) & "'," & CreditCard & " ," & Voucher & ",'STATE TAX' )")
        ' A failed insert is retried with a new number, up to five times, before the user is told
        ' to try again.
        If CashTran = False Then
            If k < 5 Then
                k = k + 1
                GoTo RetryInvoice
            End If
            MsgBox(TInvoice.Text & " Stored Failed/Tri-Again?")
            Return False
        End If
        Action = "insert"
        ' A new bill's lines are stamped with the current user as their Username.
        CardCreatedby = Val(MAINFORM.Username.Tag)
        GoTo SaveBody
CheckView:
        ' Any mode other than NEW and VIEW, for example EDIT, reaches ResetMode. There the bill is
        ' saved as a new bill with a fresh number.
        If MODE <> "VIEW" Then GoTo ResetMode
UpdateHeader:
        ' The update sets Contra to 1, Status to 0 and Salesman to null. The salesman is written
        ' back after the lines are saved.
        CashTran = Cmd_Execute("UPDATE " & TABLE & "_Header SET Date='" & DateTime1 & "' ,VoucherAccount=" & Voucher & ",BankAccount=" & CreditCard & ", BankReceipt='" & Val(LCard.Text) & "',Voucher='" & Val(LVoucher.Text) & "', Account=" & TAccount.Tag & ",Contra=1,Doctor=NULL,Patient=NULL,Pricelist='" & TPricelist.Text & "',Quantity='" & Val(LQty.Text) & "',FreeProductQty='" & Val(LFreeQty.Text) & "',TotalItems='" & Val(Me.PGrid.RowCount) & "',Tax='" & Val(LTax.Text) & "',Discount='" & Val(LDiscount.Text) & "',Discount1='" & Val(LDiscount_II.Text) & "',PointDiscount='" & Val(0) & "',PointsCustomer=" & Pointscustomer & ",NetAmount='" & Val(LNetamount.Text) & "',InvoiceValue='" & Round & "',RoundedPaise='" & RoundedValue & "',Salesman=NULL,Status=0,TowardsVNo='',DiscountID=" & DiscountID & ",Gross='" & Val(Grossamount) & "',Netcharges='" & Val(0) & "',CashAccount=" & CashAccount & ",Remarks1='" & GPay & "',Remarks4='" & Transno & "',CashReceipt='" & Cashreceipt & "',CashRefund='" & Val(LRefund.Text) & "',Remarks2=N'" & LName.Text.Replace("'", "''") & "',Remarks3=N'" & SAddress1.Replace("'", "''") & "',Points='" & Val(LCurrentpoints.Text) & "',Pointsvalue='" & Val(LPointsvalue.Text) & "',DeliveryBoy=" & Deliveryboy & ",Remarks5='" & DeliveryPackages & "',CardDescription='" & CoupenValue.AccessibleDescription & "',CoupenQty='" & Val(CoupenQty.Text) & "',CoupenValue='" & Val(CoupenValue.Text) & "' Where VNo='" & TInvoice.Text & "'")
        ' A re-saved bill keeps the user who created it as the Username of its lines.
        CardCreatedby = General_Class.SingleInteger("Select Username from " & TABLE & "_Header Where VNo='" & TInvoice.Text & "'", 0)

        If CardCreatedby = "" Then CardCreatedby = "NULL"
        ' The old lines are deleted only after the header update succeeds. They are written again
        ' in the loop below.
        If CashTran = True Then Cmd_Execute("delete from " & TABLE & "_body where vno='" & TInvoice.Text & "'")
        Action = "update"
        GoTo SaveBody
ResetMode:
        MODE = "NEW"
        ' After switching to NEW, the bill goes through numbering and the insert like any new
        ' bill.
        If k < 5 Then
            k = k + 1
            GoTo RetryInvoice
        End If
SaveBody:
        ' The body is written only after the header step succeeds. Each grid row becomes one body
        ' row.
        If CashTran = True Then
            For i = 0 To PGrid.RowCount - 1
                ' AssignInfo runs for each row before that row's cells are read for the insert.
                AssignInfo(i)
                ' DBNull cells are replaced so that the string building below does not fail. A
                ' blank weight then goes through Val as 0.
                If IsDBNull(PGrid.Rows(i).Cells("Weight").Value) = True Then PGrid.Rows(i).Cells("Weight").Value = ""
                If IsDBNull(PGrid.Rows(i).Cells("WeightScale").Value) = True Then PGrid.Rows(i).Cells("WeightScale").Value = ""
                If IsDBNull(PGrid.Rows(i).Cells("inclrate").Value) = True Then PGrid.Rows(i).Cells("inclrate").Value = 0

                ' Cells whose Tag holds an ID go in unquoted: batch, free product, salesman, tax
                ' and cess. Profit is first written as NetAmount less the SP_Rate cell, for
                ' example 110 - 90 = 20, and the update after the loop recalculates it.
                s = "INSERT INTO " & TABLE & "_Body (VNo,Product,Package,BatchNo,SalesRate,MRPRate,Purchaserate,Gross,Quantity,Pricelist,UnitQty,Unit,FreeProduct,FreeProductQty,Salesman,DiscountRate,DiscountAmount,Tax,TaxAmount,NetAmount,Variance,Weightscale,Weight,Inclrate,Company,Systemname,Username,Remarks1,SPInclrate,Remarks2,Remarks6,TaxRate,Taxable,SP_Rate,NSP_Rate,Profit,Cess,CessAmount) VALUES ('" & TInvoice.Text & "','" & PGrid.Rows(i).Cells("Product").Tag & "','" & PGrid.Rows(i).Cells("Package").Value & "'," & PGrid.Rows(i).Cells("BatchNO").Tag & ",'" & PGrid.Rows(i).Cells("Salesrate").Value & "','" & PGrid.Rows(i).Cells("MRPRate").Value & "' ,'" & PGrid.Rows(i).Cells("Purchaserate").Value & "','" & Val(PGrid.Rows(i).Cells("Gross").Value) & "','" & Val(PGrid.Rows(i).Cells("Quantity").Value) & "','" & PGrid.Rows(i).Cells("Pricelist").Value & "','" & PGrid.Rows(i).Cells("UnitQty").Value & "','" & PGrid.Rows(i).Cells("Unit").Tag & "'," & PGrid.Rows(i).Cells("FreeProduct").Tag & ",'" & Val(PGrid.Rows(i).Cells("FreeProductQty").Value) & "'," & PGrid.Rows(i).Cells("Salesman").Tag & ",'" & Val(PGrid.Rows(i).Cells("DiscountRate").Value) & "','" & Val(PGrid.Rows(i).Cells("DiscountAmount").Value) & "'," & PGrid.Rows(i).Cells("Tax").Tag & ",'" & Val(PGrid.Rows(i).Cells("TaxAmount").Value) & "','" & Val(PGrid.Rows(i).Cells("NetAmount").Value) & "','" & Val(PGrid.Rows(i).Cells("Variance").Value) & "','" & PGrid.Rows(i).Cells("WeightScale").Value & "','" & Val(PGrid.Rows(i).Cells("Weight").Value) & "','" & Val(PGrid.Rows(i).Cells("inclrate").Value) & "','" & Val(MAINFORM.CompanyName.Tag) & "','" & (DirectCast(MAINFORM.Systemname, BarItem)).Caption & "'," & CardCreatedby & ",'" & Val(PGrid.Rows(i).Cells("Remarks1").Value) & "','" & Val(PGrid.Rows(i).Cells(SPLInclrate.Name).Value) & "',N'" & PGrid.Rows(i).Cells(DeliveryItem.Name).Value & "',N'" & PGrid.Rows(i).Cells(OwnDescription.Name).Value & "',N'" & Val(PGrid.Rows(i).Cells(TAXAmount.Name).Tag) & "',N'" & Val(PGrid.Rows(i).Cells(Gross.Name).Tag) & "','" & Math.Round(Val(PGrid.Rows(i).Cells(SP_Rate.Name).Tag), 2) & "','" & Math.Round(Val(PGrid.Rows(i).Cells(SP_Rate.Name).Value), 2) & "','" & Math.Round(Val(PGrid.Rows(i).Cells(NetAmount.Name).Value) - Val(PGrid.Rows(i).Cells(SP_Rate.Name).Value), 2) & "'," & PGrid.Rows(i).Cells(Cess.Name).Tag & ",'" & Val(PGrid.Rows(i).Cells(Cessamount.Name).Value) & "')"

                If Cmd_Execute(s) = False Then
                    ' Only a bill inserted in this call is removed again. After an update, the
                    ' lines written before the failure stay.
                    If Action = "insert" Then
                        Cmd_Execute("Delete from " & TABLE & "_body where vno=@P0", TInvoice.Text)
                        CashTran = Cmd_Execute("Delete from " & TABLE & "_header where vno='" & TInvoice.Text & "'")
                    End If
                    MsgBox(TInvoice.Text & " failed, please check the error")
                    ' The line number in the status is 1-based, so a failure on the first grid row
                    ' reads Line No 1.
                    LStatus.Text = "Please Check Line No " & i + 1

                    Return False
                End If

            Next
            ' The loop returns on any failed line, so reaching this point means every line was
            ' written.
            If CashTran = True Then
                ' The header also keeps the points discount, the salesman picked on the bill and the value before tax (the
                ' lines' Taxable); each line's profit is its taxable amount less its cost; then the shipping details.
                Sql_Execute("Update " & TABLE & "_Header Set PointDiscount=@P0,Salesman=@P1,Taxable=@P2 Where VNo=@P3 Update " & TABLE & "_Body Set Profit=Taxable-IsNull(Purchaserate,0)*Quantity Where VNo=@P3", Val(LPointsDiscount.Text), If(Val(LSalesman.Tag) = 0, Nothing, CObj(Val(LSalesman.Tag))), Math.Round(PGrid.Rows.Cast(Of DataGridViewRow).Sum(Function(R) CDec(Val(R.Cells(Gross.Name).Tag))), 2), TInvoice.Text)
                ' Shipping details are stored once the header and lines exist.
                StoreShipping(TInvoice.Text)
                ' Clearing the Insert marker means that the next bill gets a generated number
                ' again.
                TInvoice.AccessibleDescription = ""
                ' The saved number becomes the last bill, which is the one Lastbill (F12)
                ' reprints.
                LLastInvoice.Text = TInvoice.Text

                ' These labels show the time and value of the bill just saved.
                Label53.Text = Format(Now, "hh:mmtt")

                Label56.Text = LInvoicevalue.Text

                ' With holds shared between users, the hold labels are refreshed after every save.
                If ALLOW_UNHOLD_TO_ALL_USER = 1 Then Holdinformation()
                Return True
            Else
                MsgBox(TInvoice.Text & " Body Information,Can't Store,Check Your System Settings")
                Return False
            End If


        Else
            ' This message covers a header insert or update that did not succeed.
            MsgBox(TInvoice.Text & " Header Information,Can't Store,Check Your System Settings")
            Return False
        End If
    End Function


    ''' <summary>
    ''' Loads the store options from MAINFORM.GENERAL_OPTIONS_1 into this form's fields. Each option
    ''' has its own Try, so one missing option leaves only its field unchanged. It then hides
    ''' controls according to the user type and lays out the grid columns from GridAdjustment for
    ''' the sales type. BTN_Refresh runs it again together with Holdinformation.
    ''' </summary>
    Sub Template()
        Try
            ' Roundoff is the number of decimal places SaveHeader rounds the invoice value to.
            Roundoff = Val(MAINFORM.GENERAL_OPTIONS_1("Roundoff"))
        Catch ex As Exception
        End Try
        Dim dt As DataTable
Try
' At 1, the weight-sticker button is shown. Its separator is used by WeightSticker to split each
' sticker line.
Barcode_Weighing_Sticker = Val(MAINFORM.GENERAL_OPTIONS_1("Barcode_Weighing_Sticker"))
' The separator comes from GENERAL_OPTIONS_4 under the same key as the flag.
Barcode_Sep = MAINFORM.GENERAL_OPTIONS_4("Barcode_Weighing_Sticker")
Wei_Sep_Scan_Sticker = Val(MAINFORM.GENERAL_OPTIONS_1("Wei_Sep_Scan_Sticker"))
If (Barcode_Weighing_Sticker = 1) Then
    BTN_WeightSticker.Visible = True
Else
    BTN_WeightSticker.Visible = False
End If
Catch ex As Exception

End Try
        Try


            ' Math.Abs makes -1 count the same as 1.
            VEGITABLEREAD = Math.Abs(Val(MAINFORM.GENERAL_OPTIONS_1("VEGITABLEREAD")))
            If VEGITABLEREAD = 1 Then
                ' The scale port settings come from the application's user settings, not from the
                ' store options.
                BaudRate = Val(My.Settings.BaudRate)
                DataBit = Val(My.Settings.Databits)
                Portname = My.Settings.PortName
                ' Any missing port setting turns the scale reading off by resetting the flag, so
                ' later code sees it as disabled.
                If BaudRate = 0 Or DataBit = 0 Or Portname = "" Then
                    VEGITABLEREAD = 0
                Else
                    ReadSerialPort()
                End If

            End If
        Catch ex As Exception

        End Try
        Try
            ' Tries the short name with account type 5 first, then falls back to the plain name.
            If Val(CreditCard) = 0 Then CreditCard = SingleInteger("Select Max(ID) from Master_Account Where ( Shortname='Creditcard') And Accounttype=5", False)
            If Val(CreditCard) = 0 Then CreditCard = SingleInteger("Select Max(ID) from Master_Account Where ( Name='Creditcard') ", False)
            ' The text "Null" gives Val 0, so the next call repeats the lookup.
            If Val(CreditCard) = 0 Then CreditCard = "Null"
        Catch ex As Exception
            ' Any failure in the lookup leaves the card account as the SQL null text.
            CreditCard = "Null"
        End Try
        Try

            ' Like most flags here, the value goes through Math.Abs, so -1 counts as on.
            NOT_ALLOW_NEGATIVE_QUANTITY = Math.Abs(Val(MAINFORM.GENERAL_OPTIONS_1("NOT_ALLOW_NEGATIVE_QUANTITY")))
        Catch ex As Exception

        End Try

        Try
            ALLOW_WHOLE_SALE_QTY = Math.Abs(Val(MAINFORM.GENERAL_OPTIONS_1("ALLOW_WHOLE_SALE_QTY")))
            ' When this admin-only setting is 1, it overrides ALLOW_WHOLE_SALE_QTY: admins get 1
            ' and everyone else gets 0, whatever the store value.
            If Val(MAINFORM.GENERAL_OPTIONS_1("ALLOW_WHOLE_SALE_QTY_ADMIN_ONLY")) = 1 Then
                If MAINFORM.Usertype.Caption <> "ADMIN" Then ALLOW_WHOLE_SALE_QTY = 0 Else ALLOW_WHOLE_SALE_QTY = 1
            End If
        Catch ex As Exception

        End Try
        Try

            Manual_Tamil_Dummy_Product = Math.Abs(Val(MAINFORM.GENERAL_OPTIONS_1("Manual_Tamil_Dummy_Product")))

        Catch ex As Exception

        End Try
        Try
            ' The voucher account is the highest-ID account named Voucher, or the null text when
            ' there is none. SaveHeader writes it unquoted.
            Voucher = SingleInteger("Select Max(ID) from Master_Account Where Name='Voucher'", False)
            If Val(Voucher) = 0 Then Voucher = "Null"
        Catch ex As Exception
            Voucher = "Null"
        End Try

        Try

            ' The BARCODE_TO_QTY option is kept in the BARCODE_TO_QTY_999 field.
            BARCODE_TO_QTY_999 = Math.Abs(Val(MAINFORM.GENERAL_OPTIONS_1("BARCODE_TO_QTY")))
            ALL_BARCODE_FOCUS_QTY = Math.Abs(Val(MAINFORM.GENERAL_OPTIONS_1("ALL_BARCODE_FOCUS_QTY")))
        Catch ex As Exception

        End Try


        Try
            ALLOW_NEGATIVE_DISCOUNT = Math.Abs(Val(MAINFORM.GENERAL_OPTIONS_1("ALLOW_NEGATIVE_DISCOUNT")))
        Catch ex As Exception

        End Try
        Try
            Pricelist_Change_Each_Sales_Row = Math.Abs(Val(MAINFORM.GENERAL_OPTIONS_1("Pricelist_Change_Each_Sales_Row")))
        Catch ex As Exception

        End Try

        Try
            COUPEN_SALES = Math.Abs(Val(MAINFORM.GENERAL_OPTIONS_1("COUPEN_SALES")))
        Catch ex As Exception

        End Try
        ' Without coupon sales, the coupon label is taken over to show the company name across the
        ' whole panel.
        If COUPEN_SALES = 0 Then
            CoupenQty.Visible = False : CoupenValue.Visible = False
            Label34.Text = MAINFORM.CompanyName.Caption
            Label34.TextAlign = ContentAlignment.MiddleCenter
            Label43.Visible = False
            Label34.Dock = DockStyle.Fill
        End If

        Try
            CREDIT_LIMIT = Math.Abs(Val(MAINFORM.GENERAL_OPTIONS_1("CREDIT_LIMIT")))

        Catch ex As Exception

        End Try
        Try
            ALERT_PURCHASERATE_LESS_SALESRATE = Math.Abs(Val(MAINFORM.GENERAL_OPTIONS_1("ALERT_PURCHASERATE_LESS_SALESRATE")))
        Catch ex As Exception

        End Try
        Try
            ' PRICELIST_CHANGE cycles through 2 or 3 price lists. Any other count keeps the first
            ' list.
            PRICELIST_COUNT = Math.Abs(Val(MAINFORM.GENERAL_OPTIONS_1("PRICELIST_COUNT")))
        Catch ex As Exception

        End Try
        Try
            ' There is no Math.Abs here, so only a value of exactly 1 shares holds between users.
            ' A value of -1 keeps them per user.
            ALLOW_UNHOLD_TO_ALL_USER = Val(MAINFORM.GENERAL_OPTIONS_1("ALLOW_UNHOLD_TO_ALL_USER"))
        Catch ex As Exception

        End Try
        Try
            ' At 1, SaveHeader fills a cash customer's receipt with the amount due.
            NO_NEED_SALES_CASHRECEIPT = Val(MAINFORM.GENERAL_OPTIONS_1("NO_NEED_SALES_CASHRECEIPT"))
        Catch ex As Exception

        End Try
        Try
            NOT_ALLOW_RATE_TYPE_WHOLESALE_RETAILSALE_PRICE_ONLY = Math.Abs(Val(MAINFORM.GENERAL_OPTIONS_1("NOT_ALLOW_RATE_TYPE_WHOLESALE_RETAILSALE_PRICE_ONLY")))
        Catch ex As Exception

        End Try
        Try
            CREDIT_NOT_ALLOW_CASHRECEIPT = Math.Abs(Val(MAINFORM.GENERAL_OPTIONS_1("CREDIT_NOT_ALLOW_CASHRECEIPT")))
        Catch ex As Exception

        End Try


        Try

            ' An exception anywhere in this block skips every later step in it, including the
            ' delivery-boy labels.
            If MAINFORM.Usertype.Caption <> "ADMIN" Then
                ' These restrictions apply only when the user type caption is not ADMIN.
                If (MAINFORM.GENERAL_OPTIONS_1("DISABLE_SEARCH_EXCEPT_ADMIN") = 1) Then
                    BTNSearch.Enabled = False
                End If
                ' SET_ENABLE_QTY_ONLY_CASHIER hides the rate, MRP and discount inputs, so such
                ' users can enter only quantities.
                If MAINFORM.GENERAL_OPTIONS_1("SET_ENABLE_QTY_ONLY_CASHIER") = "1" Then
                    TDiscount.Visible = False : TMrp.Visible = False : TLRate.Visible = False : TRate.Visible = False
                    TLMRP.Visible = False : TLDisc.Visible = False
                End If
                If MAINFORM.GENERAL_OPTIONS_1("SET_DISABLE_SEARCH_ONLY_CASHIER") = "1" Then
                    BTNSearch.Enabled = False
                End If
            End If
            ' These settings only hide controls and never show them again, so an earlier step's
            ' hiding stays in force.
            If Val(MAINFORM.GENERAL_OPTIONS_1("DISABLE_MRP_DISCOUNT")) = 1 Then
                TLMRP.Visible = False : TLDisc.Visible = False : TMrp.Visible = False : TDiscount.Visible = False
            End If
            If Val(MAINFORM.GENERAL_OPTIONS_1("DISABLE_MRP_DISCOUNT_EXCEPT_ADMIN")) = 1 Then
                If MAINFORM.Usertype.Caption <> "ADMIN" Then
                    TLMRP.Visible = False : TLDisc.Visible = False : TMrp.Visible = False : TDiscount.Visible = False
                End If
            End If
            ' Compared as the text "1", so a value like "01" counts as off.
            If MAINFORM.GENERAL_OPTIONS_1("DELIVERYBOY") = "1" Then
                Delivery_Boy_Option = 1
                LDeliveryBoy_Text = "Deliveryboy"
                Label24.Text = "(C+B) Deliveryboy:"
            Else
                Delivery_Boy_Option = 0
                LDeliveryBoy_Text = "Salesman"
                Label24.Text = "(C+B) Salesman:"
            End If
        Catch ex As Exception

        End Try
        Try
            ' PRICELIST_CHANGE reads this to choose between the two sets of price-list names.
            WRSFORMAT = Val(MAINFORM.GENERAL_OPTIONS_1("PRICELIST_RWS_FORMAT"))
        Catch ex As Exception

        End Try

        Try
            ' HIDE_POINTSDETAILS hides the points panels and labels. The points values themselves
            ' are still computed and saved.
            If Val(MAINFORM.GENERAL_OPTIONS_1("HIDE_POINTSDETAILS")) = 1 Then
                Panel32.Visible = False
                Panel33.Visible = False
                Label13.Visible = False
                LBalancepoint.Visible = False
                Label18.Visible = False
                LPointsvalue.Visible = False


            End If
        Catch ex As Exception

        End Try

        ' Hide every column first, so only columns listed in GridAdjustment for this sales type
        ' appear. If no rows are found, the grid shows no columns.
        For i = 0 To PGrid.ColumnCount - 1 Step +1
            PGrid.Columns(i).Visible = False
        Next
        dt = New DataTable
        ' Fill mode makes the FillWeight values below act as shares of the grid width. BTNFill
        ' switches it off and on.
        PGrid.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        ' Rows are keyed by "SM_" plus the sales type text, with apostrophes doubled to keep the
        ' SQL literal valid, and read in Display_At order.
        dt = Get_Datatable("Select Field,Width,ISNull(Visiblity,'True') As Visiblity,LabelName,Display_At From GridAdjustment Where GridName='SM_" & Replace(Salestype.Text, "'", "''") & "' Order By Display_At")
        For i = 0 To dt.Rows.Count - 1 Step +1


            ' A per-row Try means a field name with no matching column, or a bad value, skips only
            ' that row.
            Try
                ' Item(0) is the column name, 2 its visibility (a NULL counts as True), 3 its
                ' header text and 4 its display position. The visibility text must convert to a
                ' Boolean, or the row is skipped.
                PGrid.Columns(dt.Rows(i).Item(0)).Visible = dt.Rows(i).Item(2)
                PGrid.Columns(dt.Rows(i).Item(0)).HeaderText = dt.Rows(i).Item(3)
                PGrid.Columns(dt.Rows(i).Item(0)).DisplayIndex = Val(dt.Rows(i).Item(4))
                ' Columns are not sortable, so clicking a header never reorders the lines of the
                ' bill.
                PGrid.Columns(dt.Rows(i).Item(0)).SortMode = DataGridViewColumnSortMode.NotSortable
                ' In Fill mode, widths are shared in proportion to FillWeight: weights 100 and 300
                ' give 1/4 and 3/4 of the grid. A FillWeight of 0 is rejected by the grid and
                ' lands in the Catch.
                If PGrid.Columns(dt.Rows(i).Item(0)).Visible = True Then PGrid.Columns(dt.Rows(i).Item(0)).FillWeight = Val(dt.Rows(i).Item(1))
            Catch ex As Exception

            End Try
        Next
        ' Runs after the columns are set up; it changes only the cell font.
        SetFont()
        Try
            ' Whole-sale quantity mode hides the rate input even for admins.
            If (ALLOW_WHOLE_SALE_QTY = 1) Then
                TLRate.Visible = False : TRate.Visible = False
            End If

        Catch ex As Exception
        End Try

    End Sub


    ''' <summary>
    ''' Loads a saved bill of TableName, such as SALES, SALESORDER or HOLD, into the grid. One query
    ''' joins the header with the body lines. The first line fills the header fields, and every line
    ''' is completed with lookups into the master tables. Afterwards, viewed and held bills get back
    ''' their points, salesman and per-line taxable values, the totals are worked out, and the
    ''' account details are shown. A query with no rows sets VIEWDATA and leaves the grid empty.
    ''' </summary>
    Public Sub VIEWRowAdd(ByVal TableName As String, ByVal VNo As String, Optional ByVal OrderNo As String = "")
        Try
            ' The grid is cleared first, so a loaded bill always replaces whatever lines were on
            ' screen.
            PGrid.Rows.Clear()
            Dim Condition = ""
            If OrderNo <> "" Then
                ' With an order number, only lines whose IDs are listed in Orderreport for this
                ' voucher are loaded.
                Condition = " And SB.ID In (Select ID From Orderreport Where VNo='" & VNo & "')"
            End If
            ' Held bills are restricted to the current user unless holds are shared. This
            ' condition replaces any order filter.
            If TableName = "HOLD" And ALLOW_UNHOLD_TO_ALL_USER = 0 Then
                Condition = " And SH.Username='" & Val(MAINFORM.Username.Tag) & "' and Sb.Username='" & Val(MAINFORM.Username.Tag) & "' "
            End If
            ' CashReceived is the refund plus the invoice value less the voucher and card amounts.
            ' For example, 1000 + 50 - 100 - 200 = 750. The lines are read in body ID order.
            DT = Get_Datatable("Select IsNull(sh.Taxable,0) as Taxable,IsNull(CardDescription,'') as CardDescription,Isnull(BankReceipt,0) as Card,Isnull(Voucher,0) as Voucher,IsNull(CoupenQty,0) as CoupenQty ,IsNull(CoupenValue,0) as CoupenValue,IsNull(SB.Remarks1,'') as Remarks1,IsNull(SB.Remarks2,'') as DeliveryItem,IsNull(SB.SPInclrate,0) as SPLInclrate,SB.ID, IsNull(SH.DeliveryBoy,0) as Deliveryboy,IsNull((Select Name from Master_Account Where Sh.DeliveryBoy=ID),'') as DeliveryBoyname, SB.Product ,IsNull(sb.inclrate,0) as inclrate,Sb.Weightscale,sb.weight,SH.TowardsVNo,SH.Pricelist,SB.Pricelist as BPriceList,IsNull(SB.Gross,0) As Gross,SB.Package,SB.BatchNo as BatchID,(Select BatchNo From Master_BatchList Where ID=SB.BatchNo) as BatchNo,IsNull(SB.DiscountRate,0) As DiscountRate,IsNull(SB.DiscountAmount,0)  As DiscountAmount,IsNull(SB.PurchaseRate,0)  As PurchaseRate,IsNull(SB.MRPRate,0)  As  MRPRate,IsNull(SB.SalesRate,0)  As SalesRate,IsNull(SB.Quantity,0)  As Quantity,SB.Unit,IsNull(SB.UnitQty,0)  As  UnitQty,(Select Name From Master_Product Where ID=SB.FreeProduct) As FreeProductName,IsNull((Select Name From Master_Size Where ID=(Select Min(Size) From Master_BatchList  Where SB.BatchNo =ID)),'') AS BSize,IsNull((Select Name From Master_Pattern Where ID=(Select Min(Pattern) From Master_BatchList  Where SB.BatchNo =ID)),'') AS BPattern,IsNull((Select Name From Master_Style Where ID=(Select Min(Style) From Master_BatchList  Where SB.BatchNo =ID)),'') AS BStyle,IsNull((Select Name From Master_Color Where ID=(Select Min(Color) From Master_BatchList  Where SB.BatchNo =ID)),'') AS BColor,(Select Name From Master_Account Where ID=SB.Salesman) As SalesmanName,SB.FreeProduct,SB.Salesman,IsNull(SB.FreeProductQty,0)  As FreeProductQty ,SB.TAX,IsNull(SB.TAXAmount,0)  As TAXAmount,IsNull(SB.NetAmount,0) As NetAmount,SH.Account,SH.Salesman,SH.Doctor,SH.Patient ,IsNull(SB.SP_Rate,0) as SP_Rate,IsNull(SB.NSP_Rate,0) as NSP_Rate,SH.Date,isnull(sb.othercostrate1,0) as othercostrate1,isnull(sb.othercostrate2,0) as othercostrate2,isnull(sb.othercostamount1,0) as othercostamount1,isnull(sb.othercostamount2,0) as othercostamount2,IsNull(sh.UserName,0) as UserName,SH.Discount1,SH.Netamount as TNetamount,IsNull(SH.CashRefund,0)+IsNull(Sh.Invoicevalue,0)-IsNull(Voucher,0)-IsNull(BankReceipt,0) as CashReceived,IsNull(Sh.Remarks2,0) as LName,IsNull(Sh.Remarks3,0) as Address,IsNull(Sh.Remarks5,'') as DeliveryPackages,IsNull(SB.Remarks6,'') as OwnDescription,IsNull(Points,0) as Points From " & TableName & "_Header SH Right Join " & TableName & "_Body SB On SH.VNo =SB.VNo Where SH.VNo='" & VNo.Replace("'", "''") & "' " & Condition & " Order By sb.ID")
            If DT.Rows.Count = 0 Then
                ' VIEWDATA marks that the voucher had no lines, and the grid stays empty.
                VIEWDATA = True
                Exit Sub
            End If

            For RowCount As Integer = 0 To DT.Rows.Count - 1
                PGrid.Rows.Add()
                If RowCount = 0 Then
                    ' Header fields are read from the first line only, since every joined line
                    ' carries the same header.
                    DateValue = CDate(DT.Rows(RowCount)("Date"))
                    TDate.Text = Format(DateValue, "dddd, dd,MMMM,yyyy")
                    TAccount.Tag = DT.Rows(RowCount)("Account")
                    LDeliveryBoy_Text = DT.Rows(RowCount)("Deliveryboyname")
                    LDeliveryboy_Tag = DT.Rows(RowCount)("Deliveryboy")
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
                        ' With the delivery-boy option, a bill that has a delivery boy shows
                        ' DELIVERYBILL. Otherwise the stored name is shown, which in that mode is
                        ' labelled as the salesman.
                        If Delivery_Boy_Option = 1 Then
                            If Val(LDeliveryboy_Tag) <> 0 Then
                                LDeliveryBoy_Text = "DELIVERYBILL"
                            End If
                        Else
                            LDeliveryBoy_Text = DT.Rows(RowCount)("DeliveryBoyname")
                        End If
                    Catch ex As Exception
                    End Try
                    Try
                        TPricelist.Text = DT.Rows(RowCount)("PRICELIST")
                    Catch ex As Exception

                    End Try
                    TAccount.Text = SingleString("Select Name From Master_Account Where ID='" & DT.Rows(RowCount)("Account") & "'")
                    Dim CASH_CUSTOMER = SingleInteger("Select accounttype From Master_Account Where ID='" & DT.Rows(RowCount)("Account") & "'", False)
                    ' A cash customer's receipt comes from the header's CashReceived. A credit
                    ' customer's receipt is read from Sales_Header under the number currently in
                    ' TInvoice.
                    If CASH_CUSTOMER = 1 Then
                        TCashreceipt.Text = Val(DT.Rows(RowCount)("CashReceived"))
                    Else
                        TCashreceipt.Text = Val(SingleDecimal("Select CashReceipt From Sales_Header Where VNo='" + TInvoice.Text.Replace("'", "''") + "'"))
                    End If
                    ' The "old" tag makes SaveHeader's first attempt only focus the cash box. A
                    ' held bill starts with no cash and no tag, so it saves on the first attempt.
                    TCashreceipt.Tag = "old"
                    If TABLE = "HOLD" Then
                        TCashreceipt.Text = 0
                        TCashreceipt.Tag = ""
                    End If
                    Try
                        Dim NET_AMOUNT_BEFORE_DISCOUNT As Decimal = Val(DT.Rows(RowCount)("TNetamount"))
                        Dim DISCOUNT_RATE As Decimal = Val(DT.Rows(RowCount)("Discount1"))
                        ' The bill discount is kept as a percentage of the net amount. For
                        ' example, 100 on a net of 2000 gives 5. A zero net amount makes the
                        ' calculation throw, and the Catch leaves the Tag as it was.
                        Dim DISCOUNT_INCLUSIVE_RATE As Decimal = (CDec(100) * DISCOUNT_RATE) / Val(NET_AMOUNT_BEFORE_DISCOUNT)
                        LDiscount_II.Tag = DISCOUNT_INCLUSIVE_RATE
                    Catch ex As Exception

                    End Try
                    Try
                        LName.Text = DT.Rows(RowCount)("LName")
                        SAddress1 = DT.Rows(RowCount)("Address")
                    Catch ex As Exception
                    End Try
                End If
                ' The batch, weighing and inclusive flags come from the product's current master
                ' record, not from the saved line.
                PGrid.Rows(RowCount).Tag = SingleInteger("Select Batch From Master_Product Where ID='" & DT.Rows(RowCount)("Product") & "'", False)
                PGrid.Rows(RowCount).Cells("Weightscale").Tag = SingleInteger("Select Weightscale From Master_Product Where ID='" & DT.Rows(RowCount)("Product") & "'", False)
                PGrid.Rows(RowCount).Cells("inclrate").Tag = SingleInteger("Select inclrate From Master_Product Where ID='" & DT.Rows(RowCount)("Product") & "'", False)
                Try
                    PGrid.Rows(RowCount).Cells(SPLInclrate.Name).Value = Decimal.Round(DT.Rows(RowCount)("SPLInclrate"), 4)
                Catch ex As Exception
                End Try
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
                    ' The SP_Rate Tag holds the saved landing cost, and its Value holds the saved
                    ' NSP_Rate.
                    PGrid.Rows(RowCount).Cells(SP_Rate.Name).Tag = Val(DT.Rows(RowCount)("SP_Rate"))
                    PGrid.Rows(RowCount).Cells(SP_Rate.Name).Value = Val(DT.Rows(RowCount)("NSP_Rate"))
                Catch ex As Exception

                End Try
                Try
                    PGrid.Rows(RowCount).Cells(OwnDescription.Name).Value = DT.Rows(RowCount)("OwnDescription")
                Catch ex As Exception

                End Try
                ' The batch cell shows the batch number and keeps the batch ID in its Tag. Rows
                ' without batch tracking show BASE instead.
                PGrid.Rows(RowCount).Cells("BatchNO").Value = DT.Rows(RowCount)("BatchNO")
                PGrid.Rows(RowCount).Cells("BatchNO").Tag = DT.Rows(RowCount)("BatchID")
                Try
                    ' Delivery packages come from the header, so every line sets the same value.
                    DeliveryPackages = DT.Rows(RowCount)("DeliveryPackages")
                Catch ex As Exception
                End Try
                If PGrid.Rows(RowCount).Tag = 0 Then
                    PGrid.Rows(RowCount).Cells("BatchNO").Value = "BASE"
                End If
                PGrid.Rows(RowCount).Cells("Product").Tag = DT.Rows(RowCount)("PRODUCT")
                Try
                    ' The company starts as the product's company. For lines with a batch, it is
                    ' replaced by the batch's company further down.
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
                    ' The rate tooltip shows the batch's Salesrate1 and the Tag holds its
                    ' Salesrate. The Quantity Tag keeps the batch's WSQty.
                    PGrid.Rows(RowCount).Cells("Salesrate").ToolTipText = SingleDecimal("Select Salesrate1 From Master_BatchList where ID='" & DT.Rows(RowCount)("BatchID") & "'")
                    PGrid.Rows(RowCount).Cells("Salesrate").Tag = SingleDecimal("Select Salesrate From Master_BatchList where ID='" & DT.Rows(RowCount)("BatchID") & "'")
                    PGrid.Rows(RowCount).Cells(Quantity.Name).Tag = SingleDecimal("Select WSQty From Master_BatchList where ID='" & DT.Rows(RowCount)("BatchID") & "'")
                Catch ex As Exception
                End Try
                PGrid.Rows(RowCount).Cells("Benefit").Value = SingleString("SELECT NAME FROM Master_Benefit WHERE ID IN ( SELECT BenefitName FROM Master_Product WHERE ID='" & DT.Rows(RowCount)("Product") & "')")
                ' The location shown is the product's default location, not the location stored
                ' with the line.
                PGrid.Rows(RowCount).Cells(Locations.Name).Value = Sql_String("SELECT NAME FROM Master_Location WHERE ID IN ( SELECT Location FROM Master_Product WHERE ID=@P0)", DT.Rows(RowCount)("Product"))
                PGrid.Rows(RowCount).Cells("Product").Value = SingleString("Select Name From Master_Product  Where ID='" & DT.Rows(RowCount)("Product") & "'")
                If PGrid.Rows(RowCount).Tag = 0 Then
                    ' The balance is today's stock from the master tables, not the stock at the
                    ' time of the sale. Rows without batch tracking use the product's quantity,
                    ' and the others use the batch's quantity.
                    PGrid.Rows(RowCount).Cells("BALANCEQTY").Value = SingleDouble("Select Quantity From Master_Product Where ID='" & DT.Rows(RowCount)("Product") & "'")
                Else
                    PGrid.Rows(RowCount).Cells("BALANCEQTY").Value = SingleDouble("Select Quantity From Master_Batchlist Where ID='" & DT.Rows(RowCount)("BatchID") & "'")
                End If
                ' The BALANCEQTY Tag keeps the product's minimum quantity.
                PGrid.Rows(RowCount).Cells("BALANCEQTY").Tag = SingleDouble("Select MinQty From Master_Product Where ID='" & DT.Rows(RowCount)("Product") & "'")
                PGrid.Rows(RowCount).Cells("Package").Value = DT.Rows(RowCount)("Package")
                ' As in Grid_Row_Product_Only, the Package Tag carries the product's points.
                PGrid.Rows(RowCount).Cells("Package").Tag = SingleInteger("Select Points From Master_Product Where ID='" & DT.Rows(RowCount)("Product") & "'", False)
                ' Every saved figure is rounded to 4 places and passed through Val, so the cells
                ' hold Double values.
                PGrid.Rows(RowCount).Cells("DiscountRate").Value = Val(Decimal.Round(DT.Rows(RowCount)("DiscountRate"), 4))
                PGrid.Rows(RowCount).Cells("DiscountAmount").Value = Val(Decimal.Round(DT.Rows(RowCount)("DiscountAmount"), 4))
                PGrid.Rows(RowCount).Cells("PurchaseRate").Value = Val(Decimal.Round(DT.Rows(RowCount)("PurchaseRate"), 4))
                PGrid.Rows(RowCount).Cells("MRPRate").Value = Val(Decimal.Round(DT.Rows(RowCount)("MRPRate"), 4))
                PGrid.Rows(RowCount).Cells("SalesRate").Value = Val(Decimal.Round(DT.Rows(RowCount)("SalesRate"), 4))
                ' The Tax Tag is the saved tax account ID. The rate in the TAXAmount Tag below is
                ' read from that account as it is now.
                PGrid.Rows(RowCount).Cells("Tax").Tag = Val(Decimal.Round(DT.Rows(RowCount)("Tax"), 4))
                PGrid.Rows(RowCount).Cells("inclrate").Value = Val(Decimal.Round(DT.Rows(RowCount)("inclrate"), 4))
                PGrid.Rows(RowCount).Cells("Tax").Value = SingleString("Select Name From Master_Account Where ID='" & DT.Rows(RowCount)("Tax") & "'")
                PGrid.Rows(RowCount).Cells("Gross").Value = Val(Decimal.Round(DT.Rows(RowCount)("Gross"), 4))
                ' For now the Gross Tag holds the header's Taxable. For viewed and held bills,
                ' each line's own Taxable replaces it after the loop.
                PGrid.Rows(RowCount).Cells("Gross").Tag = Val(Decimal.Round(DT.Rows(RowCount)("Taxable"), 4))
                PGrid.Rows(RowCount).Cells("TaxAmount").Value = Val(Decimal.Round(DT.Rows(RowCount)("TaxAmount"), 4))
                PGrid.Rows(RowCount).Cells("TAXAmount").Tag = SingleDouble("Select TaxRate From Master_Account Where ID='" & DT.Rows(RowCount)("Tax") & "'")
                PGrid.Rows(RowCount).Cells("Quantity").Value = Val(Decimal.Round(DT.Rows(RowCount)("Quantity"), 4))
                PGrid.Rows(RowCount).Cells("Pricelist").Value = DT.Rows(RowCount)("BPricelist")
                PGrid.Rows(RowCount).Cells("UnitQty").Value = DT.Rows(RowCount)("UnitQty")
                ' The UnitQty Tag is the price-list Qty as a whole number, and the unit conversion
                ' multiplies by it.
                PGrid.Rows(RowCount).Cells("UnitQty").Tag = SingleInteger("Select Qty From  Master_Pricelist Where ID='" & DT.Rows(RowCount)("Unit") & "'", False)
                PGrid.Rows(RowCount).Cells("Unit").Tag = DT.Rows(RowCount)("Unit")
                ' The Unit Tag keeps the saved price-list ID, and the cell shows the unit name
                ' reached through that price-list row.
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
                    ' Batch details, remarks and the batch's company are filled only for lines
                    ' that have a batch ID.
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
                ' The description is the product's description followed by the batch's weight
                ' text.
                PGrid.Rows(RowCount).Cells("Description").Value = SingleString("Select Description From Master_Product Where ID='" & DT.Rows(RowCount)("Product") & "'") + BWeight

                Try
                    Dim BatchFlg As String
                    BatchFlg = DT.Rows(RowCount)("BatchNo")
                    ' A line whose batch number is "*" shows its own saved description instead.
                    If BatchFlg = "*" Then
                        PGrid.Rows(RowCount).Cells("Description").Value = DT.Rows(RowCount)(OwnDescription.Name)
                    End If
                Catch ex As Exception
                End Try

                ' Only sales orders and delivery notes have their totals recalculated line by
                ' line. Other bills keep their saved line figures until Summations runs after the
                ' loop.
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
            ' The error is shown, but the points, totals and account steps below still run.
            MsgBox(ex.Message)
        Finally
        End Try
        ' A found or recalled held bill keeps its points customer, points discount and salesman, and each line its own value before tax
        ' (the Taxable read above is the header's), so saving it again keeps them.
        Dim H As DataTable = If(Me.AccessibleName = "VIEW" Or TableName = "HOLD", Sql_Table("Select IsNull(PointsCustomer,0),IsNull(PointDiscount,0),IsNull(Salesman,0),IsNull((Select Name From Master_Account Where ID=SH.Salesman),'') From " & TableName & "_Header SH Where VNo=@P0", VNo), New DataTable)
        If H.Rows.Count <> 0 Then
            LPointsCustomer.Tag = Val(H.Rows(0)(0)) : LPointsDiscount.Text = Val(H.Rows(0)(1))
            ' The salesman is restored only when the header holds one.
            If Val(H.Rows(0)(2)) <> 0 Then LSalesman.Tag = Val(H.Rows(0)(2)) : LSalesman.Text = H.Rows(0)(3)
            Dim B As DataTable = Sql_Table("Select IsNull(Taxable,0) From " & TableName & "_Body Where VNo=@P0 Order By ID", VNo)
            ' The Taxable values are paired with the grid rows in body ID order, the same order as
            ' the main query. Extra rows on either side are left alone.
            For R As Integer = 0 To Math.Min(B.Rows.Count, PGrid.RowCount) - 1 : PGrid.Rows(R).Cells(Gross.Name).Tag = Val(B.Rows(R)(0)) : Next
        End If
        ' The "View" argument is passed so that the totals are worked out for a loaded bill.
        Summations("View")
        ''---------------------------------------condition view dealer account information       
        Try
            TAccount.Text = SingleString("Select Name From Master_Account Where ID='" & TAccount.Tag & "'")
            Accountinfor(Val(TAccount.Tag))
            Dim account_Type As Integer = SingleString("Select accounttype from Master_Account Where ID='" & TAccount.Tag & "'")
            Customer_accountType = account_Type
            If account_Type <> 1 Then
                ' The old balance is debits less credits in the ledger. For example, 5000 - 3000
                ' gives 2000, a Dr. balance. It is shown in LBalance only under the credit-limit
                ' option.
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
        ' The entry boxes are cleared, so the next scan starts from empty.
        TBatchNo.Text = ""
        TQuantity.Text = ""
        TRate.Text = ""
    End Sub




    Private Sub TCashreceipt_TextChanged(sender As System.Object, e As System.EventArgs) Handles TCashreceipt.TextChanged
        ' The amount still due after card, voucher and points (LCInvoicevalue) less the cash
        ' received: what is left is the balance, what is over is the refund.
        Dim BALAMOUNT As Decimal = Val(LCInvoicevalue.Text) - Val(TCashreceipt.Text)
        ' With a zero invoice value, the balance and refund labels are left as they were. For
        ' example, with 480 due and 500 received, the balance is 0 and the refund is 20.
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
    ''' <summary>Colours a grid row after Check_Error_Grid: a row with an error is shown in pink.</summary>
    Public Sub Warningcolors(ByVal RowIndex As Integer)
        Try
            ' Check_Error_Grid's row error text decides the colour. Any text gives MistyRose, and
            ' none gives the grid's default colour.
            If PGrid.Rows(RowIndex).ErrorText <> "" Then
                PGrid.Rows(RowIndex).DefaultCellStyle.BackColor = Color.MistyRose
            Else
                PGrid.Rows(RowIndex).DefaultCellStyle.BackColor = Color.Empty
            End If
        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Maps the keyboard to the form's actions. Each key is tested by its own If, so one key press
    ''' can run more than one branch. For example, Ctrl+S, Ctrl+N and Ctrl+1 to 0 are all inside the
    ''' same Ctrl block.
    ''' </summary>
    Private Sub ME_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter always returns focus to the barcode box.
            TBatchNo.Focus()
        End If
        If e.KeyCode = Keys.End Then
            ' End saves and prints the bill. Home saves it without printing.
            BTNSave_Click(sender, e, "PRINT")
        End If
        If e.KeyCode = Keys.Home Then
            BTNSave_Click(sender, e, "")
        End If
        ' Ctrl+G is tested again further down without checking Alt. So Alt+Ctrl+G opens this
        ' dialog and, once it closes, also shows the sales totals for the "sales" user.
        If My.Computer.Keyboard.AltKeyDown And My.Computer.Keyboard.CtrlKeyDown Then
            If e.KeyCode = Keys.G Then
                Dim frm As New frmPurchaseproducts
                If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                End If
            End If
        End If
        If My.Computer.Keyboard.CtrlKeyDown() = True Then
            Try
                If e.KeyCode = Keys.F1 Then
                    ' Tag "0" marks that no points customer is set. ADDPOINTS then receives 0 and
                    ' the label returns to its prompt text.
                    LPointsCustomer.Tag = "0"
                    LPointsCustomer.Text = ""
                    LPointscustomerdetails.Text = ""
                    LPointscustomerdetails.Text = "POINTS CUSTOMER HERE" + vbNewLine + "PRESS->(F1) TO ASSIGN" + vbNewLine + "CLEAR->(CTRL+F1)"
                    ADDPOINTS(Val(LPointsCustomer.Tag))
                    ' Leaving here keeps the plain F1 handler below from also running LPoint_Click
                    ' after the points customer has been cleared.
                    Exit Sub
                End If
            Catch ex As Exception

            End Try
        End If

        If My.Computer.Keyboard.CtrlKeyDown() = True Then
            If e.KeyCode = Keys.J Then
                BTN_WeightSticker_Click(sender, e)
            End If
            ' Ctrl+1 to Ctrl+9 recall held bills 1 to 9. Ctrl+0 recalls held bill 10.
            If e.KeyCode = Keys.D1 Then
                ' The hold label itself is passed as the sender, because HOLDCLICK_Click reads the
                ' held number from its Tag.
                HOLDCLICK_Click(hold1, e)
            End If
            If e.KeyCode = Keys.D2 Then
                HOLDCLICK_Click(hold2, e)
            End If
            If e.KeyCode = Keys.D3 Then
                HOLDCLICK_Click(hold3, e)
            End If
            If e.KeyCode = Keys.D4 Then
                HOLDCLICK_Click(hold4, e)
            End If
            If e.KeyCode = Keys.D5 Then
                HOLDCLICK_Click(hold5, e)
            End If
            If e.KeyCode = Keys.D6 Then
                HOLDCLICK_Click(hold6, e)
            End If
            If e.KeyCode = Keys.D7 Then
                HOLDCLICK_Click(hold7, e)
            End If
            If e.KeyCode = Keys.D8 Then
                HOLDCLICK_Click(hold8, e)
            End If
            If e.KeyCode = Keys.D9 Then
                HOLDCLICK_Click(hold9, e)
            End If
            If e.KeyCode = Keys.D0 Then
                HOLDCLICK_Click(hold10, e)
            End If

            ' Ctrl+S saves without printing, the same as Home.
            If e.KeyCode = Keys.S Then
                BTNSave_Click(sender, e, "")
            End If

            If e.KeyCode = Keys.G Then
                ' The daily and monthly totals are shown only to the user named "sales", compared
                ' without regard to case.
                If MAINFORM.Username.Caption.ToLower = "sales" Then
                    Try
                        ' Totals cover only the logged-in user's numeric id, taken from
                        ' Username.Tag, and the bill date currently on screen.
                        Dim V = SingleDecimal("Select Sum(InvoiceValue) from Sales_Header Where Username='" & Val(MAINFORM.Username.Tag) & "' And Date='" & Format(DateValue, "yyyy-MM-dd") & "' ")
                        ' Neither side zero-pads the month: month 3 gives "-3" on both sides, so
                        ' they still match. Padding only one side would make this total come out
                        ' empty.
                        Dim V1 = SingleDecimal("Select Sum(InvoiceValue) from Sales_Header Where Username='" & Val(MAINFORM.Username.Tag) & "' And Convert(NVarchar(20),YEAR(Date))+'-'+Convert(NVarchar(20),Month(Date))='" & Year(DateValue) & "-" & Month(DateValue) & "' ")
                        MsgBox("Today:" & V & vbNewLine & "This Month:" & V1)

                    Catch ex As Exception

                    End Try
                End If

            End If

            ' Ctrl+M opens coupon sales, Ctrl+N starts a new bill and Ctrl+H moves to the next
            ' price list.
            If e.KeyCode = Keys.M Then
                Coupen_Sales_Load()
            End If
            If e.KeyCode = Keys.N Then
                BTNNew_Click(sender, e)
            End If
            If e.KeyCode = Keys.H Then
                PRICELIST_CHANGE()
            End If
            ' Ctrl+D and Ctrl+R work only while their buttons are visible, so the shortcuts follow
            ' the same permissions as the buttons.
            If BTNDELETE.Visible Then
                If e.KeyCode = Keys.D Then
                    BTNDELETE_Click(sender, e)
                End If
            End If
            If Me.BTNReprint.Visible Then
                If e.KeyCode = Keys.R Then
                    Call BTNReprint_Click(sender, e)
                End If
            End If
            If e.KeyCode = Keys.L Then
                BTNCancel_Click(sender, e)
            End If
            If e.KeyCode = Keys.B Then
                BTNDeliveryboy_CLick(sender, e)
            End If
            If e.KeyCode = Keys.I Then
                Salesman_Click(sender, e)
            End If
            ' Ctrl+T reprints a bill of the current date in a layout that the user chooses.
            If e.KeyCode = Keys.T Then
                Dim INV As String = ""
                Using frm As New frmSearchdialog
                    frm.Table_Name = TABLE & "_HEADER"
                    frm.Tag = "INVOICE"
                    ' Extra filter text handed to the search dialog, so only invoices from the
                    ' current bill date are offered.
                    frm.AccessibleDescription = " AND DATE='" + Format(DateValue, "yyyy-MM-dd") + "'"
                    If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                        INV = frm.SEARCHTXT.Text
                    End If
                End Using
                ' An empty invoice number means the search dialog was cancelled.
                If Not INV = "" Then
                    Dim frmsearch As New frmSEARCH

                    frmsearch.DGV.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
                    ' Only layouts marked as default for this sales type are offered for
                    ' reprinting.
                    frmsearch.Query = "Select ID,BillName  from GUI_Page_Settings Where BillFor ='" & Salestype.Text & "' And  SetDefault =1  "
                    If frmsearch.ShowDialog = Windows.Forms.DialogResult.OK Then
                        Try
                            ' Quota carries the chosen layout, which is passed with the invoice
                            ' number to Set_BillPrintInfo.
                            Set_BillPrintInfo(frmsearch.Quota, INV, False)
                        Catch ex As Exception

                        End Try

                    End If
                    frmsearch.Dispose()
                End If
            End If

        End If
        ' Plain F1 assigns a points customer. Ctrl+F1 has already left the method above.
        If e.KeyCode = Keys.F1 Then
            LPoint_Click(sender, e)
        End If
        If e.KeyCode = Keys.F2 Then
            TDate_Click(sender, e)
        End If
        ' Ctrl+E enters a voucher amount, and F3 opens the card payment.
        If My.Computer.Keyboard.CtrlKeyDown() = True Then
            If e.KeyCode = Keys.E Then
                LVoucher_Click(sender, e)
            End If
        End If
        If e.KeyCode = Keys.F3 Then
            LCard_Click(sender, e)
        End If

        ' F12 reprints the last saved bill.
        If e.KeyCode = Keys.F12 Then
            LastBill()
        End If
        If e.KeyCode = Keys.F9 Then
            LDiscount_II_Click(sender, e)
        End If
        If e.KeyCode = Keys.F8 Then
            ' Two checks must both pass. The second requires the caption to be exactly "ADMIN",
            ' case-sensitive, or the DISABLE_PURCHASERATE_USER_SALES option to be "0".
            If MAINFORM.Usertype.ToString.ToLower = "admin" Then
                Dim USERTYPECAPTION As String = MAINFORM.Usertype.Caption
                Dim stypee As String = MAINFORM.GENERAL_OPTIONS_1("DISABLE_PURCHASERATE_USER_SALES")
                If USERTYPECAPTION = "ADMIN" Or stypee = "0" Then
                    ' The cost total starts as a Decimal 0.
                    Dim purchasetotal = 0D
                    For I = 0 To PGrid.RowCount - 1
                        Try
                            ' A row's cost is quantity times rate. A weight above zero multiplies
                            ' the quantity first: quantity 2, weight 1.5, rate 40 gives 3 × 40 =
                            ' 120.
                            Dim X As Decimal = Val(PGrid.Rows(I).Cells("Quantity").Value)
                            Dim Weight As Decimal = Val(PGrid.Rows(I).Cells("Weight").Value)
                            Dim y = 0D
                            ' SPLInclrate takes priority. PurchaseRate is used only when it is
                            ' zero or blank.
                            y = Val(PGrid.Rows(I).Cells(SPLInclrate.Name).Value)
                            If Val(y) = 0 Then
                                y = Val(PGrid.Rows(I).Cells(PurchaseRate.Name).Value)
                            End If
                            If Weight > 0 Then
                                X = Weight * X
                            End If
                            ' A row that throws is left out of the total and the remaining rows
                            ' are still added.
                            purchasetotal = purchasetotal + (X * y)

                        Catch ex As Exception

                        End Try
                    Next
                    ' The total is shown unformatted, with as many decimals as the arithmetic
                    ' produced.
                    MsgBox(purchasetotal)
                End If
            End If
        End If
        If e.KeyCode = Keys.F7 Then
            Creditaccount_Click(sender, e)

        End If
        If e.KeyCode = Keys.F10 Then
            Cashcustomer_Click(sender, e)
        End If
        If e.KeyCode = Keys.F11 Then
            Try
                ' F11 sets the current line's salesman by short name. An unknown short name leaves
                ' the Tag at 0 and the name empty.
                Dim salesmanshort = InputBox("Enter " & PGrid.CurrentRow.Cells("Product").Value & " Salesman!..", "Salesman")
                ' Tag keeps the salesman's account id and Value shows the name. Both come from the
                ' same short name, with quotes doubled.
                PGrid.CurrentRow.Cells("Salesman").Tag = SingleInteger("Select id  From Master_Account Where Shortname='" & salesmanshort.Replace("'", "''") & "'", False)
                PGrid.CurrentRow.Cells("Salesman").Value = SingleString("Select Name  From Master_Account Where Shortname='" & salesmanshort.Replace("'", "''") & "'")
            Catch ex As Exception

            End Try

        End If
        If e.KeyCode = Keys.F6 Then
            Try
                ' Non-numeric input, or a cancelled box that returns an empty string, makes CDec
                ' throw. The row is then left unchanged.
                Dim Weight = CDec(InputBox("Enter " & PGrid.CurrentRow.Cells("Product").Value & " Weight!..", "Weight"))
                PGrid.CurrentRow.Cells("Weight").Value = Val(Weight)
                ' The row figures are recalculated and checked before the grid totals, so the
                ' totals use the new weight.
                Call RowSummations(PGrid.CurrentRow.Index, "")
                Call Check_Error_Grid(PGrid.CurrentRow.Index)
                Call Summations("")
            Catch ex As Exception

            End Try

        End If
        If e.KeyCode = Keys.F4 Then
            Try
                ' F4 shows the current line's batch cost, and only to users whose type reads
                ' admin.
                If MAINFORM.Usertype.ToString.ToLower = "admin" Then
                    ' A "V" is appended when the special rate differs from the purchase rate: 45
                    ' against 40 shows "45V". A blank result falls back to the purchase rate.
                    Dim Batchrate As String = SingleString("Select Convert(Nvarchar(20),SPLInclRate)+(Case When SPLInclrate<>Purchaserate Then 'V' Else '' End ) from Master_Batchlist   where ID='" & Val(PGrid.CurrentRow.Cells(BatchNO.Name).Tag) & "'")
                    If Batchrate.ToString.Replace(" ", "") = "" Then
                        Batchrate = SingleString("Select Purchaserate from Master_Batchlist   where ID='" & Val(PGrid.CurrentRow.Cells(BatchNO.Name).Tag) & "'")
                    End If
                    MsgBox(Batchrate, , "Sales")
                End If
            Catch ex As Exception

            End Try

        End If
        If My.Computer.Keyboard.CtrlKeyDown() = True Then
            If e.KeyCode = Keys.W Then
                Try
                    ' Ctrl+W toggles home delivery for the current line.
                    DeliveryItems(PGrid.CurrentRow.Index)
                Catch ex As Exception

                End Try
            End If
        End If
    End Sub


    ''' <summary>
    ''' Shows the held bills on the hold labels (hold1 to hold11): the label's Tag holds the held
    ''' bill number. Only this user's holds are shown unless ALLOW_UNHOLD_TO_ALL_USER is 1.
    ''' </summary>
    Public Sub Holdinformation()
        ' Shows the held bills on the eleven hold labels.
        Dim Holds() As Label = {hold1, hold2, hold3, hold4, hold5, hold6, hold7, hold8, hold9, hold10, hold11}
        Dim Dt As DataTable
        If ALLOW_UNHOLD_TO_ALL_USER = 1 Then
            Dt = Sql_Table("Select VNo From Hold_Header Order By ID")
        Else
            Dt = Sql_Table("Select VNo From Hold_Header Where Username=@P0 Order By ID", Val(MAINFORM.Username.Tag))
        End If
        For i As Integer = 0 To Holds.Length - 1
            ' Each label is numbered from 1 to 11 whatever it holds.
            Holds(i).Text = (i + 1).ToString
            ' Held bills beyond the eleventh, in ID order, are not shown. Labels with no bill get
            ' an empty Tag and a transparent background.
            If i < Dt.Rows.Count Then
                Holds(i).Tag = Dt.Rows(i)(0).ToString
                Holds(i).BackColor = Color.Gold
            Else
                Holds(i).Tag = ""
                Holds(i).BackColor = Color.Transparent
            End If
        Next
    End Sub

    ''' <summary>
    ''' A hold label holding a bill recalls it into an empty bill (the held copy is removed);
    ''' an empty hold label holds the current bill as HOLD voucher H-n and starts a new bill.
    ''' </summary>
    Private Sub HOLDCLICK_Click(sender As Object, e As EventArgs) Handles hold1.Click, hold2.Click, hold3.Click, hold4.Click, hold5.Click, hold6.Click, hold7.Click, hold8.Click, hold9.Click, hold10.Click, hold11.Click
        ' Appending "" turns a Tag of Nothing into an empty string, which marks an empty hold
        ' label.
        Dim HoldVNo As String = sender.Tag & ""
        Dim TBL As String = TABLE
        Dim INVO As String = TInvoice.Text
        Try
            If HoldVNo <> "" Then
                ' A held bill is recalled only into an empty bill.
                If PGrid.RowCount <> 0 Then
                    LStatus.Text = "Cancel/Save Current Record and UnHold Records"
                    Exit Sub
                End If
                VIEWRowAdd("HOLD", HoldVNo, "")
                ' The held copy is deleted after it is loaded, so recalling it twice is not
                ' possible.
                Sql_Execute("Delete From Hold_Body Where VNo=@P0", HoldVNo)
                Sql_Execute("Delete From Hold_Header Where VNo=@P0", HoldVNo)
                LStatus.Text = ""
            Else
                If PGrid.RowCount = 0 Then Exit Sub
                ' Switching TABLE makes SaveHeader write to the HOLD tables. With H-7 as the
                ' highest hold number, the next one is H-8.
                TABLE = "HOLD"
                TInvoice.Text = "H-" & (General_Class.SingleInteger("Select MAX(CONVERT(BIGINT,REPLACE(VNO,'H-',''))) FROM HOLD_HEADER WHERE VNO LIKE 'H-%'", False) + 1)
                ' Only a successful hold starts a new bill. A failed one keeps the lines on
                ' screen.
                If SaveHeader() Then
                    TABLE = TBL
                    BTNNew_Click(sender, e)
                End If
            End If
        Catch ex As Exception
            Error_Update(ex.Message)
        End Try
        ' TABLE and MODE are always restored, whether the hold succeeded or failed.
        TABLE = TBL
        MODE = "NEW"
        ' After holding, the invoice number shown before the hold is put back.
        If HoldVNo = "" Then TInvoice.Text = INVO
        Holdinformation()
        If TBatchNo.Visible Then TBatchNo.Focus()
    End Sub

    ''' <summary>
    ''' Takes the highlighted row of the search grid (its first cell is the batch ID) into the
    ''' bill. Returns False once the row was taken, so the key is not handled further.
    ''' </summary>
    Function SUPER_SALES_GRID(ByVal RowIndex As Integer) As Boolean
        Try
            ' The first cell of a search row holds the batch ID.
            Dim ID As String = CGrid.Rows(RowIndex).Cells(0).Value.ToString
            ' A row without a batch ID returns True and adds nothing.
            If Val(ID) = 0 Then Return True
            ' The batch is added as if it had been scanned in the barcode box.
            Grid_Row_BatchAdd_Only(ID, "Textbox", "ExistQty")
            TBatchNo.Text = ""
            CGrid.Visible = False
            Return False
        Catch ex As Exception
            Return True
        End Try
    End Function

    Private Sub LDiscount_II_Click(sender As Object, e As EventArgs, Optional ByVal Code As String = "")
        ' The totals are refreshed only when the bill discount dialog reports a change.
        If Sales_BillDiscount(LDiscount_II, Code) Then Summations("")
    End Sub

    Private Sub LDiscount_II_Click1(sender As Object, e As EventArgs) Handles LDiscount_II.Click, Label4.Click
        LDiscount_II_Click(sender, e, "")
    End Sub

    Private Sub BTNSave_Click1(sender As Object, e As EventArgs) Handles BTNSave.Click
        BTNSave_Click(sender, e, "")
    End Sub

    Private Sub BTNPrint_Click(sender As Object, e As EventArgs) Handles BTNPrint.Click
        BTNSave_Click(sender, e, "PRINT")
    End Sub

    Private Sub BTNDELETE_Click(sender As Object, e As EventArgs) Handles BTNDELETE.Click
        ' Deleting needs a visible delete button, an invoice number and a bill that is not new.
        If BTNDELETE.Visible = False Or TInvoice.Text = "" Or MODE = "NEW" Then Exit Sub
        ' Deleting also requires the admin password.
        If Not Sales_Adminpassword() Then Exit Sub
        If MsgBox("Confirm To Delete This " & TInvoice.Text & " Voucher?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            ' The bill is cleared and the mode reset whether or not the delete reported success.
            If Sales_DeleteVoucher(TABLE, TInvoice.Text) Then MsgBox("Deleted Successfully")
            MODE = "NEW"
            Clear()
        End If
    End Sub

    Private Sub BTNReprint_Click(sender As Object, e As EventArgs) Handles BTNReprint.Click
        If TInvoice.Text = "" Then Exit Sub
        ' The bill on screen is reprinted under the current sales type's print settings.
        Set_PrintInfo(Salestype.Text, TInvoice.Text, True, "", 0, "")
    End Sub

    Private Sub BTNCancel_Click(sender As Object, e As EventArgs) Handles BTNCancel.Click
        BTNNew_Click(sender, e)
    End Sub


    Private Sub TDate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TDate.Click
        ' The date lock applies only to users whose type caption is not ADMIN.
        If MAINFORM.Usertype.Caption <> "ADMIN" Then
            ' Non-admin users cannot change the date when this option is set.
            If MAINFORM.GENERAL_OPTIONS_1.Item("SET_DISABLE_USERDATE_CHANGE_ONLY_CASHIER") = 1 Then Exit Sub
        End If

        Using DATECALID As New frmMonthCalender
            If DATECALID.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Me.TDate.Text = Format(DATECALID.MCalender.SelectionStart.Date, "dddd,  dd , MMMM,  yyyy")
                ' DateValue, not the label text, is what saving, search and printing use. The time
                ' part is dropped.
                Me.DateValue = DATECALID.MCalender.SelectionStart.Date
            End If
        End Using
    End Sub


    Private Sub LCard_Click(sender As System.Object, e As System.EventArgs) Handles LCard.Click, Label48.Click

        ' Card payments are taken only on the SALES table. Other bill types ignore the click.
        If TABLE.ToLower = "sales" Then
            Try
                Dim SearchFORM As New frmCardsales
                SearchFORM.TAmount.Text = Val(LCard.Text)
                DirectCast(SearchFORM.TMode, DevExpress.XtraEditors.TextEdit).Text = GPay
                SearchFORM.TransactionNo.Text = Transno
                ' With no card amount yet, the bank defaults to the highest-named type 5 non-group
                ' account with short name Creditcard. If there is none, any type 5 non-group
                ' account is used.
                If Val(LCard.Text) = 0 Then
                    SearchFORM.LoadBank()
                    DirectCast(SearchFORM.Tbank, DevExpress.XtraEditors.TextEdit).Text = General_Class.SingleString("Select Max(Name) from Master_Account Where ( Shortname='Creditcard') And Accounttype=5 and isgroup=0")
                    If DirectCast(SearchFORM.Tbank, DevExpress.XtraEditors.TextEdit).Text = "" Then
                        DirectCast(SearchFORM.Tbank, DevExpress.XtraEditors.TextEdit).Text = General_Class.SingleString("Select Max(Name) from Master_Account Where  Accounttype=5 and isgroup=0")
                    End If
                    SearchFORM.TMode.SelectedIndex = 0
                Else
                    SearchFORM.LoadBank()
                    DirectCast(SearchFORM.TMode, DevExpress.XtraEditors.TextEdit).Text = GPay
                    ' Once a card amount exists, the dialog reopens with the bank, mode and
                    ' transaction number saved from the last entry.
                    DirectCast(SearchFORM.Tbank, DevExpress.XtraEditors.TextEdit).Text = General_Class.SingleString("Select Name from Master_Account Where ID='" & CreditCard & "'")
                    SearchFORM.TransactionNo.Text = Transno
                End If
                If SearchFORM.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    LCard.Text = Val(SearchFORM.TAmount.Text)
                    Dim CreditCashBalances As Decimal = 0
                    ' The shortfall is the invoice value less the card amount and the cash. For
                    ' example, 1000 - 400 - 1000 gives -400.
                    CreditCashBalances = Val(LInvoicevalue.Text) - Val(LCard.Text) - Val(TCashreceipt.Text)
                    ' With cash derived, an over-large card amount first eats into the auto-filled
                    ' cash. Invoice 1000, cash 1000, card 400 gives -400, and cash drops to 600.
                    If TCashreceipt.Visible = False Then
                        If CreditCashBalances < 0 Then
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
                    CreditCard = General_Class.SingleInteger("Select ID from Master_Account Where Name='" & DirectCast(SearchFORM.Tbank, DevExpress.XtraEditors.TextEdit).Text.Replace("'", "''") & "'", False)
                    Transno = SearchFORM.TransactionNo.Text
                    GPay = DirectCast(SearchFORM.TMode, DevExpress.XtraEditors.TextEdit).Text
                    Summations("")
                End If
            Catch ex As Exception

            End Try
        End If
    End Sub


    Sub PRICELIST_CHANGE()
        Try
            ' The price list is cycled only while the grid is empty, unless a change on each sales
            ' row is allowed. With three lists the order is STANDARD, PRICE1, PRICE2 and back to
            ' STANDARD. Any other name returns to the first list.
            If PGrid.RowCount = 0 Or Pricelist_Change_Each_Sales_Row = 1 Then
                ' The price list changes with each call. WRSFORMAT decides which set of names is
                ' cycled.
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
            MsgBox("Bill No Not Available For Reprint?")
        Else
            ' Reprints the last saved bill in the current sales type's format.
            Set_PrintInfo(Salestype.Text, LLastInvoice.Text, True, "", 0, "")
        End If

    End Function


    Function WeightSticker() As Boolean
        Try
            Dim FORM As New frmSalesBarcodeSticker

            If FORM.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' Each non-blank line is one sticker; line breaks and blank lines are skipped.
                Dim V() As String = FORM.TextBox1.Text.Split(vbCrLf.ToCharArray, StringSplitOptions.RemoveEmptyEntries)
                Dim Z() As String
                Dim ZBatchNo As String
                Dim ZQty As Decimal
                Dim ROWINDEX As Integer
                Dim BATCHID As Integer

                For J = 0 To V.Length - 1
                    ' Barcode_Sep is converted to a single character, so only its first character
                    ' splits the line.
                    Z = V(J).Split(Barcode_Sep)
                    ' The batch code is kept as text, so "00123" stays "00123".
                    ZBatchNo = Z(0).Trim
                    ' The second field is scaled by 0.001, so 1250 becomes a quantity of 1.250. A
                    ' line with no separator throws here and stops the loop, so rows already added
                    ' stay in the grid and the function returns False.
                    ZQty = Val(Z(1)) * 0.001
                    ' A batch that is not found, or that has StopSales set, gives an ID of 0.
                    BATCHID = SingleInteger("SELECT ID FROM MASTER_BATCHLIST WHERE  (BATCHNO='" & Sql_Text(ZBatchNo) & "' or Alternatebarcode='" & Sql_Text(ZBatchNo) & "') AND ISNULL(StopSales,0)=0", False)
                    ' An ID of 0 is still passed to Grid_Row_BatchAdd_Only as a new line from the
                    ' barcode box.
                    Grid_Row_BatchAdd_Only(BATCHID, "Textbox")
                    ' This assumes the batch row just added is the last row of the grid.
                    ROWINDEX = PGrid.Rows.Count - 1
                    ' The sticker's quantity replaces whatever quantity the batch was added with,
                    ' and then the row is totalled.
                    PGrid.Rows(ROWINDEX).Cells(Quantity.Name).Value = ZQty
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


    Private Sub BTN_WeightSticker_Click(sender As Object, e As EventArgs) Handles BTN_WeightSticker.Click
        WeightSticker()
    End Sub

    ''' <summary>Voucher (gift voucher) amount taken on the bill, entered through frmdiscount.</summary>
    Private Sub LVoucher_Click(sender As Object, e As EventArgs) Handles LVoucher.Click, Label11.Click
        ' The discount dialog is reused with its reason box hidden, so it asks only for an amount.
        Dim DISCOUNT As New frmdiscount
        DISCOUNT.TDiscountReason.Text = "Enter Voucher Amount"
        DISCOUNT.Nametxt.Text = Val(LVoucher.Text)
        DISCOUNT.PReason.Visible = False
        If DISCOUNT.ShowDialog = DialogResult.OK Then
            LVoucher.Text = Val(DISCOUNT.Nametxt.Text)
            Summations("")
        End If
    End Sub

    ''' <summary>Puts the bill back on the cash customer (the first cash account, type 1).</summary>
    Private Sub Cashcustomer_Click(sender As Object, e As EventArgs)
        ' The bill is put back on the lowest-ID non-group cash account.
        TAccount.Tag = Val(Sql_Scalar("Select Min(ID) From Master_Account Where AccountType=1 And IsGroup=0"))
        Accountinfor(Val(TAccount.Tag))
        Summations("")
    End Sub

    ''' <summary>Chooses the delivery boy (frmDeliverydetails lists them as Name~Id).</summary>
    Private Sub BTNDeliveryboy_CLick(sender As Object, e As EventArgs)
        Using FORM As New frmDeliverydetails
            ' The current delivery boy is offered to the dialog as Name~Id when both are known.
            If LDeliveryBoy_Text <> "" And Val(LDeliveryboy_Tag) <> 0 Then FORM.TDeliverymans = LDeliveryBoy_Text & "~" & Val(LDeliveryboy_Tag)
            If FORM.ShowDialog = DialogResult.OK Then
                Try
                    ' A choice without "~" throws on the second part, and the earlier delivery boy
                    ' stays.
                    LDeliveryBoy_Text = FORM.TDeliveryman.Text.Split("~")(0)
                    LDeliveryboy_Tag = FORM.TDeliveryman.Text.Split("~")(1)
                Catch ex As Exception
                End Try
            End If
        End Using
    End Sub


    ''' <summary>Points discount (frmPointsdiscount): at most the amount still payable.</summary>
    Private Sub LPointsDiscount_Click(sender As Object, e As EventArgs) Handles LPdisc.Click, LPointsDiscount.Click
        Using F As New frmPointsdiscount
            ' The dialog caps the points discount at the amount still payable. For example, 1000 -
            ' 300 card - 100 voucher = 600.
            F.LInvoicevalue.Text = Val(LInvoicevalue.Text) - Val(LCard.Text) - Val(LVoucher.Text)
            F.TAmount.Text = Val(LPointsDiscount.Text)
            If F.ShowDialog() = DialogResult.OK Then
                LPointsDiscount.Text = Val(F.TAmount.Text)
                Summations("")
            End If
        End Using
    End Sub

    Private Sub LLastBill_Click(sender As Object, e As EventArgs) Handles LLastBill.Click
        Lastbill()
    End Sub

    Private Sub PGrid_RowsRemoved(sender As Object, e As DataGridViewRowsRemovedEventArgs) Handles PGrid.RowsRemoved
        ' Removing a line refreshes the bill totals.
        Summations("")
    End Sub

    Private Sub BTN_Refresh_Click(sender As Object, e As EventArgs) Handles BTN_Refresh.Click
        ' The options are reloaded and the hold labels refreshed together.
        Template()
        Holdinformation()
    End Sub


    Private Sub Button_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles BTNCancel.MouseHover, BTNDELETE.MouseHover, BTNNew.MouseHover, BTNPrint.MouseHover, BTNReprint.MouseHover, BTNSave.MouseHover, BTNSearch.MouseHover, BTN_Refresh.MouseHover, hold1.MouseHover, hold2.MouseHover, hold3.MouseHover, hold4.MouseHover, hold5.MouseHover, hold6.MouseHover, hold7.MouseHover, hold8.MouseHover, hold9.MouseHover, hold10.MouseHover, hold11.MouseHover
        Try
            ' A hovered button turns brown and bold. Leaving it restores black and regular text.
            CType(sender, Control).ForeColor = Color.Brown
            CType(sender, Control).Font = New Font(CType(sender, Control).Font, FontStyle.Bold)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Button_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles BTNCancel.MouseLeave, BTNDELETE.MouseLeave, BTNNew.MouseLeave, BTNPrint.MouseLeave, BTNReprint.MouseLeave, BTNSave.MouseLeave, BTNSearch.MouseLeave, BTN_Refresh.MouseLeave, hold1.MouseLeave, hold2.MouseLeave, hold3.MouseLeave, hold4.MouseLeave, hold5.MouseLeave, hold6.MouseLeave, hold7.MouseLeave, hold8.MouseLeave, hold9.MouseLeave, hold10.MouseLeave, hold11.MouseLeave
        Try
            CType(sender, Control).ForeColor = Color.Black
            CType(sender, Control).Font = New Font(CType(sender, Control).Font, FontStyle.Regular)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>Quantity, rate and cash boxes take numbers only: digits, one decimal point and control keys.</summary>
    Private Sub Number_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TQuantity.KeyPress, TRate.KeyPress, TCashreceipt.KeyPress
        ' For example, "12." already holds a point, so a second "." is rejected, while digits and
        ' Backspace always pass.
        If Char.IsControl(e.KeyChar) Or Char.IsDigit(e.KeyChar) Then Exit Sub
        If e.KeyChar = "." AndAlso Not CStr(sender.Text & "").Contains(".") Then Exit Sub
        e.Handled = True
    End Sub

    ''' <summary>Fill (the grid's context menu): the columns fill the grid's width, or keep their own widths again.</summary>
    Private Sub BTNFill_Click(sender As Object, e As EventArgs) Handles BTNFill.Click
        ' Each click switches between Fill mode and fixed column widths.
        PGrid.AutoSizeColumnsMode = If(PGrid.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill, DataGridViewAutoSizeColumnsMode.None, DataGridViewAutoSizeColumnsMode.Fill)
    End Sub

    ''' <summary>Keys in the lookup list: Enter takes the highlighted batch into the bill (as Enter in the barcode box
    ''' does), Escape closes the list; both go back to the barcode box.</summary>
    Private Sub CGrid_KeyDown(sender As Object, e As KeyEventArgs) Handles CGrid.KeyDown
        ' Enter first takes the highlighted batch, then the list closes and focus goes back to the
        ' barcode box.
        If e.KeyCode = Keys.Enter AndAlso CGrid.CurrentRow IsNot Nothing Then SUPER_SALES_GRID(CGrid.CurrentRow.Index)
        If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Escape Then CGrid.Visible = False : TBatchNo.Focus() : e.Handled = True
    End Sub

    ''' <summary>With the search-grid option (SUPER_SALES_GRID_FOR_SEARCH), what is typed in the barcode box lists the
    ''' batches it names (batch number or product name) in the lookup list: Down goes into it, Enter takes a row.</summary>
    Private Sub TBatchNo_TextChanged(sender As Object, e As EventArgs) Handles TBatchNo.TextChanged
        ' Without the search-grid option, typing in the barcode box does not open the lookup list.
        If Val(MAINFORM.GENERAL_OPTIONS_1("SUPER_SALES_GRID_FOR_SEARCH")) <> 1 Then Exit Sub
        If TBatchNo.Text.Trim = "" Then CGrid.Visible = False : Exit Sub
        ' At most 50 batches that are open for sale are listed. They match the typed text anywhere
        ' in the batch number or the product name, and are sorted by product name.
        CGrid.DataSource = Sql_Table("Select Top(50) B.ID,B.BatchNo,P.Name as Product,Convert(Decimal(15,2),B.MRP) as MRP,Convert(Decimal(15,2),B.SalesRate) as SRate,Convert(Decimal(15,2),B.Quantity) as Stock From Master_BatchList B Join Master_Product P On P.ID=B.Product Where IsNull(B.Stopsales,0)=0 And (B.BatchNo Like @P0 Or P.Name Like @P0) Order By P.Name", "%" & TBatchNo.Text & "%")
        ' The lookup list is shown only when something matched.
        CGrid.Visible = CGrid.RowCount > 0
    End Sub

    ''' <summary>A line of the bill entered closes the lookup list of the barcode box.</summary>
    Private Sub PGrid_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles PGrid.CellEnter
        CGrid.Visible = False
    End Sub

    ''' <summary>Each line shows its number in the row header.</summary>
    Private Sub PGrid_RowsAdded(sender As Object, e As DataGridViewRowsAddedEventArgs) Handles PGrid.RowsAdded
        ' Row header numbers are rewritten from the first added row onward, so they stay 1-based
        ' and in order.
        For I As Integer = e.RowIndex To PGrid.Rows.Count - 1 : PGrid.Rows(I).HeaderCell.Value = (I + 1).ToString : Next
    End Sub

    ''' <summary>The coupon label (Ctrl+M).</summary>
    Private Sub Label13_Click(sender As Object, e As EventArgs) Handles Label13.Click
        ' Clicking the coupon label opens coupon sales, the same as Ctrl+M.
        Coupen_Sales_Load()
    End Sub
End Class
