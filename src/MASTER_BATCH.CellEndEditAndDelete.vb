' Recalculates the pricing cells of the batch grid's current row after a cell edit, and deletes a
' batch both from the Master_BatchList table and from the grid. The edit handler runs a fixed
' sequence of blocks: purchase rate from value and quantity, or from the tax-inclusive price; then
' BatchCal; then sales rates from margins under the BATCH_SALES_MARGIN_CALCULATE modes; then MRP
' margin, discount and profit cells, and pack-based sales rate. Later blocks read cells that
' earlier blocks may have just rewritten, so their order matters. Errors are caught and discarded,
' so a failing step leaves cells partly updated with no message.
Imports DevExpress.XtraEditors
Partial Public Class MASTER_BATCH
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Which blocks run depends on the name of the edited column and on global option flags. More
    ''' than one block can run for a single edit.
    ''' </summary>
    Private Sub DGV_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles DGV.CellEndEdit
        ' An exception not caught by an inner Try lands in the outer Catch, which skips every
        ' later block, including the discount and pack steps.
        Try
            If DGV.Columns(e.ColumnIndex).Name = "BPurchaseValue" Or DGV.Columns(e.ColumnIndex).Name = "BQty" Then
                Try
                    Dim PV, QT, PRate As Decimal
                    PV = Val(DGV.CurrentRow.Cells("BPurchaseValue").Value)
                    QT = Val(DGV.CurrentRow.Cells("BQty").Value)
                    ' Decimal division by zero throws when quantity is empty or 0. The inner Catch
                    ' then leaves both rate cells untouched. Example: value 500, qty 4 gives 125.
                    PRate = PV / QT
                    If PRate <> 0 Then
                        DGV.CurrentRow.Cells("BPurchaserate").Value = Math.Round(PRate, 3)
                        DGV.CurrentRow.Cells(BasicRate.Name).Value = Math.Round(PRate, 3)
                    End If
                Catch EX As Exception

                End Try
            End If
            If DGV.Columns(e.ColumnIndex).Name = InclPurchase.Name Then
                Try
                    Dim IP, PT, PRate As Decimal
                    IP = Val(DGV.CurrentRow.Cells(InclPurchase.Name).Value)
                    ' An empty tax cell reads as 0. The % sign is stripped so "18%" reads as 18.
                    PT = Val(Convert.ToString(DGV.CurrentRow.Cells(BPTax.Name).Value).Replace("%", ""))
                    ' This removes tax from the inclusive price. Example: inclusive 118 with tax
                    ' 18 gives 118 / 1.18 = 100.
                    PRate = (IP) / ((PT * 0.01) + 1)
                    DGV.CurrentRow.Cells(BPurchaserate.Name).Value = Math.Round(PRate, 3)
                    DGV.CurrentRow.Cells(BasicRate.Name).Value = Math.Round(PRate, 3)
                Catch ex As Exception

                End Try
            End If
            If DGV.Columns(e.ColumnIndex).Name = Me.BasicRate.Name Or DGV.Columns(e.ColumnIndex).Name = Me.BPTax.Name Or DGV.Columns(e.ColumnIndex).Name = Me.BWeight.Name Or _
                 DGV.Columns(e.ColumnIndex).Name = Me.Charges.Name Or DGV.Columns(e.ColumnIndex).Name = Me.ExpenseRate.Name Or DGV.Columns(e.ColumnIndex).Name = Me.BPurchaserate.Name _
                 Or DGV.Columns(e.ColumnIndex).Name = Me.InclPurchase.Name Or DGV.Columns(e.ColumnIndex).Name = Me.BPTax.Name Then
                ' In AUTO MARGIN mode, control then jumps into the margin block below, so editing
                ' a rate, tax, weight or charge also refreshes the sales rates. Otherwise only
                ' Margin and ExpenseRate edits reach that block.
                BatchCal(DGV.Columns(e.ColumnIndex).Name)
                If BATCH_SALES_MARGIN_CALCULATE2 = "AUTO MARGIN" Then GoTo TEXTILESCAL
            End If
            If DGV.Columns(e.ColumnIndex).Name = Me.Margin.Name Or DGV.Columns(e.ColumnIndex).Name = Me.ExpenseRate.Name Then
