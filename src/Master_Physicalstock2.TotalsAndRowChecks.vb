' Keeps the amounts in each row of the stock grid PGrid and the grid totals consistent, and checks
' each row for errors. RowSummations works out a row's quantity, gross, discount, tax, net and
' inclusive rates from its cells, using cell Tags that carry a multiplier, a tax percent and a
' weight-scale flag. It then passes the row to Roundof_info, which fixes the values at two
' decimals. ShortCalculation repeats only the net-amount part. Summations adds up the Quantity and
' NetAmount cells as last written, so totals reflect only rows already recalculated.
' Check_Error_Grid marks bad cells through ErrorText, and Clear_Un_Releted_GridValue, called from
' the CellBeginEdit handler, saves a cell's value in its ToolTipText so an emptied value can be
' put back.
Partial Public Class Master_Physicalstock2
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Check_Error_Grid has a parameter with this same name, so that method reads its argument and
    ''' never this field.
    ''' </summary>
    Private RowIndex As Integer

    ''' <summary>
    ''' Sets the row's amount and rate cells to two decimal places; Val turns blank or non-numeric
    ''' cells into 0. Any exception, such as a value too large for Decimal, silently ends the
    ''' remaining steps and leaves the later cells as they were.
    ''' </summary>
    Public Sub Roundof_info(ByVal RN As Integer, ByVal Rnd As Integer)
        Try
            PGrid.Rows(RN).Cells("NetAmount").Value = Decimal.Round(CDec(Val(PGrid.Rows(RN).Cells("NetAmount").Value)), 2)
            PGrid.Rows(RN).Cells("TAXAmount").Value = Decimal.Round(CDec(Val(PGrid.Rows(RN).Cells("TAXAmount").Value)), 2)
            PGrid.Rows(RN).Cells("DiscountAmount").Value = Decimal.Round(CDec(Val(PGrid.Rows(RN).Cells("DiscountAmount").Value)), 2)
            PGrid.Rows(RN).Cells("DiscountRate").Value = Decimal.Round(CDec(Val(PGrid.Rows(RN).Cells("DiscountRate").Value)), 2)
            PGrid.Rows(RN).Cells("Inclrate").Value = Decimal.Round(CDec(Val(PGrid.Rows(RN).Cells("Inclrate").Value)), 2)
            PGrid.Rows(RN).Cells("splInclrate").Value = Decimal.Round(CDec(Val(PGrid.Rows(RN).Cells("splInclrate").Value)), 2)
            PGrid.Rows(RN).Cells("GROSS").Value = Decimal.Round(CDec(Val(PGrid.Rows(RN).Cells("GROSS").Value)), 2)
            PGrid.Rows(RN).Cells("deductionamount1").Value = Decimal.Round(CDec(Val(PGrid.Rows(RN).Cells("deductionamount1").Value)), 2)
            PGrid.Rows(RN).Cells("deductionrate1").Value = Decimal.Round(CDec(Val(PGrid.Rows(RN).Cells("deductionrate1").Value)), 2)
            PGrid.Rows(RN).Cells("PurchaseRate").Value = Decimal.Round(CDec(Val(PGrid.Rows(RN).Cells("PurchaseRate").Value)), 2)
            ' Quantities are only passed through Val, not rounded, so fractional weights or counts
            ' keep their full precision.
            PGrid.Rows(RN).Cells("Quantity").Value = Val(PGrid.Rows(RN).Cells("Quantity").Value)
            PGrid.Rows(RN).Cells("FreeProductQty").Value = Val(PGrid.Rows(RN).Cells("FreeProductQty").Value)
            PGrid.Rows(RN).Cells("TAXAmount").Value = Decimal.Round(CDec(Val(PGrid.Rows(RN).Cells("TAXAmount").Value)), 2)
            PGrid.Rows(RN).Cells("othercostamount1").Value = Decimal.Round(CDec(Val(PGrid.Rows(RN).Cells("othercostamount1").Value)), 2)
            PGrid.Rows(RN).Cells("othercostamount2").Value = Decimal.Round(CDec(Val(PGrid.Rows(RN).Cells("othercostamount2").Value)), 2)
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Recalculates every derived amount of row RN from its entered rate, quantity, discount, tax
    ''' percent and extra costs. Example with Quantity 10, PurchaseRate 50, DiscountRate 10, tax Tag
    ''' 5 and VATTYPE not GROSS: gross 500, discount 50, tax 5% of 450 = 22.5, net 472.5.
    ''' </summary>
    Public Sub RowSummations(ByVal RN As Integer, Optional ByVal Sender As String = "")
        Dim PurchaseRate As Decimal = 0
        Dim UnitQty As Decimal = 0
        Dim CalRate As Decimal = 0
        Dim DiscountRate As Decimal = 0
        Dim DiscountAmount As Decimal = 0
        Dim TaxRate As Decimal = 0
        Dim TaxAmount As Decimal = 0
        Dim NetAmount As Decimal = 0
        Dim FreeProductQty As Decimal = 0
        Dim Quantity As Decimal = 0
        Dim Weight As Decimal = 0
        Try
            PurchaseRate = Val(PGrid.Rows(RN).Cells("PurchaseRate").Value)
            ' The UnitQty cell's Tag holds a multiplier, so UnitQty becomes Quantity times that
            ' Tag; for example, 3 with Tag 10 gives 30.
            PGrid.Rows(RN).Cells("UnitQty").Value = Val(PGrid.Rows(RN).Cells("Quantity").Value) * Val(PGrid.Rows(RN).Cells("UnitQty").Tag)
            UnitQty = Val(PGrid.Rows(RN).Cells("UnitQty").Value)
            FreeProductQty = Val(PGrid.Rows(RN).Cells("FreeProductQty").Value)
            Quantity = Val(PGrid.Rows(RN).Cells("Quantity").Value)
            If MAINFORM.GENERAL_OPTIONS_1("MEDICAL") = 1 Or MAINFORM.GENERAL_OPTIONS_1("PACKQTY") = 1 Then
                Quantity = Val(PGrid.Rows(RN).Cells("Quantity").Value)
            End If
            ' On weight-scale rows (Weightscale Tag 1) the priced quantity is weight times
            ' quantity, so 2 items weighing 1.5 price as 3. Every amount below uses this scaled
            ' value.
            If Val(PGrid.Rows(RN).Cells("Weightscale").Tag) = 1 Then
                Weight = Val(PGrid.Rows(RN).Cells("weight").Value)
                Quantity = Weight * Quantity
            End If

            CalRate = Quantity * PurchaseRate

            DiscountRate = Val(PGrid.Rows(RN).Cells("DiscountRate").Value)
            DiscountAmount = Decimal.Multiply(Decimal.Divide(DiscountRate, 100), CalRate)
            PGrid.Rows(RN).Cells("DiscountAmount").Value = DiscountAmount

            ' With VATTYPE GROSS, the tax percent in the TAXAmount Tag is applied before the
            ' discount. Otherwise it is applied to gross minus discount, which in the example
            ' gives 22.5 instead of 25.
            If MAINFORM.GENERAL_OPTIONS_1("VATTYPE") = _
                "GROSS" Then
                PGrid.Rows(RN).Cells("TAXAmount").Value = (Val(PGrid.Rows(RN).Cells("TAXAmount").Tag) / 100) * CalRate
            Else
                PGrid.Rows(RN).Cells("TAXAmount").Value = (Val(PGrid.Rows(RN).Cells("TAXAmount").Tag) / 100) * Decimal.Subtract(CalRate, DiscountAmount)
            End If
            TaxAmount = PGrid.Rows(RN).Cells("TAXAmount").Value
            NetAmount = Decimal.Subtract(Decimal.Add(CalRate, TaxAmount), DiscountAmount)

            PGrid.Rows(RN).Cells("GROSS").Value = CalRate
            PGrid.Rows(RN).Cells("NetAmount").Value = NetAmount

            ' Extraamount receives the net before the extra costs below are added.
            Extraamount(NetAmount)

            ' Per-unit rate including tax and discount, which in the example is 50 + 22.5/10 -
            ' 50/10 = 47.25. A zero quantity makes Decimal.Divide throw and the Catch swallows it.
            ' Inclrate, splInclrate and the final NetAmount then keep their old values, while the
            ' cells written above stay updated.
            Dim addrate As Decimal = Decimal.Subtract(Decimal.Add(PurchaseRate, Decimal.Divide(TaxAmount, Quantity)), Decimal.Divide(DiscountAmount, Quantity))
            PGrid.Rows(RN).Cells("Inclrate").Value = addrate

            ' Other costs 1 and 2 add to the landed cost, and deduction 1 lowers it.
            Dim totadddedcost As Decimal = Val(PGrid.Rows(RN).Cells("othercostamount1").Value) + Val(PGrid.Rows(RN).Cells("othercostamount2").Value) - Val(PGrid.Rows(RN).Cells("deductionamount1").Value)
            ' Spreads the landed cost over paid plus free units: in the example, with no extra
            ' costs and 2 free units, 472.5 / 12 = 39.375.
            Dim Rate As Decimal = Decimal.Divide(Decimal.Add(Decimal.Multiply(addrate, Quantity), totadddedcost), Decimal.Add(FreeProductQty, Quantity))
            PGrid.Rows(RN).Cells("splInclrate").Value = Rate
            ' The stored net includes other cost 1 and deduction 1 but takes other cost 2 back
            ' out, so other cost 2 changes only splInclrate.
            PGrid.Rows(RN).Cells("NetAmount").Value = Decimal.Add(NetAmount, totadddedcost) - Val(PGrid.Rows(RN).Cells("othercostamount2").Value)
        Catch ex As Exception
        Finally

        End Try
        ' Runs outside the Try, so rounding happens even when the calculation stopped part way.
        Roundof_info(RN, 2)
    End Sub
    ''' <summary>
    ''' Returns the net amount (gross plus tax minus discount) for row rn without writing GROSS,
    ''' NetAmount or the inclusive rates. It does overwrite the DiscountAmount and TAXAmount cells,
    ''' ignores other costs and deductions, and does not round.
    ''' </summary>
    Function ShortCalculation(ByVal rn As Integer) As Decimal
        Dim PurchaseRate As Decimal = 0
        Dim CalRate As Decimal = 0
        Dim UnitQty As Decimal = 0
        Dim Quantity As Decimal = 0
        Dim DiscountRate As Decimal = 0
        Dim DiscountAmount As Decimal = 0
        Dim TaxAmount As Decimal = 0
        Dim NetAmount As Decimal = 0
        PurchaseRate = Val(PGrid.Rows(rn).Cells("PurchaseRate").Value)
        UnitQty = Val(PGrid.Rows(rn).Cells("UnitQty").Value)
        Quantity = 0
        ' A row Tag of 1 takes the quantity from the already multiplied UnitQty cell instead of
        ' Quantity. The same Tag also makes a batch number required in Check_Error_Grid.
        If PGrid.Rows(rn).Tag = 1 Then
            Quantity = Val(PGrid.Rows(rn).Cells("UnitQty").Value)
        Else
            Quantity = Val(PGrid.Rows(rn).Cells("Quantity").Value)
        End If
        Dim Weight As Decimal = 0
        If Val(PGrid.Rows(rn).Cells("Weightscale").Tag) = 1 Then
            Weight = Val(PGrid.Rows(rn).Cells("weight").Value)
            Quantity = Weight * Quantity
        End If

        CalRate = Quantity * PurchaseRate
        DiscountRate = Val(PGrid.Rows(rn).Cells("DiscountRate").Value)
        DiscountAmount = Decimal.Multiply(Decimal.Divide(DiscountRate, 100), CalRate)
        PGrid.Rows(rn).Cells("DiscountAmount").Value = DiscountAmount

        If MAINFORM.GENERAL_OPTIONS_1("VATTYPE") = "GROSS" Then
            PGrid.Rows(rn).Cells("TAXAmount").Value = (Val(PGrid.Rows(rn).Cells("TAXAmount").Tag) / 100) * CalRate
        Else
            PGrid.Rows(rn).Cells("TAXAmount").Value = (Val(PGrid.Rows(rn).Cells("TAXAmount").Tag) / 100) * Decimal.Subtract(CalRate, DiscountAmount)
        End If
        TaxAmount = PGrid.Rows(rn).Cells("TAXAmount").Value
        NetAmount = Decimal.Subtract(Decimal.Add(CalRate, TaxAmount), DiscountAmount)
        Return NetAmount
    End Function
    ''' <summary>
    ''' Writes the totals of Quantity and NetAmount into QuantityLBL and InvoiceValueLBL. It reads
    ''' the cells as last written, so rows must be recalculated first.
    ''' </summary>
    Sub Summations(Optional ByVal actionFrom As String = "")
        Dim NetAmount As Decimal = 0
        Dim Quantity As Decimal = 0
        Dim WeightQty As Decimal = 0
        Dim UnitQty As Decimal = 0
        Dim TaxAmount As Double = 0
        Dim CGST As Double = 0
        Dim SGST As Double = 0
        Dim IGST As Double = 0
        Dim TaxABLE As Decimal = 0
        Dim DiscountAmount As Double = 0
        Dim InvoiceValue As Decimal = 0
        Dim FINALNETAMOUNT As Decimal = 0
        Dim WEIGHT As Decimal = 0
        Dim addedcost As Double = 0
        Dim deduciton As Double = 0
        Try
            ' Stops at RowCount - 2, which leaves the last grid row out of the totals. With one
            ' row or none, the loop is skipped and both labels show 0.
            For I As Integer = 0 To PGrid.RowCount - 2
                UnitQty = UnitQty + Val(PGrid.Rows(I).Cells("UnitQty").Value)
                Quantity = Quantity + Val(PGrid.Rows(I).Cells("Quantity").Value)
                WEIGHT = WEIGHT + Val(PGrid.Rows(I).Cells("weight").Value)
                InvoiceValue = Val(InvoiceValue) + Val(PGrid.Rows(I).Cells("NetAmount").Value)
            Next
            QuantityLBL.Text = Quantity
            InvoiceValueLBL.Text = InvoiceValue

        Catch ex As Exception


        End Try


    End Sub

    ''' <summary>
    ''' Sets an ErrorText on each invalid cell of the row and sets the row's ErrorText to a list of
    ''' the failed checks. For example, a row with zero quantity and no unit shows "Error:
    ''' Qty;Unit;". Each ErrorText is cleared when its check passes, so the method can be run again
    ''' after edits.
    ''' </summary>
    Public Sub Check_Error_Grid(ByVal RowIndex As Integer)
        Dim E_Flag As Boolean = False
        Dim ErrStr As String = ""
        ' Val gives 0 for blank or non-numeric text, so those fail the same as an explicit 0;
        ' negative quantities pass.
        If Val(PGrid.Rows(RowIndex).Cells("Quantity").Value) = 0 Then
            PGrid.Rows(RowIndex).Cells("Quantity").ErrorText = "Invalid Quantity"
            ErrStr = "Qty;"
            E_Flag = True
        Else
            PGrid.Rows(RowIndex).Cells("Quantity").ErrorText = ""
        End If
        ' A product needs both a nonzero id in its Tag and non-empty display text.
        If Val(PGrid.Rows(RowIndex).Cells("Product").Tag) = 0 Or (PGrid.Rows(RowIndex).Cells("Product").Value = "") Then
            PGrid.Rows(RowIndex).Cells("Product").ErrorText = "Invalid Product"
            ErrStr += "Product;"
            E_Flag = True
        Else
            PGrid.Rows(RowIndex).Cells("Product").ErrorText = ""
        End If

        ' Rows tagged 1 need a named batch with a nonzero id; every other row is set to batch
        ' BASE.
        If Val(PGrid.Rows(RowIndex).Tag) = 1 Then
            If Convert.ToString(PGrid.Rows(RowIndex).Cells("BatchNO").Value) = "" Or _
                Val(PGrid.Rows(RowIndex).Cells("BatchNO").Tag) = 0 Then
                PGrid.Rows(RowIndex).Cells("BatchNO").ErrorText = "Invalid BatchNO"
                ErrStr += "BatchNO;"
                E_Flag = True
            Else
                PGrid.Rows(RowIndex).Cells("BatchNO").ErrorText = ""
            End If
        Else
            PGrid.Rows(RowIndex).Cells("BatchNO").Value = "BASE"
            PGrid.Rows(RowIndex).Cells("BatchNO").ErrorText = ""
        End If
        If Val(PGrid.Rows(RowIndex).Cells("Weightscale").Tag) = 1 Then
            ' Weight-scale rows need a positive weight; the message reuses the text Invalid Unit.
            If 0 >= Val(PGrid.Rows(RowIndex).Cells("weight").Value) Then
                PGrid.Rows(RowIndex).Cells("weight").ErrorText = "Invalid Unit"
                ErrStr += "weight;"
                E_Flag = True
            Else
                PGrid.Rows(RowIndex).Cells("weight").ErrorText = ""
            End If
        Else
            PGrid.Rows(RowIndex).Cells("weight").ErrorText = ""
        End If


        If Val(PGrid.Rows(RowIndex).Cells("Unit").Tag) = 0 Or (PGrid.Rows(RowIndex).Cells("Unit").Value = "") Then
            PGrid.Rows(RowIndex).Cells("Unit").ErrorText = "Invalid Unit"
            ErrStr += "Unit;"
            E_Flag = True
        Else
            PGrid.Rows(RowIndex).Cells("Unit").ErrorText = ""
        End If

        If E_Flag = True Then
            PGrid.Rows(RowIndex).ErrorText = "Error: " & ErrStr
        Else
            PGrid.Rows(RowIndex).ErrorText = ""
        End If

        If E_Flag = True Then
            PGrid.Rows(RowIndex).ErrorText = "Error: " & ErrStr
        Else
            PGrid.Rows(RowIndex).ErrorText = ""
        End If
    End Sub

    ''' <summary>
    ''' Stops a marked cell from being left at zero by an edit; only columns whose DataPropertyName
    ''' reads as 1 take part. Tag B stores the cell's current value in its ToolTipText. Tag E puts
    ''' that stored value back if the edited value is 0 or blank, or sets 0 when nothing was stored.
    ''' For example, a cell holding 25 that the user clears returns to 25.
    ''' </summary>
    Public Sub Clear_Un_Releted_GridValue(ByVal I As Integer, ByVal J As Integer, ByVal Tag As String)
        If Tag = "B" Then
            If Val(PGrid.Columns(J).DataPropertyName) = 1 Then
                PGrid.Rows(I).Cells(J).ToolTipText = PGrid.Rows(I).Cells(J).Value
            End If
        ElseIf Tag = "E" Then
            If Val(PGrid.Columns(J).DataPropertyName) = 1 Then
                If Val(PGrid.Rows(I).Cells(J).Value) = 0 Then
                    If Val(PGrid.Rows(I).Cells(J).ToolTipText) = 0 Then
                        PGrid.Rows(I).Cells(J).Value = 0
                    Else
                        PGrid.Rows(I).Cells(J).Value = PGrid.Rows(I).Cells(J).ToolTipText
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Saves the cell value before editing starts, so the E pass can restore it.
    ''' </summary>
    Private Sub PGrid_CellBeginEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles PGrid.CellBeginEdit
        Clear_Un_Releted_GridValue(e.RowIndex, e.ColumnIndex, "B")
    End Sub
End Class
