' Recomputes the current grid row's purchase rate, tax-inclusive purchase rate and sales rate from
' its weight, basic rate, charges, unit, tax, margin and expense cells. Only the str value
' "BPurchaserate" changes the flow. The sales rate follows the BATCH_SALES_MARGIN_CALCULATE
' setting, and any exception stops the work silently, leaving cells already written.
Partial Public Class MASTER_BATCH
    Inherits DevExpress.XtraEditors.XtraForm

    ''''''''Batch No Calculations
    Sub BatchCal(ByVal str As String)
        Try
            Dim Batch_StrWet As Decimal = Val(DGV.CurrentRow.Cells(BWeight.Name).Value)
            Dim Batch_BasicRate As Decimal = Val(DGV.CurrentRow.Cells(BasicRate.Name).Value)
            Dim Batch_Cf As Decimal = Val(DGV.CurrentRow.Cells(Charges.Name).Value)

            ' When the purchase rate itself was edited and there is no weight or charge, it
            ' becomes the basic rate, so the ElseIf branch below writes it back unchanged.
            If str = "BPurchaserate" And Batch_StrWet = 0 And Batch_Cf = 0 Then
                DGV.CurrentRow.Cells(BasicRate.Name).Value = DGV.CurrentRow.Cells(BPurchaserate.Name).Value
                Batch_BasicRate = Val(DGV.CurrentRow.Cells(BasicRate.Name).Value)
            End If
            Dim Purchase_Rate As Decimal = 0
            Dim Basic_Rate As Decimal = 0
            Basic_Rate = DGV.CurrentRow.Cells(BPurchaserate.Name).Value
            Dim Batch_Unit As String = Convert.ToString(DGV.CurrentRow.Cells(Unit.Name).Value)
            Dim P_kgweight As Decimal = 0


            ' For kg units, e.g. basic 10, weight 2, charges 0.5 gives 10 * 2.5 = 25.
            If Batch_StrWet <> 0 And (Batch_Unit.ToLower = "kg" Or Batch_Unit.ToLower = "kgs") And Batch_BasicRate <> 0 Then
                P_kgweight = Batch_BasicRate * (Batch_StrWet + Batch_Cf)
                DGV.CurrentRow.Cells(BPurchaserate.Name).Value = Math.Round(P_kgweight, 3)
            ElseIf Batch_BasicRate + Batch_Cf <> 0 Then
                Purchase_Rate = Batch_BasicRate + Batch_Cf
                DGV.CurrentRow.Cells(BPurchaserate.Name).Value = Math.Round(Purchase_Rate, 3)
            Else
                DGV.CurrentRow.Cells(BPurchaserate.Name).Value = Basic_Rate
            End If
           
            ''Purchase Inclusive cal
            Dim PI_PurchaseRate As Decimal = Val(DGV.CurrentRow.Cells(BPurchaserate.Name).Value)
            ' Strips "%" so a cell such as "5%" reads as 5.
            Dim BATCHPTax As Decimal = Val(Convert.ToString(DGV.CurrentRow.Cells(BPTax.Name).Value).Replace("%", ""))
           
            ' Purchase rate 25 at 5% tax gives 26.25.
            Dim Purchase_Inclusive As Decimal = (PI_PurchaseRate * (BATCHPTax / 100)) + PI_PurchaseRate
            DGV.CurrentRow.Cells(InclPurchase.Name).Value = System.Math.Round(Purchase_Inclusive, 2)
            ''Sales Rate
            If BATCH_SALES_MARGIN_CALCULATE = "PURCHASEINCLUSIVE" Then

                Dim ET As Decimal = Val(DGV.CurrentRow.Cells(Margin.Name).Value) + Val(DGV.CurrentRow.Cells(ExpenseRate.Name).Value)
                Dim BtaInc_PurchaseRate As Decimal = DGV.CurrentRow.Cells(InclPurchase.Name).Value
                ' Margin 10 plus expense 5 on 26.25 gives 30.1875, rounded to 30.19.
                Dim Btchsaleamt As Decimal = BtaInc_PurchaseRate * (ET / 100)
                DGV.CurrentRow.Cells(BSalesrate.Name).Value = Math.Round(BtaInc_PurchaseRate + Btchsaleamt, 2)
            ElseIf BATCH_SALES_MARGIN_CALCULATE = "PURCHASERATE(P+M+E+T=S)" Then

                Dim ET As Decimal = Val(DGV.CurrentRow.Cells(Margin.Name).Value) + Val(DGV.CurrentRow.Cells(ExpenseRate.Name).Value)
                Dim BatchSales_PurchaseRate As Decimal = 0
                Dim BtaPur_PurchaseRate As Decimal = DGV.CurrentRow.Cells(BPurchaserate.Name).Value
                ' Margin and expense are applied before tax: 25 * 1.15 = 28.75, then * 1.05 =
                ' 30.19.
                BatchSales_PurchaseRate = (BtaPur_PurchaseRate * (ET / 100)) + BtaPur_PurchaseRate
                BatchSales_PurchaseRate = (BatchSales_PurchaseRate * (BATCHPTax / 100)) + BatchSales_PurchaseRate
                DGV.CurrentRow.Cells(BSalesrate.Name).Value = Math.Round(BatchSales_PurchaseRate, 2)
            End If
        Catch ex As Exception
        End Try
    End Sub
End Class
