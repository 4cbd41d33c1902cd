' Fills one row of the purchase grid PGrid from the product master: it writes names, the batch,
' weight and location settings, the quantity and unit, rates from the product's default price-list
' entry, and the discount and tax amounts. It then recalculates the row and form totals and sets
' the stock balance from StockLedger. SqlLiteralText doubles quotes for every value placed inside
' the SQL text. SECRETCODE maps digits to letters. Goto_Edit either opens an existing invoice for
' viewing or starts a new entry.
Imports DevExpress.XtraBars

Partial Public Class MASTER_PURCHASE_GST_NEW
    Inherits System.Windows.Forms.Form

    Public Sub Grid_Row_Product_Only(ByVal I As Integer, Optional ByVal Indexfrom As String = "", Optional ByVal ProductID As String = "")
        Try


            ' Loads the product by ProductID with IsNull defaults; Code is always 0 here and is
            ' replaced later from the price list.
            DT = Get_Datatable("Select ID as Product,Name,Parent,Package,IsNull(BarCode,'') as BarCode ,IsNull(InclRate,0) As InclRate ,IsNull(Location,0) as Location,IsNull(Weightscale,0) As Weightscale,DiscountRate,MRP,SalesRate ,Tax,PurchaseRate ,0 as Code,IsNull((Select Freeproductqty from Master_PriceList Where ID=MP.DefaultUnit),0) As Freeproductqty,IsNull(Status,0) as Status from Master_Product mp Where ID='" & SqlLiteralText(ProductID) & "' ")
            ' With no matching product the method leaves the row untouched.
            If DT.Rows.Count = 0 Then Exit Sub
            ' With no ProductID, the ID comes from the Product cell's Tag, and a False result from
            ' NEGATIVESTOCK stops the fill.
            If Indexfrom = "Grid" And ProductID = "" Then
                ProductID = PGrid.Rows(I).Cells("Product").Tag
                If NEGATIVESTOCK("MASTER_PRODUCT", ProductID) = False Then
                    Exit Sub
                End If
            ElseIf Indexfrom = "Grid" And I = 0 And ProductID <> "" Then
                I = PGrid.CurrentRow.Index
                If TABLE = "PURCHASERETURN" Then
                    If NEGATIVESTOCK("MASTER_PRODUCT", ProductID) = False Then
                        Exit Sub
                    End If
                End If
            End If
            Try
                ' A Status of 1 colours the row red; a missing or bad value is ignored.
                If Val(DT.Rows(0)("Status")) = 1 Then
                    PGrid.Rows(I).DefaultCellStyle.BackColor = Color.Red
                End If
            Catch ex As Exception

            End Try
            PGrid.CurrentCell = PGrid.Rows(I).Cells("Product")
            PGrid.Rows(I).Cells("Product").Tag = DT.Rows(0)("Product")
            ' This is a provisional balance from Master_Product; the StockLedger query at the end
            ' overwrites it when it succeeds.
            PGrid.Rows(I).Cells("BALANCEQTY").Value = SingleDouble("Select Quantity From Master_Product Where ID='" & SqlLiteralText(DT.Rows(0)("Product")) & "'")
            PGrid.Rows(I).Cells("Company").Value = DT.Rows(0)("Parent")
            PGrid.Rows(I).Cells("Product").Value = DT.Rows(0)("Name")
            PGrid.Rows(I).Cells("Package").Value = DT.Rows(0)("Package")
            PGrid.Rows(I).Cells("Code").Value = DT.Rows(0)("Code")
            ' The row Tag holds the product's Batch flag, which decides the BatchNO handling
            ' below.
            PGrid.Rows(I).Tag = SingleInteger("Select  Batch From Master_Product Where ID='" & SqlLiteralText(DT.Rows(0)("Product")) & "'", False)
            PGrid.Rows(I).Cells("Weightscale").Tag = SingleInteger("Select Weightscale From Master_Product Where ID='" & SqlLiteralText(DT.Rows(0)("Product")) & "'", False)
            ' When this general option is 1, the inclusive-rate flag is forced to 0 for every
            ' product.
            If Val(MAINFORM.GENERAL_OPTIONS_1("UNSET_INCLRATE_PURCHASEFORM")) = 1 Then
                PGrid.Rows(I).Cells("inclrate").Tag = 0
            Else
                PGrid.Rows(I).Cells("inclrate").Tag = SingleInteger("Select inclrate From Master_Product Where ID='" & SqlLiteralText(DT.Rows(0)("Product")) & "'", False)
            End If
            ' Non-batch products get batch "BASE" and their barcode; batch products get a blank
            ' batch number to be entered.
            If PGrid.Rows(I).Tag = 0 Then
                PGrid.Rows(I).Cells("BatchNO").Value = "BASE"
                PGrid.Rows(I).Cells("BarCode").Value = DT.Rows(0)("BarCode")
            Else
                PGrid.Rows(I).Cells("BatchNO").Value = ""
            End If
            ' Weight can be edited only for weight-scale products; for others it is locked and set
            ' to 0.
            If PGrid.Rows(I).Cells("Weightscale").Tag = 0 Then
                PGrid.Rows(I).Cells("Weight").ReadOnly = True
                PGrid.Rows(I).Cells("Weight").Value = 0
            Else
                PGrid.Rows(I).Cells("Weight").ReadOnly = False
            End If
            Try
                ' Under location-wise stock, a row without an allocation takes the company's
                ' default location; if several rows came back, the last one would win.
                If LOCATION_WISE_STOCK_MAINTAIN = 1 Then
                    Try
                        If Val(PGrid.Rows(I).Cells(Allocation.Name).Tag) = 0 Then
                            Dim DtRef As New DataTable

                            DtRef = Get_Datatable("Select defaultLocation,(Select Name from MasteR_Location Where M.defaultLocation=id) as Locationname from  Master_Company M  Where ID='" & Val(MAINFORM.CompanyName.Tag) & "'")
                            For cntRowS As Integer = 0 To DtRef.Rows.Count - 1
                                PGrid.Rows(I).Cells(Allocation.Name).Tag = DtRef.Rows(cntRowS)(0)
                                PGrid.Rows(I).Cells(Allocation.Name).Value = DtRef.Rows(cntRowS)(1)
                            Next
                        End If
                    Catch ex As Exception

                    End Try
                End If

            Catch ex As Exception

            End Try
            Try
                ' Any row still without a location falls back to the product's own Location,
                ' whatever the location-wise setting.
                If Val(PGrid.Rows(I).Cells(Allocation.Name).Tag) = 0 Then
                    PGrid.Rows(I).Cells(Allocation.Name).Tag = SingleInteger("Select Location from Master_Product Where ID='" & SqlLiteralText(DT.Rows(0)("Product")) & "'", False)
                    PGrid.Rows(I).Cells(Allocation.Name).Value = SingleString("Select Name from Master_Location Where ID='" & Val(PGrid.Rows(I).Cells(Allocation.Name).Tag) & "'")
                End If
            Catch ex As Exception

            End Try
            ' The Tag stores the Qty of the product's default price-list unit, that is, base units
            ' per unit.
            PGrid.Rows(I).Cells("UnitQty").Tag = SingleDouble("Select Qty from  Master_Pricelist Where  ID=( Select DefaultUnit from Master_Product Where ID ='" & SqlLiteralText(DT.Rows(0)("Product")) & "')")
            ' A quantity already on the row is kept; otherwise DefaultQty is used, and 1 if that
            ' is also 0.
            If Val(PGrid.Rows(I).Cells("Quantity").Value) = 0 Then
                PGrid.Rows(I).Cells("Quantity").Value = SingleDouble("Select DefaultQty from Master_Product Where ID ='" & SqlLiteralText(DT.Rows(0)("Product")) & "'")
                If Val(PGrid.Rows(I).Cells("Quantity").Value) = 0 Then PGrid.Rows(I).Cells("Quantity").Value = 1
            End If
            ' For example, Quantity 3 with a unit Qty of 12 gives UnitQty 36.
            PGrid.Rows(I).Cells("UnitQty").Value = PGrid.Rows(I).Cells("Quantity").Value * PGrid.Rows(I).Cells("UnitQty").Tag
            Dim DefaultUnit As Integer = SingleInteger("Select DefaultUnit from Master_Product Where ID ='" & SqlLiteralText(DT.Rows(0)("Product")) & "'", False)
            Dim _DT As New DataTable
            PGrid.Rows(I).Cells("Unit").Value = SingleString("Select (Select NAME From Master_Unit Where ID=P.Unit) from  Master_Pricelist P Where  ID=" & DefaultUnit)
            PGrid.Rows(I).Cells("Unit").Tag = DefaultUnit
            ' The rates come from the default unit's price-list row, and PurchaseRate prefers
            ' BasicRate when it is not null.
            _DT = Get_Datatable("Select IsNull(SalesRate,0) As SalesRate,IsNull(SalesRate1,0) as SalesRate1,IsNull(SalesRate2,0) As SalesRate2,IsNull(SalesRate3,0) As SalesRate3,IsNull(BasicRate,PurchaseRate) As PurchaseRate,IsNull(MRPRate,0) AS MRPRate,IsNull(DiscountRate,0) AS DiscountRate,IsNull(Freeproduct,0) AS Freeproduct,IsNull(PurDiscount,0) as PurDiscount,Isnull(Code,'') as Code  From Master_PriceList Where ID='" & DefaultUnit & "'")
            ' Each pass reads row 0, and PricelistS becomes STANDARD only when a price-list row
            ' exists.
            For Clicolumn As Integer = 0 To _DT.Rows.Count - 1 'AS OF NOW FETCHING STANDARDRATE
                PricelistS = "STANDARD"
                PGrid.Rows(I).Cells("PurchaseRate").Value = Math.Round(CDec(_DT.Rows(0)("PurchaseRate")), 4)
                PGrid.Rows(I).Cells("SalesRate").Value = Math.Round(CDec(_DT.Rows(0)("SalesRate")), 4)
                PGrid.Rows(I).Cells("MRPRate").Value = Math.Round(CDec(_DT.Rows(0)("MRPRate")), 4)
                ' The grid's DiscountRate column receives the purchase discount (PurDiscount), not
                ' the price list's DiscountRate.
                PGrid.Rows(I).Cells(DiscountRate.Name).Value = Math.Round(CDec(_DT.Rows(0)("PurDiscount")), 4)
                PGrid.Rows(I).Cells(CODE.Name).Value = _DT.Rows(0)("Code")
            Next

            Dim CostPrice As Decimal
            CostPrice = PGrid.Rows(I).Cells("Purchaserate").Value
            Dim DiscRate As Decimal
            DiscRate = PGrid.Rows(I).Cells("DiscountRate").Value
            Dim UnitQty1 As Decimal
            UnitQty1 = PGrid.Rows(I).Cells("UnitQty").Value
            PGrid.Rows(I).Cells("inclrate").ToolTipText = CostPrice
            ' Discount is cost × percent × UnitQty; for example, 50 × 10/100 × 36 = 180, rounded
            ' to 2 places below.
            Dim discaMOUNT As Decimal = ((CostPrice * (DiscRate / 100)) * UnitQty1)
            PGrid.Rows(I).Cells("DiscountAmount").Value = Math.Round(discaMOUNT, 2)
            PGrid.Rows(I).Cells("TAX").Tag = DT.Rows(0)("TAX")
            ' The Tag holds the tax account's rate as a percentage.
            PGrid.Rows(I).Cells("TAXAmount").Tag = SingleDouble("Select TaxRate From Master_Account Where ID='" & SqlLiteralText(DT.Rows(0)("TAX")) & "'")
            ' For example, a rate of 5, SalesRate 100 and DiscountRate 10 give 0.05 × (100 − 10) =
            ' 4.5.
            PGrid.Rows(I).Cells("TAXAmount").Value = (Val(PGrid.Rows(I).Cells("TAXAmount").Tag) / 100) * (PGrid.Rows(I).Cells("SalesRate").Value - Val(PGrid.Rows(I).Cells("DiscountRate").Value))
            PGrid.Rows(I).Cells("TAX").Value = SingleString("Select Name From Master_Account Where ID='" & SqlLiteralText(PGrid.Rows(I).Cells("TAX").Tag) & "'")
            ' The row totals are computed first so that Summations adds up current row values.
            RowSummations(PGrid.Rows(I).Index, "")
            Summations("")
            Dim Loc As String = ""
            Dim Bal As Decimal
            Bal = 0
            ' The ledger is filtered by location only when stock is location-wise and the row has
            ' a location.
            If Val(PGrid.Rows(I).Cells(Allocation.Name).Tag) <> 0 And LOCATION_WISE_STOCK_MAINTAIN = 1 Then
                Loc = " Location='" & Val(PGrid.Rows(I).Cells(Allocation.Name).Tag) & "' And "
            End If
            Try
                ' Balance is receipts minus issues; if the query fails, the Master_Product
                ' quantity set earlier stays.
                Bal = Val(SingleDecimal("Select IsNull(Sum(Receipt),0)-IsNull(Sum(Issued),0) from StockLedger Where " & Loc & " Product='" & SqlLiteralText(PGrid.Rows(I).Cells("Product").Tag) & "' "))
                PGrid.Rows(I).Cells(BALANCEQTY.Name).Value = Bal

            Catch ex As Exception
            End Try
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Each digit 0–9 becomes o, a, b … i; for example, "1205" becomes "aboe". Any error, such as a
    ''' Nothing input, returns "o".
    ''' </summary>
    Public Function SECRETCODE(ByVal D As String) As String
        Try
            Dim RET As String
            RET = D.ToString.Replace("0", "o").Replace("1", "a").Replace("2", "b").Replace("3", "c").Replace("4", "d").Replace("5", "e").Replace("6", "f").Replace("7", "g").Replace("8", "h").Replace("9", "i")
            Return RET
        Catch ex As Exception
            Return "o"
        End Try
    End Function
    ''' <summary>
    ''' Doubling single quotes lets a value sit inside a quoted SQL literal; for example, O'Neil
    ''' becomes O''Neil.
    ''' </summary>
    Private Function SqlLiteralText(ByVal Value As Object) As String
        Return Convert.ToString(Value).Replace("'", "''")
    End Function
    ''' <summary>
    ''' An AccessibleName of "VIEW" views the invoice named in AccessibleDescription. Otherwise an
    ''' EditMode of "VIEW" views EditVNo and then clears both values, so the next call does not
    ''' reopen it. In any other case a new entry is started.
    ''' </summary>
    Public Sub Goto_Edit(ByVal sender As Object, ByVal e As System.EventArgs)

        If Me.AccessibleName = "VIEW" Then
            TInvoice.Text = Me.AccessibleDescription
            Mode = "VIEW"
            Call ViewDataInfo()
        Else
            If EditMode = "VIEW" Then

                TInvoice.Text = EditVNo
                Mode = "VIEW"
                Call ViewDataInfo()
                EditMode = ""
                EditVNo = ""
            Else
                NewSales_Click(sender, e, True, False)
            End If
        End If

    End Sub
End Class
