' Computes the bill totals shown on the sales form from the rows of PGrid, checks each row for
' invalid entries, and keeps the linked cells of the current row in step after an edit.
' Visibility_Details shows or hides the account, payment, delivery, salesman and location panels
' from label values and tags. Summations adds up every grid row into the total labels, then works
' out the extra discount, the invoice value, its round-off, the tender and the balance or refund.
' Check_Error_Grid sets or clears error text on each checked cell and on the row.
' Grid_Row_Batch_Less recomputes the linked cell of the current row for the column just edited.
' The parts share state through cell values, cell and row Tags, and LDiscount_II, whose Tag holds
' the extra discount percent and whose AccessibleName picks percent or amount mode.
Imports System.ComponentModel
Imports System.Drawing.Text
Imports System.Math
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports CarlosAg.ExcelXmlWriter
Imports CarlosAg.ExcelXmlWriter.Workbook
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Drawing.Printing
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Columns
Imports MySql.Data.MySqlClient

Partial Public Class Sales_Supermarket
    Inherits XtraForm

    ''' <summary>
    ''' The account field and the credit panel are shown only when TAccount.Tag holds a nonzero
    ''' value other than 37. A missing or zero tag is first set to 37, so they stay hidden in that
    ''' case. With "F1_Customer" the method stops after this account step. Any exception is
    ''' swallowed, which leaves panels as they were before the failing line.
    ''' </summary>
    Public Sub Visibility_Details(Optional ByVal Str As String = "")
        Try
            TBatchNo.Focus()
            TAccount.Visible = False
            P_F4_Credit.Visible = False
            If TAccount.Tag Is Nothing Then TAccount.Tag = 37
            If Val(TAccount.Tag) = 0 Then TAccount.Tag = 37
            If Val(TAccount.Tag) <> 37 Then TAccount.Visible = True : P_F4_Credit.Visible = True
            If Str = "F1_Customer" Then Exit Sub
            ' Every payment panel is hidden first and shown again only if its label holds a
            ' nonzero amount, so a payment mode that has been cleared back to zero disappears.
            PCash.Visible = False
            PCard.Visible = False
            PWallet.Visible = False
            PCredit.Visible = False
            PCoupen.Visible = False
            PCheque.Visible = False
            PUPI.Visible = False
            PReturn.Visible = False
            PPointsdiscount.Visible = False
            If Val(LCash.Text) <> 0 Then PCash.Visible = True
            If Val(LCard.Text) <> 0 Then PCard.Visible = True
            If Val(LCheque.Text) <> 0 Then PCheque.Visible = True
            If Val(LVoucher.Text) <> 0 Then PWallet.Visible = True
            If Val(LCredit.Text) <> 0 Then PCredit.Visible = True
            If Val(LCoupenValue.Text) <> 0 Then PCoupen.Visible = True
            If Val(LReturnvalue.Text) <> 0 Then PReturn.Visible = True
            If Val(LUPI.Text) <> 0 Then PUPI.Visible = True
            If Val(LPointsDiscount.Text) <> 0 Then PPointsdiscount.Visible = True

            ' These panels depend on the label Tag, not the Text. A nonzero Tag is taken to mean a
            ' delivery boy, salesman or location has been picked.
            PDeliveryBoy.Visible = False
            PSalesman.Visible = False
            PLocation.Visible = False
            If Val(LDeliveryBoy.Tag) <> 0 Then PDeliveryBoy.Visible = True
            If Val(LSalesman.Tag) <> 0 Then PSalesman.Visible = True
            If Val(LLocation.Tag) <> 0 Then PLocation.Visible = True
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Totals are rebuilt from scratch on every call by reading every grid row, so the call is
    ''' needed after any change to a row or a payment label. Each row has its own Try. A row that
    ''' throws part way keeps the sums added before the failing line and skips the rest. For
    ''' example, a Nothing in the Unit cell still counts that row's Gross but nothing after it.
    ''' </summary>
    Public Sub Summations(Optional ByVal actionFrom As String = "")

        Dim Taxamount As Decimal = 0
        Dim TaxableAmount As Double = 0
        Dim DiscountAmount As Double = 0
        Dim Freeamount As Double = 0
        Dim NetAmount As Double = 0
        Dim Gross As Double = 0
        Dim DiscountRate As Decimal = 0
        Dim UnitQty As Decimal = 0
        Dim FreeQty As Decimal = 0
        Dim KgmQty As Decimal = 0
        Dim WeightQty As Decimal = 0
        Dim Purchaseamount As Decimal = 0
        Dim Pointsvalue As Decimal = 0
        Dim ExtraDiscount As Decimal = 0
        Dim MRPValue As Decimal = 0
        Grossamount = 0
        Try

            'Getting Form Values to variables
            Dim RowIndex As Integer

            For RowIndex = 0 To PGrid.RowCount - 1
                Try

                    Gross = Gross + Val(PGrid.Rows(RowIndex).Cells("Gross").Value)   'Total gross without discount and tax
                    ' LQty counts a kgm row as one item whatever its weight. Rows with Tag 1 add
                    ' UnitQty and other rows add Quantity. Example: a 2.5 kgm row plus a row of
                    ' quantity 3 gives 4.
                    If PGrid.Rows(RowIndex).Cells(Unit.Name).Value.ToString.ToLower = "kgm" Then
                        KgmQty = KgmQty + 1
                    ElseIf PGrid.Rows(RowIndex).Tag = 1 Then
                        KgmQty = KgmQty + Val(PGrid.Rows(RowIndex).Cells("UnitQty").Value)   'Calculate  quantity in nos .
                    Else
                        KgmQty = KgmQty + Val(PGrid.Rows(RowIndex).Cells("Quantity").Value)   'Calculate  quantity in nos .
                    End If
                    ' A DBNull or Nothing weight is written back into the grid as 0, so this pass
                    ' also normalizes the cell before it is summed.
                    If (IsDBNull(PGrid.Rows(RowIndex).Cells("weight").Value)) Then
                        PGrid.Rows(RowIndex).Cells("weight").Value = 0
                    End If
                    If (PGrid.Rows(RowIndex).Cells("weight").Value Is Nothing) Then
                        PGrid.Rows(RowIndex).Cells("weight").Value = 0
                    End If
                    WeightQty = WeightQty + Val(PGrid.Rows(RowIndex).Cells("weight").Value)   'Calculate  quantity in nos .
                    UnitQty = UnitQty + Val(PGrid.Rows(RowIndex).Cells("UnitQty").Value)   'Calculate  quantity in nos .


                    '****calculate balance   gross-discountamount+freeamount**********

                    TaxableAmount = TaxableAmount + Val(PGrid.Rows(RowIndex).Cells("Gross").Tag)   'Total gross without discount and tax
                    'tax cannot be added here because its in percentage , anymore attempt to add will lead to rounding off error


                    If IsDBNull(PGrid.Rows(RowIndex).Cells("FreeProductQty").Value) Then
                        Freeamount += 0
                    Else
                        Freeamount = Freeamount + Val(PGrid.Rows(RowIndex).Cells("FreeProductQty").Value)
                    End If
                    Dim mrpRate As Decimal
                    ' The MRP value uses Quantity on every row, even on rows with Tag 1 where the
                    ' quantity count above uses UnitQty.
                    mrpRate = Val(PGrid.Rows(RowIndex).Cells("Quantity").Value) * Val(PGrid.Rows(RowIndex).Cells("Mrprate").Value)
                    MRPValue += mrpRate

                    DiscountAmount = DiscountAmount + Val(PGrid.Rows(RowIndex).Cells("DiscountAmount").Value)
                    Taxamount = Taxamount + Val(PGrid.Rows(RowIndex).Cells("TaxAmount").Value)   'finally the tax here is in value
                    NetAmount = NetAmount + Val(PGrid.Rows(RowIndex).Cells("NetAmount").Value)
                    Purchaseamount = Purchaseamount + (Val(PGrid.Rows(RowIndex).Cells("PurchaseRate").Value) * Val(PGrid.Rows(RowIndex).Cells("Quantity").Value))  ' To take profit 
                    Try
                        ' A row adds its NetAmount to the points base when the Package Tag is 1 or
                        ' converts to True. A tag that cannot convert to Boolean throws. The inner
                        ' Try catches it, so that row adds nothing to the points base.
                        Dim tag As String = PGrid.Rows(RowIndex).Cells(Package.Name).Tag
                        If Val(PGrid.Rows(RowIndex).Cells(Package.Name).Tag) = 1 Or tag Then

                            Pointsvalue = Pointsvalue + Val(PGrid.Rows(RowIndex).Cells("NetAmount").Value)   ' To get points earn
                        End If
                    Catch ex As Exception

                    End Try
                Catch ex As Exception
                End Try

            Next

            Dim ExtraDiscountAmount As Decimal = 0
            Try
                ExtraDiscountAmount = Val(LDiscount_II.Tag)
            Catch ex As Exception
            End Try


            ' LPointsvalue and LMRPValue are assigned as values, not label text.
            LPointsvalue = Pointsvalue
            Me.Grossamount = Gross
            LTax.Text = Taxamount
            Try
                ' LUnitQty shows the number of grid rows, not the UnitQty sum built in the loop.
                LUnitQty.Text = PGrid.Rows.Count
            Catch ex As Exception

            End Try

            LQty.Text = KgmQty
            LFreeQty.Text = Freeamount

            LMRPValue = MRPValue

            LDiscount.Text = Math.Round(DiscountAmount, 2)
            LNetamount.Text = NetAmount
            LTaxable.Text = Math.Round(TaxableAmount, 2)

            Try
                ' In percent mode the Tag keeps the percent, and the amount is recomputed from the
                ' new net total. Otherwise the typed amount is turned into a percent of the net,
                ' stored in the Tag, and rounded back into an amount. Example: net 200 with an
                ' amount of 10 gives a Tag of 5 and an amount of 10 again. So the amount stays
                ' fixed as items change, while in percent mode the percent stays fixed.
                If LDiscount_II.AccessibleName = "%" Then
                    LDiscount_II.Text = Math.Round((NetAmount * (ExtraDiscountAmount / 100)), 2)
                Else
                    LDiscount_II.Tag = (Val(LDiscount_II.Text) / Val(NetAmount)) * 100
                    ExtraDiscountAmount = Val(LDiscount_II.Tag)
                    LDiscount_II.Text = Math.Round(NetAmount * (ExtraDiscountAmount / 100), 2)

                End If
            Catch ex As Exception

            End Try
            ' The invoice amount is the net total less the extra discount, rounded to 2 places.
            LInvoiceamount.Text = Math.Round(((Val(LNetamount.Text)) - Val(LDiscount_II.Text)), 2)

            Dim DblInvoicevalue As Double = Val(LInvoiceamount.Text)


            Dim Rounding As Decimal = 0
            Try
                ' The fraction is read from the number's text after the point. Under 0.5 the value
                ' drops to the whole number and the round-off is negative. Otherwise it goes up to
                ' the next whole number and the round-off is positive. Example: 123.4 gives 123
                ' and -0.4, and 123.75 gives 124 and 0.25. If ToString uses a separator other than
                ' a point, no rounding is done.
                If DblInvoicevalue.ToString.Contains(".") Then
                    Dim point As String() = DblInvoicevalue.ToString.Split(".")
                    Dim StrRound As String = "0." & point(1)
                    Rounding = Val(StrRound)
                    If Convert.ToDouble(Rounding) < 0.5 Then
                        DblInvoicevalue = DblInvoicevalue - Rounding
                        Rounding = Rounding * -1
                    Else
                        DblInvoicevalue = Ceiling(DblInvoicevalue)
                        Rounding = 1 - Rounding
                    End If
                End If
            Catch ex As Exception
            End Try
            LInvoicevalue.Text = Val(DblInvoicevalue)
            LRoundoff.Text = Rounding
            ' Tender is the sum of all nine payment labels, including points discount, coupon,
            ' voucher and return value.
            LTender.Text = (Val(LCash.Text) + Val(LCard.Text) + Val(LUPI.Text) + Val(LCheque.Text) + Val(LCredit.Text) + Val(LPointsDiscount.Text) + Val(LCoupenValue.Text) + Val(LVoucher.Text) + Val(LReturnvalue.Text))


            ' A zero or positive balance is still owed by the customer. A negative one is change
            ' to give back. LRefund shows the size either way. Example: invoice 124 with tender
            ' 150 shows Refund and 26.
            Dim Balance As Decimal = Val(LInvoicevalue.Text) - Val(LTender.Text)


            If (Balance >= 0) Then
                BGroup.Text = "Balance"
            Else
                BGroup.Text = "Refund"
            End If

            LRefund.Text = Math.Abs(Val(LInvoicevalue.Text) - Val(LTender.Text))
        Catch ex As Exception

        Finally


        End Try
    End Sub

    ''' <summary>
    ''' The new-row placeholder is skipped. Each check sets or clears its own cell's error text and
    ''' adds a short code to ErrorString. The row's error text becomes "Error: " plus those codes
    ''' when any check sets ErrorFound. An exception ends the checks early, but the row error text
    ''' below is still set from the checks already done.
    ''' </summary>
    Public Sub Check_Error_Grid(ByVal RowIndex As Integer)

        Dim ErrorFound As Boolean = False
        Dim ErrorString As String = ""
        Try
            If RowIndex = PGrid.NewRowIndex Then
                Exit Sub
            End If

            If Val(PGrid.Rows(RowIndex).Cells("Quantity").Value) = 0 Then


                ' A zero quantity is rejected only when the ZEROQTY setting read from
                ' General_Settings returns 0. This reads the setting from the database on every
                ' call.
                If General_Class.SingleInteger("SELECT Value1 FROM General_Settings WHERE Description ='ZEROQTY'", False) = 0 Then
                    PGrid.Rows(RowIndex).Cells("Quantity").ErrorText = "Invalid Quantity"
                    ErrorString = "Qty;"
                    ErrorFound = True
                End If

            Else

                PGrid.Rows(RowIndex).Cells("Quantity").ErrorText = ""

            End If

            If Val(PGrid.Rows(RowIndex).Cells("Product").Tag) = 0 Or PGrid.Rows(RowIndex).Cells("Product").Value = "" Then
                PGrid.Rows(RowIndex).Cells("Product").ErrorText = "Invalid Product"
                ErrorString = ErrorString & "Product;"
                ErrorFound = True
            Else

                PGrid.Rows(RowIndex).Cells("Product").ErrorText = ""

            End If


            '------------Batch Number Validation--------------------

            If Val(PGrid.Rows(RowIndex).Tag) = 1 Then
                ' Batch checks apply only to rows with Tag 1. A DBNull batch tag passes with the
                ' error text left as it was. A Nothing tag, an empty batch value or a zero tag is
                ' flagged. Other rows get the batch "BASE".
                If IsDBNull(PGrid.Rows(RowIndex).Cells("BatchNO").Tag) Then
                ElseIf PGrid.Rows(RowIndex).Cells("BatchNO").Tag Is Nothing Then
                    PGrid.Rows(RowIndex).Cells("BatchNO").ErrorText = "Invalid BatchNO"
                    ErrorString = ErrorString & "BatchNO;"
                    ErrorFound = True
                ElseIf PGrid.Rows(RowIndex).Cells("BatchNO").Value.ToString = "" Or Val(PGrid.Rows(RowIndex).Cells("BatchNO").Tag) = 0 Then
                    PGrid.Rows(RowIndex).Cells("BatchNO").ErrorText = "Invalid BatchNO"
                    ErrorString = ErrorString & "BatchNO;"
                    ErrorFound = True
                Else

                    PGrid.Rows(RowIndex).Cells("BatchNO").ErrorText = ""

                End If
            Else
                PGrid.Rows(RowIndex).Cells("BatchNO").Value = "BASE"
                PGrid.Rows(RowIndex).Cells("BatchNO").ErrorText = ""
            End If

            '----------------------------------------------------------
            If Val(PGrid.Rows(RowIndex).Cells("Weightscale").Tag) = 1 Then
                ' Weighing-scale rows need a weight above zero. On other rows the weight is forced
                ' to 0, which is what Summations then adds to WeightQty.
                If 0 >= Val(PGrid.Rows(RowIndex).Cells("weight").Value) Then
                    PGrid.Rows(RowIndex).Cells("weight").ErrorText = "Invalid Unit"
                    ErrorString = ErrorString & "weight;"
                    ErrorFound = True
                Else
                    PGrid.Rows(RowIndex).Cells("weight").ErrorText = ""

                End If
            Else
                PGrid.Rows(RowIndex).Cells("weight").ErrorText = ""
                PGrid.Rows(RowIndex).Cells("weight").Value = 0
            End If


            '----------------------------------------------------------

            If Val(PGrid.Rows(RowIndex).Cells("Unit").Tag) = 0 Or PGrid.Rows(RowIndex).Cells("Unit").Value = "" Then
                PGrid.Rows(RowIndex).Cells("Unit").ErrorText = "Invalid Unit"
                ErrorString = ErrorString & "Unit;"
                ErrorFound = True
            Else
                PGrid.Rows(RowIndex).Cells("Unit").ErrorText = ""
            End If

            'Tax 
            Try
                ' A tax Tag of 0 means no tax was picked for the row.
                If Val(PGrid.Rows(RowIndex).Cells("Tax").Tag) = 0 Then
                    PGrid.Rows(RowIndex).Cells("Tax").ErrorText = "Invalid Tax"
                    ErrorString = ErrorString & "Tax;"
                    ErrorFound = True
                Else
                    PGrid.Rows(RowIndex).Cells("Tax").ErrorText = ""
                End If
            Catch ex As Exception

            End Try


            ' The message uses the column's header text, so it follows whatever caption the grid
            ' shows.
            If Val(PGrid.Rows(RowIndex).Cells("Salesrate").Value) <= 0 Then
                PGrid.Rows(RowIndex).Cells("Salesrate").ErrorText = "Invalid " & Me.PGrid.Columns("Salesrate").HeaderText
                ErrorString = ErrorString & Me.PGrid.Columns("Salesrate").HeaderText & ";"
                ErrorFound = True
            Else
                PGrid.Rows(RowIndex).Cells("Salesrate").ErrorText = ""
            End If

            Try
                ' When the SALESALERT option is 1, a sales rate at or below the purchase rate
                ' marks the cell and adds the message to ErrorString. It does not set ErrorFound,
                ' so the row error text shows the message only when another check has also failed.
                If MAINFORM.GENERAL_OPTIONS_1("SALESALERT") = 1 Then
                    If Val(PGrid.Rows(RowIndex).Cells("SalesRate").Value) <= Val(PGrid.Rows(RowIndex).Cells("PurchaseRate").Value) Then
                        PGrid.Rows(RowIndex).Cells("Salesrate").ErrorText = "Purchaserate>=SalesRate Please Change"
                        PGrid.Rows(RowIndex).Cells("Salesrate").Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                        Dim amount As Decimal = Val((PGrid.Rows(RowIndex).Cells("SalesRate").Value)) - Val(PGrid.Rows(RowIndex).Cells("PurchaseRate").Value)
                        ErrorString = ErrorString & "Purchaserate>=SalesRate Please Change"
                    End If
                End If
            Catch ex As Exception

            End Try
            ' When negative stock is "NOT ALLOW", a quantity above BALANCEQTY is an error.
            ' Otherwise the Quantity error text is cleared, unless the zero-quantity check has
            ' failed. That check is the only one that writes "Qty;", and it writes it first.
            If MAINFORM.GENERAL_OPTIONS_1("NEGATIVESTOCK") = "NOT ALLOW" Then
                If Val(PGrid.Rows(RowIndex).Cells("BALANCEQTY").Value) < Val(PGrid.Rows(RowIndex).Cells("Quantity").Value) Then
                    ErrorString = ErrorString & Me.PGrid.Columns("Quantity").HeaderText & ";"
                    PGrid.Rows(RowIndex).Cells("Quantity").ErrorText = "Negative Stock"
                    ErrorFound = True
                ElseIf Not ErrorString.StartsWith("Qty;") Then

                    PGrid.Rows(RowIndex).Cells("Quantity").ErrorText = ""
                End If
            End If
        Catch ex As Exception

        End Try
        If ErrorFound = True Then
            PGrid.Rows(RowIndex).ErrorText = "Error: " & ErrorString
        Else
            PGrid.Rows(RowIndex).ErrorText = ""
        End If

        If ErrorFound = True Then
            PGrid.Rows(RowIndex).ErrorText = "Error: " & ErrorString
        Else
            PGrid.Rows(RowIndex).ErrorText = ""
        End If

    End Sub

    ''' <summary>
    ''' Only the current row is changed, and only the cell linked to ColumnName. Any other name does
    ''' nothing. Reading SalesRate directly throws on a null cell, and the outer Try then leaves the
    ''' row unchanged.
    ''' </summary>
    Public Sub Grid_Row_Batch_Less(ByVal ColumnName As String)


        Dim Actualrate As Decimal = 0
        Dim Discount As Decimal = 0
        Dim DiscountRate As Decimal = 0
        Dim UnitQty As Decimal = 0
        Dim TotalValue As Decimal = 0
        Dim Discountamountedited As Decimal = 0

        Try

            Actualrate = PGrid.CurrentRow.Cells("SalesRate").Value


            If ColumnName = "DiscountRate" Then 'FROM DIS% TO DISAMOUNT

                DiscountRate = Val(PGrid.CurrentRow.Cells("DiscountRate").Value)
                ' The same quantity as the reverse conversion below: UnitQty on rows with Tag 1,
                ' Quantity on others, times the weight on weighing-scale rows.
                UnitQty = If(PGrid.CurrentRow.Tag = 1, Val(PGrid.CurrentRow.Cells("UnitQty").Value), Val(PGrid.CurrentRow.Cells("Quantity").Value))
                If Val(PGrid.CurrentRow.Cells("Weightscale").Tag) = 1 Then UnitQty *= Val(PGrid.CurrentRow.Cells("Weight").Value)

                ' Writes back the parsed number, so the cell holds a numeric rate even if text was
                ' entered.
                PGrid.CurrentRow.Cells("DiscountRate").Value = DiscountRate

                ' The discount is the rate times the percent times that quantity. Example: a rate
                ' of 50 at 10% with a quantity of 3 gives 15.
                Discount = ((Actualrate * (DiscountRate / 100)) * UnitQty)

                PGrid.CurrentRow.Cells("DiscountAmount").Value = Discount

            ElseIf ColumnName = "DiscountAmount" Then ' FROM DIS AMOUNT TO DIS %
                ' The percent is the discount amount over quantity times rate. Example: an amount
                ' of 12 on a rate of 40 with quantity 6 gives 12 × 100 / 240, which is 5%. A total
                ' of zero throws a Decimal divide by zero, which the outer Try catches, leaving
                ' DiscountRate unchanged.
                Dim rate As Decimal = Val(PGrid.CurrentRow.Cells("SalesRate").Value)
                Dim Qty As Decimal = 0
                If PGrid.CurrentRow.Tag = 1 Then
                    Qty = Val(PGrid.CurrentRow.Cells("UnitQty").Value)
                Else
                    Qty = Val(PGrid.CurrentRow.Cells("Quantity").Value)
                End If

                Try
                    ' Weighing-scale rows take the discount over quantity times weight, the same
                    ' as the forward conversion.
                    If Val(PGrid.CurrentRow.Cells("Weightscale").Tag) = 1 Then
                        Qty *= Val(PGrid.CurrentRow.Cells("Weight").Value)
                    End If
                Catch ex As Exception
                End Try

                TotalValue = Qty * rate
                Discountamountedited = Val(PGrid.CurrentRow.Cells("DiscountAmount").Value)

                DiscountRate = (Discountamountedited * 100) / TotalValue
                PGrid.CurrentRow.Cells("DiscountRate").Value = DiscountRate


            ElseIf ColumnName = "Unit" Then
                ' UnitQty = Quantity * UnitValue

                PGrid.CurrentRow.Cells("UnitQty").Value = PGrid.CurrentRow.Cells("Quantity").Value * PGrid.CurrentRow.Cells("UnitQty").Tag
            ElseIf ColumnName = "TAX" Then
                ' The tax is the percent in the TAXAmount Tag applied to the discounted rate times
                ' UnitQty. Example: a 5% Tag, a rate of 100, a 10% discount and a UnitQty of 2
                ' give 0.05 × 90 × 2, which is 9. Unlike the discount branches, it uses UnitQty
                ' for every row and ignores weight.
                PGrid.CurrentRow.Cells("TAXAmount").Value = (Val(PGrid.CurrentRow.Cells("TAXAmount").Tag) / 100) * (PGrid.CurrentRow.Cells("SalesRate").Value * (1 - (Val(PGrid.CurrentRow.Cells("DiscountRate").Value) / 100)) * Val(PGrid.CurrentRow.Cells("UnitQty").Value))

            End If

        Catch ex As Exception

        End Try

    End Sub

End Class
