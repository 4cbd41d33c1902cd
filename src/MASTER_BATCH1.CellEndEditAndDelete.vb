' Keeps a batch grid's price cells consistent and deletes batch records. When a cell edit ends,
' the handler checks which column was edited and recomputes the related cells in the current row.
' These include the per-unit purchase rate, the tax-inclusive rate, the sales rate, discount and
' profit figures, and the pack rate. Discount, profit and pack-rate logic runs only when the
' matching options in MAINFORM.GENERAL_OPTIONS_1 equal 1. The delete button asks for confirmation
' and runs a SQL delete keyed on the row's Tag. It removes the grid row only when
' General_Class.Cmd_Execute reports success.
Partial Public Class MASTER_BATCH1
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' The blocks run in order and each one reads cells that earlier blocks may already have
    ''' written, so later blocks win. An exception escaping an inner section reaches the outer
    ''' Catch, which stops every block after it without notice.
    ''' </summary>
    Private Sub DGV_CellEndEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGV.CellEndEdit
        Try

            Dim Amount As Decimal
            Dim Qty As Decimal
            Dim Costrate As Decimal
            If DGV.Columns(e.ColumnIndex).Name = "BPurchaseValue" Or DGV.Columns(e.ColumnIndex).Name = "BQty" Then
                Try
                    Amount = Val(DGV.CurrentRow.Cells("BPurchaseValue").Value)
                    Qty = Val(DGV.CurrentRow.Cells("BQty").Value)
                    ' The rate is purchase value over quantity, e.g. 500 / 4 gives 125.000. A zero
                    ' quantity throws, and the inner Catch leaves the rate cell unchanged.
                    Costrate = Amount / Qty
                    DGV.CurrentRow.Cells("BPurchaserate").Value = Decimal.Round(Costrate, 3)
                Catch ex As Exception
                End Try
            End If

            If DGV.Columns(e.ColumnIndex).Name = BPurchaserate.Name Or DGV.Columns(e.ColumnIndex).Name = BPTax.Name Then
                Try
                    Dim PrCost As Decimal
                    Dim Tax As Decimal
                    Dim InclPrate As Decimal
                    PrCost = Val(DGV.CurrentRow.Cells(BPurchaserate.Name).Value)
                    ' The tax cell may include a "%" sign. An empty cell reads as 0. For example,
                    ' 100 at 12% gives 112.
                    Tax = Val(Convert.ToString(DGV.CurrentRow.Cells(BPTax.Name).Value).Replace("%", ""))
                    InclPrate = (PrCost * (Tax / 100)) + PrCost
                    ' The inclusive rate is stored without rounding.
                    DGV.CurrentRow.Cells(InclPurchase.Name).Value = InclPrate
                Catch ex As Exception

                End Try
            End If
            'Margin 
            If DGV.Columns(e.ColumnIndex).Name = Margin.Name Then
                Try
                    Dim SRate As Decimal
                    Dim Tax As Decimal
                    Dim MarginValue As Decimal
                    Dim PurchRatePlusTax As Decimal
                    Dim Expenses As Decimal
                    ' The sales rate is the tax-inclusive purchase rate raised by the margin
                    ' percent. For example, purchase 100 at 12% gives 112, and a 10% margin adds
                    ' 11.2, so the sales rate is 123.20.
                    SRate = Val(DGV.CurrentRow.Cells(BPurchaserate.Name).Value)
                    MarginValue = Val(DGV.CurrentRow.Cells(Margin.Name).Value)
                    Tax = Val(Convert.ToString(DGV.CurrentRow.Cells(BPTax.Name).Value).Replace("%", ""))
                    PurchRatePlusTax = (SRate * (Tax / 100)) + SRate
                    Expenses = PurchRatePlusTax * (MarginValue / 100)
                    DGV.CurrentRow.Cells(BSalesrate.Name).Value = Decimal.Round(PurchRatePlusTax + Expenses, 2)
                Catch ex As Exception

                End Try

            End If
            'DISCOUNT VALUES

            If MAINFORM.GENERAL_OPTIONS_1.Item("TEXTILES") = 1 Or _
               MAINFORM.GENERAL_OPTIONS_1.Item("ALLOW_PROFIT_OPTION_IN_BATCHDIALOG") = 1 Then


                ' Discount is read before any branch, so an edit to BDiscount itself uses the
                ' newly typed percent.
                Dim Discount As Decimal = Val(DGV.CurrentRow.Cells("BDiscount").Value)
                If DGV.Columns(e.ColumnIndex).Name = "BSalesrate" Or _
                    DGV.Columns(e.ColumnIndex).Name = "BPurchaserate" Or _
                    DGV.Columns(e.ColumnIndex).Name = "BDiscount" Then
                    Dim Rate As Decimal = Val(DGV.CurrentRow.Cells("BSalesRate").Value)
                    ' BComment1 holds the sales rate after discount. For example, rate 200 at 5%
                    ' gives 190.00 and a discount amount of 10.00.
                    Dim SRate As Decimal = Rate - Rate * (Discount / 100)
                    DGV.CurrentRow.Cells("BComment1").Value = Decimal.Round(SRate, 2)
                    DGV.CurrentRow.Cells("Discountamount").Value = Decimal.Round(Rate * (Discount / 100), 2)
                End If

                If DGV.Columns(e.ColumnIndex).Name = "BPROFIT" Or _
                 DGV.Columns(e.ColumnIndex).Name = "BPurchaserate" Or _
                 DGV.Columns(e.ColumnIndex).Name = "BSalesrate" Or _
                 DGV.Columns(e.ColumnIndex).Name = "BDiscount" Then
                    Dim BPROFIT As Decimal = Val(DGV.CurrentRow.Cells("BPROFIT").Value)
                    ' A positive profit percent rebuilds the sales rate from the purchase rate and
                    ' overwrites what the block above wrote. For example, purchase 100 at 25%
                    ' gives 125, and a 10% discount then gives 112.5 and 12.5. BComment1 is not
                    ' rounded here.
                    If BPROFIT > 0 Then
                        Dim Pr As Decimal = Val(DGV.CurrentRow.Cells("BPurchaserate").Value)
                        Dim SR As Decimal = Pr + Pr * (BPROFIT / 100)
                        DGV.CurrentRow.Cells("BSalesRate").Value = SR
                        DGV.CurrentRow.Cells("BComment1").Value = SR - (SR * (Discount / 100))
                        DGV.CurrentRow.Cells("Discountamount").Value = Decimal.Round(SR * (Discount / 100), 2)
                    End If
                End If

                Select Case DGV.Columns(e.ColumnIndex).Name
                    Case "BCOMMENT1", "DiscountAmount"
                        ' With a profit set, the sales rate is kept and only the discount is
                        ' rederived, e.g. sales 120, BComment1 108 gives 10% and 12. A typed
                        ' discount amount first sets BComment1 to sales less that amount. A zero
                        ' sales rate throws, and the outer Catch then skips the pack-rate block.
                        Dim BPROFIT As Decimal = Val(DGV.CurrentRow.Cells("BPROFIT").Value)
                        If BPROFIT > 0 Then
                            If DGV.Columns(e.ColumnIndex).Name = "DiscountAmount" Then DGV.CurrentRow.Cells("BComment1").Value = Val(DGV.CurrentRow.Cells("BSalesRate").Value) - Val(DGV.CurrentRow.Cells("Discountamount").Value)
                            Dim SrateComm As Decimal = Val(DGV.CurrentRow.Cells("BComment1").Value)
                            Dim SrateSalesRate As Decimal = Val(DGV.CurrentRow.Cells("BSalesRate").Value)
                            Dim TotaldiscountRs As Decimal = SrateSalesRate - SrateComm
                            DGV.CurrentRow.Cells("BDiscount").Value = 100 * (TotaldiscountRs / SrateSalesRate)
                            Dim TD As Decimal = Val(DGV.CurrentRow.Cells("BDiscount").Value)
                            DGV.CurrentRow.Cells("Discountamount").Value = (TD / 100) * SrateSalesRate
                        ElseIf DGV.Columns(e.ColumnIndex).Name = "DiscountAmount" Then
                            Dim SrateComm As Decimal = Val(DGV.CurrentRow.Cells("BComment1").Value)
                            Dim DiscRs As Decimal = Val(DGV.CurrentRow.Cells("Discountamount").Value)
                            DGV.CurrentRow.Cells("BSalesRate").Value = SrateComm + DiscRs
                            Dim TotSrate As Decimal = SrateComm + DiscRs
                            Dim DPer As Decimal = (DiscRs / TotSrate) * 100
                            DGV.CurrentRow.Cells("BDiscount").Value = Decimal.Round(DPer, 3)
                        ElseIf DGV.Columns(e.ColumnIndex).Name = "BCOMMENT1" Then
                            Dim SrateSalesRate As Decimal = Val(DGV.CurrentRow.Cells("BComment1").Value)
                            Dim Srate As Decimal = Val(DGV.CurrentRow.Cells("BSalesRate").Value)
                            ' A typed discounted rate derives the discount from the existing sales
                            ' rate. For example, sales 200 with BComment1 at 180 gives 10.000% and
                            ' 20.000. A zero sales rate throws.
                            Dim DPer As Decimal = ((Srate - SrateSalesRate) / Srate) * 100
                            DGV.CurrentRow.Cells("BDiscount").Value = Decimal.Round(DPer, 3)
                            Dim DRs As Decimal = Srate * (DPer / 100)
                            DGV.CurrentRow.Cells("Discountamount").Value = Decimal.Round(DRs, 3)
                            If DRs = 0 Then DGV.CurrentRow.Cells("BSalesRate").Value = SrateSalesRate
                        End If
                End Select

            End If

            ' Runs last, so an MRP or package edit replaces any sales rate set above.
            If MAINFORM.GENERAL_OPTIONS_1.Item("MEDICAL") = 1 Or MAINFORM.GENERAL_OPTIONS_1.Item("PACKQTY") = 1 Then
                If DGV.Columns(e.ColumnIndex).Name = "BMrp" Or DGV.Columns(e.ColumnIndex).Name = "BPackage" Then
                    Dim M As Decimal = Val(DGV.CurrentRow.Cells("BMrp").Value)
                    Dim P As Decimal = Val(DGV.CurrentRow.Cells("BPackage").Value)
                    Dim Rta As Decimal
                    ' A zero or empty package is treated as 1, which avoids a division by zero.
                    ' For example, MRP 120 with package 10 gives a sales rate of 12.
                    If P = 0 Then P = 1
                    Rta = Val(M / P)
                    DGV.CurrentRow.Cells("BSalesRate").Value = Rta
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub BTNDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTNDelete.Click
        Try
            ' With no current row, the cell access throws and the Catch makes the click do
            ' nothing.
            If MsgBox("Confirm To Delete " & DGV.CurrentRow.Cells("BatchNo").Value, MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                Dim Res As Boolean
                ' The row's Tag is used as the record ID, with single quotes doubled so the value
                ' stays inside the SQL string literal.
                Res = General_Class.Cmd_Execute("Delete From Master_BatchList Where ID='" & Convert.ToString(DGV.CurrentRow.Tag).Replace("'", "''") & "'")
                ' The grid row is removed only after a reported success, so a failed delete leaves
                ' the row on screen.
                If Res = True Then DGV.Rows.RemoveAt(DGV.CurrentRow.Index)
            End If
        Catch ex As Exception

        End Try

    End Sub

End Class
