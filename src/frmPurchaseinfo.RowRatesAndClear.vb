' Keeps the paired percentage and amount cells of the current purchase grid row in step, and
' resets a row to its starting values. Grid_Row_Batch_Less handles one edited column: it reads
' that cell and works out its partner for discount, cess, deduction and two other costs.
' Extraamount recomputes all of these pairs at once. It treats the other-cost amounts and the
' deduction and cess percentages as the fixed inputs. Discount and cess are based on rate ×
' UnitQty × weight, other costs on rate × UnitQty only, and deduction on ShortCalculation for the
' row.
Partial Public Class frmPurchaseinfo
    Inherits DevExpress.XtraEditors.XtraForm

#Region "PURCHASE"
    ''' <summary>
    ''' ColumnName is the grid column just edited, and only its partner cell is recalculated. Every
    ''' error, including division by zero when the base is 0, is caught and ignored. In that case
    ''' the partner cell keeps its old value.
    ''' </summary>
    Sub Grid_Row_Batch_Less(ByVal ColumnName As String)
        Try
            Dim Rate, Amount, Multiplier, Weight, DisAmount, DisRate, TaxAmount, TaxPerc As Decimal
            Rate = PGrid.CurrentRow.Cells("Purchaserate").Value
            Multiplier = PGrid.CurrentRow.Cells("UnitQty").Value
            Amount = (Rate * Multiplier)
            ' Weight is 1 unless the row's Weightscale Tag is 1. A weight that is zero or negative
            ' also falls back to 1, so it can never zero out a base.
            Weight = 1


            If Val(PGrid.CurrentRow.Cells("Weightscale").Tag) = 1 Then
                Weight = Val(PGrid.CurrentRow.Cells("weight").Value)
            End If
            If Weight <= 0 Then
                Weight = 1
            End If
            ' Writing the Val result back turns a blank or non-numeric entry into 0. Example: Rate
            ' 50, UnitQty 4, Weight 1 and DiscountRate 10 give DiscountAmount = 50 × 0.10 × 4 =
            ' 20.
            If ColumnName = "DiscountRate" Then
                DisRate = Val(PGrid.CurrentRow.Cells("DiscountRate").Value)
                PGrid.CurrentRow.Cells("DiscountRate").Value = DisRate
                DisAmount = (Rate * (DisRate / 100) * (Multiplier * Weight))
                PGrid.CurrentRow.Cells("DiscountAmount").Value = DisAmount
            ElseIf ColumnName = "DiscountAmount" Then

                DisAmount = Val(PGrid.CurrentRow.Cells("DiscountAmount").Value)
                PGrid.CurrentRow.Cells("DiscountAmount").Value = DisAmount
                ' This is the reverse of the rate branch: 20 × 100 / (50 × 4) = 10%. It throws and
                ' is skipped when Rate or UnitQty is 0.
                DisRate = (DisAmount * 100) / (Rate * (Multiplier * Weight))
                PGrid.CurrentRow.Cells("DiscountRate").Value = DisRate

            ElseIf ColumnName = CessRate.Name Then

                ' Cess uses the same rate × quantity × weight formula as discount, and DisRate and
                ' DisAmount are reused for it.
                DisRate = Val(PGrid.CurrentRow.Cells("CessRate").Value)
                PGrid.CurrentRow.Cells("CessRate").Value = DisRate
                DisAmount = (Rate * (DisRate / 100) * (Multiplier * Weight))
                PGrid.CurrentRow.Cells("CessAmount").Value = DisAmount

            ElseIf ColumnName = Cessamount.Name Then
                DisAmount = Val(PGrid.CurrentRow.Cells("CessAmount").Value)
                PGrid.CurrentRow.Cells("CessAmount").Value = DisAmount
                DisRate = (DisAmount * 100) / (Rate * (Multiplier * Weight))
                PGrid.CurrentRow.Cells(CessRate.Name).Value = DisRate

            ElseIf ColumnName = "Unit" Then
                ' The Tag of the UnitQty cell holds a per-unit factor. Example: Quantity 3 with a
                ' Tag of 12 gives UnitQty 36.
                PGrid.CurrentRow.Cells("UnitQty").Value = PGrid.CurrentRow.Cells("Quantity").Value * PGrid.CurrentRow.Cells("UnitQty").Tag

            ElseIf ColumnName = "TAX" Then
                ' The percentage comes from the Tag of the TAXAmount cell. It is applied to
                ' Purchaserate minus the value in the DiscountRate cell.
                PGrid.CurrentRow.Cells("TAXAmount").Value = (Val(PGrid.CurrentRow.Cells("TAXAmount").Tag) / 100) * (PGrid.CurrentRow.Cells("Purchaserate").Value - Val(PGrid.CurrentRow.Cells("DiscountRate").Value))

            ElseIf ColumnName = "deductionrate1" Then
                TaxPerc = Val(PGrid.CurrentRow.Cells("deductionrate1").Value)
                PGrid.CurrentRow.Cells("deductionrate1").Value = TaxPerc
                ' The deduction base is the value ShortCalculation returns for this row index, not
                ' the local Amount.
                TaxAmount = ShortCalculation(PGrid.CurrentRow.Index) * (TaxPerc / 100)
                PGrid.CurrentRow.Cells("deductionamount1").Value = TaxAmount


            ElseIf ColumnName = "deductionamount1" Then
                TaxAmount = Val(PGrid.CurrentRow.Cells("deductionamount1").Value)
                PGrid.CurrentRow.Cells("deductionamount1").Value = TaxAmount
                Dim TaxableAmount As Decimal = ShortCalculation(PGrid.CurrentRow.Index)
                ' This throws, and leaves deductionrate1 as it was, when ShortCalculation returns
                ' 0.
                TaxPerc = (TaxAmount * 100) / TaxableAmount
                PGrid.CurrentRow.Cells("deductionrate1").Value = TaxPerc


            ElseIf ColumnName = "othercostrate1" Then
                TaxPerc = Val(PGrid.CurrentRow.Cells("othercostrate1").Value)
                PGrid.CurrentRow.Cells("othercostrate1").Value = TaxPerc
                ' Other costs use Amount (Rate × UnitQty) with no weight. Example: Amount 200 at
                ' 5% gives 10.
                TaxAmount = Amount * (TaxPerc / 100)
                PGrid.CurrentRow.Cells("othercostamount1").Value = TaxAmount
            ElseIf ColumnName = "othercostamount1" Then
                TaxAmount = Val(PGrid.CurrentRow.Cells("othercostamount1").Value)
                PGrid.CurrentRow.Cells("othercostamount1").Value = TaxAmount
                ' Amount 200 with an entered value of 10 gives 5%.
                TaxPerc = (TaxAmount * 100) / Amount
                PGrid.CurrentRow.Cells("othercostrate1").Value = TaxPerc


            ElseIf ColumnName = "othercostrate2" Then
                TaxPerc = Val(PGrid.CurrentRow.Cells("othercostrate2").Value)
                PGrid.CurrentRow.Cells("othercostrate2").Value = TaxPerc
                TaxAmount = Amount * (TaxPerc / 100)
                PGrid.CurrentRow.Cells("othercostamount2").Value = TaxAmount
            ElseIf ColumnName = "othercostamount2" Then
                TaxAmount = Val(PGrid.CurrentRow.Cells("othercostamount2").Value)
                PGrid.CurrentRow.Cells("othercostamount2").Value = TaxAmount
                TaxPerc = (TaxAmount * 100) / Amount
                PGrid.CurrentRow.Cells("othercostrate2").Value = TaxPerc


            End If

        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Rate, UnitQty and weight are read outside any Try, so a missing current row or an
    ''' unconvertible cell value is raised to the caller. Each recalculation after that has its own
    ''' Try, so one failure does not stop the ones that follow.
    ''' </summary>
    Sub Extraamount(ByVal inclamount As Decimal)
        Dim Taxamount, TaxPerc As Decimal

        Dim Rate As Decimal = PGrid.CurrentRow.Cells("Purchaserate").Value

        Dim Multiplier As Decimal = PGrid.CurrentRow.Cells("UnitQty").Value
        Dim Weight As Decimal = 1

        If Val(PGrid.CurrentRow.Cells("Weightscale").Tag) = 1 Then
            Weight = Val(PGrid.CurrentRow.Cells("weight").Value)
        End If
        If Weight <= 0 Then
            Weight = 1
        End If

        ' Amount leaves out weight, matching the other-cost branches of Grid_Row_Batch_Less.
        Dim Amount As Decimal = Rate * Multiplier
        Try
            Taxamount = Val(PGrid.CurrentRow.Cells("othercostamount2").Value)
            PGrid.CurrentRow.Cells("othercostamount2").Value = Taxamount
            ' Only othercostrate2 is rounded, to 2 places. Example: 7 on an Amount of 300 gives
            ' 2.333…, which is stored as 2.33.
            TaxPerc = (Taxamount * 100) / Amount
            PGrid.CurrentRow.Cells("othercostrate2").Value = Math.Round(TaxPerc, 2)
        Catch ex As Exception

        End Try
        Try


            Taxamount = Val(PGrid.CurrentRow.Cells("othercostamount1").Value)
            PGrid.CurrentRow.Cells("othercostamount1").Value = Taxamount
            TaxPerc = (Taxamount * 100) / Amount
            PGrid.CurrentRow.Cells("othercostrate1").Value = TaxPerc

        Catch ex As Exception

        End Try
        Try


            ' Deduction goes the opposite way from the other costs: the stored percentage is kept
            ' and the amount is recomputed from ShortCalculation.
            TaxPerc = Val(PGrid.CurrentRow.Cells("deductionrate1").Value)
            PGrid.CurrentRow.Cells("deductionrate1").Value = TaxPerc
            Dim TaxableAmount As Decimal = ShortCalculation(PGrid.CurrentRow.Index)
            Taxamount = TaxableAmount * (TaxPerc / 100)
            PGrid.CurrentRow.Cells("deductionamount1").Value = Taxamount

        Catch ex As Exception

        End Try
        ''''''''''''''''CESS'''''''''''''''''''
        Try

            TaxPerc = Val(PGrid.CurrentRow.Cells(CessRate.Name).Value)

            PGrid.CurrentRow.Cells(CessRate.Name).Value = TaxPerc

            ' Cess is also driven by its stored percentage and includes weight. Example: Rate 50,
            ' 2% cess, UnitQty 4 and Weight 2 give 50 × 0.02 × 8 = 8.
            Taxamount = (Rate * (TaxPerc / 100)) * (Multiplier * Weight)


            PGrid.CurrentRow.Cells(Cessamount.Name).Value = Taxamount


        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' RN must be a valid row index. Text columns are set to blank strings and numeric columns to
    ''' 0. The Tags of the Unit, Tax and FreeProduct cells are cleared as well.
    ''' </summary>
    Sub Grid_Row_Clear(ByVal RN As Integer)
        PGrid.Rows(RN).Cells("Package").Value = ""
        PGrid.Rows(RN).Cells("BatchNO").Value = ""
        ' A row whose Tag is 0 gets the batch label "BASE" instead of a blank batch number.
        If PGrid.Rows(RN).Tag = 0 Then
            PGrid.Rows(RN).Cells("BatchNO").Value = "BASE"
        End If
        PGrid.Rows(RN).Cells("Quantity").Value = 0
        PGrid.Rows(RN).Cells("UnitQty").Value = 0
        ' The UnitQty factor is set to 0 as well, so the Unit branch of Grid_Row_Batch_Less gives
        ' 0 until a new factor is stored.
        PGrid.Rows(RN).Cells("UnitQty").Tag = 0
        PGrid.Rows(RN).Cells("Unit").Value = ""
        PGrid.Rows(RN).Cells("Unit").Tag = ""
        PGrid.Rows(RN).Cells("SalesRate").Value = ""
        PGrid.Rows(RN).Cells("MRPRate").Value = ""
        PGrid.Rows(RN).Cells("Code").Value = ""
        PGrid.Rows(RN).Cells("PurchaseRate").Value = 0
        PGrid.Rows(RN).Cells("DiscountAmount").Value = 0
        PGrid.Rows(RN).Cells("DiscountRate").Value = 0
        PGrid.Rows(RN).Cells("CessAmount").Value = 0
        PGrid.Rows(RN).Cells("CessRate").Value = 0
        PGrid.Rows(RN).Cells("TaxAmount").Value = 0
        PGrid.Rows(RN).Cells("Tax").Value = ""
        PGrid.Rows(RN).Cells("Tax").Tag = ""
        PGrid.Rows(RN).Cells("FreeProduct").Value = ""
        PGrid.Rows(RN).Cells("FreeProduct").Tag = ""
        PGrid.Rows(RN).Cells("FreeProductQty").Value = 0
        PGrid.Rows(RN).Cells("Gross").Value = 0
        PGrid.Rows(RN).Cells("NetAmount").Value = 0
        PGrid.Rows(RN).Cells("OrderDeliveryVNo").Value = ""
        PGrid.Rows(RN).Cells("Variance").Value = 0
        PGrid.Rows(RN).Cells("Remarks1").Value = 0
        PGrid.Rows(RN).Cells("BExpiryDate").Value = ""
        PGrid.Rows(RN).Cells("BDescription").Value = ""
        PGrid.Rows(RN).Cells("BMFRDate").Value = ""

    End Sub


#End Region
End Class
