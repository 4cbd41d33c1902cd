' Handles picks from the lookup grid CGrid for the purchase entry grid PGrid. When the user
' presses Enter, the chosen row's ID and name are copied into the PGrid cell named by PGridSearch.
' Product, location, unit, tax and cess picks also pull related figures from the database. Each
' pick ends with RowSummations for the row and then Summations for the form. Grid_Row_Batch_Less
' and Extraamount keep percentage columns and their amount columns in step, working from the row's
' purchase rate and quantity. Errors are caught and ignored, so a failed step leaves the remaining
' cells of that block unwritten.
Imports BusinessLayer
Imports System
Imports System.Math
Imports System.Windows.Forms
Imports QRCoder
Imports Newtonsoft
Imports System.Data.SqlClient

Partial Public Class MASTER_PURCHASE_GST_NEW
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Acts only on Enter, and only when the lookup was opened for a body row; PGridSearch says
    ''' which PGrid column the picked CGrid row fills.
    ''' </summary>
    Private Sub CGrid_KeyDown(sender As Object, e As KeyEventArgs) Handles CGrid.KeyDown

        If e.KeyCode = Keys.Enter Then

            '*******CONDITION FOR BREAKING LOOP WHEN ENTER********'
            C_E_i_t = 0
            If Grid_Search_By = "Body" Then
                TAB_Enter_By = True
                If Not CGrid Is Nothing Then
                    ' An empty lookup list leaves the PGrid row untouched and skips the
                    ' summations.
                    If CGrid.RowCount <> 0 Then

                        '*******INSERTING DATA INTO PGRID FROM CGRID*********'
                        If PGridSearch = "BENEFIT" Then

                            ' The ID goes into the cell's Tag and the display name into Value;
                            ' later queries and calculations read the ID from the Tag.
                            PGrid.CurrentRow.Cells("BENEFIT").Tag = CGrid.CurrentRow.Cells("ID").Value
                            PGrid.CurrentRow.Cells("BENEFIT").Value = CGrid.CurrentRow.Cells("Name").Value

                            PGrid.Focus()


                        ElseIf PGridSearch = "Product" Then

                            Try
                                PGrid.CurrentRow.Cells("Product").Tag = CGrid.CurrentRow.Cells("ID").Value
                                PGrid.CurrentRow.Cells("Product").Value = CGrid.CurrentRow.Cells("Name").Value

                                ' Temp keeps the product ID so it can still be passed to
                                ' Grid_Row_Product_Only after Grid_Row_Clear has run on the same
                                ' row.
                                Dim Temp As Integer = 0
                                Try
                                    Temp = Val(PGrid.CurrentRow.Cells("Product").Tag)
                                Catch ex As Exception

                                End Try

                                ' Fills the allocation column with the product's default location,
                                ' found through the Location field of Master_Product.
                                PGrid.CurrentRow.Cells(Allocation.Name).Value = General_Class.SingleString("Select Name From Master_Location Where ID=(Select Location From Master_Product Where ID='" & Val(PGrid.CurrentRow.Cells("Product").Tag) & "')")
                                PGrid.Focus()
                                ' The row is rebuilt only when BATCHSEARCH returns False for this
                                ' product.
                                If BATCHSEARCH("SELECT", Val(PGrid.CurrentRow.Cells("Product").Tag), "Grid") = False Then

                                    ' The row Tag holds the product's Batch value; the Unit branch
                                    ' below reads it to choose between lookup rates and batch
                                    ' rates.
                                    PGrid.CurrentRow.Tag = General_Class.SingleInteger("Select Batch From Master_Product Where ID='" & Val(PGrid.CurrentRow.Cells("Product").Tag) & "'", False)
                                    Call Grid_Row_Clear(PGrid.CurrentRow.Index)
                                    Call Grid_Row_Product_Only(PGrid.CurrentRow.Index, "Grid", Temp)
                                    Call Check_Error_Grid(PGrid.CurrentRow.Index)
                                End If
                            Catch ex As Exception

                            End Try


                        ElseIf PGridSearch = "FreeProduct" Then
                            PGrid.CurrentRow.Cells("FreeProduct").Tag = CGrid.CurrentRow.Cells("ID").Value
                            PGrid.CurrentRow.Cells("FreeProduct").Value = CGrid.CurrentRow.Cells("Name").Value
                            PGrid.Focus()
                        ElseIf PGridSearch = Groupname.Name Then
                            PGrid.CurrentRow.Cells(Groupname.Name).Tag = CGrid.CurrentRow.Cells("ID").Value
                            PGrid.CurrentRow.Cells(Groupname.Name).Value = CGrid.CurrentRow.Cells("Name").Value
                            PGrid.Focus()
                        ElseIf PGridSearch = "BatchNO" Then
                            PGrid.CurrentRow.Cells("BatchNO").Value = CGrid.CurrentRow.Cells(0).Value
                            PGrid.Focus()
                        ElseIf PGridSearch = Groupname.Name Then
                            PGrid.CurrentRow.Cells(Groupname.Name).Tag = CGrid.CurrentRow.Cells("ID").Value
                            PGrid.CurrentRow.Cells(Groupname.Name).Value = CGrid.CurrentRow.Cells("Name").Value
                            PGrid.Focus()

                        ElseIf PGridSearch = Allocation.Name Then

                            Try
                                ' Location lookup rows carry the ID in column 0 and the name in
                                ' column 1.
                                PGrid.CurrentRow.Cells(Allocation.Name).Tag = CGrid.CurrentRow.Cells(0).Value
                                PGrid.CurrentRow.Cells(Allocation.Name).Value = CGrid.CurrentRow.Cells(1).Value

                                ''STOCKLEDGER OPENING BALANCE QB CHANGES
                                Dim CONDITION As String = ""
                                Dim JANDEC As Decimal
                                ' With a location ID of 0 no location filter is added, so the
                                ' balance is summed over every location for the product.
                                If Val(PGrid.CurrentRow.Cells(Allocation.Name).Tag) <> 0 Then
                                    CONDITION = " Location='" & Val(PGrid.CurrentRow.Cells(Allocation.Name).Tag) & "' And "
                                End If
                                Try
                                    ' Balance is total receipts minus total issues in StockLedger,
                                    ' e.g. receipts 120 and issues 45.5 give 74.5, rounded to two
                                    ' places.
                                    JANDEC = General_Class.SingleDecimal("Select IsNull(Sum(Receipt),0)-IsNull(Sum(Issued),0) from StockLedger Where " & CONDITION & " Product='" & Val(PGrid.CurrentRow.Cells("Product").Tag) & "' ")
                                    PGrid.CurrentRow.Cells(BALANCEQTY.Name).Value = Math.Round(Val(JANDEC), 2)
                                Catch ex As Exception

                                End Try

                                PGrid.Focus()
                            Catch ex As Exception

                            End Try

                        ElseIf PGridSearch = "Unit" Then

                            Try

                                PGrid.CurrentRow.Cells("Unit").Tag = CGrid.CurrentRow.Cells(0).Value
                                PGrid.CurrentRow.Cells("Unit").Value = CGrid.CurrentRow.Cells(1).Value

                                ' Column 2 of the unit lookup is the unit's multiplier, kept in
                                ' the UnitQty Tag; Grid_Row_Batch_Less multiplies quantity by it
                                ' for the Unit case.
                                PGrid.CurrentRow.Cells("UnitQty").Tag = CGrid.CurrentRow.Cells(2).Value

                                PGrid.CurrentRow.Tag = General_Class.SingleInteger("Select Batch from Master_Product Where ID='" & Val(PGrid.CurrentRow.Cells(Product.Name).Tag) & "'", False)

                                ' A row Tag of 0 means the product is not batch-wise, so discount,
                                ' purchase, sales and MRP rates and the free product all come from
                                ' the picked unit row.
                                If PGrid.CurrentRow.Tag = 0 Then
                                    PGrid.CurrentRow.Cells("DiscountRate").Value = CGrid.CurrentRow.Cells(3).Value
                                    PGrid.CurrentRow.Cells("Purchaserate").Value = CGrid.CurrentRow.Cells("PurchaseRate").Value
                                    PGrid.CurrentRow.Cells("Salesrate").Value = CGrid.CurrentRow.Cells("Salesrate").Value
                                    PGrid.CurrentRow.Cells("MRPRate").Value = CGrid.CurrentRow.Cells(5).Value
                                    PGrid.CurrentRow.Cells("FreeProduct").Tag = CGrid.CurrentRow.Cells("FP").Value
                                    ' The free product name is looked up from its ID in the FP
                                    ' column; the free quantity is stored on the FreeProductQty
                                    ' Tag.
                                    PGrid.CurrentRow.Cells("FreeProduct").Value = General_Class.SingleString("Select Name From Master_Product Where ID='" & Val(CGrid.CurrentRow.Cells("fp").Value) & "'")
                                    PGrid.CurrentRow.Cells("FreeProductQty").Tag = Val(CGrid.CurrentRow.Cells("FPQty").Value)

                                Else
                                    Try
                                        ' Batch products take the rate from the batch chosen in
                                        ' BatchNo, scaled by the unit multiplier, e.g. batch rate
                                        ' 10 with multiplier 12 gives 120.
                                        PGrid.CurrentRow.Cells(PurchaseRate.Name).Value = Val(General_Class.SingleDecimal("SELECT Purchaserate FROM Master_Batchlist Where ID='" & Val(PGrid.CurrentRow.Cells("BatchNo").Tag) & "'") * Val(PGrid.CurrentRow.Cells("UnitQty").Tag))

                                    Catch ex As Exception

                                    End Try

                                    Try
                                        PGrid.CurrentRow.Cells(MRPRate.Name).Value = Val(General_Class.SingleDecimal("SELECT MRP FROM Master_Batchlist Where ID='" & Val(PGrid.CurrentRow.Cells("BatchNo").Tag) & "'") * Val(PGrid.CurrentRow.Cells("UnitQty").Tag))

                                    Catch ex As Exception

                                    End Try

                                    Dim OPER As Integer = PGrid.CurrentRow.Cells("Unit").Tag

                                    ' The UnitQty Tag is replaced with the Master_Pricelist
                                    ' quantity only after both batch rates have used the
                                    ' multiplier from the lookup row.
                                    PGrid.CurrentRow.Cells("UnitQty").Tag = General_Class.SingleDecimal("SELECT Qty  FROM Master_Pricelist WHERE ID='" & Val(PGrid.CurrentRow.Cells("Unit").Tag) & "'")


                                End If

                                PGrid.Focus()
                            Catch ex As Exception

                            End Try


                        ElseIf PGridSearch = "TAX" Then

                            Try
                                PGrid.CurrentRow.Cells("TAX").Tag = CGrid.CurrentRow.Cells(0).Value
                                PGrid.CurrentRow.Cells("TAX").Value = CGrid.CurrentRow.Cells(1).Value


                                ' The tax percentage is kept in the TAXAmount Tag; the TAX case of
                                ' Grid_Row_Batch_Less turns it into an amount.
                                PGrid.CurrentRow.Cells("TAXAmount").Tag = CGrid.CurrentRow.Cells(2).Value
                                PGrid.Focus()
                            Catch ex As Exception

                            End Try

                        ElseIf PGridSearch = "Cess" Then
                            PGrid.CurrentRow.Cells("Cess").Tag = CGrid.CurrentRow.Cells(0).Value
                            PGrid.CurrentRow.Cells("Cess").Value = CGrid.CurrentRow.Cells(1).Value

                            ' The cess percentage is kept in the CessAmount Tag, in the same way
                            ' as tax.
                            PGrid.CurrentRow.Cells("CessAmount").Tag = CGrid.CurrentRow.Cells(2).Value

                            PGrid.Focus()

                        End If
                        Try
                            ' Row totals are refreshed before the form totals so Summations works
                            ' from the updated row.
                            RowSummations(PGrid.CurrentRow.Index, PGridSearch)
                            Summations("")
                        Catch ex As Exception

                        End Try

                    End If
                End If
            End If
        End If


    End Sub

    ''' <summary>
    ''' Takes the column the user just edited and recalculates its partner column in the current
    ''' row; TotalQty actually holds the row's purchase rate.
    ''' </summary>
    Public Sub Grid_Row_Batch_Less(ByVal ColumnName As String)

        Try
            Dim LocQty As Decimal
            Dim IncQty As Decimal
            Dim TotalQty As Decimal

            TotalQty = PGrid.CurrentRow.Cells(PurchaseRate.Name).Value

            If ColumnName = "DiscountRate" Then
                IncQty = Val(PGrid.CurrentRow.Cells("DiscountRate").Value)
                LocQty = PGrid.CurrentRow.Cells("Quantity").Value

                PGrid.CurrentRow.Cells("DiscountRate").Value = IncQty
                ' Rate to amount: purchase rate times percentage times quantity, e.g. rate 50, 10
                ' percent and quantity 4 give 20.
                LocQty = ((TotalQty * (IncQty / 100)) * LocQty)
                PGrid.CurrentRow.Cells("DiscountAmount").Value = LocQty
            ElseIf ColumnName = "DiscountAmount" Then
                IncQty = Val(PGrid.CurrentRow.Cells("DiscountAmount").Value)

                LocQty = PGrid.CurrentRow.Cells("Quantity").Value

                PGrid.CurrentRow.Cells("DiscountAmount").Value = IncQty
                ' Amount to rate reverses that, e.g. 20 * 100 / (50 * 4) = 10; a zero rate or
                ' quantity throws on division and the catch leaves the rate cell unchanged.
                LocQty = ((IncQty * 100) / (TotalQty * LocQty))
                PGrid.CurrentRow.Cells("DiscountRate").Value = LocQty

            ElseIf ColumnName = "Deductionrate1" Then
                IncQty = Val(PGrid.CurrentRow.Cells("Deductionrate1").Value)
                LocQty = PGrid.CurrentRow.Cells("Quantity").Value

                PGrid.CurrentRow.Cells("Deductionrate1").Value = IncQty
                ' The deduction and other-cost pairs below use the same two formulas as the
                ' discount pair.
                LocQty = ((TotalQty * (IncQty / 100)) * LocQty)
                PGrid.CurrentRow.Cells("Deductionamount1").Value = LocQty
            ElseIf ColumnName = deductionamount1.Name Then
                IncQty = Val(PGrid.CurrentRow.Cells("Deductionamount1").Value)
                LocQty = PGrid.CurrentRow.Cells("Quantity").Value

                PGrid.CurrentRow.Cells("Deductionamount1").Value = IncQty
                LocQty = ((IncQty * 100) / (TotalQty * LocQty))
                PGrid.CurrentRow.Cells("Deductionrate1").Value = LocQty
            ElseIf ColumnName = "Deductionrate2" Then
                IncQty = Val(PGrid.CurrentRow.Cells("Deductionrate2").Value)
                LocQty = PGrid.CurrentRow.Cells("Quantity").Value

                PGrid.CurrentRow.Cells("Deductionrate2").Value = IncQty
                LocQty = ((TotalQty * (IncQty / 100)) * LocQty)
                PGrid.CurrentRow.Cells("Deductionamount2").Value = LocQty
            ElseIf ColumnName = "Deductionamount2" Then
                IncQty = Val(PGrid.CurrentRow.Cells("Deductionamount2").Value)
                LocQty = PGrid.CurrentRow.Cells("Quantity").Value

                PGrid.CurrentRow.Cells("Deductionamount2").Value = IncQty
                LocQty = ((IncQty * 100) / (TotalQty * LocQty))
                PGrid.CurrentRow.Cells("Deductionrate2").Value = LocQty

            ElseIf ColumnName = othercostrate1.Name Then
                IncQty = Val(PGrid.CurrentRow.Cells(othercostrate1.Name).Value)
                LocQty = PGrid.CurrentRow.Cells("Quantity").Value

                PGrid.CurrentRow.Cells(othercostrate1.Name).Value = IncQty
                LocQty = ((TotalQty * (IncQty / 100)) * LocQty)
                PGrid.CurrentRow.Cells(othercostamount1.Name).Value = LocQty
            ElseIf ColumnName = othercostamount1.Name Then
                IncQty = Val(PGrid.CurrentRow.Cells(othercostamount1.Name).Value)
                LocQty = PGrid.CurrentRow.Cells("Quantity").Value

                PGrid.CurrentRow.Cells(othercostamount1.Name).Value = IncQty
                LocQty = ((IncQty * 100) / (TotalQty * LocQty))
                PGrid.CurrentRow.Cells(othercostrate1.Name).Value = LocQty

            ElseIf ColumnName = othercostrate2.Name Then
                IncQty = Val(PGrid.CurrentRow.Cells(othercostrate2.Name).Value)
                LocQty = PGrid.CurrentRow.Cells("Quantity").Value

                PGrid.CurrentRow.Cells(othercostrate2.Name).Value = IncQty
                LocQty = ((TotalQty * (IncQty / 100)) * LocQty)
                PGrid.CurrentRow.Cells(othercostamount2.Name).Value = LocQty
            ElseIf ColumnName = othercostamount2.Name Then
                IncQty = Val(PGrid.CurrentRow.Cells(othercostamount2.Name).Value)
                LocQty = PGrid.CurrentRow.Cells("Quantity").Value

                PGrid.CurrentRow.Cells(othercostamount2.Name).Value = IncQty
                LocQty = ((IncQty * 100) / (TotalQty * LocQty))
                PGrid.CurrentRow.Cells(othercostrate2.Name).Value = LocQty

            ElseIf ColumnName = "Unit" Then
                ' UnitQty value is the entered quantity times the unit multiplier from the Tag,
                ' e.g. quantity 3 with multiplier 12 gives 36.
                PGrid.CurrentRow.Cells("UnitQty").Value = PGrid.CurrentRow.Cells("Quantity").Value * PGrid.CurrentRow.Cells("UnitQty").Tag
            ElseIf ColumnName = "TAX" Then
                ' Tax amount is the Tag percentage applied to the sales rate minus the
                ' DiscountRate cell, e.g. 18 percent of (100 - 10) gives 16.2.
                PGrid.CurrentRow.Cells("TAXAmount").Value = (Val(PGrid.CurrentRow.Cells("TAXAmount").Tag) / 100) * (PGrid.CurrentRow.Cells(SalesRate.Name).Value - Val(PGrid.CurrentRow.Cells("DiscountRate").Value))
            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Recomputes both other-cost rates from their amounts and the first deduction amount from its
    ''' rate; the three steps sit in separate Try blocks so a failure in one does not stop the
    ''' others.
    ''' </summary>
    Public Sub Extraamount(ByVal inclamount As Decimal)
        Dim purratetot As Decimal = PGrid.CurrentRow.Cells("Purchaserate").Value
        Dim qty As Decimal = PGrid.CurrentRow.Cells("UnitQty").Value
        ' The base is purchase rate times UnitQty value, e.g. rate 25 and unit quantity 8 give
        ' 200; these three lines are outside any Try.
        Dim totalrate As Decimal = purratetot * qty


        Try
            Dim othercostamountno2 As Decimal = Val(PGrid.CurrentRow.Cells("othercostamount2").Value)
            PGrid.CurrentRow.Cells("othercostamount2").Value = othercostamountno2
            ' Other-cost rate 2 is its amount as a percentage of the base, rounded to two places,
            ' e.g. 15 on 200 gives 7.5; a zero base throws and skips this block.
            Dim othercostrate2 As Decimal = (othercostamountno2 * 100) / totalrate
            PGrid.CurrentRow.Cells("othercostrate2").Value = Math.Round(othercostrate2, 2)
        Catch ex As Exception

        End Try
        Try
            Dim othercostamount1 As Decimal = Val(PGrid.CurrentRow.Cells("othercostamount1").Value)
            PGrid.CurrentRow.Cells("othercostamount1").Value = othercostamount1
            ' Other-cost rate 1 uses the same formula but is stored without rounding.
            Dim othercostrate1 As Decimal = (othercostamount1 * 100) / totalrate
            PGrid.CurrentRow.Cells("othercostrate1").Value = othercostrate1
        Catch ex As Exception

        End Try
        Try
            Dim deductionamount As Decimal
            Dim deductionrate1 As Decimal = Val(PGrid.CurrentRow.Cells("deductionrate1").Value)
            PGrid.CurrentRow.Cells("deductionrate1").Value = deductionrate1
            ' The first deduction is taken as a percentage of the value returned by
            ' ShortCalculation for this row, not of the purchase-rate base above.
            Dim inc As Decimal = ShortCalculation(PGrid.CurrentRow.Index)
            deductionamount = inc * (deductionrate1 / 100)
            PGrid.CurrentRow.Cells("deductionamount1").Value = deductionamount
        Catch ex As Exception


        End Try


    End Sub
End Class
