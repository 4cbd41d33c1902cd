' Computes the money columns of each product line in PGrid, flags lines with missing data, and
' totals the grid into two labels. RowSummations works out gross, discount, tax, net and per-unit
' rates for one row from its cell values and cell Tag settings, then passes the row to
' Roundof_info. Summations reads the stored NetAmount and Quantity cells, so the labels only
' change when it is called after rows are recalculated. ShortCalculation repeats the core
' arithmetic but returns the result instead of storing NetAmount. Check_Error_Grid and
' Clear_Un_Releted_GridValue keep per-cell state in ErrorText and ToolTipText.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors.Controls
Imports System.Math
Imports DevExpress.XtraReports
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraPrinting
Imports DevExpress.Data.Filtering
Partial Public Class Master_Physicalstock
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Declared WithEvents so PGrid_CellBeginEdit is wired by its Handles clause. The calculations
    ''' read settings from cell Tags as well as values: UnitQty.Tag is a quantity multiplier,
    ''' TAXAmount.Tag a tax percentage, Weightscale.Tag a 1/0 flag, and Product, Unit and BatchNO
    ''' Tags hold ids.
    ''' </summary>
    Public WithEvents PGrid As LanvaTec.MyDataGridView
    ''' <summary>
    ''' Set by Summations to the sum of all NetAmount cells.
    ''' </summary>
    Private WithEvents InvoiceValueLBL As System.Windows.Forms.Label
    ''' <summary>
    ''' Set by Summations to the sum of all Quantity cells.
    ''' </summary>
    Private WithEvents QuantityLBL As System.Windows.Forms.Label

    ''' <summary>
    ''' Amounts and rates are rounded to two places with Decimal.Round, which rounds midpoints to
    ''' even. Blank or non-numeric cells become 0 through Val. Any exception is swallowed, so cells
    ''' after a failing one stay unrounded.
    ''' </summary>
    Sub Roundof_info(ByVal RN As Integer, ByVal Rnd As Integer)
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
            ' Quantities are only converted to numbers, not rounded.
            PGrid.Rows(RN).Cells("Quantity").Value = Val(PGrid.Rows(RN).Cells("Quantity").Value)
            PGrid.Rows(RN).Cells("FreeProductQty").Value = Val(PGrid.Rows(RN).Cells("FreeProductQty").Value)
            PGrid.Rows(RN).Cells("TAXAmount").Value = Decimal.Round(CDec(Val(PGrid.Rows(RN).Cells("TAXAmount").Value)), 2)
            PGrid.Rows(RN).Cells("othercostamount1").Value = Decimal.Round(CDec(Val(PGrid.Rows(RN).Cells("othercostamount1").Value)), 2)
            PGrid.Rows(RN).Cells("othercostamount2").Value = Decimal.Round(CDec(Val(PGrid.Rows(RN).Cells("othercostamount2").Value)), 2)

        Catch ex As Exception
        End Try
    End Sub
    Sub RowSummations(ByVal RN As Integer, Optional ByVal Sender As String = "")
        Dim RateAfterDisc As Decimal = 0
        Dim value_ As Decimal = 0
        Dim _DiscAmount As Decimal = 0
        Dim CalRate As Decimal = 0
        Dim GrossAmount As Decimal = 0
        Dim GrossAmountfrom As Decimal = 0
        Dim DiscRate As Decimal = 0
        Dim VatAmount As Decimal = 0
        Dim NetAmount As Decimal = 0
        Dim ProductWeight As Decimal = 0
        Dim Extraamt As Decimal = 0

        Try
            CalRate = Val(PGrid.Rows(RN).Cells("PurchaseRate").Value)
            ' The stored UnitQty is the entered quantity times the Tag multiplier, e.g. 3 with a
            ' multiplier of 12 gives 36.
            PGrid.Rows(RN).Cells("UnitQty").Value = Val(PGrid.Rows(RN).Cells("Quantity").Value) * Val(PGrid.Rows(RN).Cells("UnitQty").Tag)
            value_ = Val(PGrid.Rows(RN).Cells("UnitQty").Value)
            Extraamt = Val(PGrid.Rows(RN).Cells("FreeProductQty").Value)
            GrossAmount = Val(PGrid.Rows(RN).Cells("Quantity").Value)
            If MAINFORM.GENERAL_OPTIONS_1("MEDICAL") = 1 Or MAINFORM.GENERAL_OPTIONS_1("PACKQTY") = 1 Then GrossAmount = Val(PGrid.Rows(RN).Cells("Quantity").Value)
            ' For weight-scale items the priced amount is weight times quantity, so a weight of 0
            ' gives a zero gross.
            If Val(PGrid.Rows(RN).Cells("Weightscale").Tag) = 1 Then ProductWeight = Val(PGrid.Rows(RN).Cells("weight").Value) : GrossAmount = ProductWeight * GrossAmount
            GrossAmountfrom = GrossAmount * CalRate
            DiscRate = Val(PGrid.Rows(RN).Cells("DiscountRate").Value)
            ' Example: quantity 10, rate 5 and 10% discount give a gross of 50 and a discount of
            ' 5.
            _DiscAmount = (DiscRate / 100) * GrossAmountfrom
            PGrid.Rows(RN).Cells("DiscountAmount").Value = _DiscAmount

            ' With VATTYPE "GROSS" tax is charged on the undiscounted amount, otherwise after
            ' discount. At 5% on the example this gives 2.50 versus 2.25.
            If MAINFORM.GENERAL_OPTIONS_1("VATTYPE") = "GROSS" Then
                PGrid.Rows(RN).Cells("TAXAmount").Value = (Val(PGrid.Rows(RN).Cells("TAXAmount").Tag) / 100) * GrossAmountfrom
            Else
                PGrid.Rows(RN).Cells("TAXAmount").Value = (Val(PGrid.Rows(RN).Cells("TAXAmount").Tag) / 100) * (GrossAmountfrom - _DiscAmount)
            End If
            VatAmount = PGrid.Rows(RN).Cells("TAXAmount").Value
            NetAmount = (GrossAmountfrom + VatAmount) - _DiscAmount
            PGrid.Rows(RN).Cells("GROSS").Value = GrossAmountfrom
            PGrid.Rows(RN).Cells("NetAmount").Value = NetAmount
            Extraamount(NetAmount)
            Dim valueg As Decimal
            ' Per-unit price after tax and discount. In the example (rate 5, tax 2.25, discount 5,
            ' quantity 10) this is 4.725. A zero quantity makes this Decimal division throw, and
            ' the catch then skips the remaining cells.
            valueg = (CalRate + (VatAmount / GrossAmount)) - (_DiscAmount / GrossAmount)
            PGrid.Rows(RN).Cells("Inclrate").Value = valueg
            ' Despite its name this is an amount: other cost 1 plus other cost 2 minus deduction
            ' 1, e.g. 3 + 2 - 1 = 4.
            Dim originalRate As Decimal = Val(PGrid.Rows(RN).Cells("othercostamount1").Value) + Val(PGrid.Rows(RN).Cells("othercostamount2").Value) - Val(PGrid.Rows(RN).Cells("deductionamount1").Value)
            Dim ItemAcutalRate As Decimal
            ' Spreads the line cost over paid and free units together. In the example, (47.25 + 4)
            ' / (10 + 5 free) = 3.4167, which is stored as 3.42 after rounding.
            ItemAcutalRate = ((valueg * GrossAmount) + originalRate) / (Extraamt + GrossAmount)
            PGrid.Rows(RN).Cells("splInclrate").Value = ItemAcutalRate
            ' Subtracting othercostamount2 again leaves net plus other cost 1 minus deduction 1,
            ' so other cost 2 affects only splInclrate. In the example this is 47.25 + 3 - 1 =
            ' 49.25.
            PGrid.Rows(RN).Cells("NetAmount").Value = Convert.ToDouble(NetAmount + originalRate) - Val(PGrid.Rows(RN).Cells("othercostamount2").Value)

        Catch ex As Exception

        Finally

        End Try
        ' Placed after the Try so rounding still runs when the calculation stops partway.
        Roundof_info(RN, 2)
    End Sub

    ''' <summary>
    ''' Returns gross plus tax minus discount without writing NetAmount, Inclrate or splInclrate and
    ''' without rounding. It still overwrites the DiscountAmount and TAXAmount cells. With no Try,
    ''' conversion errors reach the caller.
    ''' </summary>
    Function ShortCalculation(ByVal rn As Integer) As Decimal
        Dim CalRate As Decimal = Val(PGrid.Rows(rn).Cells("PurchaseRate").Value)
        Dim value_ As Decimal = Val(PGrid.Rows(rn).Cells("UnitQty").Value)
        Dim ProductWeight As Decimal = 0
        Dim GrossAmount As Decimal = 0
        Dim GrossAmountfrom As Decimal = 0
        Dim DiscAmount As Decimal = 0
        Dim VatAmount As Decimal = 0
        Dim DiscRate As Decimal = 0

        ' Rows tagged 1 are priced on the converted UnitQty, and other rows on the entered
        ' Quantity. The same row Tag marks rows that need a batch in Check_Error_Grid.
        If PGrid.Rows(rn).Tag = 1 Then GrossAmount = Val(PGrid.Rows(rn).Cells("UnitQty").Value) Else GrossAmount = Val(PGrid.Rows(rn).Cells("Quantity").Value)
        If Val(PGrid.Rows(rn).Cells("Weightscale").Tag) = 1 Then ProductWeight = Val(PGrid.Rows(rn).Cells("weight").Value) : GrossAmount = ProductWeight * GrossAmount
        GrossAmountfrom = GrossAmount * CalRate

        DiscRate = Val(PGrid.Rows(rn).Cells("DiscountRate").Value)
        DiscAmount = (DiscRate / 100) * GrossAmountfrom
        PGrid.Rows(rn).Cells("DiscountAmount").Value = DiscAmount

        If MAINFORM.GENERAL_OPTIONS_1("VATTYPE") = "GROSS" Then
            PGrid.Rows(rn).Cells("TAXAmount").Value = (Val(PGrid.Rows(rn).Cells("TAXAmount").Tag) / 100) * GrossAmountfrom
        Else
            PGrid.Rows(rn).Cells("TAXAmount").Value = (Val(PGrid.Rows(rn).Cells("TAXAmount").Tag) / 100) * (GrossAmountfrom - DiscAmount)
        End If
        VatAmount = PGrid.Rows(rn).Cells("TAXAmount").Value

        Return (GrossAmountfrom + VatAmount) - DiscAmount

    End Function
    ''' <summary>
    ''' Recomputes the footer totals from the stored cells, so rows must be recalculated first for
    ''' the labels to be current.
    ''' </summary>
    Sub Summations(Optional ByVal actionFrom As String = "")
        Dim unitQty As Decimal = 0
        Dim TotalQty As Decimal = 0
        Dim PackageQty As Decimal = 0
        Dim TotalFreeQty As Double = 0
        Dim UnitCost As Double = 0
        Dim FreeExtraQty As Double = 0
        Dim Tax As Decimal = 0
        Dim DisQty As Decimal = 0
        Dim NetAmount As Double = 0
        Dim TotalGrossAmount As Decimal = 0
        Dim weight As Decimal = 0

        Try

            ' Stops one row before the end, leaving out the last grid row, which in a DataGridView
            ' that allows adding rows is the blank new-row entry. If that is the only row, the
            ' loop does not run and both labels show 0.
            For i As Integer = 0 To PGrid.RowCount - 2
                unitQty += Val(PGrid.Rows(i).Cells("UnitQty").Value)
                TotalQty += Val(PGrid.Rows(i).Cells("Quantity").Value)
                weight += Val(PGrid.Rows(i).Cells("weight").Value)
                ' Sums the NetAmount as RowSummations left it, after the other-cost adjustment and
                ' rounding.
                TotalGrossAmount = Val(TotalGrossAmount) + Val(PGrid.Rows(i).Cells("NetAmount").Value)
            Next
            QuantityLBL.Text = TotalQty
            InvoiceValueLBL.Text = TotalGrossAmount
        Catch ex As Exception
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' Sets or clears ErrorText on each checked cell and collects short codes into the row's
    ''' ErrorText, e.g. "Error: Qty;Unit;". A row that passes every check has all these texts
    ''' cleared.
    ''' </summary>
    Sub Check_Error_Grid(ByVal RowIndex As Integer)
        Dim iserror As Boolean = False
        Dim errortext As String = ""
        If Val(PGrid.Rows(RowIndex).Cells("Quantity").Value) = 0 Then
            PGrid.Rows(RowIndex).Cells("Quantity").ErrorText = "Invalid Quantity"
            errortext = "Qty;"
            iserror = True
        Else
            PGrid.Rows(RowIndex).Cells("Quantity").ErrorText = ""
        End If
        ' A product needs both a nonzero id in Tag and non-empty text. Or evaluates both sides.
        If Val(PGrid.Rows(RowIndex).Cells("Product").Tag) = 0 Or PGrid.Rows(RowIndex).Cells("Product").Value = "" Then
            PGrid.Rows(RowIndex).Cells("Product").ErrorText = "Invalid Product"
            errortext += "Product;"
            iserror = True
        Else
            PGrid.Rows(RowIndex).Cells("Product").ErrorText = ""
        End If
        ' Rows tagged 1 must have batch text and a batch id. Any other row has its batch
        ' overwritten with "BASE" and is never flagged for it.
        If Val(PGrid.Rows(RowIndex).Tag) = 1 Then
            If Convert.ToString(PGrid.Rows(RowIndex).Cells("BatchNO").Value) = "" Or Val(PGrid.Rows(RowIndex).Cells("BatchNO").Tag) = 0 Then
                PGrid.Rows(RowIndex).Cells("BatchNO").ErrorText = "Invalid BatchNO"
                errortext += "BatchNO;"
                iserror = True
            Else
                PGrid.Rows(RowIndex).Cells("BatchNO").ErrorText = ""
            End If
        Else
            PGrid.Rows(RowIndex).Cells("BatchNO").Value = "BASE"
            PGrid.Rows(RowIndex).Cells("BatchNO").ErrorText = ""
        End If
        ' A positive weight is required only for weight-scale items.
        If Val(PGrid.Rows(RowIndex).Cells("Weightscale").Tag) = 1 Then
            If Val(PGrid.Rows(RowIndex).Cells("weight").Value) <= 0 Then
                PGrid.Rows(RowIndex).Cells("weight").ErrorText = "Invalid Unit"
                errortext += "weight;"
                iserror = True
            Else
                PGrid.Rows(RowIndex).Cells("weight").ErrorText = ""
            End If
        Else
            PGrid.Rows(RowIndex).Cells("weight").ErrorText = ""
        End If
        If Val(PGrid.Rows(RowIndex).Cells("Unit").Tag) = 0 Or PGrid.Rows(RowIndex).Cells("Unit").Value = "" Then
            PGrid.Rows(RowIndex).Cells("Unit").ErrorText = "Invalid Unit"
            errortext += "Unit;"
            iserror = True
        Else
            PGrid.Rows(RowIndex).Cells("Unit").ErrorText = ""
        End If
        If iserror = True Then
            PGrid.Rows(RowIndex).ErrorText = "Error: " + errortext
        Else
            PGrid.Rows(RowIndex).ErrorText = ""
        End If
        If iserror = True Then
            PGrid.Rows(RowIndex).ErrorText = "Error: " + errortext
        Else
            PGrid.Rows(RowIndex).ErrorText = ""
        End If
    End Sub
    ''' <summary>
    ''' Guards columns whose DataPropertyName evaluates to 1 against being left at zero. With "B"
    ''' the current value is saved in the cell's ToolTipText. With "E", a value that is now 0 or
    ''' blank is replaced by the saved value, e.g. 12 cleared is put back to 12, or 0 if nothing
    ''' non-zero was saved. Other Tag values do nothing.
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
    ''' Saves each cell's value as editing starts, so a later "E" call can restore it.
    ''' </summary>
    Private Sub PGrid_CellBeginEdit(sender As Object, e As DataGridViewCellCancelEventArgs) Handles PGrid.CellBeginEdit
        Clear_Un_Releted_GridValue(e.RowIndex, e.ColumnIndex, "B")
    End Sub

End Class
