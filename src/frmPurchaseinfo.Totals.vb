' Works out the purchase grid PGrid's per-row amounts and the invoice totals shown on the form.
' RowSummations derives a row's unit quantity, gross, discount, tax, net, inclusive rates and
' margins from its rate, quantity and tags, then calls Roundof_info to round what it stored.
' ShortCalculation repeats the gross-discount-tax part for one row and returns the net without
' touching Gross or NetAmount. Summations adds up the row cells that those calculations filled in
' and writes the totals and invoice amount into labels. Options in MAINFORM.GENERAL_OPTIONS_1
' decide how quantities are counted and whether tax is charged before or after discount.
Partial Class frmPurchaseinfo
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Val turns blank or non-numeric cells into 0, so each listed cell is left as a number.
    ''' Amounts and rates keep 2 places, and quantities are only converted. Any exception, such as
    ''' RN out of range, is swallowed, so the cells after the failing one stay unrounded.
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
            PGrid.Rows(RN).Cells(Cessamount.Name).Value = Decimal.Round(CDec(Val(PGrid.Rows(RN).Cells(Cessamount.Name).Value)), 2)
            PGrid.Rows(RN).Cells(CessRate.Name).Value = Decimal.Round(CDec(Val(PGrid.Rows(RN).Cells(CessRate.Name).Value)), 2)
            ' The purchase rate keeps 4 places so unit prices like 12.34567 survive as 12.3457
            ' instead of 12.35.
            PGrid.Rows(RN).Cells("PurchaseRate").Value = Decimal.Round(CDec(Val(PGrid.Rows(RN).Cells("PurchaseRate").Value)), 4)
            PGrid.Rows(RN).Cells("Quantity").Value = Val(PGrid.Rows(RN).Cells("Quantity").Value)
            PGrid.Rows(RN).Cells("FreeProductQty").Value = Val(PGrid.Rows(RN).Cells("FreeProductQty").Value)
            PGrid.Rows(RN).Cells("TAXAmount").Value = Decimal.Round(CDec(Val(PGrid.Rows(RN).Cells("TAXAmount").Value)), 2)
            PGrid.Rows(RN).Cells("othercostamount1").Value = Decimal.Round(CDec(Val(PGrid.Rows(RN).Cells("othercostamount1").Value)), 2)
            PGrid.Rows(RN).Cells("othercostamount2").Value = Decimal.Round(CDec(Val(PGrid.Rows(RN).Cells("othercostamount2").Value)), 2)


        Catch ex As Exception

        End Try


    End Sub

    Public Sub RowSummations(ByVal RN As Integer, Optional ByVal Sender As String = "")
        Dim PurcValue As Decimal = 0
        Dim UnitQtyValue As Decimal = 0
        Dim DiscPer As Decimal = 0
        Dim DiscValue As Decimal = 0
        Dim FreeUnitQty As Decimal = 0
        Dim actualunitqty As Decimal = 0
        Dim weight As Decimal = 0

        Dim TAXAmount As Decimal = 0

        Dim othercostvalue1 As Decimal = 0

        Dim GROSSPRCE As Decimal = 0

        ' With MEDICAL or PACKQTY on, UnitQty.Tag holds units per pack, and a Package of 1 or more
        ' replaces it. Free packs count here: Quantity 3, free 1 and package 10 give 40 units.
        ' Without these options, free quantity is left out, giving 3 × Tag.
        If MAINFORM.GENERAL_OPTIONS_1("MEDICAL") = 1 Or MAINFORM.GENERAL_OPTIONS_1("PACKQTY") = 1 Then
            If Val(PGrid.Rows(RN).Cells("Package").Value) >= 1 Then

                PGrid.Rows(RN).Cells("UnitQty").Tag = Val(PGrid.Rows(RN).Cells("Package").Value)
            End If
            Dim tq As Decimal = (Val(PGrid.Rows(RN).Cells("Quantity").Value) + Val(PGrid.Rows(RN).Cells("FreeProductQty").Value)) * Val(PGrid.Rows(RN).Cells("UnitQty").Tag)


            PGrid.Rows(RN).Cells("UnitQty").Value = tq

        Else
            PGrid.Rows(RN).Cells("UnitQty").Value = Val(PGrid.Rows(RN).Cells("Quantity").Value) * _
                                                    Val(PGrid.Rows(RN).Cells("UnitQty").Tag)

        End If


        Try


            ' The gain is the old special rate minus the current splinclrate, times the old stock.
            ' This runs before this call recomputes splinclrate. For example, 12 minus 10.5 times
            ' 4 gives 6. Failures here are caught on their own so the main calculation still runs.
            If Val(PGrid.Rows(RN).Cells(OldSPLRate.Name).Value) > 0 And Val(PGrid.Rows(RN).Cells(OldStockbal.Name).Value) > 0 Then
                Dim x As Decimal = PGrid.Rows(RN).Cells(OldSPLRate.Name).Value
                Dim y As Decimal = PGrid.Rows(RN).Cells(splinclrate.Name).Value
                Dim z As String = (x - y) * CDec(PGrid.Rows(RN).Cells(OldStockbal.Name).Value)
                PGrid.Rows(RN).Cells(DiffGain.Name).Value = CInt(z)

            End If

        Catch ex As Exception

        End Try


        Try
            PurcValue = Val(PGrid.Rows(RN).Cells("PurchaseRate").Value)
            UnitQtyValue = Val(PGrid.Rows(RN).Cells("UnitQty").Value)
            FreeUnitQty = Val(PGrid.Rows(RN).Cells("FreeProductQty").Value)


            ' A row Tag of 1 means the row is priced per unit (UnitQty); otherwise per Quantity.
            ' The pack options below override this back to Quantity.
            If PGrid.Rows(RN).Tag = 1 Then
                actualunitqty = Val(PGrid.Rows(RN).Cells("UnitQty").Value)

            Else
                actualunitqty = Val(PGrid.Rows(RN).Cells("Quantity").Value)
            End If

            If MAINFORM.GENERAL_OPTIONS_1("MEDICAL") = 1 Or MAINFORM.GENERAL_OPTIONS_1("PACKQTY") = 1 Then
                actualunitqty = Val(PGrid.Rows(RN).Cells("Quantity").Value)


            End If

            ' Weighed items multiply the count by the weight cell, so the rate is per weight unit.
            If Val(PGrid.Rows(RN).Cells("Weightscale").Tag) = 1 Then

                weight = Val(PGrid.Rows(RN).Cells("weight").Value)
                actualunitqty = weight * actualunitqty
            End If
            ' Example: 10 at 5 gives gross 50, and 10% discount gives 5. With a tax tag of 5,
            ' GROSS mode charges 2.5; otherwise 5% of 45 is 2.25. The net is 50 + 2.25 − 5 =
            ' 47.25.
            GROSSPRCE = actualunitqty * PurcValue
            DiscPer = Val(PGrid.Rows(RN).Cells("DiscountRate").Value)
            DiscValue = (DiscPer / 100) * GROSSPRCE
            PGrid.Rows(RN).Cells("DiscountAmount").Value = DiscValue


            If MAINFORM.GENERAL_OPTIONS_1("VATTYPE") = "GROSS" Then
                PGrid.Rows(RN).Cells("TAXAmount").Value = Val(PGrid.Rows(RN).Cells("TAXAmount").Tag) / 100 * GROSSPRCE
            Else
                PGrid.Rows(RN).Cells("TAXAmount").Value = Val(PGrid.Rows(RN).Cells("TAXAmount").Tag) / 100 * (GROSSPRCE - DiscValue)
            End If


            TAXAmount = PGrid.Rows(RN).Cells("TAXAmount").Value

            Dim NETPRCE As Decimal = (GROSSPRCE + TAXAmount) - DiscValue
            PGrid.Rows(RN).Cells("GROSS").Value = GROSSPRCE
            PGrid.Rows(RN).Cells("NetAmount").Value = NETPRCE
            Extraamount(NETPRCE)



            ' This is the per-unit cost after tax and discount: 5 + 2.25/10 − 5/10 = 4.725. A zero
            ' quantity throws on Decimal division, and the outer Catch skips every later step.
            Dim INCLPRE As Decimal = (PurcValue + ((TAXAmount) / actualunitqty) - (DiscValue) / actualunitqty)

            PGrid.Rows(RN).Cells("Inclrate").Value = INCLPRE


            ' Other costs and cess, less the deduction, are spread over paid plus free units. With
            ' other cost 3 and 2 free: (4.725×10 + 3)/12 = 4.1875.
            othercostvalue1 = Val(PGrid.Rows(RN).Cells("othercostamount1").Value) + Val(PGrid.Rows(RN).Cells("othercostamount2").Value) + Val(PGrid.Rows(RN).Cells(Cessamount.Name).Value) - Val(PGrid.Rows(RN).Cells("deductionamount1").Value)
            Dim INCLPRE1 As Decimal = ((INCLPRE * actualunitqty) + othercostvalue1) / (FreeUnitQty + actualunitqty)

            PGrid.Rows(RN).Cells(splinclrate.Name).Value = INCLPRE1


            ' othercostamount2 is added in othercostvalue1 and subtracted again here. So the
            ' stored net carries only othercostamount1, cess and the deduction: 47.25 + 3 = 50.25.
            PGrid.Rows(RN).Cells("NetAmount").Value = Convert.ToDouble(NETPRCE + othercostvalue1) - Val(PGrid.Rows(RN).Cells("othercostamount2").Value)

            Dim MRP1 As Decimal = Val(PGrid.Rows(RN).Cells(MRPRate.Name).Value)
            Dim Rate1 As Decimal = Val(PGrid.Rows(RN).Cells(splinclrate.Name).Value)
            Dim SELLRAT As Decimal = Val(PGrid.Rows(RN).Cells("SalesRate").Value)

            ' Margins are percentages over the special inclusive rate. MRP 6 against 4.1875 gives
            ' 43.28. A zero rate throws and is caught.
            PGrid.Rows(RN).Cells(MRPMargin.Name).Value = Math.Round((((MRP1 - Rate1) / Rate1) * 100), 2)
            PGrid.Rows(RN).Cells(Salesmargin.Name).Value = Math.Round((((SELLRAT - Rate1) / Rate1) * 100), 2)

        Catch ex As Exception

        Finally


        End Try
        ' This runs outside the Try, so the row is rounded even when the calculation stopped
        ' early.
        Roundof_info(RN, 2)


    End Sub

    ''' <summary>
    ''' Computes the row's net as RowSummations does, but without the pack-option quantity override
    ''' and other costs. It still overwrites the DiscountAmount and TAXAmount cells while returning
    ''' the net.
    ''' </summary>
    Public Function ShortCalculation(ByVal rn As Integer) As Decimal
        Dim PurcValue As Decimal = Val(PGrid.Rows(rn).Cells("PurchaseRate").Value)
        Dim UnitQtyValue As Decimal = Val(PGrid.Rows(rn).Cells("UnitQty").Value)
        Dim DiscPer As Decimal = 0
        Dim DiscValue As Decimal = 0
        Dim actualunitqty As Decimal = 0
        Dim weight As Decimal = 0




        If PGrid.Rows(rn).Tag = 1 Then
            actualunitqty = Val(PGrid.Rows(rn).Cells("UnitQty").Value)

        Else
            actualunitqty = Val(PGrid.Rows(rn).Cells("Quantity").Value)
        End If

        If Val(PGrid.Rows(rn).Cells("Weightscale").Tag) = 1 Then

            weight = Val(PGrid.Rows(rn).Cells("weight").Value)
            actualunitqty = weight * actualunitqty
        End If


        Dim GROSSPRCE As Decimal = actualunitqty * PurcValue


        DiscPer = Val(PGrid.Rows(rn).Cells("DiscountRate").Value)

        DiscValue = (DiscPer / 100) * GROSSPRCE
        PGrid.Rows(rn).Cells("DiscountAmount").Value = DiscValue


        If MAINFORM.GENERAL_OPTIONS_1("VATTYPE") = "GROSS" Then

            PGrid.Rows(rn).Cells("TAXAmount").Value = Val(PGrid.Rows(rn).Cells("TAXAmount").Tag) / 100 * GROSSPRCE
        Else
            PGrid.Rows(rn).Cells("TAXAmount").Value = Val(PGrid.Rows(rn).Cells("TAXAmount").Tag) / 100 * (GROSSPRCE - DiscValue)
        End If


        Dim TAXAmount1 As Decimal
        TAXAmount1 = PGrid.Rows(rn).Cells("TAXAmount").Value

        Dim NETPRCE As Decimal = (GROSSPRCE + TAXAmount1) - DiscValue
        Return NETPRCE


    End Function


    ''' <summary>
    ''' Any exception stops the updates, leaving the labels set so far with new values and the rest
    ''' with old ones.
    ''' </summary>
    Public Sub Summations(Optional ByVal actionFrom As String = "")

        Try
            Dim GrossValue As Double = 0
            Dim actialunitqty As Decimal = 0
            Dim actqty As Decimal = 0
            Dim discount As Double = 0
            Dim extra1 As Decimal = 0

            Dim freeunitttlqty As Double = 0
            Dim NetTotal As Double = 0
            Dim TaxTotal As Decimal = 0
            Dim weight As Decimal = 0
            Dim DeductVal1 As Decimal = 0

            Dim othercostvalue1 As Decimal = 0
            Dim C_Discount As Decimal = 0

            ' Stops at RowCount − 2, so the last grid row is never summed. A grid of zero or one
            ' rows sums nothing.
            For rn As Integer = 0 To PGrid.RowCount - 2
                GrossValue += Val(PGrid.Rows(rn).Cells("Gross").Value)
                actialunitqty += Val(PGrid.Rows(rn).Cells("UnitQty").Value)
                actqty += Val(PGrid.Rows(rn).Cells("Quantity").Value)
                weight += Val(PGrid.Rows(rn).Cells("weight").Value)
                ' A DBNull free quantity adds nothing to the free total.
                If IsDBNull(PGrid.Rows(rn).Cells("FreeProductQty").Value) Then
                    freeunitttlqty += 0
                Else
                    freeunitttlqty += Val(PGrid.Rows(rn).Cells("FreeProductQty").Value)
                End If
                discount += Val(PGrid.Rows(rn).Cells("DiscountAmount").Value)


                TaxTotal += Val(PGrid.Rows(rn).Cells("TaxAmount").Value)
                NetTotal += Val(PGrid.Rows(rn).Cells("NetAmount").Value)
                DeductVal1 += Val(PGrid.Rows(rn).Cells("deductionamount1").Value)
                othercostvalue1 += Val(PGrid.Rows(rn).Cells(Cessamount.Name).Value)
            Next


            GrossLBL.Text = GrossValue
            TaxLBL.Text = TaxTotal
            ' The value the rows' tax is charged on: gross less discount.
            LTaxable.Text = Math.Round(GrossValue - discount, 2)
            QuantityLBL.Text = actqty

            FreeQuantityLBL.Text = freeunitttlqty
            UnitqtyLBL_Text = actialunitqty
            DiscountLBL.Text = Math.Round(discount, 2)
            C_Discount = Val(CashDiscounttxt.Text)
            ' NetchargeLBL is added to the row nets for NetAmountLBL. The cash discount is taken
            ' off only for the invoice amount. Rows 50.25, charge 2 and cash discount 1.25 give
            ' 52.25 and 51.
            Dim Net1 As Decimal = NetTotal + Val(NetchargeLBL.Text)
            NetAmountLBL.Text = Net1
            ' C_Discount_Text receives the summed row deductionamount1, not the cash discount.
            C_Discount_Text = Val(DeductVal1)
            Net1 = Net1 - Val(CashDiscounttxt.Text)

            LInvoiceamount.Text = Decimal.Round(Net1, 2)

            ' This overwrites the 2-place value, so Roundoff sets the invoice precision.
            ' Decimal.Round rounds halves to even: with Roundoff 0, 50.5 becomes 50.
            LInvoiceamount.Text = Decimal.Round(Net1, Roundoff)
            LNetvalue.Text = LInvoiceamount.Text

        Catch ex As Exception

        Finally

        End Try
    End Sub


End Class
