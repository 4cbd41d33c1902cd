' Fills one product row of the sales grid PGrid and checks stock before a sale.
' Grid_Row_Product_Only reads the product, can sum its stock from StockLedger, and may stop if
' stock is short. It then writes unit, batch, location, rate, tax and discount cells into row I,
' and finally calls RowSummations and Summations so row and document totals follow the new values.
' NEGATIVESTOCK is the quantity gate it calls for grid-sourced rows. SECRETCODE turns each digit
' of a string into a letter.
Imports DevExpress.XtraReports.UI
Imports MySql.Data.MySqlClient
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Partial Public Class MASTER_AGENCY_SALES_old
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Returns False and shows a message when the stored Quantity for STOCKID in table TABLE cannot
    ''' cover the row's UnitQty. The check runs only when TABLE is "SALES" under the NOT ALLOW
    ''' setting, or "SALESORDER" with DELETE_SALES_ORDER_AFTER_SALES = 1. For any other TABLE value
    ''' it returns True without querying.
    ''' </summary>
    Public Function NEGATIVESTOCK(ByVal TABLE As String, ByVal STOCKID As Integer, ByVal I As Integer) As Boolean
        If (NEGATIVE_STOCK = "NOT ALLOW" And TABLE = "SALES") Or (DELETE_SALES_ORDER_AFTER_SALES = 1 And TABLE = "SALESORDER") Then
            Dim SSTOCK As Decimal = SingleInteger("Select Quantity From " & TABLE & " Where ID='" & STOCKID & "' ", False)
            If TABLE.ToLower = "master_product" Then
                ' Scales the stored quantity by the row's units-per-default-unit factor, so it is
                ' compared in the same units as UnitQty.Value.
                SSTOCK = SSTOCK * Val(PGrid.Rows(I).Cells("UnitQty").Tag)
            End If
            ' Zero or near-zero stock always fails. Otherwise stock must reach UnitQty: for
            ' example, stock 5 against UnitQty 6 returns False.
            If SSTOCK < 0.001 Or SSTOCK < Val(PGrid.Rows(I).Cells("UnitQty").Value) Then
                MsgBox("Negative stock not allowed")
                Return False
            End If
        End If
        Return True
    End Function
    ''' <summary>
    ''' Every step sits inside one Try with an empty Catch. Any exception ends the fill silently and
    ''' keeps the cells written so far. QTY, when nonzero, seeds the Quantity cell.
    ''' </summary>
    Public Sub Grid_Row_Product_Only(ByVal I As Integer, Optional ByVal Indexfrom As String = "", Optional ByVal ProductID As String = "", Optional ByVal QTY As Decimal = 0)
        Dim StockQty As Decimal
        Dim DefaultUnitID As Integer
        Dim DTable As DataTable
        Dim UnderUnitta As Integer
        Dim MINQty As Integer
        Dim [NEW] As Decimal
        Dim UNITID As String
        Try
            ' Reads the product by the numeric value of ProductID, with null MinQty, Barcode,
            ' InclRate, Weightscale and free quantity replaced by zero or empty text. Producttype
            ' defaults to 'Goods'.
            DT = Get_Datatable("Select ID as Product,IsNull(MinQty,0) as MinQty,Description,Name,Parent,Package,IsNull(Barcode,'') as Barcode ,IsNull(InclRate,0) As InclRate ,IsNull(Weightscale,0) As Weightscale,DiscountRate,MRP,SalesRate ,Tax,PurchaseRate ,0 as Code,IsNull((Select Freeproductqty from Master_PriceList Where ID=MP.DefaultUnit),0) As Freeproductqty,Isnull(mP.Producttype,'Goods') as Producttype from Master_Product mp Where ID='" & Val(ProductID) & "' ")
            If DT.Rows.Count = 0 Then Exit Sub
            StockQty = 0
            Dim StocKLoc As String = ""
            Dim Producttype As String = ""
            Try
                Producttype = DT.Rows(0).Item("Producttype")
            Catch ex As Exception
            End Try
            ' With location-wise stock on, the ledger sum below is limited to the location held in
            ' LLocation.Tag.
            If LOCATION_WISE_STOCK_MAINTAIN = 1 Then
                StocKLoc = " Location='" & Val(LLocation.Tag) & "' And "
            End If
            ' The stock lookup runs only for sales orders when LWS = 1 or NS is "NOT ALLOW". For
            ' sales it runs when negative stock is not allowed or location-wise stock is on. Every
            ' other case jumps to CONTINUED with StockQty left at 0.
            If (LWS = 1 Or NS = "NOT ALLOW") And TABLE = "SALESORDER" Then
                StocKLoc = " Location='" & Val(LLocation.Tag) & "' And "
            Else
                If TABLE = "SALES" And (NEGATIVE_STOCK = "NOT ALLOW" Or LOCATION_WISE_STOCK_MAINTAIN = 1) Then
                Else
                    GoTo CONTINUED
                End If
            End If
            Try


                ' Balance is total receipts minus total issues. For example, receipts 10 and
                ' issued 7 give 3.
                StockQty = SingleDecimal("Select IsNull(Sum(Receipt),0)-IsNull(Sum(Issued),0) from StockLedger Where " & StocKLoc & " Product='" & DT.Rows(0).Item("Product") & "' ")
                ' Services are given a stock of 1 so the availability check below never blocks
                ' them.
                If Producttype = "Service" Then
                    StockQty = 1
                End If
                ' Only a sale with negative stock not allowed stops here. Sales orders continue
                ' even when stock is zero or less.
                If StockQty <= 0 And TABLE = "SALES" And NEGATIVE_STOCK = "NOT ALLOW" Then
                    Cus_Msg_Box("NOT Exist", "Stock Not Available In " & LLocation.Text, False, "", "OK")
                    Exit Sub
                End If
            Catch ex As Exception
            End Try
