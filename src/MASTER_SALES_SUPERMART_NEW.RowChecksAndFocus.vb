' Validates and recalculates rows of the PGrid sales grid, and recolours the entry text boxes as
' they gain and lose focus. Check_Error_Grid checks one row's cells, writes each failed check into
' that cell's ErrorText, and puts a summary into the row's ErrorText. It reads the ZEROQTY general
' setting, MAINFORM.GENERAL_OPTIONS_1, and the form's TABLE and NEGATIVE_STOCK values.
' Grid_Row_Batch_Less recomputes a dependent cell after one named column changes, for example
' DiscountAmount from DiscountRate or the reverse. The form refuses to close while the grid still
' holds rows.
Partial Public Class MASTER_SALES_SUPERMART_NEW
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Each check that passes clears its own cell's ErrorText, so calling this again after an edit
    ''' removes stale marks. ERROR_MESSAGE collects the short names of the checks that failed.
    ''' </summary>
    Public Sub Check_Error_Grid(ByVal RowIndex As Integer)
        Dim ERROR_COUNT As Boolean = False
        Dim ERROR_MESSAGE As String = ""
        Dim DIFFERENCE_RATE As Decimal
        Try
            ' The grid's blank new-entry row is never validated, and its row text is left
            ' unchanged.
            If RowIndex = PGrid.NewRowIndex Then
                Exit Sub
            End If
            If Val(PGrid.Rows(RowIndex).Cells("Quantity").Value) = 0 Then
                ' A zero quantity counts as an error only when the ZEROQTY setting is 0. Any other
                ' value lets a zero quantity pass without touching the cell's ErrorText.
                If General_Class.SingleInteger("SELECT Value1 FROM General_Settings WHERE Description ='ZEROQTY'", False) = 0 Then
                    PGrid.Rows(RowIndex).Cells("Quantity").ErrorText = "Invalid Quantity"
                    ERROR_MESSAGE = "Qty;"
                    ERROR_COUNT = True
                End If
            Else
                PGrid.Rows(RowIndex).Cells("Quantity").ErrorText = ""
            End If
            ' A product is valid only when the cell's Tag holds a nonzero id and its displayed
            ' Value is not empty.
            If Val(PGrid.Rows(RowIndex).Cells("Product").Tag) = 0 Or PGrid.Rows(RowIndex).Cells("Product").Value = "" Then
                PGrid.Rows(RowIndex).Cells("Product").ErrorText = "Invalid Product"
                ERROR_MESSAGE = ERROR_MESSAGE & "Product" & ";"
                ERROR_COUNT = True
            Else
                PGrid.Rows(RowIndex).Cells("Product").ErrorText = ""
            End If
            ' A row Tag of 1 marks a batch-tracked item. Any other Tag makes the row use the
            ' "BASE" batch, and the batch check is skipped.
            If Val(PGrid.Rows(RowIndex).Tag) = 1 Then
                ' A batch Tag that is DBNull or Nothing skips the batch check entirely and jumps
                ' to the weight check. The BatchNO cell's ErrorText is left as it was.
                If IsDBNull(PGrid.Rows(RowIndex).Cells("BatchNO").Tag) = True Then
                    GoTo NEXT_STEP
                End If
                If PGrid.Rows(RowIndex).Cells("BatchNO").Tag = Nothing Then
                    GoTo NEXT_STEP
                End If
                If PGrid.Rows(RowIndex).Cells("BatchNO").Value.ToString = "" Or Val(PGrid.Rows(RowIndex).Cells("BatchNO").Tag) = 0 Then
                    PGrid.Rows(RowIndex).Cells("BatchNO").ErrorText = "Invalid BatchNO"
                    ERROR_MESSAGE = ERROR_MESSAGE & "BatchNO" & ";"
                    ERROR_COUNT = True
                Else
                    PGrid.Rows(RowIndex).Cells("BatchNO").ErrorText = ""
                End If
            Else
                PGrid.Rows(RowIndex).Cells("BatchNO").Value = "BASE"
                PGrid.Rows(RowIndex).Cells("BatchNO").ErrorText = ""
            End If