TEXTILESCAL:
                Try
                    ' An empty mode behaves like PURCHASEINCLUSIVE. Margin and expense percentages
                    ' apply to the tax-inclusive purchase price. Example: rate 100, tax 18 gives
                    ' 118. Margin 20 and expense 5 then give 118 + 23.6 + 5.9 = 147.5. S1 margin
                    ' 10 gives 118 + 11.8 + 5.9 = 135.7.
                    If BATCH_SALES_MARGIN_CALCULATE = "PURCHASEINCLUSIVE" Or BATCH_SALES_MARGIN_CALCULATE = "" Then
                        Dim PR, SM, CM, CG, CT, AMT1, AMT2, AMT3 As Decimal
                        PR = Val(DGV.CurrentRow.Cells(BPurchaserate.Name).Value)
                        SM = Val(DGV.CurrentRow.Cells(Margin.Name).Value)
                        CM = Val(DGV.CurrentRow.Cells(S1Margin.Name).Value)
                        CG = Val(DGV.CurrentRow.Cells(ExpenseRate.Name).Value)
                        CT = Val(Convert.ToString(DGV.CurrentRow.Cells(BPTax.Name).Value).Replace("%", ""))
                        AMT1 = PR + ((PR * (CT / 100)))
                        AMT1 = Math.Round(AMT1, 2)
                        DGV.CurrentRow.Cells(InclPurchase.Name).Value = AMT1
                        AMT2 = AMT1 * (SM / 100)
                        AMT3 = AMT1 * (CG / 100)
                        DGV.CurrentRow.Cells(BSalesrate.Name).Value = Math.Round(AMT1 + AMT2 + AMT3, 2)
                        AMT2 = AMT1 * (CM / 100)
                        DGV.CurrentRow.Cells(BSalesrate1.Name).Value = Math.Round(AMT1 + AMT2 + AMT3, 2)
                    ElseIf BATCH_SALES_MARGIN_CALCULATE = "PURCHASERATE(P+M+E+T=S)" Then    ' NO PURCHASE INCLUSIVE 
                        Dim PR, SM, CM, CG, CT, AMT1, AMT2, AMT3 As Decimal
                        PR = Val(DGV.CurrentRow.Cells(BPurchaserate.Name).Value)
                        SM = Val(DGV.CurrentRow.Cells(Margin.Name).Value)
                        CM = Val(DGV.CurrentRow.Cells(S1Margin.Name).Value)
                        CG = Val(DGV.CurrentRow.Cells(ExpenseRate.Name).Value) * 0.01
                        CT = Val(Convert.ToString(DGV.CurrentRow.Cells(BPTax.Name).Value).Replace("%", ""))
                        DGV.CurrentRow.Cells(InclPurchase.Name).Value = (PR + (PR * (CT / 100)))
                        AMT3 = PR + (PR * (SM / 100))
                        AMT1 = AMT3 + (AMT3 * (CT / 100))

                        AMT2 = AMT1 + (AMT1 * (CG))
                        DGV.CurrentRow.Cells(BSalesrate.Name).Value = Math.Round(AMT2, 2)
                    ElseIf BATCH_SALES_MARGIN_CALCULATE = "NORMAL" And BATCH_SALES_MARGIN_CALCULATE2 = "MANUAL MARGIN" And DGV.Columns(e.ColumnIndex).Name = Me.Margin.Name Then
                        Dim PR, SM, CM, CG, CT, AMT1, AMT2, AMT3 As Decimal
                        PR = Val(DGV.CurrentRow.Cells(BPurchaserate.Name).Value)
                        SM = Val(DGV.CurrentRow.Cells(Margin.Name).Value)
                        CG = Val(DGV.CurrentRow.Cells(ExpenseRate.Name).Value)
                        CT = Val(Convert.ToString(DGV.CurrentRow.Cells(BPTax.Name).Value).Replace("%", ""))
                        AMT1 = PR + ((PR * (CT / 100)))
                        AMT1 = Math.Round(AMT1, 2)
                        DGV.CurrentRow.Cells(InclPurchase.Name).Value = AMT1
                        AMT2 = AMT1 * (SM / 100)
                        AMT3 = AMT1 * (CG / 100)
                        DGV.CurrentRow.Cells(BSalesrate.Name).Value = Math.Round(AMT1 + AMT2 + AMT3, 2)
                    End If
                Catch ex As Exception
                End Try
            End If
            ' Editing S1Margin recalculates only BSalesrate1.
            If DGV.Columns(e.ColumnIndex).Name = Me.S1Margin.Name Then
                Try
                    ' Unlike the margin block, expense is left out here. Example: rate 100, tax
                    ' 18, S1 margin 10 gives 118 + 11.8 = 129.8.
                    If BATCH_SALES_MARGIN_CALCULATE = "PURCHASEINCLUSIVE" Or BATCH_SALES_MARGIN_CALCULATE = "" Then
                        Dim PR, SM, CM, CG, CT, AMT1, AMT2, AMT3 As Decimal
                        PR = Val(DGV.CurrentRow.Cells(BPurchaserate.Name).Value)
                        CM = Val(DGV.CurrentRow.Cells(S1Margin.Name).Value)
                        CT = Val(Convert.ToString(DGV.CurrentRow.Cells(BPTax.Name).Value).Replace("%", ""))
                        AMT1 = PR + ((PR * (CT / 100)))
                        AMT2 = AMT1 * (CM / 100)
                        DGV.CurrentRow.Cells(BSalesrate1.Name).Value = Math.Round(AMT1 + AMT2, 2)
                    ElseIf BATCH_SALES_MARGIN_CALCULATE = "PURCHASERATE(P+M+E+T=S)" Then
                        Dim PR, CM, CT, AMT1 As Decimal
                        PR = Val(DGV.CurrentRow.Cells(BPurchaserate.Name).Value)
                        ' Expense percentage is added to the S1 margin before tax. Example: rate
                        ' 100, S1 10 and expense 5 give 115. Tax 18 then gives 135.7.
                        CM = Val(DGV.CurrentRow.Cells(S1Margin.Name).Value) + Val(DGV.CurrentRow.Cells(ExpenseRate.Name).Value)
                        CT = Val(Convert.ToString(DGV.CurrentRow.Cells(BPTax.Name).Value).Replace("%", ""))
                        AMT1 = PR + (PR * (CM / 100))
                        AMT1 = AMT1 + (AMT1 * (CT / 100))
                        DGV.CurrentRow.Cells(BSalesrate1.Name).Value = Math.Round(AMT1, 2)
                    End If
                Catch ex As Exception

                End Try
            End If
            If DGV.Columns(e.ColumnIndex).Name = Me.BPurchaserate.Name Or DGV.Columns(e.ColumnIndex).Name = Me.BMrp.Name Then
                Try
                    ' This uses the inclusive price as stored at this point, possibly just
                    ' rewritten above. Example: MRP 150 over inclusive 118 gives 127.12. Any
                    ' failure in the late-bound division leaves MRPMargin unchanged.
                    DGV.CurrentRow.Cells(MRPMargin.Name).Value = Math.Round((DGV.CurrentRow.Cells(BMrp.Name).Value / DGV.CurrentRow.Cells(InclPurchase.Name).Value) * 100, 2)
                Catch EX As Exception

                End Try
            End If
            If MAINFORM.GENERAL_OPTIONS_1("TEXTILES") = 1 Or MAINFORM.GENERAL_OPTIONS_1("ALLOW_PROFIT_OPTION_IN_BATCHDIALOG") = 1 Then
                ' The discount percent is read once here, before any block below rewrites
                ' BDiscount.
                Dim DIS As Decimal = Val(DGV.CurrentRow.Cells("BDiscount").Value)
                If DGV.Columns(e.ColumnIndex).Name = "BSalesrate" Or DGV.Columns(e.ColumnIndex).Name = "BPurchaserate" Or DGV.Columns(e.ColumnIndex).Name = "BDiscount" Then
                    Dim AMT As Decimal = Val(DGV.CurrentRow.Cells("BSalesRate").Value)
                    ' The net price after discount goes to BComment1. Example: sales 200 with
                    ' discount 10 gives 180, and discount amount 20.
                    Dim AMT2 As Decimal = AMT - (AMT * (DIS / 100))
                    DGV.CurrentRow.Cells("BComment1").Value = Math.Round(AMT2, 2)
                    DGV.CurrentRow.Cells("Discountamount").Value = Math.Round(AMT * (DIS / 100), 2)
                End If
                If DGV.Columns(e.ColumnIndex).Name = "BPROFIT" Or DGV.Columns(e.ColumnIndex).Name = "BPurchaserate" Or DGV.Columns(e.ColumnIndex).Name = "BSalesrate" Or DGV.Columns(e.ColumnIndex).Name = "BDiscount" Then
                    Dim PROFIT As Decimal = Val(DGV.CurrentRow.Cells("BPROFIT").Value)
                    ' A positive profit percent overrides the sales rate from purchase rate.
                    ' Example: purchase 100, profit 25 gives 125 (not rounded). A 10% discount
                    ' then gives net 112.5 and amount 12.5. Zero or negative profit leaves the
                    ' rate as entered.
                    If PROFIT > 0 Then
                        Dim PUR As Decimal = Val(DGV.CurrentRow.Cells("BPurchaserate").Value)
                        Dim SALESRATE As Decimal = PUR + (PUR * (PROFIT / 100))
                        DGV.CurrentRow.Cells("BSalesRate").Value = SALESRATE
                        DGV.CurrentRow.Cells("BComment1").Value = SALESRATE - (SALESRATE * (DIS / 100))
                        DGV.CurrentRow.Cells("Discountamount").Value = Math.Round(SALESRATE * (DIS / 100), 2)
                    End If
                End If
                Select Case DGV.Columns(e.ColumnIndex).Name
                    Case "BCOMMENT1", "DiscountAmount"
                        Dim PROFIT As Decimal = Val(DGV.CurrentRow.Cells("BPROFIT").Value)
                        If PROFIT > 0 Then
                            Dim AMT, AMT2, AMT3, AMT4 As Decimal
                            ' An edited discount amount is first turned into a net price, so the
                            ' percentage below can be derived from it.
                            If DGV.Columns(e.ColumnIndex).Name = "DiscountAmount" Then DGV.CurrentRow.Cells("BComment1").Value = Val(DGV.CurrentRow.Cells("BSalesRate").Value) - Val(DGV.CurrentRow.Cells("Discountamount").Value)
                            AMT = Val(DGV.CurrentRow.Cells("BComment1").Value)
                            AMT3 = Val(DGV.CurrentRow.Cells("BSalesRate").Value)
                            AMT2 = AMT3 - AMT
                            ' The discount percent is derived back from the net price. Example:
                            ' sales 125 with net 100 gives 25% of... rather 25/125 = 20%, and
                            ' amount 25. Zero sales rate throws, and the outer Catch ends the
                            ' handler.
                            DGV.CurrentRow.Cells("BDiscount").Value = 100 * (AMT2 / AMT3)
                            AMT4 = Val(DGV.CurrentRow.Cells("BDiscount").Value)
                            DGV.CurrentRow.Cells("Discountamount").Value = (AMT4 / 100) * AMT3
                        ElseIf DGV.Columns(e.ColumnIndex).Name = "DiscountAmount" Then
                            Dim AMT, AMT2 As Decimal
                            AMT = Val(DGV.CurrentRow.Cells(BSalesrate.Name).Value)
                            AMT2 = Val(DGV.CurrentRow.Cells("Discountamount").Value)
                            ' Without a profit, only the net price follows the edited amount. The
                            ' discount percent is not updated.
                            DGV.CurrentRow.Cells("BComment1").Value = Math.Round(AMT - AMT2, 2)
                        ElseIf DGV.Columns(e.ColumnIndex).Name = "BCOMMENT1" Then
                            Dim AMT, AMT2, AMT3, AMT4 As Decimal
                            AMT = Val(DGV.CurrentRow.Cells("BComment1").Value)
                            AMT3 = Val(DGV.CurrentRow.Cells("BSalesRate").Value)
                            ' Example: sales 200 with net 180 gives discount 10 and amount 20.
                            AMT2 = ((AMT3 - AMT) / AMT3) * 100
                            DGV.CurrentRow.Cells("BDiscount").Value = Math.Round(AMT2, 3)
                            AMT4 = AMT3 * (AMT2 / 100)
                            DGV.CurrentRow.Cells("Discountamount").Value = Math.Round(AMT4, 3)
                            ' The amount is 0 only when the net price equals the sales rate, so
                            ' the same value is written back.
                            If AMT4 = 0 Then
                                DGV.CurrentRow.Cells("BSalesRate").Value = AMT
                            End If
                        End If
                End Select

            End If
            If MAINFORM.GENERAL_OPTIONS_1("MEDICAL") = 1 Or MAINFORM.GENERAL_OPTIONS_1("PACKQTY") = 1 Then
                If DGV.Columns(e.ColumnIndex).Name = "BMrp" Or DGV.Columns(e.ColumnIndex).Name = "BPackage" Then
                    Dim MRP, PACK, PRATE As Decimal
                    MRP = Val(DGV.CurrentRow.Cells("BMrp").Value)
                    PACK = Val(DGV.CurrentRow.Cells("BPackage").Value)
                    ' A missing or zero pack size counts as 1, so the sales rate falls back to the
                    ' full MRP.
                    If PACK = 0 Then PACK = 1
                    ' Example: MRP 120 with pack 10 gives a per-unit sales rate of 12.
                    PRATE = Val(MRP / PACK)
                    DGV.CurrentRow.Cells("BSalesRate").Value = PRATE
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the selected batch after a Yes/No confirmation. The row is removed from the grid
    ''' only when Cmd_Execute reports success, so a failed delete keeps the row visible. Errors,
    ''' including having no current row, are discarded.
    ''' </summary>
    Private Sub BTNDelete_Click(sender As Object, e As EventArgs) Handles BTNDelete.Click
        Try
            If MsgBox("Confirm To Delete " & DGV.CurrentRow.Cells("BatchNo").Value, MsgBoxStyle.YesNo) = vbYes Then
                ' The row's Tag holds the record ID. Single quotes are doubled so the value stays
                ' inside the SQL string literal.
                If General_Class.Cmd_Execute("Delete From Master_BatchList Where ID='" & Replace(CStr(DGV.CurrentRow.Tag), "'", "''") & "'") = True Then
                    DGV.Rows.RemoveAt(DGV.CurrentRow.Index)
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

End Class
