' Recomputes one sales grid row's quantity, rate, discount, tax, cess and net amount, then totals
' every row into the form's summary labels. RowSummations reads per-row settings kept in cell Tag
' and ToolTipText values (tax and cess percent, unit multiplier, wholesale threshold and rates,
' inclusive flag) and writes the derived amounts back into that row's cells. Summations then reads
' those written cells (Gross, DiscountAmount, TaxAmount, NetAmount) from all rows, so a row must
' be recalculated before totals are taken. After totalling, it applies the second discount, rounds
' the invoice value, deducts card and voucher amounts, and passes points and cash receipt handling
' to other routines. Most steps sit in Try blocks that discard exceptions, so a failing step
' leaves its cells or labels as they were and the rest still runs.
Partial Public Class MASTER_SALES_SUPERMART
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' A non-zero numeric Tag switches on points handling: LoadPoints per row and the package-based
    ''' points total in Summations.
    ''' </summary>
    Private WithEvents LPointsCustomer As Label

    ''' <summary>
    ''' RN is the zero-based index of the row in PGrid to recalculate.
    ''' </summary>
    Public Sub RowSummations(ByVal RN As Integer, Optional ByVal Sender As String = "")


        'added to avoid negative billing
        Try
            ' For new sales when negative stock is not allowed, quantity is capped at balance;
            ' e.g. balance 3 and quantity 5 shows the message and sets quantity to 3.
            If (TABLE.ToLower = "sales") And (MODE = "NEW") Then
                If MAINFORM.GENERAL_OPTIONS_1("NEGATIVESTOCK") = "NOT ALLOW" Then
                    If Val(PGrid.Rows(RN).Cells("BALANCEQTY").Value) < Val(PGrid.Rows(RN).Cells("Quantity").Value) Then
                        MsgBox("Negative stock not allowed")
                        PGrid.Rows(RN).Cells(Quantity.Name).Value = Val(PGrid.Rows(RN).Cells(BALANCEQTY.Name).Value)
                    End If
                End If
            End If
        Catch ex As Exception
        End Try
        'added to avoid negative billing

        Dim TotalGrossAmount, TotalDiscountAmount, TSP_Rate As Decimal
        Dim TotalAmount, I_gross As Decimal
        Dim Totalquantity, discount_perc As Decimal
        Dim UnitQuantity As Decimal
        Dim pWT As Decimal
        Dim cessam As Decimal
        Dim UNITP, MULTPl As Integer
        UNITP = 0
        MULTPl = 0
        'CLEAR THE GROSS CALCULATION VARIABLES
        TotalGrossAmount = 0
        TotalDiscountAmount = 0
        discount_perc = 0
        TotalAmount = 0
        I_gross = 0
        Totalquantity = 0
        'CALCULATE UNITQTY
        PGrid.Rows(RN).Cells("UnitQty").Value = Val(PGrid.Rows(RN).Cells(Quantity.Name).Value) * Val(PGrid.Rows(RN).Cells("UnitQty").Tag)
        ' Quantity.Tag holds a wholesale threshold; with threshold 10, quantity 12 sets UNITP and
        ' quantity 4 sets MULTPl, while a threshold of 0 sets neither.
        If Val(PGrid.Rows(RN).Cells(Quantity.Name).Tag) > 0.0 And Val(PGrid.Rows(RN).Cells("Quantity").Value) >= Val(PGrid.Rows(RN).Cells("Quantity").Tag) _
        And ALLOW_WHOLE_SALE_QTY = 1 Then UNITP = 1
        If Val(PGrid.Rows(RN).Cells(Quantity.Name).Tag) > 0.0 And Val(PGrid.Rows(RN).Cells("Quantity").Value) < Val(PGrid.Rows(RN).Cells("Quantity").Tag) _
        And ALLOW_WHOLE_SALE_QTY = 1 Then MULTPl = 1
        Try
            ' The row error is cleared only when it is exactly the sales rate header error and a
            ' non-zero rate has since been entered.
            If PGrid.Rows(RN).ErrorText <> "" Then
                Dim ERRTEXT As String = PGrid.Rows(RN).ErrorText
                If "Error: " & PGrid.Columns("Salesrate").HeaderText & ";" = PGrid.Rows(RN).ErrorText Then
                    If Val(PGrid.Rows(RN).Cells("SalesRate").Value) <> 0 Then
                        PGrid.Rows(RN).Cells("SalesRate").ErrorText = ""
                        PGrid.Rows(RN).ErrorText = ""
                    End If
                End If
            End If
        Catch ex As Exception

        End Try
        Dim cess As Decimal = 0
        Try
            cess = Val(PGrid.Rows(RN).Cells("CessAmount").Tag)
        Catch ex As Exception
        End Try
        Dim inclusive, exclusive As Decimal
        Dim Tax As Decimal = 0
        Dim TAXPERCENTAGE As Decimal

        'To avoid calculation for inclusive mode
        Tax = Val(PGrid.Rows(RN).Cells("TAXAmount").Tag)
        TAXPERCENTAGE = Tax + cess
        inclusive = TAXPERCENTAGE * 0.01 + 1
        exclusive = TAXPERCENTAGE * 0.01
        Dim TXAmount, TaxRate As Decimal
        TXAmount = 0
        Try
            ' UNITP takes the rate stored in the SalesRate ToolTipText, MULTPl the rate stored in
            ' its Tag; otherwise the typed rate is kept.
            If UNITP = 1 Then
                PGrid.Rows(RN).Cells("SalesRate").Value = PGrid.Rows(RN).Cells("Salesrate").ToolTipText
            ElseIf MULTPl = 1 Then
                PGrid.Rows(RN).Cells("SalesRate").Value = PGrid.Rows(RN).Cells("Salesrate").Tag
            End If
            TSP_Rate = Val(PGrid.Rows(RN).Cells("SalesRate").Value)
            PGrid.Rows(RN).Cells("UnitQty").Value = Val(PGrid.Rows(RN).Cells("Quantity").Value) * Val(PGrid.Rows(RN).Cells("UnitQty").Tag)
            UnitQuantity = Val(PGrid.Rows(RN).Cells("UnitQty").Value)
            ' A row Tag of 1 bills by UnitQty (quantity times the unit multiplier in UnitQty.Tag)
            ' instead of plain quantity.
            If PGrid.Rows(RN).Tag = 1 Then Totalquantity = Val(PGrid.Rows(RN).Cells("UnitQty").Value) Else Totalquantity = Val(PGrid.Rows(RN).Cells("Quantity").Value)
            ' A zero quantity is treated as 1, so a row with no quantity still shows gross equal
            ' to its rate.
            If Totalquantity = 0.0 Then Totalquantity = 1
            ' Weight scale items multiply the quantity by the weight cell, so gross becomes weight
            ' times rate.
            If Val(PGrid.Rows(RN).Cells("Weightscale").Tag) = 1 Then
                pWT = Val(PGrid.Rows(RN).Cells("weight").Value)
                Totalquantity = pWT * Totalquantity
            End If
            I_gross = Totalquantity * TSP_Rate
            discount_perc = Val(PGrid.Rows(RN).Cells("DiscountRate").Value)
            ' Discount is a percent of gross, rounded to 3 places; quantity 2 at rate 50 gives
            ' gross 100, and 10% gives discount 10.
            TotalDiscountAmount = (discount_perc / 100) * I_gross
            TotalDiscountAmount = Math.Round(TotalDiscountAmount, 3)
            PGrid.Rows(RN).Cells("DiscountAmount").Value = TotalDiscountAmount
            TaxRate = Val(PGrid.Rows(RN).Cells("TAXAmount").Tag)
            cessam = 0

            ' Inclusive rows treat the discounted amount as tax-included; with 90 and 12% tax plus
            ' 1% cess, taxable is 90/1.13 = 79.646, and the 10.354 difference splits as 9.558 tax
            ' and 0.796 cess in the 12:1 ratio.
            If Val(PGrid.Rows(RN).Cells("Inclrate").Tag) = 1 Then
                TotalAmount = I_gross - TotalDiscountAmount
                TotalGrossAmount = (TotalAmount / (TAXPERCENTAGE * 0.01 + 1))
                Dim GRSB As Decimal = TotalAmount - TotalGrossAmount
                ' The zero checks keep the split from dividing by a zero combined percent when
                ' both tax and cess are zero.
                If Tax = 0 Then
                    TXAmount = 0
                Else
                    TXAmount = ((GRSB / TAXPERCENTAGE) * TaxRate)
                End If
                If cess = 0 Then
                    cessam = 0
                Else
                    cessam = ((GRSB / TAXPERCENTAGE) * cess)
                End If
                PGrid.Rows(RN).Cells(Cessamount.Name).Value = cessam
                PGrid.Rows(RN).Cells(TAXAmount.Name).Value = TXAmount

            Else
                ' Exclusive rows add tax on top; taxable 90 at 12% tax and 1% cess gives 10.8 and
                ' 0.9, so net is 101.7.
                TotalGrossAmount = I_gross - TotalDiscountAmount
                PGrid.Rows(RN).Cells("TAXAmount").Value = Val(PGrid.Rows(RN).Cells("TAXAmount").Tag) / 100 * TotalGrossAmount
                PGrid.Rows(RN).Cells(Cessamount.Name).Value = Val(PGrid.Rows(RN).Cells(Cessamount.Name).Tag) / 100 * TotalGrossAmount
                TXAmount = CDec(PGrid.Rows(RN).Cells(TAXAmount.Name).Value)
                cessam = Val(PGrid.Rows(RN).Cells(Cessamount.Name).Value)
                TotalAmount = TotalGrossAmount + TXAmount + cessam
            End If
            ' Gross shows the pre-discount amount while its Tag keeps the taxable value after
            ' discount and tax extraction.
            PGrid.Rows(RN).Cells("GROSS").Value = I_gross
            PGrid.Rows(RN).Cells("GROSS").Tag = TotalGrossAmount
            PGrid.Rows(RN).Cells("NetAmount").Value = Math.Round(TotalAmount, 2)

            ' Inclrate.Value holds the tax-inclusive rate per unit; the guard covers a zero weight
            ' making the quantity zero.
            If Totalquantity <> 0 Then PGrid.Rows(RN).Cells("Inclrate").Value = TotalAmount / Totalquantity Else PGrid.Rows(RN).Cells("Inclrate").Value = 0

        Catch ex As Exception

        Finally

        End Try
        Dim UnitName As String = ""
        Try
            UnitName = PGrid.Rows(RN).Cells(Unit.Name).Value.ToString.ToLower
        Catch ex As Exception
            UnitName = ""
        End Try

        Try
            ' Count-type units round the free quantity to a whole number; free Tag 0.5 with
            ' quantity 3 gives 1.5, rounded to 2.
            If UnitName = "pcs" Or UnitName = "pc" Or UnitName = "ps" Or UnitName = "no" Or UnitName = "nos" Then
                PGrid.Rows(RN).Cells("FreeProductQty").Value = Math.Round((Val(PGrid.Rows(RN).Cells("FreeProductQty").Tag) * Val(PGrid.Rows(RN).Cells("Quantity").Value)), 0)
            Else
                PGrid.Rows(RN).Cells("FreeProductQty").Value = Val(PGrid.Rows(RN).Cells("FreeProductQty").Tag) * Val(PGrid.Rows(RN).Cells("Quantity").Value)

            End If
        Catch ex As Exception

        End Try

        Try
            If Val(LPointsCustomer.Tag) <> 0.0 Then
                Call LoadPoints()
            End If
        Catch ex As Exception

        End Try

        ''SP_RATE---------------------------------
        Try
            ' SP_Rate.Tag holds a per-unit value and the cell shows it multiplied by quantity.
            PGrid.Rows(RN).Cells(SP_Rate.Name).Value = Val(PGrid.Rows(RN).Cells(SP_Rate.Name).Tag) * Val(PGrid.Rows(RN).Cells("Quantity").Value)
        Catch Er As Exception

        End Try

        ' For the coupon sales account the coupon covers what cash leaves unpaid, never below
        ' zero; LCInvoicevalue here is whatever the last Summations run set.
        If TAccount.Text.ToLower = "coupensales" Then
            If Val(LCInvoicevalue.Text) > Val(TCashreceipt.Text) Then
                CoupenValue.Text = Val(LCInvoicevalue.Text) - Val(TCashreceipt.Text)
            Else
                CoupenValue.Text = CStr(0)
            End If
        End If

    End Sub
    ''' <summary>
    ''' Rebuilds all summary labels from the current cell values of every grid row.
    ''' </summary>
    Public Sub Summations(Optional ByVal actionFrom As String = "")
        Dim TotalPurchaseRate As Decimal = 0
        Dim TotalGrossAmount, TotalTaxAmount As Decimal
        Dim TotalDiscountAmount, TFREE, TotalAmount, I_gross As Double
        Dim TotalInclusiveAmount As Decimal
        Dim Totalquantity, TotalWeight, TotalUnitQty As Decimal
        'CLEAR THE GROSS CALCULATION VARIABLES
        TotalGrossAmount = 0
        TotalDiscountAmount = 0
        TFREE = 0
        TotalAmount = 0
        I_gross = 0
        TotalTaxAmount = 0
        Totalquantity = 0
        TotalInclusiveAmount = 0
        TotalWeight = 0
        TotalUnitQty = 0
        Grossamount = 0
        Try
            'CALCULATE GROSS, NETAMOUNT, TOTAL DISCOUNT
            Dim ROW As Integer
            For ROW = 0 To PGrid.RowCount - 1
                Try
                    I_gross = I_gross + Val(PGrid.Rows(ROW).Cells("Gross").Value)
                    ' Rows in kgm count as 1 each towards the quantity total whatever their
                    ' weight, so 2.5 kgm adds 1.
                    If PGrid.Rows(ROW).Cells(Unit.Name).Value.ToString.ToLower = "kgm" Then  ' for kgm
                        Totalquantity = Totalquantity + 1
                    ElseIf PGrid.Rows(ROW).Tag = 1 Then
                        Totalquantity = Totalquantity + Val(PGrid.Rows(ROW).Cells("UnitQty").Value)
                    Else
                        Totalquantity = Totalquantity + Val(PGrid.Rows(ROW).Cells("Quantity").Value)
                    End If
                    ' Null or empty weights are written back as 0 in the grid before adding.
                    If IsDBNull(PGrid.Rows(ROW).Cells("weight").Value) Then PGrid.Rows(ROW).Cells("weight").Value = 0
                    If PGrid.Rows(ROW).Cells("weight").Value Is Nothing Then PGrid.Rows(ROW).Cells("weight").Value = 0
                    TotalWeight = TotalWeight + Val(PGrid.Rows(ROW).Cells("weight").Value)
                    TotalUnitQty = TotalUnitQty + Val(PGrid.Rows(ROW).Cells("UnitQty").Value)
                    If IsDBNull(PGrid.Rows(ROW).Cells("FreeProductQty").Value) Then
                        TFREE = TFREE + 0
                    Else
                        TFREE = TFREE + Val(PGrid.Rows(ROW).Cells("FreeProductQty").Value)
                    End If
                    ' The MRP value total uses quantity times the Mrprate cell, not the row's
                    ' gross.
                    Dim RRT As Decimal = Val(PGrid.Rows(ROW).Cells("Quantity").Value) * Val(PGrid.Rows(ROW).Cells("Mrprate").Value)
                    TotalGrossAmount = TotalGrossAmount + RRT
                    TotalDiscountAmount = TotalDiscountAmount + Val(PGrid.Rows(ROW).Cells("DiscountAmount").Value)
                    TotalTaxAmount = TotalTaxAmount + Val(PGrid.Rows(ROW).Cells("TaxAmount").Value)
                    TotalAmount = TotalAmount + Val(PGrid.Rows(ROW).Cells("NetAmount").Value)
                    TotalPurchaseRate = TotalPurchaseRate + (Val(PGrid.Rows(ROW).Cells("PurchaseRate").Value) * Val(PGrid.Rows(ROW).Cells("Quantity").Value))
                    Try ' added on 28 04 2019

                        ' Only rows whose Package Tag is 1 or converts to True add to the points
                        ' total; a Tag that cannot convert to Boolean raises, is caught, and
                        ' leaves the row out.
                        If Val(LPointsCustomer.Tag) <> 0.0 Then
                            Dim PackCheck As String = PGrid.Rows(ROW).Cells(Package.Name).Tag
                            If Val(PGrid.Rows(ROW).Cells(Package.Name).Tag) = 1 Or PackCheck Then
                                TotalInclusiveAmount = TotalInclusiveAmount + Val(PGrid.Rows(ROW).Cells("NetAmount").Value)
                            End If
                        End If
                    Catch ex As Exception
                    End Try
                Catch ex As Exception

                End Try
            Next
            '^^^^^^^^ ADDTIONAL DISCOUNT
            Dim ADDITIONLDISC As Decimal = 0.0
            Try
                ADDITIONLDISC = Val(LDiscount_II.Tag)
            Catch ex As Exception

            End Try

            LPointsvalue.Text = TotalInclusiveAmount
            Grossamount = I_gross
            LTax.Text = TotalTaxAmount
            Try
                ' LUnitQty shows the number of grid rows, not the summed unit quantity.
                LUnitQty.Text = PGrid.Rows.Count
            Catch ex As Exception
            End Try
            LQty.Text = Totalquantity
            LFreeQty.Text = TFREE
            LMrpValue.Text = TotalGrossAmount
            LDiscount.Text = Math.Round(TotalDiscountAmount, 2)
            LNetamount.Text = TotalAmount
            Try
                ' In "%" mode the Tag is the percent and the text is recomputed; net 200 at 5%
                ' gives 10. Otherwise the typed amount is turned into a percent first, so 10 on
                ' 200 stores 5.
                If LDiscount_II.AccessibleName = "%" Then
                    LDiscount_II.Text = Math.Round(TotalAmount * (ADDITIONLDISC / 100), 2)
                Else
                    LDiscount_II.Tag = Val(LDiscount_II.Text) / Val(TotalAmount) * 100
                    ADDITIONLDISC = Val(LDiscount_II.Tag)
                    LDiscount_II.Text = Math.Round(TotalAmount * (ADDITIONLDISC / 100), 2)
                End If
            Catch ex As Exception

            End Try
            LInvoiceamount.Text = Math.Round(Val(LNetamount.Text) - Val(LDiscount_II.Text), 2)
            Dim invoicevalue As Double = Val(LInvoiceamount.Text)
            ' Roundoff gives the decimal places and midpoints go away from zero; with Roundoff 0,
            ' 123.5 becomes 124.
            LInvoicevalue.Text = Math.Round(invoicevalue, Roundoff, MidpointRounding.AwayFromZero)
            ' What remains after card and voucher payments is what cash and coupon handling must
            ' cover.
            LCInvoicevalue.Text = Val(LInvoicevalue.Text) - Val(LCard.Text) - Val(LVoucher.Text)
            ADDPOINTS(Val(LPointsCustomer.Tag))
        Catch ex As Exception

        Finally

        End Try
        ' The cash receipt handler is called directly so change and coupon values follow the new
        ' totals; it runs even if totalling failed.
        TCashreceipt_TextChanged(Nothing, Nothing)
    End Sub
End Class
