' Computes the money figures of a purchase grid and its totals. RowSummations works out one row
' from its quantity, rate, weight, discount, deduction, other-cost and tax settings, writes the
' results back into that row's cells, and then calls Roundof_info to round them. Summations adds
' up the row cells of PGrid into the total labels and applies net charges, a second discount and
' TCS to reach the invoice amount, so rows need recalculating before totals are taken.
' ShortCalculation is a lighter net-amount formula that writes only the discount and tax cells.
' Behaviour depends on the PURCHASE_OTHERCOST and PURCHASE_SUPPLIER_ESTIMATE_CASH_BANK values and
' on MAINFORM's GENERAL_OPTIONS_1.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Math
Imports MySql.Data.MySqlClient

Partial Public Class MASTER_PURCHASE_GST_NEW
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rounds row RN's cells in place. Amounts and most rates go to 2 places, while tax amount,
    ''' inclusive rate and purchase rate go to 4. Quantity and FreeProductQty are only turned into
    ''' numbers by Val. Val makes a blank or non-numeric cell 0. An exception stops the work at that
    ''' cell and leaves the cells after it unrounded.
    ''' </summary>
    Public Sub Roundof_info(ByVal RN As Integer, ByVal Rnd As Integer)
        Try
            PGrid.Rows(RN).Cells("NetAmount").Value = Math.Round(CDec(Val(PGrid.Rows(RN).Cells("NetAmount").Value)), 2)
            PGrid.Rows(RN).Cells("TAXAmount").Value = Math.Round(CDec(Val(PGrid.Rows(RN).Cells("TAXAmount").Value)), 4)
            PGrid.Rows(RN).Cells("DiscountAmount").Value = Math.Round(CDec(Val(PGrid.Rows(RN).Cells("DiscountAmount").Value)), 2)
            PGrid.Rows(RN).Cells("DiscountRate").Value = Math.Round(CDec(Val(PGrid.Rows(RN).Cells("DiscountRate").Value)), 2)
            PGrid.Rows(RN).Cells("Inclrate").Value = Math.Round(CDec(Val(PGrid.Rows(RN).Cells("Inclrate").Value)), 4)
            PGrid.Rows(RN).Cells("splInclrate").Value = Math.Round(CDec(Val(PGrid.Rows(RN).Cells("splInclrate").Value)), 2)
            PGrid.Rows(RN).Cells("GROSS").Value = Math.Round(CDec(Val(PGrid.Rows(RN).Cells("GROSS").Value)), 2)
            PGrid.Rows(RN).Cells("deductionamount1").Value = Math.Round(CDec(Val(PGrid.Rows(RN).Cells("deductionamount1").Value)), 2)
            PGrid.Rows(RN).Cells("deductionrate1").Value = Math.Round(CDec(Val(PGrid.Rows(RN).Cells("deductionrate1").Value)), 2)
            PGrid.Rows(RN).Cells("PurchaseRate").Value = Math.Round(CDec(Val(PGrid.Rows(RN).Cells("PurchaseRate").Value)), 4)
            PGrid.Rows(RN).Cells("Quantity").Value = Val(PGrid.Rows(RN).Cells("Quantity").Value)
            PGrid.Rows(RN).Cells("FreeProductQty").Value = Val(PGrid.Rows(RN).Cells("FreeProductQty").Value)
            PGrid.Rows(RN).Cells("othercostamount1").Value = Math.Round(CDec(Val(PGrid.Rows(RN).Cells("othercostamount1").Value)), 2)
            PGrid.Rows(RN).Cells("othercostamount2").Value = Math.Round(CDec(Val(PGrid.Rows(RN).Cells("othercostamount2").Value)), 2)
        Catch ex As Exception
        End Try
    End Sub
        ''' <summary>
        ''' Recomputes every derived cell of row RN from its entered values, then rounds them
        ''' through Roundof_info. Take a row with no other costs, quantity 10, rate 100, discount 5%
        ''' and tax 18%. It gives gross 1000, discount 50, taxable 950, tax 171, net 1121 and an
        ''' inclusive rate of 112.1.
        ''' </summary>
        Public Sub RowSummations(ByVal RN As Integer, Optional ByVal Sender As String = "")
            Dim EstPgrossNO, PSplrate, PGrossAMOUNT, PQty, Price, Pdisc, PCessrate, Pdedrate, Ptaxrate, Pdedrate2, Pdedrate3, PInclusive, Pfreepdtqty, grossamount, taxableamount, netamount As Decimal
            Dim othercostamount As Decimal
            Dim pothercostamount1 As Decimal
            Dim pothercostamount2 As Decimal
            Dim Pcessamt As Decimal
            Dim dWeight As Decimal
            Dim dWeightscale As Decimal
            Dim UnitQuantity As Decimal
            pothercostamount1 = Nothing
            pothercostamount2 = Nothing
            Pcessamt = Nothing
            netamount = Nothing
            Pdisc = 0
            Pdedrate = 0
            Pdedrate2 = 0
            Pdedrate3 = 0
            Ptaxrate = 0
            grossamount = 0
            PCessrate = 0
            taxableamount = 0
            Pfreepdtqty = 0
            Price = 0
            dWeight = Nothing
            dWeightscale = Nothing
            UnitQuantity = Nothing

            ' UnitQty.Tag holds units per quantity. This first value uses the plain quantity and
            ' is overwritten further down with the weighted quantity.
            PGrid.Rows(RN).Cells("UnitQty").Value = Val(PGrid.Rows(RN).Cells("Quantity").Value) * Val(PGrid.Rows(RN).Cells("UnitQty").Tag)
            UnitQuantity = Val(PGrid.Rows(RN).Cells("UnitQty").Tag)

            PGrid.Rows(RN).Cells("Inclrate").Tag = 0

            Try
                PSplrate = Val(PGrid.Rows(RN).Cells(PurchaseRate.Name).Value)
                PQty = Val(PGrid.Rows(RN).Cells("Quantity").Value)

                ' When the Weightscale tag is 1, the effective quantity is weight × scale ×
                ' quantity, e.g. 2 × 0.5 × 3 = 3. A zero weight or scale is written back as 1 so
                ' it cannot reduce the quantity to zero.
                If Val(PGrid.Rows(RN).Cells("Weightscale").Tag) = 1 Then
                    dWeightscale = General_Class.SingleWeightscale(PGrid.Rows(RN).Cells("Weightscale").Value)
                    dWeight = Val(PGrid.Rows(RN).Cells("weight").Value)

                    If dWeight = 0 Then
                        PGrid.Rows(RN).Cells("weight").Value = 1
                        dWeight = 1
                    End If

                    If dWeightscale = 0 Then
                        PGrid.Rows(RN).Cells("Weightscale").Value = 1
                        dWeightscale = 1
                    End If

                    PQty = dWeight * dWeightscale * PQty
                End If

                PGrid.Rows(RN).Cells("UnitQty").Value = Convert.ToDouble(PQty) * Val(PGrid.Rows(RN).Cells("UnitQty").Tag)

                PGrossAMOUNT = PQty * PSplrate

                Pdisc = Val(PGrid.Rows(RN).Cells("DiscountRate").Value)
                ' Discount and the first deduction are both percentages of the same gross, not
                ' compounded. Gross 1000 with 5% and 2% gives 50 and 20.
                Pdedrate = ((Pdisc / 100) * PGrossAMOUNT)
                PGrid.Rows(RN).Cells("DiscountAmount").Value = Pdedrate

                Pdedrate2 = Val(PGrid.Rows(RN).Cells("Deductionrate1").Value)
                Pdedrate3 = ((Pdedrate2 / 100) * PGrossAMOUNT)
                PGrid.Rows(RN).Cells("Deductionamount1").Value = Pdedrate3

                'OTHER COST AMOUNT
                pothercostamount1 = Val(PGrid.Rows(RN).Cells(othercostamount1.Name).Value)

                pothercostamount2 = Val(PGrid.Rows(RN).Cells(othercostamount2.Name).Value)
                othercostamount = Nothing

                ' In estimate mode the second other cost is charged per effective unit and kept
                ' outside the taxable value. Clearing pothercostamount2 keeps it out of both cost
                ' selections below.
                If PURCHASE_SUPPLIER_ESTIMATE_CASH_BANK = 1 Then

                    othercostamount = pothercostamount2 * PQty
                    pothercostamount2 = Nothing
                End If

                Dim gridcostamount As Decimal = 0
                Dim gridcostamount1 As Decimal = 0

                ' Picks the other cost that is taxed. Later tests override earlier ones.
                ' "OTHERCOST1+OTHERCOST2 GST" also contains "OTHERCOST2 GST", so the combined
                ' setting ends on the sum.
                If PURCHASE_OTHERCOST.ToString.Contains("OTHERCOST1 GST") Then
                    gridcostamount = pothercostamount1
                End If
                If PURCHASE_OTHERCOST.ToString.Contains("OTHERCOST2 GST") Then
                    gridcostamount = pothercostamount2
                End If
                If PURCHASE_OTHERCOST.ToString.Contains("OTHERCOST1+OTHERCOST2 GST") Then
                    gridcostamount = pothercostamount1 + pothercostamount2
                End If


                ' Picks the other cost added to the net amount. These tests also match the GST
                ' settings, so a taxed cost appears here too and cancels against gridcostamount in
                ' the net amount. A cost without GST is added to net untaxed. For example,
                ' OTHERCOST1 of 40 without GST adds exactly 40 to net, while with GST it enters
                ' the taxable value and is taxed.
                If PURCHASE_OTHERCOST.ToString.Contains("OTHERCOST1") Then
                    gridcostamount1 = pothercostamount1
                End If
                If PURCHASE_OTHERCOST.ToString.Contains("OTHERCOST2") Then
                    gridcostamount1 = pothercostamount2
                End If
                If PURCHASE_OTHERCOST.ToString.Contains("OTHERCOST1+OTHERCOST2") Then
                    gridcostamount1 = pothercostamount1 + pothercostamount2
                End If
                ' The part of the two other costs that is not in the taxable value. It feeds only
                ' the special inclusive rate.
                Dim spltaxableamount As Decimal = Math.Abs((gridcostamount - (pothercostamount1 + pothercostamount2)))
                ' The deduction amounts are read back from the cells. Deductionamount2 is not
                ' recalculated here, so its entered amount is used as is.
                Pdedrate = PGrid.Rows(RN).Cells("DiscountAmount").Value
                Pdedrate3 = PGrid.Rows(RN).Cells("Deductionamount1").Value
                Pdedrate2 = PGrid.Rows(RN).Cells("Deductionamount2").Value
                taxableamount = Nothing
                grossamount = Nothing
                Pcessamt = Nothing
                Dim totaldedcutionamount As Decimal = Nothing
                totaldedcutionamount = Pdedrate + Pdedrate3 + Pdedrate2
                ' Tax and cess percentages are carried in the Tag of their amount cells. If
                ' reading the cess tag throws, the cess rate stays 0.
                Ptaxrate = Val(PGrid.Rows(RN).Cells("TAXAmount").Tag)
                Try
                    PCessrate = Val(PGrid.Rows(RN).Cells("CessAmount").Tag)
                Catch ex As Exception
                End Try
                ' Taxable value = gross − discount − both deductions + taxed other cost.
                taxableamount = (PGrossAMOUNT - totaldedcutionamount) + gridcostamount
                Dim CGT As Decimal = taxableamount * (Ptaxrate * 0.01)
                Dim CST As Decimal = taxableamount * (PCessrate * 0.01)

                netamount = taxableamount + CGT + CST + othercostamount
                PGrid.Rows(RN).Cells("GROSS").Value = PGrossAMOUNT
                ' The GROSS Tag keeps the taxable value, which Summations adds up as the total
                ' taxable.
                PGrid.Rows(RN).Cells("GROSS").Tag = taxableamount
                PGrid.Rows(RN).Cells("CessAmount").Value = CST
                PGrid.Rows(RN).Cells("Taxable").Value = taxableamount
                PGrid.Rows(RN).Cells("TAXAmount").Value = CGT
                PGrid.Rows(RN).Cells("NetAmount").Value = netamount + gridcostamount1 - gridcostamount
                ' Rates are per effective unit. A zero quantity makes the Decimal division throw.
                ' The catch then skips the rate cells, but the cells above are already written and
                ' rounding still runs.
                PGrid.Rows(RN).Cells(Inclrate.Name).Value = netamount / PQty
                PGrid.Rows(RN).Cells(splinclrate.Name).Value = (netamount + spltaxableamount) / PQty
            Catch ex As Exception
            End Try
            Roundof_info(RN, 2)
    End Sub


    ''' <summary>
    ''' Returns a row's net amount from rate, quantity, weight, discount and tax, leaving out other
    ''' costs and deductions. Only DiscountAmount and TAXAmount are written. A row Tag of 1 uses
    ''' UnitQty instead of Quantity, and only weight (not scale) multiplies the quantity. There is
    ''' no Try, so a conversion failure reaches the caller. Take quantity 2, rate 50, 10% discount
    ''' and 5% tax: gross is 100 and discount 10. Net is 95 when VATTYPE is GROSS (tax 5), otherwise
    ''' 94.5 (tax 4.5).
    ''' </summary>
    Public Function ShortCalculation(ByVal rn As Integer) As Decimal
        Dim TotalNetAmt, discountamt, PDisrate, PPrice, PQty, PGrossAMOUNT, disamount, totalqty, Weight As Decimal

        PPrice = Val(PGrid.Rows(rn).Cells("PurchaseRate").Value)
        PQty = Val(PGrid.Rows(rn).Cells("UnitQty").Value)
        totalqty = Nothing
        Weight = Nothing

        If PGrid.Rows(rn).Tag = 1 Then
            totalqty = Val(PGrid.Rows(rn).Cells("UnitQty").Value)
        Else
            totalqty = Val(PGrid.Rows(rn).Cells("Quantity").Value)
        End If

        If Val(PGrid.Rows(rn).Cells("Weightscale").Tag) = 1 Then
            Weight = Val(PGrid.Rows(rn).Cells("weight").Value)
            totalqty = Weight * totalqty
        End If

        PGrossAMOUNT = totalqty * PPrice

        PDisrate = Val(PGrid.Rows(rn).Cells("DiscountRate").Value)
        discountamt = (PDisrate / 100) * PGrossAMOUNT

        PGrid.Rows(rn).Cells("DiscountAmount").Value = discountamt

        ' With VATTYPE "GROSS", tax is charged on the gross before discount; any other value taxes
        ' the discounted amount.
        If My.Forms.MAINFORM.GENERAL_OPTIONS_1.Item("VATTYPE") = "GROSS" Then
            PGrid.Rows(rn).Cells("TAXAmount").Value = Val(PGrid.Rows(rn).Cells("TAXAmount").Tag) / 100 * PGrossAMOUNT
        Else
            PGrid.Rows(rn).Cells("TAXAmount").Value = Val(PGrid.Rows(rn).Cells("TAXAmount").Tag) / 100 * (PGrossAMOUNT - discountamt)
        End If
        Dim TaxAmt As Decimal
        TaxAmt = PGrid.Rows(rn).Cells("TAXAmount").Value
        TotalNetAmt = (PGrossAMOUNT + TaxAmt) - discountamt

        Return TotalNetAmt

    End Function

    ''' <summary>
    ''' Totals the rows into the form labels and works out the net and invoice amounts.
    ''' </summary>
    Public Sub Summations(Optional ByVal actionFrom As String = "")
        Dim TotalGROSS, TotalTAXABLE, TotalTax, TotalQty, TOTALSTKQTY, TOTALDISCOUNT1, TOTALDISCOUNT2, TOTALNETCHARGE1, TOTALEstNetamount, EstNetamount As Decimal
        Dim TotalGROSS_N0, TotalDiscount, TotalNetAmt, FreeQuantity As Double
        TOTALSTKQTY = 0
        TotalQty = 0
        TotalDiscount = 0
        TotalGROSS_N0 = 0
        TotalTax = 0.0
        TotalNetAmt = 0.0
        TotalGROSS = 0
        FreeQuantity = 0
        TOTALTAXABLE = Nothing
        TOTALDISCOUNT1 = Nothing
        TOTALDISCOUNT2 = Nothing
        TOTALNETCHARGE1 = Nothing
        TOTALEstNetamount = Nothing
        EstNetamount = Nothing
        Dim tgrossvalue As Decimal
        tgrossvalue = Nothing
        Try
            ' Stops at RowCount − 2, so the grid's last row is left out of every total. Each row
            ' has its own Try. A row that throws keeps whichever of its cells were already added,
            ' and the loop goes on.
            For i As Integer = 0 To PGrid.RowCount - 2
                Try
                    TotalGROSS_N0 = TotalGROSS_N0 + Val(PGrid.Rows(i).Cells("Gross").Value)
                    TOTALSTKQTY = TOTALSTKQTY + Val(PGrid.Rows(i).Cells("UnitQty").Value)
                    TotalQty = TotalQty + Val(PGrid.Rows(i).Cells("Quantity").Value)
                    tgrossvalue += Val(PGrid.Rows(i).Cells("weight").Value)
                    If IsDBNull(PGrid.Rows(i).Cells("FreeProductQty").Value) Then
                        FreeQuantity += 0
                    Else
                        FreeQuantity += Val(PGrid.Rows(i).Cells("FreeProductQty").Value)
                    End If
                    TotalDiscount = TotalDiscount + Val(PGrid.Rows(i).Cells("DiscountAmount").Value)

                    TOTALTAX = TOTALTAX + Val(PGrid.Rows(i).Cells("TaxAmount").Value)
                    TotalNetAmt = TotalNetAmt + Val(PGrid.Rows(i).Cells("NetAmount").Value)
                    TOTALDISCOUNT1 = TOTALDISCOUNT1 + Val(PGrid.Rows(i).Cells("deductionamount1").Value)
                    ' The taxable total comes from the GROSS Tag set by RowSummations, not from a
                    ' visible cell.
                    TOTALTAXABLE = TOTALTAXABLE + Val(PGrid.Rows(i).Cells("GROSS").Tag)
                    TOTALDISCOUNT2 = TOTALDISCOUNT2 + Val(PGrid.Rows(i).Cells("deductionamount2").Value)
                    If PURCHASE_SUPPLIER_ESTIMATE_CASH_BANK = 1 Then
                        ' This uses the weighted quantity, as RowSummations did for this charge.
                        Dim estqty As Decimal = Val(PGrid.Rows(i).Cells(Quantity.Name).Value)
                        If Val(PGrid.Rows(i).Cells("Weightscale").Tag) = 1 Then
                            estqty = Val(PGrid.Rows(i).Cells("weight").Value) * General_Class.SingleWeightscale(PGrid.Rows(i).Cells("Weightscale").Value) * estqty
                        End If
                        TOTALEstNetamount += (Val(PGrid.Rows(i).Cells(othercostamount2.Name).Value) * estqty)
                    End If
                Catch ex As Exception
                End Try
            Next
            GrossLBL.Text = TotalGROSS_N0
            TaxLBL.Text = TOTALTAX
            LTaxable.Text = TOTALTAXABLE
            If PURCHASE_SUPPLIER_ESTIMATE_CASH_BANK = 1 Then
                EstNetamountLBL.Text = TOTALEstNetamount
            End If
            QuantityLBL.Text = TotalQty
            FreeQuantityLBL.Text = FreeQuantity
            UnitqtyLBL.Text = TOTALSTKQTY
            DiscountLBL.Text = Math.Round(TotalDiscount, 2)

            Dim total As Decimal = TotalNetAmt

            Dim finaltotal As New Decimal(Val(total))

            ' Net charges and the second discount are applied here only when their option is 0.
            ' Otherwise the total is left as the sum of row net amounts.
            If Val(My.Forms.MAINFORM.GENERAL_OPTIONS_1.Item("Purchase_Net_Charges_Include_GST")) = 0 Then
                finaltotal = finaltotal + Val(NetchargeLBL.Text)
            End If

            If Val(My.Forms.MAINFORM.GENERAL_OPTIONS_1.Item("Purchase_NET_Discount_Include_GST")) = 0 Then
                finaltotal = finaltotal + (-Val(LDiscount_II.Text))
            End If

            NetAmountLBL.Text = Val(finaltotal)
            ' A midpoint is rounded away from zero, so 1234.5 becomes 1235.
            LInvoiceamount.Text = Math.Round(Val(finaltotal + Val(LTcs.Text)), 0, MidpointRounding.AwayFromZero)
            ' The invoice value is the already rounded invoice amount rounded again, so both
            ' labels show the same whole number.
            Dim tcstotal = Val(LInvoiceamount.Text)
            LInvoicevalue.Text = Math.Round(Val(tcstotal), 0, MidpointRounding.AwayFromZero)

        Catch ex As Exception
        End Try
    End Sub

End Class