NEXT_STEP:
            ' Weighed items, where the Weightscale Tag is 1, need a weight above zero. For all
            ' other items the weight is forced to 0.
            If Val(PGrid.Rows(RowIndex).Cells("Weightscale").Tag) = 1 Then
                If Val(PGrid.Rows(RowIndex).Cells("weight").Value) <= 0.0 Then
                    PGrid.Rows(RowIndex).Cells("weight").ErrorText = "Invalid Unit"
                    ERROR_MESSAGE = ERROR_MESSAGE & "weight" & ";"
                    ERROR_COUNT = True
                Else
                    PGrid.Rows(RowIndex).Cells("weight").ErrorText = ""
                End If
            Else
                PGrid.Rows(RowIndex).Cells("weight").ErrorText = ""
                PGrid.Rows(RowIndex).Cells("weight").Value = 0
            End If
            If Val(PGrid.Rows(RowIndex).Cells("Unit").Tag) = 0 Or PGrid.Rows(RowIndex).Cells("Unit").Value = "" Then
                PGrid.Rows(RowIndex).Cells("Unit").ErrorText = "Invalid Unit"
                ERROR_MESSAGE = ERROR_MESSAGE & "Unit" & ";"
                ERROR_COUNT = True
            Else
                PGrid.Rows(RowIndex).Cells("Unit").ErrorText = ""
            End If
            ' If the Tax check throws, the exception is swallowed here, so the row is not marked
            ' in error for it and the later checks still run.
            Try
                If Val(PGrid.Rows(RowIndex).Cells("Tax").Tag) = 0 Then
                    PGrid.Rows(RowIndex).Cells("Tax").ErrorText = "Invalid Tax"
                    ERROR_MESSAGE = ERROR_MESSAGE & "Tax" & ";"
                    ERROR_COUNT = True
                Else
                    PGrid.Rows(RowIndex).Cells("Tax").ErrorText = ""
                End If
            Catch ex As Exception
            End Try
            ' The message uses the column's header text, so a column shown as "Rate" produces
            ' "Invalid Rate" and "Rate;".
            If Val(PGrid.Rows(RowIndex).Cells("Salesrate").Value) <= 0.0 Then
                PGrid.Rows(RowIndex).Cells("Salesrate").ErrorText = "Invalid " & PGrid.Columns("Salesrate").HeaderText
                ERROR_MESSAGE = ERROR_MESSAGE & PGrid.Columns("Salesrate").HeaderText & ";"
                ERROR_COUNT = True
            Else
                PGrid.Rows(RowIndex).Cells("Salesrate").ErrorText = ""
            End If
            Try
                ' With SALESALERT set to 1, a sales rate at or below the purchase rate sets the
                ' cell text and adds to the message. It does not set ERROR_COUNT, so the row text
                ' shows it only if another check also failed.
                If MAINFORM.GENERAL_OPTIONS_1.Item("SALESALERT") = 1 Then
                    If Val(PGrid.Rows(RowIndex).Cells("SalesRate").Value) <= Val(PGrid.Rows(RowIndex).Cells("PurchaseRate").Value) Then
                        PGrid.Rows(RowIndex).Cells("Salesrate").ErrorText = "Purchaserate>=SalesRate Please Change"
                        PGrid.Rows(RowIndex).Cells("Salesrate").Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                        DIFFERENCE_RATE = Val(PGrid.Rows(RowIndex).Cells("SalesRate").Value) - Val(PGrid.Rows(RowIndex).Cells("PurchaseRate").Value)
                        ERROR_MESSAGE = ERROR_MESSAGE & "Purchaserate>=SalesRate Please Change"
                    End If
                End If
            Catch ex As Exception
            End Try
            ' Stock is checked only on the SALES table when negative stock is set to NOT ALLOW.
            ' This runs last: a negative stock replaces any earlier text on the Quantity cell, and
            ' enough stock clears it unless the quantity was flagged invalid above.
            If TABLE = "SALES" Then
                If NEGATIVE_STOCK = "NOT ALLOW" Then
                    If Val(PGrid.Rows(RowIndex).Cells("BALANCEQTY").Value) < Val(PGrid.Rows(RowIndex).Cells("Quantity").Value) Then
                        ERROR_MESSAGE = ERROR_MESSAGE & PGrid.Columns("Quantity").HeaderText & ";"
                        PGrid.Rows(RowIndex).Cells("Quantity").ErrorText = "Negative Stock"
                        ERROR_COUNT = True
                    ElseIf Not ERROR_MESSAGE.StartsWith("Qty;") Then
                        PGrid.Rows(RowIndex).Cells("Quantity").ErrorText = ""
                    End If
                End If
            End If
        Catch ex As Exception
            ERROR_MESSAGE = ERROR_MESSAGE & "Check" & ";"
            ERROR_COUNT = True
        End Try
        ' The row text lists each failed field followed by ";", e.g. "Error: Qty;Unit;". If any
        ' step above throws, the row is marked in error and the text shows the checks done so far.
        If ERROR_COUNT = True Then
            PGrid.Rows(RowIndex).ErrorText = "Error: " & ERROR_MESSAGE
        Else
            PGrid.Rows(RowIndex).ErrorText = ""
        End If
        If ERROR_COUNT = True Then
            PGrid.Rows(RowIndex).ErrorText = "Error: " & ERROR_MESSAGE
        Else
            PGrid.Rows(RowIndex).ErrorText = ""
        End If
    End Sub
    Public Sub Grid_Row_Batch_Less(ByVal ColumnName As String, ByVal I As Integer)
        Try
            Dim _sales_rate As Decimal = PGrid.Rows(I).Cells("SalesRate").Value
            If ColumnName = "DiscountRate" Then
                Dim _discountrate As Decimal = Val(PGrid.Rows(I).Cells("DiscountRate").Value)
                Dim _unitpcs As Decimal = PGrid.Rows(I).Cells("UnitQty").Value
                PGrid.Rows(I).Cells("DiscountRate").Value = _discountrate
                ' Example: SalesRate 200, DiscountRate 10 and UnitQty 2 give 200 × 0.10 × 2 = 40
                ' in DiscountAmount.
                Dim _discount As Decimal = _sales_rate * (_discountrate / 100) * _unitpcs
                PGrid.Rows(I).Cells("DiscountAmount").Value = _discount
            ElseIf ColumnName = "DiscountAmount" Then
                Dim _discountamt As Decimal = Val(PGrid.Rows(I).Cells("SalesRate").Value)
                Dim Qty As Decimal = Nothing
                ' The quantity source is chosen from the current row's Tag, not row I's Tag. A Tag
                ' of 1 uses UnitQty, and any other Tag uses Quantity.
                If PGrid.CurrentRow.Tag = 1 Then
                    Qty = Val(PGrid.Rows(I).Cells("UnitQty").Value)
                Else
                    Qty = Val(PGrid.Rows(I).Cells("Quantity").Value)
                End If
                Try
                    ' For weighed items the quantity is scaled by the weight, so 2 pieces at 0.5
                    ' count as 1.
                    If Val(PGrid.Rows(I).Cells("Weightscale").Tag) = 1 Then
                        Qty = Qty * Val(PGrid.Rows(I).Cells("Weight").Value)
                    End If
                Catch ex As Exception
                End Try
                Dim _totalamount As Decimal = Qty * _discountamt
                Dim _discountrate As Decimal = Val(PGrid.Rows(I).Cells("DiscountAmount").Value)
                ' Example: SalesRate 50, quantity 4 and DiscountAmount 20 give 20 × 100 / 200 = 10
                ' percent. A zero total makes the Decimal division throw, and DiscountRate is left
                ' unchanged.
                Dim _disc As Decimal = (_discountrate * 100) / _totalamount
                PGrid.Rows(I).Cells("DiscountRate").Value = _disc
            Else
                If ColumnName = "Unit" Then
                    ' UnitQty's Tag holds a per-unit factor. For example, Quantity 3 with a Tag of
                    ' 12 gives a UnitQty of 36.
                    PGrid.Rows(I).Cells("UnitQty").Value = PGrid.Rows(I).Cells("Quantity").Value * PGrid.Rows(I).Cells("UnitQty").Tag
                Else
                    If ColumnName = "TAX" Then
                        ' The TAXAmount Tag holds the tax percentage, applied to SalesRate minus
                        ' the current row's DiscountRate. For example, 5 percent on 100 − 10 gives
                        ' 4.5.
                        PGrid.Rows(I).Cells("TAXAmount").Value = (Val(PGrid.Rows(I).Cells("TAXAmount").Tag) / 100) * (PGrid.Rows(I).Cells("SalesRate").Value - Val(PGrid.CurrentRow.Cells("DiscountRate").Value))
                    End If
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Shared handler for the six entry boxes. The sender is late bound, so it must expose
    ''' BackColor and ForeColor.
    ''' </summary>
    Private Sub Data_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TBatchNo.GotFocus, TQuantity.GotFocus, TRate.GotFocus, TDiscount.GotFocus, TMrp.GotFocus, TCashreceipt.GotFocus
        sender.BackColor = Color.NavajoWhite
        sender.ForeColor = Color.Blue
    End Sub

    Private Sub Data_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TBatchNo.LostFocus, TQuantity.LostFocus, TRate.LostFocus, TDiscount.LostFocus, TMrp.LostFocus, TCashreceipt.LostFocus
        sender.BackColor = Color.Azure
        sender.ForeColor = Color.Black
        Dim NAME As String = sender.nAME
        ' Only TBatchNo and TCashreceipt keep their text on leaving focus. The other four boxes
        ' are emptied each time focus leaves them.
        If NAME = "TBatchNo" Or NAME = "TCashreceipt" Then
        Else
            sender.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Closing is cancelled while any grid row remains, and the status label shows the row count,
    ''' for example "3 Records,Can't Close".
    ''' </summary>
    Private Sub MASTER_SALES_SUPERMART_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If PGrid.RowCount <> 0 Then
            e.Cancel = True
            LStatus.Text = PGrid.RowCount & " Records,Can't Close"
            Exit Sub
        End If
        Try
            ' The port and timer are stopped only after the row check, once closing goes ahead.
            SerialPort1.Close()
            Timer1.Stop()
        Catch ex As Exception
        End Try
    End Sub
End Class
