' Fills one row of the sales product grid from the Master_Product record for a product ID, adding
' stock balance, batch and location, units, rates, tax and discount. Grid_Row_Product_Only reads
' the product once into the form-level DT and then makes many small scalar queries (SingleInteger,
' SingleDouble, SingleString, SingleDecimal) against the stock ledger, price list, unit, location
' and account tables. Before it writes to the grid it may check stock, which can stop it early
' with a message, or ask the user to pick a stock location. It ends by calling RowSummations for
' the row and then Summations.
Imports System.Drawing.Drawing2D
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraEditors
Imports System.ComponentModel
Imports Newtonsoft.Json
Imports DevExpress.XtraCharts

Imports DevExpress.Data
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors.Filtering
Imports DevExpress.XtraEditors.Filtering.Templates
Imports DevExpress.Utils.Frames
Partial Public Class MASTER_AGENCY_SALES
    Inherits DevExpress.XtraEditors.XtraForm

    Sub Grid_Row_Product_Only(ByVal I As Integer, Optional ByVal Indexfrom As String = "", Optional ByVal ProductID As String = "", Optional ByVal QTY As Decimal = 0)
        ' Every error is caught and ignored, so a failure part way through leaves the row partly
        ' filled and skips the summations at the end.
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
            ' By default only locations with a positive balance are listed. Orders and returns
            ' clear this filter below, so every location with ledger entries qualifies for them.
            Dim Having As String = " having Sum(isnull(Receipt,0)-isnull(Issued,0))>0 "
            Dim SalesFreeQty As Decimal
            Dim DT_location As DataTable
            Dim ProductType As String

            ' The single quotes in ProductID are doubled before it goes into the SQL. Incentives
            ' is built as "POSRate,SMRate,SRepRate", for example "2.00,1.50,0.00". Code is always
            ' 0.
            DT = Get_Datatable("Select ID as Product,IsNull(MinQty,0) as MinQty,Description,Name,Parent,Package,IsNull(Barcode,'') as Barcode ,IsNull(InclRate,0) As InclRate ,IsNull(Weightscale,0) As Weightscale,DiscountRate,MRP,SalesRate ,Tax,PurchaseRate ,0 as Code,IsNull((Select Freeproductqty from Master_PriceList Where ID=MP.DefaultUnit),0) As Freeproductqty,Isnull(mP.Producttype,'Goods') as Producttype, convert(nvarchar(20),isnull(POSRate,0))+','+convert(nvarchar(20),isnull(SMRate,0))+','+convert(nvarchar(20),isnull(SRepRate,0)) as Incentives from Master_Product mp Where ID='" & Replace(ProductID, "'", "''") & "' ")
            ' An unknown product leaves the grid untouched.
            If DT.Rows.Count = 0 Then Exit Sub
            Dim LocationId As Integer = 0
            CompanyCondition = ""
            ' When CompanyWise is on, the location balances and the location picker are limited to
            ' the current company.
            If CompanyWise = 1 Then CompanyCondition = " And Company='" & MAINFORM.CompanyName.Tag & "'"
            If TABLE = "SALESRETURN" Or TABLE = "SALESORDER" Then Having = ""
            If COMBINED_STOCK_ALL_LOCATION_WISE_IN_SALES_SEARCH = 1 And TABLE = "SALES" Then
                DT_location = General_Class.Get_Datatable("Select Location,Sum(isnull(Receipt,0)-isnull(Issued,0)) as Balance from StockLedger Where Product='" & DT.Rows(0)("Product") & "' " & CompanyCondition & " group By Location " & Having & " ")
                ' With exactly one qualifying location it is used without asking the user.
                If DT_location.Rows.Count = 1 Then LocationId = DT_location.Rows(0)(0)
                If DT_location.Rows.Count = 0 Then
                    Lstatus.Text = "There is not stock in any location" & vbNewLine & "''" & DT.Rows(0)("Name") & "''"
                    Exit Sub
                End If
                ' An empty result has already exited above, so the picker opens only when two or
                ' more locations qualify. If the user cancels, LocationId stays 0.
                If DT_location.Rows.Count = 0 Or DT_location.Rows.Count > 1 Then
                    Dim Search As New frmSearchdialog
                    Search.Tag = "Location"
                    ' The picker receives the product ID with the company filter appended as one
                    ' string.
                    Search.AccessibleName = Val(DT.Rows(0)("Product")) & CompanyCondition
                    If Search.ShowDialog = Windows.Forms.DialogResult.OK Then
                        LocationId = Search.SEARCHTXT.Tag
                    End If
                End If
            End If
            Locatinwisebalqty = 0
            StkLocation = ""
            ProductType = ""
            ' With location-wise stock, the balance is first limited to the form's current
            ' location (LLocation.Tag).
            If LOCATION_WISE_STOCK_MAINTAIN = 1 Then StkLocation = " Location='" & LLocation.Tag & "' And "
            ' Orders and returns under LWS or NS "NOT ALLOW" always use the form location, and
            ' this branch never jumps past the stock query.
            If (LWS = 1 Or NS = "NOT ALLOW") And (TABLE = "SALESORDER" Or TABLE = "SALESRETURN") Then
                StkLocation = " Location='" & LLocation.Tag & "' And "
            Else
                If LOCATION_WISE_STOCK_MAINTAIN = 1 Then
                    If StkLocation <> "" Then
                        ' A location picked from the combined-stock step replaces the form
                        ' location in the filter.
                        If LocationId <> 0 Then
                            StkLocation = " Location='" & LocationId & "' And "
                        End If
                    End If
                End If
                Try
                    ProductType = DT.Rows(0)("Producttype")
                Catch ex As Exception

                End Try
                ' Apart from orders and returns, the balance is read only for SALES when negative
                ' stock is blocked or stock is kept by location. Any other case jumps to skipstock
                ' with the balance still 0.
                If Not (TABLE = "SALES" And (NEGATIVE_STOCK = "NOT ALLOW" Or LOCATION_WISE_STOCK_MAINTAIN = 1)) Then GoTo skipstock
            End If
            Try
                ' Balance is receipts minus issues, rounded to 2 decimals. StkLocation either is
                ' empty or ends in "And", so the WHERE clause stays valid.
                Locatinwisebalqty = Val(SingleDecimal("Select CONVERT(DECIMAL(15,2), IsNull(Sum(Receipt),0)-IsNull(Sum(Issued),0)) from StockLedger Where " & StkLocation & " Product='" & DT.Rows(0)("Product") & "' "))
                If Val(COMBINED_STOCK_ALL_LOCATION_WISE_IN_SALES_SEARCH) = 1 And TABLE = "SALES" Then
                    If Locatinwisebalqty <= 0 Then
                        ' With combined stock, a product that is out at this location but has,
                        ' say, 5 units across all locations jumps to getstock. That jump also
                        ' bypasses the block on negative stock below.
                        Dim abc As Decimal = Val(SingleDecimal("Select CONVERT(DECIMAL(15,2), IsNull(Sum(Receipt),0)-IsNull(Sum(Issued),0)) from StockLedger Where  Product='" & DT.Rows(0)("Product") & "' "))
                        If abc > 0 Then GoTo getstock
                    End If
                End If
                ' Service products count as having stock, so they are never blocked.
                If ProductType = "Service" Then Locatinwisebalqty = 1
                ' A sale is refused only when negative stock is "NOT ALLOW". Otherwise a zero or
                ' negative balance is allowed through.
                If Locatinwisebalqty <= 0 And TABLE = "SALES" And NEGATIVE_STOCK = "NOT ALLOW" Then
                    Cus_Msg_Box("NOT Exist", "Stock Not Available In " & LLocation.Text, False, "", "OK")
                    Exit Sub
                End If
