' Prices the lines of the sales grid and rolls them up into the bill totals shown in the form's
' labels. RowSummations works on one row: it picks the rate, applies the quantity, weight and
' discount, splits out tax and cess, and writes the row's net amount and per-unit inclusive rate
' back into its cells. Summations then reads those cells across every row and fills the quantity,
' discount, tax, net, invoice and cash-due labels. Many cell Tags carry per-item settings such as
' tax percent, conversion factor, wholesale threshold and flags, while the Values hold the
' computed results.
Partial Public Class MASTER_SALES_SUPERMART_NEW
    Inherits DevExpress.XtraEditors.XtraForm

    Public Sub RowSummations(ByVal RN As Integer, Optional ByVal Sender As String = "")
        Dim Rate As Decimal = 0, LineDiscount As Decimal = 0, TAX As Decimal = 0, Total As Decimal = 0, Total_SF As Decimal = 0, Cess As Decimal = 0
        Dim TaxCessRate As Decimal = 0, Qty As Decimal = 0, ActQty As Decimal = 0, MRP As Decimal = 0, Pd As Decimal = 0, TQ As Decimal = 0, ND As Decimal = 0, GRACT As Decimal = 0
        Dim WBT As Decimal = 0
        Dim C1 As Decimal = 0, C2 As Decimal = 0
        Dim CGT As Double = 1, CGT1 As Double = 0
        Dim CNT As Integer = 0, CNT1 As Integer = 0

        ' With a "WHOLE" unit the quantity is rounded up, so 2.3 becomes 3.
        If PGrid.Rows(RN).Cells(Me.Unit.Name).ToolTipText.ToString.ToUpper = "WHOLE" Then PGrid.Rows(RN).Cells(Quantity.Name).Value = Math.Ceiling(Val(PGrid.Rows(RN).Cells(Quantity.Name).Value))

        ' The UnitQty tag is a per-item factor, so a quantity of 3 with factor 12 gives 36.
        PGrid.Rows(RN).Cells("UnitQty").Value = Val(PGrid.Rows(RN).Cells(Quantity.Name).Value) * Val(PGrid.Rows(RN).Cells("UnitQty").Tag)

        ' The Quantity tag is a wholesale threshold. At or above it, CNT later loads the rate kept
        ' in the SalesRate tooltip; below it, CNT1 restores the rate kept in the SalesRate tag.
        ' Both switches apply only when ALLOW_WHOLE_SALE_QTY is 1 and a threshold is set.
        If Val(PGrid.Rows(RN).Cells(Quantity.Name).Tag) > 0 And Val(PGrid.Rows(RN).Cells("Quantity").Value) >= Val(PGrid.Rows(RN).Cells("Quantity").Tag) And ALLOW_WHOLE_SALE_QTY = 1 Then
            CNT = 1
        End If
        If Val(PGrid.Rows(RN).Cells(Quantity.Name).Tag) > 0 And Val(PGrid.Rows(RN).Cells("Quantity").Value) < Val(PGrid.Rows(RN).Cells("Quantity").Tag) And ALLOW_WHOLE_SALE_QTY = 1 Then
            CNT1 = 1
        End If
        ' A rate typed by hand turns off both switches and becomes the stored rate in both places,
        ' so later quantity changes keep it.
        If Sender = "TRate" Then
            CNT1 = 0 : CNT = 0
            PGrid.Rows(RN).Cells("SalesRate").Tag = PGrid.Rows(RN).Cells("Salesrate").Value
            PGrid.Rows(RN).Cells("SalesRate").ToolTipText = PGrid.Rows(RN).Cells("Salesrate").Value
        End If
        Try
            If PGrid.Rows(RN).ErrorText <> "" Then
                Dim text As String = PGrid.Rows(RN).ErrorText
                ' Only the row error raised for the rate column is cleared, and only once the rate
                ' is non-zero.
                If "Error: " & PGrid.Columns("Salesrate").HeaderText & ";" = PGrid.Rows(RN).ErrorText Then
                    If Val(PGrid.Rows(RN).Cells("SalesRate").Value) <> 0 Then PGrid.Rows(RN).Cells("SalesRate").ErrorText = "" : PGrid.Rows(RN).ErrorText = ""
                End If
            End If
        Catch ex As Exception
        End Try
        Cess = 0 : Try : Cess = Val(PGrid.Rows(RN).Cells("CessAmount").Tag) : Catch : End Try : CGT = 0 : CGT1 = 0
        ' TaxCessRate is the combined percent: a 5 tax tag plus a 1 cess tag gives 6.
        C1 = Val(PGrid.Rows(RN).Cells("TAXAmount").Tag) : TaxCessRate = C1 + Cess
        CGT = TaxCessRate * 0.01 + 1 : CGT1 = TaxCessRate * 0.01 : WBT = 0
        Try
            If CNT = 1 Then PGrid.Rows(RN).Cells("SalesRate").Value = PGrid.Rows(RN).Cells("Salesrate").ToolTipText
            If CNT1 = 1 Then PGrid.Rows(RN).Cells("SalesRate").Value = PGrid.Rows(RN).Cells("Salesrate").Tag
            Rate = Val(PGrid.Rows(RN).Cells("SalesRate").Value)

            PGrid.Rows(RN).Cells("UnitQty").Value = Val(PGrid.Rows(RN).Cells("Quantity").Value) * Val(PGrid.Rows(RN).Cells("UnitQty").Tag)
            ActQty = Val(PGrid.Rows(RN).Cells("UnitQty").Value)

            ' A row tag of 1 prices the line on the converted unit quantity instead of the entered
            ' quantity.
            If PGrid.Rows(RN).Tag = 1 Then
                Qty = Val(PGrid.Rows(RN).Cells("UnitQty").Value)
            Else
                Qty = Val(PGrid.Rows(RN).Cells("Quantity").Value)
            End If
            ' A zero or blank quantity is priced as one.
            If Qty = 0 Then Qty = 1
            ' For weighed items the quantity is scaled by weight. A zero weight makes Qty zero,
            ' and the per-unit rate is then 0.
            If Val(PGrid.Rows(RN).Cells("Weightscale").Tag) = 1 Then
                WBT = Val(PGrid.Rows(RN).Cells("weight").Value)
                Qty = WBT * Qty
            End If

            ' In MRP discount mode, a line with a discount percent is priced from MRP, and that
            ' MRP overwrites the rate cell.
            If SALES_DISCOUNT_FROM = "MRP" And Val(PGrid.Rows(RN).Cells("DiscountRate").Value) <> 0 Then
                PGrid.Rows(RN).Cells("SalesRate").Value = Val(PGrid.Rows(RN).Cells(MRPRate.Name).Value)
                Rate = Val(PGrid.Rows(RN).Cells("SalesRate").Value)

                Total_SF = Qty * Rate
                Pd = Val(PGrid.Rows(RN).Cells("DiscountRate").Value)
                ' With a quantity of 2, a rate of 50 and 10 percent off, Total_SF is 100 and the
                ' discount is 10.
                LineDiscount = (Pd / 100) * Total_SF
                LineDiscount = Math.Round(LineDiscount, 3)
                PGrid.Rows(RN).Cells("DiscountAmount").Value = LineDiscount
            Else
                Total_SF = Qty * Rate
                Pd = Val(PGrid.Rows(RN).Cells("DiscountRate").Value)
                LineDiscount = (Pd / 100) * Total_SF
                LineDiscount = Math.Round(LineDiscount, 3)
                PGrid.Rows(RN).Cells("DiscountAmount").Value = LineDiscount
            End If

            TQ = Val(PGrid.Rows(RN).Cells("TAXAmount").Tag) : TAX = 0
            ' An inclusive rate means the total already holds tax. For a total of 90 at 6 percent,
            ' ND is 90 / 1.06 = 84.906 and GRACT is 5.094. That is then split by share: tax gets
            ' 5.094 / 6 × 5 = 4.245 and cess gets 0.849. WBT is reused here to hold the tax
            ' amount.
            If Val(PGrid.Rows(RN).Cells("Inclrate").Tag) = 1 Then '-----WITHTAx
                Total = Total_SF - LineDiscount
                ND = Total / ((TaxCessRate * 0.01) + 1)
                GRACT = Total - ND
                If C1 = 0 Then WBT = 0 Else WBT = (GRACT / TaxCessRate) * TQ
                If Cess = 0 Then TAX = 0 Else TAX = (GRACT / TaxCessRate) * Cess
                PGrid.Rows(RN).Cells(Cessamount.Name).Value = TAX
                PGrid.Rows(RN).Cells(TAXAmount.Name).Value = WBT

            Else
                Total = Total_SF - LineDiscount
                ' An exclusive rate adds tax on top: for 90 at 5 percent tax and 1 percent cess,
                ' that is 4.5 plus 0.9, giving a total of 95.4.
                PGrid.Rows(RN).Cells("TAXAmount").Value = Val(PGrid.Rows(RN).Cells("TAXAmount").Tag) / 100 * Total
                PGrid.Rows(RN).Cells(Cessamount.Name).Value = Val(PGrid.Rows(RN).Cells(Cessamount.Name).Tag) / 100 * Total
                WBT = PGrid.Rows(RN).Cells(TAXAmount.Name).Value
                TAX = Val(PGrid.Rows(RN).Cells(Cessamount.Name).Value)
                Total = Total + WBT + TAX
            End If

            ' GROSS shows the amount before discount, and its tag keeps the value before tax and cess (the line's
            ' Taxable).
            PGrid.Rows(RN).Cells("GROSS").Value = Total_SF
            PGrid.Rows(RN).Cells("GROSS").Tag = Total - WBT - TAX
            PGrid.Rows(RN).Cells("NetAmount").Value = Math.Round(Total, 2)
            ' Inclrate's value holds the inclusive price per unit, which is net divided by the
            ' priced quantity. Its tag keeps the inclusive flag.
            If Qty <> 0 Then PGrid.Rows(RN).Cells("Inclrate").Value = Total / Qty Else PGrid.Rows(RN).Cells("Inclrate").Value = 0
        Catch ex As Exception
        Finally
        End Try
        Dim Unit As String = ""
        Try
            Unit = PGrid.Rows(RN).Cells(Me.Unit.Name).Value.ToString.ToLower
        Catch ex As Exception
            Unit = ""
        End Try

        Try
            ' Count-type units round the free quantity to whole pieces. The FreeProductQty tag is
            ' the free quantity per unit sold.
            If Unit = "pcs" Or Unit = "pc" Or Unit = "ps" Or Unit = "no" Or Unit = "nos" Then
                PGrid.Rows(RN).Cells("FreeProductQty").Value = Math.Round(Val(PGrid.Rows(RN).Cells("FreeProductQty").Tag) * Val(PGrid.Rows(RN).Cells("Quantity").Value), 0)
            Else
                PGrid.Rows(RN).Cells("FreeProductQty").Value = Val(PGrid.Rows(RN).Cells("FreeProductQty").Tag) * Val(PGrid.Rows(RN).Cells("Quantity").Value)
            End If
        Catch ex As Exception

        End Try
        Try
            If Val(LPointsCustomer.Tag) <> 0 Then LoadPoints()
        Catch ex As Exception

        End Try
        Try
            PGrid.Rows(RN).Cells(SP_Rate.Name).Value = Val(PGrid.Rows(RN).Cells(SP_Rate.Name).Tag) * Val(PGrid.Rows(RN).Cells("Quantity").Value)
        Catch ex As Exception

        End Try
        ' For coupon sales, the coupon covers whatever the cash-due label, as last set by
        ' Summations, exceeds the cash received, and never goes below zero.
        If TAccount.Text.ToLower = "coupensales" Then
            If Val(LCInvoicevalue.Text) > Val(TCashreceipt.Text) Then
                CoupenValue.Text = Val(LCInvoicevalue.Text) - Val(TCashreceipt.Text)
            Else
                CoupenValue.Text = 0
            End If
        End If
    End Sub
    ''' <summary>
    ''' An error inside one row's block is caught for that row alone. Any sums already added for
    ''' that row are kept, and the loop goes on to the next row.
    ''' </summary>
    Public Sub Summations(Optional ByVal actionFrom As String = "")
        Dim Total As Decimal = 0, Total_Q As Decimal = 0, LnDiscount As Double = 0, Freqty As Double = 0
        Dim Tquantity As Decimal = 0, TMRPValue As Decimal = 0, ValueDiscount As Double = 0
        Dim TAXAmount As Decimal = 0, Points As Decimal = 0, NETAmt As Double = 0
        Dim TPRQty As Decimal = 0, TSQty As Decimal = 0, UnitQty As Decimal = 0, TotalWeight As Decimal = 0
        Grossamount = 0
        Try
            For iRowIndex As Integer = 0 To PGrid.RowCount() - 1
                Try
                    ' This sums the Gross values, the amounts before discount, which become
                    ' Grossamount.
                    LnDiscount = LnDiscount + Val(PGrid.Rows(iRowIndex).Cells("Gross").Value)
                    ' A row in kgm counts as one item, whatever its weight. Other rows add their
                    ' unit or entered quantity, chosen by the row tag as in RowSummations.
                    If PGrid.Rows(iRowIndex).Cells(Unit.Name).Value.ToString.ToLower = "kgm" Then TSQty = TSQty + 1 Else If PGrid.Rows(iRowIndex).Tag = 1 Then TSQty = TSQty + Val(PGrid.Rows(iRowIndex).Cells("UnitQty").Value) Else TSQty = TSQty + Val(PGrid.Rows(iRowIndex).Cells("Quantity").Value)
                    ' A blank weight is written back as 0, so later reads of the cell see a
                    ' number.
                    If IsDBNull(PGrid.Rows(iRowIndex).Cells("weight").Value) Then PGrid.Rows(iRowIndex).Cells("weight").Value = 0
                    If PGrid.Rows(iRowIndex).Cells("weight").Value Is Nothing Then PGrid.Rows(iRowIndex).Cells("weight").Value = 0
                    TotalWeight = TotalWeight + Val(PGrid.Rows(iRowIndex).Cells("weight").Value)
                    UnitQty = UnitQty + Val(PGrid.Rows(iRowIndex).Cells("UnitQty").Value)

                    If IsDBNull(PGrid.Rows(iRowIndex).Cells("FreeProductQty").Value) Then
                        Freqty = Freqty + 0
                    Else
                        Freqty = Freqty + Val(PGrid.Rows(iRowIndex).Cells("FreeProductQty").Value)
                    End If
                    Dim MRP_Value As Decimal = 0
                    MRP_Value = Val(PGrid.Rows(iRowIndex).Cells("Quantity").Value) * Val(PGrid.Rows(iRowIndex).Cells("Mrprate").Value)
                    TMRPValue = TMRPValue + MRP_Value
                    ValueDiscount = ValueDiscount + Val(PGrid.Rows(iRowIndex).Cells("DiscountAmount").Value)
                    TAXAmount = TAXAmount + Val(PGrid.Rows(iRowIndex).Cells("TaxAmount").Value)
                    NETAmt = NETAmt + Val(PGrid.Rows(iRowIndex).Cells("NetAmount").Value)
                    TPRQty = TPRQty + (Val(PGrid.Rows(iRowIndex).Cells("PurchaseRate").Value) * Val(PGrid.Rows(iRowIndex).Cells("Quantity").Value))
                    Try
                        If Val(LPointsCustomer.Tag) <> 0 Then ' LOAD POINTS BILL WISE
                            Dim PackageTag As String = PGrid.Rows(iRowIndex).Cells(Package.Name).Tag
                            ' Only the NetAmount of package rows earns loyalty points.
                            If Val(PGrid.Rows(iRowIndex).Cells(Package.Name).Tag) = 1 Or PackageTag Then
                                Points = Points + Val(PGrid.Rows(iRowIndex).Cells("NetAmount").Value)
                            End If
                        End If
                    Catch ex As Exception
                    End Try
                Catch
                End Try
            Next iRowIndex
            Dim DII As Decimal = 0
            Try : DII = Val(LDiscount_II.Tag) : Catch : End Try
            LPointsvalue.Text = Points
            Grossamount = LnDiscount
            ' LUnitQty shows the number of grid rows, not the summed UnitQty.
            LTax.Text = TAXAmount : Try : LUnitQty.Text = PGrid.Rows.Count : Catch : End Try : LQty.Text = TSQty
            LFreeQty.Text = Freqty : LMrpValue.Text = TMRPValue
            LDiscount.Text = Math.Round(ValueDiscount, 2) : LNetamount.Text = NETAmt
            Try
                ' When the bill discount is a percent, its tag holds the rate and the text is
                ' recomputed from net. Otherwise the typed amount is turned into a percent and
                ' back: an amount of 10 on a net of 200 gives a tag of 5 and text of 10, so the
                ' amount follows later net changes in proportion.
                If LDiscount_II.AccessibleName = "%" Then
                    LDiscount_II.Text = Math.Round(NETAmt * (DII / 100), 2)
                Else
                    LDiscount_II.Tag = (Val(LDiscount_II.Text) / Val(NETAmt)) * 100
                    DII = Val(LDiscount_II.Tag)
                    LDiscount_II.Text = Math.Round(NETAmt * (DII / 100), 2)
                End If
            Catch : End Try
            LInvoiceamount.Text = Math.Round(Val(LNetamount.Text) - Val(LDiscount_II.Text), 2)
            Dim INVAMT As Double = Val(LInvoiceamount.Text)

            ' The invoice value is rounded to Roundoff decimals with halves going away from zero.
            ' With Roundoff at 0, 123.5 becomes 124.
            LInvoicevalue.Text = Math.Round(INVAMT, Roundoff, MidpointRounding.AwayFromZero)
            ' Card, voucher and points discount are taken off to leave the amount still due.
            LCInvoicevalue.Text = Val(LInvoicevalue.Text) - Val(LCard.Text) - Val(LVoucher.Text) - Val(LPointsDiscount.Text)
            ADDPOINTS(Val(LPointsCustomer.Tag))
        Catch
        Finally
        End Try
        ' This runs outside the Try, so the cash-receipt handling is refreshed even when building
        ' the totals fails.
        TCashreceipt_TextChanged(Nothing, Nothing)
    End Sub
End Class
