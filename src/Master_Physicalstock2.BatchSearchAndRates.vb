' Partial form code that links the physical-stock grid PGrid with the batch and product lookups.
' It finds existing PGrid rows by batch or product, picks and validates batches before adding them
' as rows, and writes a value chosen in the lookup grid CGrid into the current PGrid row. It also
' keeps each rate/amount column pair on that row in step. When a product is picked in CGrid,
' control passes to BATCHSEARCH and then to the batch dialog, its checks and
' Grid_Row_BatchAdd_Only; if that returns False, the row falls back to a product-only entry. The
' Unit and TAX picks store factors in cell Tags, and Grid_Row_Batch_Less later reads them.
Imports LanvaTec.CLS
Imports LanvaTec.ClassGeneral
Imports LanvaTec.CLS.Transaction_Class
Imports LanvaTec.General_Class
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.XtraReports.UI

Partial Public Class Master_Physicalstock2
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Looks up a batch by the ID held in each row's BatchNo Tag. Mode "Qty" returns QTY plus that
    ''' row's Quantity, "FQty" returns QTY plus its FreeProductQty, and "ExistQty" returns the row
    ''' index. For example, QTY 3 matched against a row whose Quantity is 5 returns 8. With no
    ''' match, or with an unknown mode, QTY comes back unchanged.
    ''' </summary>
    Public Function BATCHEXIST(ByVal BatchNo As Integer, ByVal QTY As Double, ByVal TYPE As String) As Double
        Dim EXISTY As Double
        Dim J As Integer
        Dim EXISTQTY As Double

        Dim ExistQty1 As Double
        Dim Match As Boolean = False

        If TYPE = "Qty" Then
            EXISTY = QTY
            ' The loop stops one row short of the end, so the grid's last row is never compared,
            ' and Exit For means only the first matching row is added in.
            For J = 0 To PGrid.Rows.Count - 2
                If Val(PGrid.Rows(J).Cells("BatchNo").Tag) = BatchNo Then
                    EXISTY = QTY + Val(PGrid.Rows(J).Cells("Quantity").Value)
                    Match = True
                    Exit For
                End If
            Next
            If Match = True Then Return EXISTY
        ElseIf TYPE = "FQty" Then
            EXISTQTY = QTY
            ' Free quantities are combined only while the FreeProduct column is visible; when it
            ' is hidden, QTY is returned as it was given.
            If FreeProduct.Visible Then
                For J = 0 To PGrid.Rows.Count - 2
                    If Val(PGrid.Rows(J).Cells("BatchNo").Tag) = BatchNo Then
                        EXISTQTY = QTY + Val(PGrid.Rows(J).Cells("FreeProductQty").Value)
                        Match = True
                        Exit For
                    End If
                Next
                If Match = True Then Return EXISTQTY
            End If
        ElseIf TYPE = "ExistQty" Then
            ExistQty1 = QTY
            For J = 0 To PGrid.Rows.Count - 2
                If Val(PGrid.Rows(J).Cells("BatchNo").Tag) = BatchNo Then
                    ' The row index is returned as a Double, so the caller gets a position rather
                    ' than a quantity in this mode.
                    Return J
                End If
            Next
            ' 10001 marks "no such row" in this mode and can be told apart from a real index of 0.
            Return 10001
        End If
        Return QTY
    End Function


    ''' <summary>
    ''' Works the same way as BATCHEXIST, but matches rows on the product ID kept in the Product
    ''' cell's Tag, with the same three modes, the same 10001 not-found value and the same fallback
    ''' to QTY.
    ''' </summary>
    Public Function PRODUCTEXIST(ByVal ProductID As Integer, ByVal QTY As Double, ByVal TYPE As String) As Double
        Dim EXISTY As Double
        Dim J As Integer
        Dim EXISTQTY As Double

        Dim ExistQty1 As Double
        Dim Match As Boolean = False

        If TYPE = "Qty" Then
            EXISTY = QTY
            For J = 0 To PGrid.Rows.Count - 2
                If Val(PGrid.Rows(J).Cells("Product").Tag) = ProductID Then
                    EXISTY = QTY + Val(PGrid.Rows(J).Cells("Quantity").Value)
                    Match = True
                    Exit For
                End If
            Next
            If Match = True Then Return EXISTY
        ElseIf TYPE = "FQty" Then
            EXISTQTY = QTY
            If FreeProduct.Visible Then
                For J = 0 To PGrid.Rows.Count - 2
                    If Val(PGrid.Rows(J).Cells("Product").Tag) = ProductID Then
                        EXISTQTY = QTY + Val(PGrid.Rows(J).Cells("FreeProductQty").Value)
                        Match = True
                        Exit For
                    End If
                Next
                If Match = True Then Return EXISTQTY
            End If
        ElseIf TYPE = "ExistQty" Then
            ExistQty1 = QTY
            For J = 0 To PGrid.Rows.Count - 2
                If Val(PGrid.Rows(J).Cells("Product").Tag) = ProductID Then
                    Return J
                End If
            Next
            Return 10001
        End If
        Return QTY
    End Function

    ''' <summary>
    ''' Adds an already-known batch ID straight to the grid, without opening the batch dialog. It
    ''' returns True only after the existence, expiry and NEGATIVESTOCK checks all pass and the row
    ''' has been added. Any exception returns False.
    ''' </summary>
    Public Function BATCHIDSEARCH(ByVal AccessDesc As String, ByVal BatchID As Integer, ByVal Indexfrom As String) As Boolean
        Try
            ' A batch ID that is not in Master_BatchList is refused before any expiry or stock
            ' check runs.
            If SingleInteger("Select Count(*) From Master_BatchList Where ID='" & BatchID & "'", False) = 0 Then
                BATCHIDSEARCH = False : Exit Try
            End If
            If MAINFORM.GENERAL_OPTIONS_1("EXPIRYPRODUCT") = "NOT ALLOW" Then
                ' When the EXPIRYPRODUCT option is "NOT ALLOW", a batch whose ExpiryDate is
                ' earlier than today's date, sent as MM/dd/yyyy, is refused with a message.
                If SingleInteger("Select Count(*) From Master_BatchList Where ID='" & BatchID & "' and ExpiryDate<'" & Format(Now, "MM/dd/yyyy") & "'", False) = 1 Then
                    MsgBox("Expiry stock not allowed") : BATCHIDSEARCH = False : Exit Try
                End If
            End If
            ' Leaving the Try here keeps the function's default return of False, so nothing is
            ' added and the caller sees a failure.
            If NEGATIVESTOCK("Master_BatchList", BatchID) = False Then Exit Try
            ' The ID goes in as text, the same shape BATCHSEARCH uses, where that text may also be
            ' a comma-separated list.
            Grid_Row_BatchAdd_Only(CStr(BatchID), Indexfrom, 0D)
            If Indexfrom = "Grid" Then PGrid.Focus()
            BATCHIDSEARCH = True
        Catch ex As Exception
            BATCHIDSEARCH = False
        Finally
        End Try
    End Function
    ''' <summary>
    ''' Opens the MASTER_BATCH picker for a product and adds the chosen batch or batches to the
    ''' grid. It returns False straight away for products whose Master_Product.Batch is not 1, and
    ''' also when the dialog is cancelled, the batch is missing or expired, or an exception occurs.
    ''' </summary>
    Public Function BATCHSEARCH(ByVal AccessDesc As String, ByVal ProductID As Integer, ByVal Indexfrom As String) As Boolean
        If SingleInteger("Select count(*) From Master_Product Where Batch=1 and ID='" & ProductID & "'", False) = 0 Then BATCHSEARCH = False : Exit Function
        Dim Batch As MASTER_BATCH = New MASTER_BATCH
        ' The dialog is filled from this form: company and user IDs from the local button Tags,
        ' the invoice number, the grid name, the product ID in Tag and the product name in
        ' AccessibleName.
        Batch.CompanyID = Val(BTN_Local_CompanyID.Tag) : Batch.UserID = Val(BTN_Local_UserID.Tag)
        Batch.VNo = TInvoice.Text
        Batch.GridName = "MASTERBATCH_PURCHASE" : Batch.AccessibleDescription = AccessDesc : Batch.Tag = ProductID
        Batch.AccessibleName = SingleString("Select Name From Master_Product Where ID='" & ProductID & "'")
        Try
            If Batch.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' The dialog returns the chosen batch ID in BATCHTXT.Tag, and that ID is checked
                ' again against Master_BatchList before it is used.
                If SingleInteger("Select Count(*) From Master_BatchList Where ID='" & Batch.BATCHTXT.Tag & "'", False) = 0 Then
                    BATCHSEARCH = False : Exit Try
                End If
                If MAINFORM.GENERAL_OPTIONS_1("EXPIRYPRODUCT") = "NOT ALLOW" Then
                    If SingleInteger("Select Count(*) From Master_BatchList Where ID='" & Batch.BATCHTXT.Tag & "' and ExpiryDate<'" & Format(DateValue, "MM/dd/yyyy") & "'", False) = 1 Then
                        MsgBox("Expiry stock not allowed") : BATCHSEARCH = False : Exit Try
                    End If
                End If
                ' A Nothing AccessibleName is turned into an empty string so that the Contains
                ' test below cannot throw.
                If Batch.BATCHTXT.AccessibleName Is Nothing Then Batch.BATCHTXT.AccessibleName = ""
                ' A comma in AccessibleName means several batches were returned; the whole list is
                ' passed on. Otherwise only the single ID in Tag is added.
                If Batch.BATCHTXT.AccessibleName.Contains(",") Then
                    Grid_Row_BatchAdd_Only(Batch.BATCHTXT.AccessibleName, Indexfrom, 0D)
                Else
                    Grid_Row_BatchAdd_Only(CStr(Batch.BATCHTXT.Tag), Indexfrom, 0D)
                End If
                If Indexfrom = "Grid" Then PGrid.Focus()
                BATCHSEARCH = True : Exit Try
            Else
                BATCHSEARCH = False
            End If
        Catch ex As Exception
            BATCHSEARCH = False
        End Try
    End Function
    ''' <summary>
    ''' Handles Enter in the lookup grid CGrid. PGridSearch names the PGrid column being filled, and
    ''' the selected CGrid row's ID and Name are copied into that column's Tag and Value on PGrid's
    ''' current row. This happens only when Grid_Search_By is "Body" and CGrid has rows.
    ''' </summary>
    Private Sub CGrid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CGrid.KeyDown
        If e.KeyCode = Keys.Enter Then
            C_E_i_t = 0 'Enter Press Then its not Find Grid Mode
            If Grid_Search_By = "Body" Then
                TAB_Enter_By = True
                If CGrid IsNot Nothing Then
                    If Not CGrid.RowCount = 0 Then
                        If PGridSearch = "BENEFIT" Then

                            PGrid.CurrentRow.Cells("BENEFIT").Tag = CGrid.CurrentRow.Cells("ID").Value
                            PGrid.CurrentRow.Cells("BENEFIT").Value = CGrid.CurrentRow.Cells("Name").Value
                            PGrid.Focus()

                        ElseIf PGridSearch = "Product" Then
                            PGrid.CurrentRow.Cells("Product").Tag = CGrid.CurrentRow.Cells("ID").Value
                            PGrid.CurrentRow.Cells("Product").Value = CGrid.CurrentRow.Cells("Name").Value
                            Dim GetProductCode As Integer = 0
                            Try
                                GetProductCode = Val(PGrid.CurrentRow.Cells("Product").Tag)
                            Catch ex As Exception
                                'Error trap
                            End Try
                            PGrid.Focus()
                            ' Each picked product first goes through the batch dialog. If that
                            ' fails or is cancelled, the row is rebuilt as a plain product line.
                            If Not BATCHSEARCH("SELECT", Val(PGrid.CurrentRow.Cells("Product").Tag), "Grid") Then
                                ' The row Tag takes the product's Batch flag, and the Unit branch
                                ' below reads it to decide whether unit rates may overwrite the
                                ' row.
                                PGrid.CurrentRow.Tag = SingleInteger("Select Batch From Master_Product Where ID='" & Val(PGrid.CurrentRow.Cells("Product").Tag) & "'", False)
                                Grid_Row_Clear(PGrid.CurrentRow.Index)
                                ' GetProductCode was read before Grid_Row_Clear ran, and this
                                ' saved ID is the one passed to Grid_Row_Product_Only.
                                Grid_Row_Product_Only(PGrid.CurrentRow.Index, "Grid", CStr(GetProductCode))
                                Check_Error_Grid(PGrid.CurrentRow.Index)
                            End If
                        ElseIf PGridSearch = LOCATION.Name Then
                            If CGrid.RowCount = 0 Then
                                PGrid.CurrentRow.Cells(LOCATION.Name).Value = "" : PGrid.CurrentRow.Cells(LOCATION.Name).Tag = "" : Exit Sub
                            End If
                            PGrid.CurrentRow.Cells(LOCATION.Name).Tag = CGrid.CurrentRow.Cells("ID").Value
                            PGrid.CurrentRow.Cells(LOCATION.Name).Value = CGrid.CurrentRow.Cells("Name").Value
                            Dim GETWHERECONDITION As String = "" : Dim GetSumQty As Decimal = 0.0
                            ' A location ID of 0 adds no location filter, so the balance then
                            ' covers the product across all locations.
                            If Not Val(PGrid.CurrentRow.Cells(LOCATION.Name).Tag) = 0 Then GETWHERECONDITION = " Location='" & Val(PGrid.CurrentRow.Cells(LOCATION.Name).Tag) & "' And "
                            Try
                                ' The balance is total Receipt minus total Issued in StockLedger,
                                ' with IsNull turning an empty sum into 0. For example, receipts
                                ' of 120 and issues of 45.5 show 74.5, rounded to 2 places. A
                                ' failed query leaves the old balance in place.
                                GetSumQty = SingleDecimal("Select IsNull(Sum(Receipt),0)-IsNull(Sum(Issued),0) from StockLedger Where " & GETWHERECONDITION & " Product='" & PGrid.CurrentRow.Cells("Product").Tag & "' ")
                                PGrid.CurrentRow.Cells(BALANCEQTY.Name).Value = Math.Round(Val(GetSumQty), 2)
                            Catch ex As Exception
                                'error trap
                            End Try
                        ElseIf PGridSearch = "FreeProduct" Then
                            PGrid.CurrentRow.Cells("FreeProduct").Tag = CGrid.CurrentRow.Cells("ID").Value
                            PGrid.CurrentRow.Cells("FreeProduct").Value = CGrid.CurrentRow.Cells("Name").Value
                            PGrid.Focus()

                        ElseIf PGridSearch = "LOCATION" Then
                            PGrid.CurrentRow.Cells("Location").Tag = CGrid.CurrentRow.Cells("ID").Value
                            PGrid.CurrentRow.Cells("Location").Value = CGrid.CurrentRow.Cells("Name").Value
                            PGrid.Focus()
                        ElseIf PGridSearch = "BatchNO" Then
                            PGrid.CurrentRow.Cells("BatchNO").Value = CGrid.CurrentRow.Cells(0).Value
                            PGrid.Focus()
                        ElseIf PGridSearch = "Unit" Then
                            ' The Unit lookup's columns are read by position: 0 is the unit ID, 1
                            ' is the name and 2 is the conversion factor. The factor is kept in
                            ' the UnitQty Tag for Grid_Row_Batch_Less to use.
                            PGrid.CurrentRow.Cells("Unit").Tag = CGrid.CurrentRow.Cells(0).Value
                            PGrid.CurrentRow.Cells("Unit").Value = CGrid.CurrentRow.Cells(1).Value
                            PGrid.CurrentRow.Cells("UnitQty").Tag = CGrid.CurrentRow.Cells(2).Value

                            ' Only rows whose Tag is 0, a non-batch product as set in the Product
                            ' branch, take their discount, purchase, sales and MRP rates and
                            ' free-product defaults from the unit row. Batch rows keep their own
                            ' rates.
                            If PGrid.CurrentRow.Tag = 0 Then
                                PGrid.CurrentRow.Cells("DiscountRate").Value = CGrid.CurrentRow.Cells(3).Value
                                PGrid.CurrentRow.Cells("Purchaserate").Value = CGrid.CurrentRow.Cells("PurchaseRate").Value
                                PGrid.CurrentRow.Cells("Salesrate").Value = CGrid.CurrentRow.Cells("Salesrate").Value
                                PGrid.CurrentRow.Cells("MRPRate").Value = CGrid.CurrentRow.Cells(5).Value
                                PGrid.CurrentRow.Cells("FreeProduct").Tag = CGrid.CurrentRow.Cells("FP").Value
                                PGrid.CurrentRow.Cells("FreeProduct").Value = SingleString("Select Name From Master_Product Where ID='" & CGrid.CurrentRow.Cells("fp").Value & "'")
                                PGrid.CurrentRow.Cells("FreeProductQty").Tag = Val(CGrid.CurrentRow.Cells("FPQty").Value)
                            End If
                            PGrid.Focus()

                        ElseIf PGridSearch = "TAX" Then
                            PGrid.CurrentRow.Cells("TAX").Tag = CGrid.CurrentRow.Cells(0).Value
                            PGrid.CurrentRow.Cells("TAX").Value = CGrid.CurrentRow.Cells(1).Value
                            ' Column 2 holds the tax percentage, which is parked in the TAXAmount
                            ' Tag; Grid_Row_Batch_Less's TAX branch turns it into an amount.
                            PGrid.CurrentRow.Cells("TAXAmount").Tag = CGrid.CurrentRow.Cells(2).Value
                            PGrid.Focus()

                        End If
                    End If
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Recomputes the partner of whichever rate/amount column has just changed on the current PGrid
    ''' row. Rates are percentages and amounts are money. A zero base makes the Decimal division
    ''' throw, and the empty Catch then leaves the partner cell as it was.
    ''' </summary>
    Public Sub Grid_Row_Batch_Less(ByVal ColumnName As String)
        Dim TPurchaseRate As Decimal = 0, TUnitQty As Decimal = 0
        Try
            TPurchaseRate = PGrid.CurrentRow.Cells("Purchaserate").Value
            TUnitQty = PGrid.CurrentRow.Cells("UnitQty").Value
            ' T1 is the gross purchase value, purchase rate times UnitQty, and it is the base for
            ' both other-cost pairs.
            Dim T1 As Decimal = (TPurchaseRate) * TUnitQty

            If ColumnName = "DiscountRate" Then
                Dim TDiscountRate As Decimal = (Val(PGrid.CurrentRow.Cells("DiscountRate").Value))
                PGrid.CurrentRow.Cells("DiscountRate").Value = TDiscountRate
                ' For example, a purchase rate of 50, a UnitQty of 4 and a 10% discount give 50 ×
                ' 0.10 × 4 = 20.
                Dim TDiscountAmount As Decimal = ((TPurchaseRate * (TDiscountRate / 100)) * TUnitQty)
                PGrid.CurrentRow.Cells("DiscountAmount").Value = TDiscountAmount

            ElseIf ColumnName = "DiscountAmount" Then
                Dim TDiscountAmount As Decimal = Val(PGrid.CurrentRow.Cells("DiscountAmount").Value)
                PGrid.CurrentRow.Cells("DiscountAmount").Value = TDiscountAmount
                ' This is the reverse of the rate case: 20 × 100 / (50 × 4) = 10%.
                Dim TDiscountRate As Decimal = (TDiscountAmount * 100) / (TPurchaseRate * TUnitQty)
                PGrid.CurrentRow.Cells("DiscountRate").Value = TDiscountRate

            ElseIf ColumnName = "Unit" Then
                ' UnitQty becomes Quantity times the factor stored by the Unit pick; for example,
                ' 3 × 12 = 36.
                PGrid.CurrentRow.Cells("UnitQty").Value = PGrid.CurrentRow.Cells("Quantity").Value * PGrid.CurrentRow.Cells("UnitQty").Tag

            ElseIf ColumnName = "TAX" Then
                ' The tax percentage from the TAXAmount Tag is applied to Purchaserate less the
                ' DiscountRate cell. For example, 5% of (100 − 10) gives 4.5.
                PGrid.CurrentRow.Cells("TAXAmount").Value = (Val(PGrid.CurrentRow.Cells("TAXAmount").Tag) / 100) * (PGrid.CurrentRow.Cells("Purchaserate").Value - Val(PGrid.CurrentRow.Cells("DiscountRate").Value))

            ElseIf ColumnName = "deductionrate1" Then
                Dim TDeductionRate As Decimal = (Val(PGrid.CurrentRow.Cells("deductionrate1").Value))
                PGrid.CurrentRow.Cells("deductionrate1").Value = TDeductionRate
                ' The deduction pair uses ShortCalculation's value for the row as its base, not
                ' T1.
                Dim BeforeTax As Decimal = ShortCalculation(PGrid.CurrentRow.Index)
                Dim TDeductionAmount As Decimal = (BeforeTax * (TDeductionRate / 100))
                PGrid.CurrentRow.Cells("deductionamount1").Value = TDeductionAmount
            ElseIf ColumnName = "deductionamount1" Then
                Dim TDeductionAmount As Decimal = (Val(PGrid.CurrentRow.Cells("deductionamount1").Value))
                PGrid.CurrentRow.Cells("deductionamount1").Value = TDeductionAmount
                Dim BeforeTax As Decimal = ShortCalculation(PGrid.CurrentRow.Index)
                Dim TDeductionRate As Decimal = (TDeductionAmount * 100) / (BeforeTax)
                PGrid.CurrentRow.Cells("deductionrate1").Value = TDeductionRate

            ElseIf ColumnName = "othercostrate1" Then
                Dim TOtherCostRate As Decimal = (Val(PGrid.CurrentRow.Cells("othercostrate1").Value))
                PGrid.CurrentRow.Cells("othercostrate1").Value = TOtherCostRate
                ' Other-cost amounts are a percentage of T1. For example, 2% of 200 gives 4, and
                ' the amount-to-rate direction below divides by T1 again.
                Dim TOtherCostAmount As Decimal = (T1 * (TOtherCostRate / 100))
                PGrid.CurrentRow.Cells("othercostamount1").Value = TOtherCostAmount
            ElseIf ColumnName = "othercostamount1" Then
                Dim TOtherCostAmount As Decimal = (Val(PGrid.CurrentRow.Cells("othercostamount1").Value))
                PGrid.CurrentRow.Cells("othercostamount1").Value = TOtherCostAmount
                Dim TOtherCostRate As Decimal = (TOtherCostAmount * 100) / (T1)
                PGrid.CurrentRow.Cells("othercostrate1").Value = TOtherCostRate

            ElseIf ColumnName = "othercostrate2" Then
                Dim TOtherCostRate As Decimal = (Val(PGrid.CurrentRow.Cells("othercostrate2").Value))
                PGrid.CurrentRow.Cells("othercostrate2").Value = TOtherCostRate
                Dim TOtherCostAmount As Decimal = (T1 * (TOtherCostRate / 100))
                PGrid.CurrentRow.Cells("othercostamount2").Value = TOtherCostAmount

            ElseIf ColumnName = "othercostamount2" Then
                Dim TOtherCostAmount As Decimal = (Val(PGrid.CurrentRow.Cells("othercostamount2").Value))
                PGrid.CurrentRow.Cells("othercostamount2").Value = TOtherCostAmount
                Dim TOtherCostRate As Decimal = (TOtherCostAmount * 100) / (T1)
                PGrid.CurrentRow.Cells("othercostrate2").Value = TOtherCostRate
            End If
        Catch ex As Exception
            'Error Trap
        End Try
    End Sub

End Class