getstock:
            Catch EX As Exception

            End Try
skipstock:
            ' When called from the grid with no product ID, the ID is taken from the row's Product
            ' tag and the row must pass NEGATIVESTOCK. DT, however, still holds whatever the
            ' ProductID argument loaded.
            If Indexfrom = "Grid" And ProductID = "" Then
                ProductID = PGrid.Rows(I).Cells("Product").Tag
                If NEGATIVESTOCK("MASTER_PRODUCT", ProductID, I) = False Then Exit Sub
            ElseIf Indexfrom = "Grid" And I = 0 And ProductID <> "" Then
                I = PGrid.CurrentRow.Index
                If TABLE = "PURCHASERETURN" Then
                    If NEGATIVESTOCK("MASTER_PRODUCT", ProductID, I) = False Then Exit Sub
                End If
            End If
            PGrid.CurrentCell = PGrid.Rows(I).Cells("Product")
            PGrid.Rows(I).Cells("Product").Tag = DT.Rows(0)("Product")
            ' With location-wise stock the displayed balance is the value computed above, which is
            ' 0 if the stock step was skipped. Otherwise it is the total across all locations,
            ' rounded to a whole number.
            If LOCATION_WISE_STOCK_MAINTAIN = 1 Then
                PGrid.Rows(I).Cells("BALANCEQTY").Value = Locatinwisebalqty
            Else
                PGrid.Rows(I).Cells("BALANCEQTY").Value = SingleDouble("Select CONVERT(DECIMAL(15,0),  IsNull(Sum(Receipt),0)-IsNull(Sum(Issued),0)) From StockLedger Where Product='" & DT.Rows(0)("Product") & "'")
            End If
            PGrid.Rows(I).Cells("Company").Value = DT.Rows(0)("Parent")
            PGrid.Rows(I).Cells("Product").Value = DT.Rows(0)("Name")
            PGrid.Rows(I).Cells(Groupname.Name).Tag = DT.Rows(0)("Producttype")
            PGrid.Rows(I).Cells("Package").Value = DT.Rows(0)("Package")
            PGrid.Rows(I).Cells("Code").Value = DT.Rows(0)("Barcode")
            PGrid.Rows(I).Cells("Description").Value = DT.Rows(0)("Description")
            ' The row Tag holds the product's Batch flag. 0 means no batch tracking, and several
            ' later steps depend on this flag.
            PGrid.Rows(I).Tag = SingleInteger("Select  Batch From Master_Product Where ID='" & DT.Rows(0)("Product") & "'", False)
            PGrid.Rows(I).Cells("Weightscale").Tag = SingleInteger("Select Weightscale From Master_Product Where ID='" & DT.Rows(0)("Product") & "'", False)
            PGrid.Rows(I).Cells("inclrate").Tag = SingleInteger("Select inclrate From Master_Product Where ID='" & DT.Rows(0)("Product") & "'", False)

            '***********BASIC BATCH ASSIGN**************
            If PGrid.Rows(I).Tag = 0 Then
                ' Products without batches get the fixed batch "BASE" and a stock location right
                ' away. Batched rows leave BatchNO blank.
                PGrid.Rows(I).Cells("BatchNO").Value = "BASE"
                PGrid.Rows(I).Cells(Barcode.Name).Value = DT.Rows(0)("Barcode")
                PGrid.Rows(I).Cells("Code").Tag = DT.Rows(0)("Code")
                ' Location is chosen in this order: the one picked in the combined-stock step,
                ' then the form location, then the product's own default Location below.
                If LocationId <> 0 Then
                    PGrid.Rows(I).Cells(Allocation.Name).Tag = Val(LocationId)
                    PGrid.Rows(I).Cells(Allocation.Name).Value = SingleString("Select Name from Master_Location Where ID='" & Val(PGrid.Rows(I).Cells(Allocation.Name).Tag) & "'")
                ElseIf Val(LLocation.Tag) <> 0 Then
                    PGrid.Rows(I).Cells(Allocation.Name).Tag = Val(LLocation.Tag)
                    PGrid.Rows(I).Cells(Allocation.Name).Value = SingleString("Select Name from Master_Location Where ID='" & Val(PGrid.Rows(I).Cells(Allocation.Name).Tag) & "'")
                End If
                Try
                    If Val(PGrid.Rows(I).Cells(Allocation.Name).Tag) = 0 Then
                        PGrid.Rows(I).Cells(Allocation.Name).Tag = SingleInteger("Select Location from Master_Product Where ID='" & DT.Rows(0)("Product") & "'", False)
                        PGrid.Rows(I).Cells(Allocation.Name).Value = SingleString("Select Name from Master_Location Where ID='" & Val(PGrid.Rows(I).Cells(Allocation.Name).Tag) & "'")
                    End If
                Catch ex As Exception
                End Try
            Else
                PGrid.Rows(I).Cells("BatchNO").Value = ""
            End If
            '***********BASIC BATCH ASSIGN END**************

            If PGrid.Rows(I).Cells("Weightscale").Tag = 0 Then
                ' Weight can be edited only for weight-scale products. Other products keep Weight
                ' at 0.
                PGrid.Rows(I).Cells("Weight").ReadOnly = True
                PGrid.Rows(I).Cells("Weight").Value = 0
            Else
                PGrid.Rows(I).Cells("Weight").ReadOnly = False
            End If
            If QTY <> 0 Then
                PGrid.Rows(I).Cells("Quantity").Value = QTY
            End If
            ' This setting overrides any QTY passed in and always sets the quantity to 1.
            If Sales_Product_Edit_Set_Default_Qty = 1 Then
                PGrid.Rows(I).Cells("Quantity").Value = 1
            End If
            PGrid.Rows(I).Cells("UnitQty").Tag = SingleDouble("Select Qty from  Master_Pricelist Where  ID=( Select DefaultUnit from Master_Product Where ID ='" & DT.Rows(0)("Product") & "')")
            ' If still empty, the quantity falls back to the product's DefaultQty and then to 1.
            If Val(PGrid.Rows(I).Cells("Quantity").Value) = 0 Then
                PGrid.Rows(I).Cells("Quantity").Value = SingleDouble("Select DefaultQty from Master_Product Where ID ='" & DT.Rows(0)("Product") & "'")
                If Val(PGrid.Rows(I).Cells("Quantity").Value) = 0 Then PGrid.Rows(I).Cells("Quantity").Value = 1
            End If
            If PGrid.Rows(I).Cells("Quantity").Value = 0 Then PGrid.Rows(I).Cells("Quantity").Value = 1
            ' UnitQty is Quantity times the Qty of the default price-list unit. For example, 3
            ' packs of a 12-piece unit give 36.
            PGrid.Rows(I).Cells("UnitQty").Value = PGrid.Rows(I).Cells("Quantity").Value * PGrid.Rows(I).Cells("UnitQty").Tag
            Defaultunit = SingleInteger("Select DefaultUnit from Master_Product Where ID ='" & DT.Rows(0)("Product") & "'", False)
            DT_AllUnit = New DataTable

            ' Defaultunit is a Master_Pricelist ID. The unit name and description are looked up
            ' through that row's Unit.
            PGrid.Rows(I).Cells("Unit").Value = SingleString("Select (Select NAME From Master_Unit Where ID=P.Unit) from  Master_Pricelist P Where  ID=" & Defaultunit)
            PGrid.Rows(I).Cells("Unit").ToolTipText = SingleString("Select (Select Description From Master_Unit Where ID=P.Unit) from  Master_Pricelist P Where  ID=" & Defaultunit)
            PGrid.Rows(I).Cells("Unit").Tag = Defaultunit
            If PGrid.Rows(I).Tag = 0 Then
                ' The landed cost for non-batch rows is SPLINCLRATE when it is set. Otherwise it
                ' is the purchase rate plus the tax of the product's tax account, so a purchase
                ' rate of 100 with 5% tax gives 105.
                PGrid.Rows(I).Cells(SP_Rate.Name).Tag = SingleDecimal("select " _
                                                        & " case when isnull(splinclrate,0)<>0 then  splinclrate" _
                                                        & " else purchaserate+purchaserate*isnull((select Taxrate*0.01 from master_account where id=(select tax from master_product where ID=m.ProductName )),0) end " _
                                                        & " from master_pricelist m" _
                                                        & " where productname=" & Val(PGrid.Rows(I).Cells("Product").Tag) & "  and id=" & Val(PGrid.Rows(I).Cells("Unit").Tag) & " order by id desc")
                PGrid.Rows(I).Cells(LCOST.Name).Value = Val(PGrid.Rows(I).Cells(SP_Rate.Name).Tag)
            End If
            ' A BASE price-list row may name an UnderUnit. When the product has a price-list row
            ' for that unit, rates come from that row instead of the default unit.
            Dim Defaultunit_under As Integer = SingleInteger("Select UnderUnit from Master_Pricelist where ID='" & Defaultunit & "' aND Type='BASE' ", False)
            Dim Defaultunit_under_object As String = Defaultunit
            If Defaultunit_under <> 0 Then
                Dim Under_Unit_ID As Integer = SingleInteger("Select ID from Master_Pricelist Where   ProductNAME='" & DT.Rows(0)("Product") & "' And Unit='" & Defaultunit_under & "' ", False)
                ' The weight factor is 1/Qty rounded to 2 places. For example, Qty 4 gives a
                ' Weight of 0.25 and an UnderUnit label such as "0.25" followed by the unit name.
                Dim Under_Unit_ID_QTY As Decimal = SingleDecimal("Select convert(decimal(15,2),1/Qty) from Master_Pricelist Where ID='" & Under_Unit_ID & "'")
                If Under_Unit_ID <> 0 And Under_Unit_ID_QTY <> 0 Then
                    Defaultunit_under_object = Under_Unit_ID
                    PGrid.Rows(I).Cells("Weightscale").Tag = 1
                    PGrid.Rows(I).Cells("Weight").Value = Under_Unit_ID_QTY
                    PGrid.Rows(I).Cells(UnderUnit.Name).Value = Under_Unit_ID_QTY & SingleString("Select Name from Master_Unit Where ID='" & Defaultunit_under & "' ")
                End If
            End If
            ' Defaultunit_under_object is either the default unit's ID or the under-unit's ID
            ' chosen above.
            DT_AllUnit = Get_Datatable("Select IsNull(SalesRate,0) As SalesRate,IsNull(SalesRate1,0) as SalesRate1,IsNull(SalesRate2,0) As SalesRate2,IsNull(SalesRate3,0) As SalesRate3,ISNULL(SPLINCLRATE,0) as SPLINCLRATE,IsNull(PurchaseRate,0) As PurchaseRate,IsNull(MRPRate,0) AS MRPRate,IsNull(DiscountRate,0) AS DiscountRate,IsNull(Freeproduct,0) AS Freeproduct  From Master_PriceList Where ID='" & Defaultunit_under_object & "'")
            ' Each pass reads only row 0, since the lookup is by ID. With no matching row the rate
            ' cells are left as they were.
            For l = 0 To DT_AllUnit.Rows.Count - 1
                ' The selected price list picks the rate column. PRICE4 maps to SPLINCLRATE, and
                ' any unknown name falls back to the standard SalesRate. Values are rounded to 4
                ' places.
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
                PGrid.Rows(I).Cells("PurchaseRate").Value = Decimal.Round(DT_AllUnit.Rows(0)("PurchaseRate"), 4)
                PGrid.Rows(I).Cells("MRPRate").Value = Decimal.Round(DT_AllUnit.Rows(0)("MRPRate"), 4)
                PGrid.Rows(I).Cells("DiscountRate").Value = Decimal.Round(DT_AllUnit.Rows(0)("DiscountRate"), 4)
            Next

            ' The TAX tag holds the tax account ID, and the TAXAmount tag holds that account's
            ' rate in percent.
            PGrid.Rows(I).Cells("TAX").Tag = DT.Rows(0)("TAX")
            PGrid.Rows(I).Cells("TAX").Value = SingleDouble("Select Name From Master_Account Where ID='" & DT.Rows(0)("TAX") & "'")
            PGrid.Rows(I).Cells("TAXAmount").Tag = SingleDouble("Select TaxRate From Master_Account Where ID='" & DT.Rows(0)("TAX") & "'")
            ' In tax-in-basic-rate mode the tax is removed from the rate, so 118 at 18% becomes
            ' 100. The inclrate tag is cleared to match.
            If BTN_Sales_Tax_In_Basic_Rate.Text = "NOW_Sales_Tax_In_Basic_Rate" Then
                Try 'Tax_In_Basic_Rate
                    PGrid.Rows(I).Cells("inclrate").Tag = 0
                    Finalrate = 1 + PGrid.Rows(I).Cells("TAXAmount").Tag * 0.01
                    PGrid.Rows(I).Cells("SalesRate").Value = PGrid.Rows(I).Cells("SalesRate").Value / Finalrate
                Catch ex As Exception
                End Try
            End If
            Try
                Dim StockBalance As Decimal = Val(PGrid.Rows(I).Cells(BALANCEQTY.Name).Value)
                Dim Minimum As Decimal = Val(DT.Rows(0)("MinQty"))
                ' The warning fires when MinQty is positive and the balance is at or below it. For
                ' example, a MinQty of 10 with 10 in stock still warns.
                If Minimum > 0 Then
                    If Minimum >= StockBalance Then
                        Lstatus.ForeColor = Color.OrangeRed
                        Lstatus.Text = "Minimum Stock" & vbNewLine & PGrid.Rows(I).Cells(Product.Name).Value & " Less Than Minimum Stock (" & PGrid.Rows(I).Cells(BALANCEQTY.Name).Value & "<" & Minimum & ")"
                    End If
                End If
            Catch ex As Exception
            End Try
            Try
                ' An additional percentage in LAdditional raises the rate, so 100 with 10 becomes
                ' 110. Values below 0.01 are ignored.
                If Val(LAdditional.Text) >= 0.01 Then
                    Dim AddValue As Decimal = Val(PGrid.Rows(I).Cells("SalesRate").Value) * Val(LAdditional.Text) / 100
                    PGrid.Rows(I).Cells("SalesRate").Value = PGrid.Rows(I).Cells("SalesRate").Value + AddValue
                End If
            Catch ex As Exception
            End Try
            SalesRate = PGrid.Rows(I).Cells("SalesRate").Value
            DiscountRate = PGrid.Rows(I).Cells("DiscountRate").Value
            SalesFreeQty = PGrid.Rows(I).Cells("UnitQty").Value
            PGrid.Rows(I).Cells(Inclrate.Name).ToolTipText = SalesRate
            ' The discount is rate × discount% × UnitQty, not × Quantity. For example, 50 × 10% ×
            ' 36 gives 180.00.
            Value = SalesRate * (DiscountRate / 100) * SalesFreeQty

            PGrid.Rows(I).Cells("DiscountAmount").Value = Decimal.Round(Value, 2)

            ' Tax per unit is the tax rate applied to SalesRate minus the DiscountRate cell value.
            ' For example, 5% of (100 − 10) gives 4.5.
            PGrid.Rows(I).Cells("TAXAmount").Value = (Val(PGrid.Rows(I).Cells("TAXAmount").Tag) / 100) * (PGrid.Rows(I).Cells("SalesRate").Value - Val(PGrid.Rows(I).Cells("DiscountRate").Value))
            ' The tax name is read again as a string, replacing the numeric read of the same
            ' column above.
            PGrid.Rows(I).Cells("TAX").Value = SingleString("Select Name From Master_Account Where ID='" & PGrid.Rows(I).Cells("TAX").Tag & "'")
            Try
                ' The comma-separated incentive rates appear as a tooltip on the gross VAT cell.
                PGrid.Rows(I).Cells(Inc_GrossVat.Name).ToolTipText = DT.Rows(0)("Incentives")
            Catch ex As Exception
            End Try
            ' RowSummations runs for this row before Summations, and the Inclrate value is read
            ' only after both have run.
            RowSummations(PGrid.Rows(I).Index, "")
            Summations("")
            PGrid.Rows(I).Cells("SalesRate").Tag = PGrid.Rows(I).Cells(Inclrate.Name).Value
        Catch ex As Exception

        End Try
    End Sub


End Class