CONTINUED:

            ' With Indexfrom "Grid" and no ProductID, the ID comes from the Product cell's Tag and
            ' the row must pass NEGATIVESTOCK. With a ProductID and I = 0, the current grid row is
            ' used instead, and only purchase returns are checked.
            If Indexfrom = "Grid" And ProductID = "" Then
                ProductID = PGrid.Rows(I).Cells("Product").Tag
                If NEGATIVESTOCK("MASTER_PRODUCT", ProductID, I) = False Then
                    Exit Sub
                End If
            ElseIf Indexfrom = "Grid" And I = 0 And Not ProductID = "" Then
                I = PGrid.CurrentRow.Index
                If TABLE = "PURCHASERETURN" Then
                    If NEGATIVESTOCK("MASTER_PRODUCT", ProductID, I) = False Then
                        Exit Sub
                    End If
                End If
            End If
            PGrid.CurrentCell = PGrid.Rows(I).Cells("Product")
            PGrid.Rows(I).Cells("Product").Tag = DT.Rows(0).Item("Product")
            ' The balance shown is the location ledger sum when location-wise stock is on,
            ' otherwise the product's stored Quantity.
            If LOCATION_WISE_STOCK_MAINTAIN = 1 Then
                PGrid.Rows(I).Cells("BALANCEQTY").Value = StockQty
            Else
                PGrid.Rows(I).Cells("BALANCEQTY").Value = SingleDouble("Select Quantity From Master_Product Where ID='" & DT.Rows(0).Item("Product") & "'")
            End If
            PGrid.Rows(I).Cells("Company").Value = DT.Rows(0).Item("Parent")
            PGrid.Rows(I).Cells("Product").Value = DT.Rows(0).Item("Name")
            PGrid.Rows(I).Cells(Groupname.Name).Tag = DT.Rows(0).Item("Producttype")
            PGrid.Rows(I).Cells("Package").Value = DT.Rows(0).Item("Package")
            PGrid.Rows(I).Cells("Code").Value = DT.Rows(0).Item("Code")
            PGrid.Rows(I).Cells("Description").Value = DT.Rows(0).Item("Description")
            ' The row Tag holds the product's Batch flag. When it is 0, the row is treated as the
            ' single "BASE" batch and gets barcode and default location. Other rows get an empty
            ' BatchNO.
            PGrid.Rows(I).Tag = SingleInteger("Select  Batch From Master_Product Where ID='" & DT.Rows(0).Item("Product") & "'", False)
            PGrid.Rows(I).Cells("Weightscale").Tag = SingleInteger("Select Weightscale From Master_Product Where ID='" & DT.Rows(0).Item("Product") & "'", False)
            PGrid.Rows(I).Cells("inclrate").Tag = SingleInteger("Select inclrate From Master_Product Where ID='" & DT.Rows(0).Item("Product") & "'", False)
            If PGrid.Rows(I).Tag = 0 Then
                PGrid.Rows(I).Cells("BatchNO").Value = "BASE"
                PGrid.Rows(I).Cells(Barcode.Name).Value = DT.Rows(0).Item("Barcode")
                PGrid.Rows(I).Cells("Code").Tag = DT.Rows(0).Item("Code")
                PGrid.Rows(I).Cells(Allocation.Name).Tag = SingleInteger("Select Location from Master_Product Where ID='" & DT.Rows(0).Item("Product") & "'", False)
                PGrid.Rows(I).Cells(Allocation.Name).Value = SingleString("Select Name from Master_Location Where ID='" & Val(PGrid.Rows(I).Cells(Allocation.Name).Tag) & "'")
                If Val(PGrid.Rows(I).Cells(Allocation.Name).Tag) <> 0.0R Then
                    ' The tooltip shows the quantity of this product held at its default location.
                    PGrid.Rows(I).Cells(Allocation.Name).ToolTipText = SingleInteger("Select IsNull(sum(qty),0) from Stock_Location Where Product='" & DT.Rows(0).Item("Product") & "' And Location='" & Val(PGrid.Rows(I).Cells(Allocation.Name).Tag) & "'", False)
                End If
            Else
                PGrid.Rows(I).Cells("BatchNO").Value = ""
            End If
            ' Weight can be edited only for products with a nonzero Weightscale. Other products
            ' have weight forced to 0.
            If PGrid.Rows(I).Cells("Weightscale").Tag = 0 Then
                PGrid.Rows(I).Cells("Weight").ReadOnly = True
                PGrid.Rows(I).Cells("Weight").Value = 0
            Else
                PGrid.Rows(I).Cells("Weight").ReadOnly = False
            End If
            ' Quantity precedence is: a nonzero QTY argument, then a forced 1 when the default-qty
            ' setting is on, then the product's DefaultQty, and finally 1 if it is still zero.
            If Not QTY = 0 Then PGrid.Rows(I).Cells("Quantity").Value = QTY
            If Sales_Product_Edit_Set_Default_Qty = 1 Then
                PGrid.Rows(I).Cells("Quantity").Value = 1
            End If
            ' UnitQty.Tag is the conversion factor of the product's default price-list unit.
            ' UnitQty is then Quantity × factor, so 3 at a factor of 12 gives 36.
            PGrid.Rows(I).Cells("UnitQty").Tag = SingleDouble("Select Qty from  Master_Pricelist Where  ID=( Select DefaultUnit from Master_Product Where ID ='" & DT.Rows(0).Item("Product") & "')")
            If Val(PGrid.Rows(I).Cells("Quantity").Value) = 0.0R Then
                PGrid.Rows(I).Cells("Quantity").Value = SingleDouble("Select DefaultQty from Master_Product Where ID ='" & DT.Rows(0).Item("Product") & "'")
                If Val(PGrid.Rows(I).Cells("Quantity").Value) = 0.0R Then PGrid.Rows(I).Cells("Quantity").Value = 1
            End If
            If PGrid.Rows(I).Cells("Quantity").Value = 0 Then PGrid.Rows(I).Cells("Quantity").Value = 1
            PGrid.Rows(I).Cells("UnitQty").Value = PGrid.Rows(I).Cells("Quantity").Value * PGrid.Rows(I).Cells("UnitQty").Tag
            DefaultUnitID = SingleInteger("Select DefaultUnit from Master_Product Where ID ='" & DT.Rows(0).Item("Product") & "'", False)
            DTable = New DataTable
            PGrid.Rows(I).Cells("Unit").Value = SingleString("Select (Select NAME From Master_Unit Where ID=P.Unit) from  Master_Pricelist P Where  ID=" & DefaultUnitID)
            PGrid.Rows(I).Cells("Unit").ToolTipText = SingleString("Select (Select Description From Master_Unit Where ID=P.Unit) from  Master_Pricelist P Where  ID=" & DefaultUnitID)
            PGrid.Rows(I).Cells("Unit").Tag = DefaultUnitID
            If PGrid.Rows(I).Tag = 0 Then
                ' For BASE rows, SP_Rate.Tag gets the special inclusive rate if it is nonzero.
                ' Otherwise it gets the purchase rate plus its tax: purchase 100 at 5% tax gives
                ' 105.
                PGrid.Rows(I).Cells(SP_Rate.Name).Tag = SingleDecimal("select  case when isnull(splinclrate,0)<>0 then  splinclrate else purchaserate+purchaserate*isnull((select Taxrate*0.01 from master_account where id=(select tax from master_product where ID=m.ProductName )),0) end  from master_pricelist m where productname=" & Val(PGrid.Rows(I).Cells("Product").Tag) & "  and id=" & Val(PGrid.Rows(I).Cells("Unit").Tag) & " order by id desc")
            End If
            ' If the default unit is a BASE row with an UnderUnit, rates are read from that
            ' sub-unit's price-list row. Weight becomes 1/Qty rounded to two places, so Qty 4
            ' gives 0.25. This happens only when that row exists and the result is nonzero.
            UnderUnitta = SingleInteger("Select UnderUnit from Master_Pricelist where ID='" & DefaultUnitID & "' aND Type='BASE' ", False)
            UNITID = DefaultUnitID
            If UnderUnitta <> 0 Then
                MINQty = SingleInteger("Select ID from Master_Pricelist Where   ProductNAME='" & DT.Rows(0).Item("Product") & "' And Unit='" & UnderUnitta & "' ", False)
                [NEW] = SingleDecimal("Select convert(decimal(15,2),1/Qty) from Master_Pricelist Where ID='" & MINQty & "'")
                If MINQty <> 0 And [NEW] <> 0 Then
                    UNITID = MINQty
                    PGrid.Rows(I).Cells("Weightscale").Tag = 1
                    PGrid.Rows(I).Cells("Weight").Value = [NEW]
                    PGrid.Rows(I).Cells(UnderUnit.Name).Value = [NEW] & SingleString("Select Name from Master_Unit Where ID='" & UnderUnitta & "' ")
                End If
            End If
            DTable = Get_Datatable("Select IsNull(SalesRate,0) As SalesRate,IsNull(SalesRate1,0) as SalesRate1,IsNull(SalesRate2,0) As SalesRate2,IsNull(SalesRate3,0) As SalesRate3,IsNull(PurchaseRate,0) As PurchaseRate,IsNull(MRPRate,0) AS MRPRate,IsNull(DiscountRate,0) AS DiscountRate,IsNull(Freeproduct,0) AS Freeproduct  From Master_PriceList Where ID='" & UNITID & "'")
            ' Each pass reads row 0, so extra rows only repeat the same assignments. With no rows,
            ' the rate cells keep their earlier values.
            For K As Integer = 0 To DTable.Rows.Count - 1
                ' The price list chosen in TPricelist picks the sales rate column. Any
                ' unrecognised name falls back to the standard SalesRate.
                If TPricelist.Text = "STANDARD" Then
                    PGrid.Rows(I).Cells("SalesRate").Value = Decimal.Round(DTable.Rows(0).Item("SalesRate"), 4)
                ElseIf TPricelist.Text = "PRICE1" Then
                    PGrid.Rows(I).Cells("SalesRate").Value = Decimal.Round(DTable.Rows(0).Item("SalesRate1"), 4)
                ElseIf TPricelist.Text = "PRICE2" Then
                    PGrid.Rows(I).Cells("SalesRate").Value = Decimal.Round(DTable.Rows(0).Item("SalesRate2"), 4)
                ElseIf TPricelist.Text = "PRICE3" Then
                    PGrid.Rows(I).Cells("SalesRate").Value = Decimal.Round(DTable.Rows(0).Item("SalesRate3"), 4)
                Else
                    PGrid.Rows(I).Cells("SalesRate").Value = Decimal.Round(DTable.Rows(0).Item("SalesRate"), 4)
                End If
                PGrid.Rows(I).Cells("PurchaseRate").Value = Decimal.Round(DTable.Rows(0).Item("PurchaseRate"), 4)
                PGrid.Rows(I).Cells("MRPRate").Value = Decimal.Round(DTable.Rows(0).Item("MRPRate"), 4)
                PGrid.Rows(I).Cells("DiscountRate").Value = Decimal.Round(DTable.Rows(0).Item("DiscountRate"), 4)
            Next
            PGrid.Rows(I).Cells("TAX").Tag = DT.Rows(0).Item("TAX")
            PGrid.Rows(I).Cells("TAX").Value = SingleDouble("Select Name From Master_Account Where ID='" & DT.Rows(0).Item("TAX") & "'")
            PGrid.Rows(I).Cells("TAXAmount").Tag = SingleDouble("Select TaxRate From Master_Account Where ID='" & DT.Rows(0).Item("TAX") & "'")
            ' In tax-in-basic-rate mode the stored rate is treated as tax-inclusive and reduced to
            ' its basic part: 118 at 18% becomes 100. The inclusive flag is also cleared.
            If BTN_Sales_Tax_In_Basic_Rate.Text = "NOW_Sales_Tax_In_Basic_Rate" Then
                Try
                    PGrid.Rows(I).Cells("inclrate").Tag = 0
                    Dim Tax_pr As Decimal = 1 + (PGrid.Rows(I).Cells("TAXAmount").Tag * 0.01)
                    PGrid.Rows(I).Cells("SalesRate").Value = PGrid.Rows(I).Cells("SalesRate").Value / Tax_pr
                Catch ex As Exception
                End Try
            End If
            Try
                Dim Stock As Decimal = Val(PGrid.Rows(I).Cells(BALANCEQTY.Name).Value)
                Dim MINs As Decimal = Val(DT.Rows(0).Item("MinQty"))
                ' Only products with a positive MinQty are tested. Stock equal to the minimum also
                ' raises the warning.
                If MINs > 0 Then
                    If MINs >= Stock Then
                        Lstatus.ForeColor = Color.OrangeRed
                        Lstatus.Text = "Minimum Stock" & vbCrLf & PGrid.Rows(I).Cells(Product.Name).Value & " Less Than Minimum Stock (" & PGrid.Rows(I).Cells(BALANCEQTY.Name).Value & "<" & MINs & ")"
                    End If
                End If
            Catch ex As Exception
            End Try
            Try
                ' Adds the additional percentage to the rate, so 100 with 10 becomes 110. Values
                ' below 0.01 are ignored.
                If Val(LAdditional.Text) >= 0.01 Then
                    Dim AdditionalAmt As Decimal = Val(PGrid.Rows(I).Cells("SalesRate").Value) * Val(LAdditional.Text) / 100
                    PGrid.Rows(I).Cells("SalesRate").Value = PGrid.Rows(I).Cells("SalesRate").Value + AdditionalAmt
                End If
            Catch ex As Exception
            End Try
            Dim RAMT As Decimal = PGrid.Rows(I).Cells("SalesRate").Value
            Dim DAMT As Decimal = PGrid.Rows(I).Cells("DiscountRate").Value
            Dim QUOTER As Decimal = PGrid.Rows(I).Cells("UnitQty").Value
            PGrid.Rows(I).Cells(Inclrate.Name).ToolTipText = RAMT
            ' Discount amount is rate × discount percent × UnitQty. For example, 50 × 10% × 36 =
            ' 180.
            Dim NETAMT As Decimal = ((RAMT * (DAMT / 100)) * QUOTER)
            PGrid.Rows(I).Cells("DiscountAmount").Value = Decimal.Round(NETAMT, 2)
            ' Tax is TaxRate percent of SalesRate minus the DiscountRate cell value. For example,
            ' 5% of (100 − 10) gives 4.5.
            PGrid.Rows(I).Cells("TAXAmount").Value = (Val(PGrid.Rows(I).Cells("TAXAmount").Tag) / 100) * (PGrid.Rows(I).Cells("SalesRate").Value - Val(PGrid.Rows(I).Cells("DiscountRate").Value))
            ' Replaces the value written earlier in the TAX cell with the account name read as
            ' text.
            PGrid.Rows(I).Cells("TAX").Value = SingleString("Select Name From Master_Account Where ID='" & PGrid.Rows(I).Cells("TAX").Tag & "'")
            ' Row totals must be recomputed before the document totals, and both only after every
            ' cell above is set.
            RowSummations(PGrid.Rows(I).Index, "")
            Summations("")
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Maps each digit to a letter: 0 becomes o, and 1 through 9 become a through i, so "205"
    ''' becomes "boe". No replacement produces a digit, so the order of the Replace calls does not
    ''' affect the result. If D is Nothing or the mapping throws, the function returns "o".
    ''' </summary>
    Function SECRETCODE(D As String) As String
        Try
            Dim STR As String = (D.ToString.Replace("0", "o").Replace("1", "a").Replace("2", "b").Replace("3", "c").Replace("4", "d").Replace("5", "e").Replace("6", "f").Replace("7", "g").Replace("8", "h").Replace("9", "i"))
            Return STR
        Catch ex As Exception
            Return "o"
        End Try
    End Function
End Class
