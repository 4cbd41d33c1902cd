' Validates and edits rows of the purchase grid PGrid. Check_Error_Grid checks one row's quantity,
' product, batch, weight, location, unit and tax cells, sets each cell's ErrorText and puts a
' summary on the row. Before the unit check, it may restore the unit name from Master_Unit. When a
' cell edit begins, PGrid_CellBeginEdit shows CGrid for lookup columns and calls
' Clear_Un_Releted_GridValue with "B" to save the cell's current value. A later call with "E" puts
' that saved value back if the edit leaves zero.
Imports System.Data.SqlClient
Imports System.Data.DataTable
Partial Public Class MASTER_PURCHASE_GST_NEW
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each failed check sets that cell's ErrorText and adds a name with a semicolon to errwhat.
    ''' For example, a row with no product and no tax ends with the row error "Error: Product;Tax;".
    ''' </summary>
    Public Sub Check_Error_Grid(RowIndex As Integer)
        Dim err As Boolean = False
        Dim errwhat As String = ""
        ' Zero Quantity is accepted when FreeProductQty is nonzero, so Quantity 0 with free
        ' quantity 5 passes.
        If Val(PGrid.Rows(RowIndex).Cells("Quantity").Value) = 0 Then
            If Val(PGrid.Rows(RowIndex).Cells("FreeProductQty").Value) = 0 Then
                PGrid.Rows(RowIndex).Cells("Quantity").ErrorText = "Invalid Quantity"
                errwhat = "Qty;"
                err = True
            Else
                PGrid.Rows(RowIndex).Cells("Quantity").ErrorText = ""
            End If
        Else
            PGrid.Rows(RowIndex).Cells("Quantity").ErrorText = ""
        End If
        ' A product needs both a nonzero Tag (its id) and non-empty display text.
        If (Val(PGrid.Rows(RowIndex).Cells("Product").Tag) = 0) Or (PGrid.Rows(RowIndex).Cells("Product").Value = "") Then
            PGrid.Rows(RowIndex).Cells("Product").ErrorText = "Invalid Product"
            errwhat = errwhat & "Product;"
            err = True
        Else
            PGrid.Rows(RowIndex).Cells("Product").ErrorText = ""
        End If
        ' Only rows whose Tag is 1 need a real batch. Any other row gets "BASE" and no error.
        If Val(PGrid.Rows(RowIndex).Tag) = 1 Then
            Try
                ' A Nothing Value makes ToString throw here. The Catch then blanks the value and
                ' zeroes the Tag, so the check below flags the batch instead of crashing.
                If IsDBNull(PGrid.Rows(RowIndex).Cells("BatchNO").Tag) Then
                    PGrid.Rows(RowIndex).Cells("BatchNO").Tag = 0
                End If
                If PGrid.Rows(RowIndex).Cells("BatchNO").Value.ToString Is Nothing Then
                    PGrid.Rows(RowIndex).Cells("BatchNO").Value = ""
                End If
            Catch ex As Exception
                PGrid.Rows(RowIndex).Cells("BatchNO").Value = ""
                PGrid.Rows(RowIndex).Cells("BatchNO").Tag = 0
            End Try
            If PGrid.Rows(RowIndex).Cells("BatchNO").Value.ToString = "" Or Val(PGrid.Rows(RowIndex).Cells("BatchNO").Tag) = 0 Then
                PGrid.Rows(RowIndex).Cells("BatchNO").ErrorText = "Invalid BatchNO"
                errwhat = errwhat & "BatchNO;"
                err = True
            Else
                PGrid.Rows(RowIndex).Cells("BatchNO").ErrorText = ""
            End If
        Else
            PGrid.Rows(RowIndex).Cells("BatchNO").Value = "BASE"
            PGrid.Rows(RowIndex).Cells("BatchNO").ErrorText = ""
        End If
        ' Weight is checked only when the Weightscale Tag marks the item as weighed. A weight of
        ' zero or less fails.
        If Val(PGrid.Rows(RowIndex).Cells("Weightscale").Tag) = 1 Then
            If Val(PGrid.Rows(RowIndex).Cells("weight").Value) <= 0 Then
                PGrid.Rows(RowIndex).Cells("weight").ErrorText = "Invalid Unit"
                errwhat = errwhat & "weight;"
                err = True
            Else
                PGrid.Rows(RowIndex).Cells("weight").ErrorText = ""
            End If
        Else
            PGrid.Rows(RowIndex).Cells("weight").ErrorText = ""
        End If
        Try
            ' If the shown unit name is not in Master_Unit, the name is reloaded using the unit id
            ' in the Tag, with quotes doubled. Lookup errors are ignored, and the unit check below
            ' still runs.
            If General_Class.SingleInteger("Select Count(*) from Master_Unit Where Name='" & Replace(CStr(PGrid.Rows(RowIndex).Cells("Unit").Value), "'", "''") & "'", False) = 0 Then
                PGrid.Rows(RowIndex).Cells("Unit").Value = General_Class.SingleString("Select Name from Master_Unit Where ID='" & Replace(CStr(PGrid.Rows(RowIndex).Cells("Unit").Tag), "'", "''") & "'")
            End If
        Catch ex As Exception

        End Try

        ' Location is checked only when location-wise stock is on. A failing location also has its
        ' text cleared, so the user must pick again.
        If LOCATION_WISE_STOCK_MAINTAIN = 1 Then
            If Val(PGrid.Rows(RowIndex).Cells(Allocation.Name).Tag) = 0 Then
                PGrid.Rows(RowIndex).Cells(Allocation.Name).ErrorText = "Invalid Location"
                PGrid.Rows(RowIndex).Cells(Allocation.Name).Value = ""
                errwhat = errwhat & "Location;"
                err = True
            Else
                If (Val(PGrid.Rows(RowIndex).Cells(Allocation.Name).Tag) = 0) Or (PGrid.Rows(RowIndex).Cells(Allocation.Name).Value = "") Then
                    PGrid.Rows(RowIndex).Cells(Allocation.Name).ErrorText = "Invalid Location"
                    PGrid.Rows(RowIndex).Cells(Allocation.Name).Value = ""
                    errwhat = errwhat & "Location;"
                    err = True
                Else
                    PGrid.Rows(RowIndex).Cells(Allocation.Name).ErrorText = ""
                End If
            End If
        End If
        ' This runs after the name lookup above, so a repaired name can pass. A failing unit has
        ' its text cleared.
        If (Val(PGrid.Rows(RowIndex).Cells("Unit").Tag) = 0) Or (PGrid.Rows(RowIndex).Cells("Unit").Value = "") Then
            PGrid.Rows(RowIndex).Cells("Unit").ErrorText = "Invalid Unit"
            PGrid.Rows(RowIndex).Cells("Unit").Value = ""
            errwhat = errwhat & "Unit;"
            err = True
        Else
            PGrid.Rows(RowIndex).Cells("Unit").ErrorText = ""
        End If

        Try
            ' Convert.ToString turns a null Tax value into "" instead of throwing. If an exception
            ' does occur, the tax ErrorText keeps its earlier value.
            If (Val(PGrid.Rows(RowIndex).Cells("Tax").Tag) = 0) Or (Convert.ToString(PGrid.Rows(RowIndex).Cells("Tax").Value) = "") Then
                PGrid.Rows(RowIndex).Cells("Tax").ErrorText = "Invalid Tax"
                errwhat = errwhat & "Tax;"
                err = True
            Else
                PGrid.Rows(RowIndex).Cells("Tax").ErrorText = ""
            End If
        Catch ex As Exception
        End Try
        If err = True Then
            PGrid.Rows(RowIndex).ErrorText = "Error: " & errwhat
        Else
            PGrid.Rows(RowIndex).ErrorText = ""
        End If
        If err = True Then
            PGrid.Rows(RowIndex).ErrorText = "Error: " & errwhat
        Else
            PGrid.Rows(RowIndex).ErrorText = ""
        End If
    End Sub
    ''' <summary>
    ''' "B" copies the value of columns whose DataPropertyName is 1 into the cell's ToolTipText. "E"
    ''' puts it back when the edit leaves zero. For example, 12.5 cleared to 0 returns to 12.5, and
    ''' a saved value of 0 leaves 0.
    ''' </summary>
    Public Sub Clear_Un_Releted_GridValue(ByVal I As Integer, ByVal J As Integer, ByVal Tag As String)
        If Tag = "B" Then
            If Val(PGrid.Columns(J).DataPropertyName) = 1 Then
                PGrid.Rows(I).Cells(J).ToolTipText = PGrid.Rows(I).Cells(J).Value
            End If
        ElseIf Tag = "E" Then
            If PGrid.Columns(J).Name = Quantity.Name Then
                If Val(PGrid.Rows(I).Cells(Quantity.Name).Value) = 0 Then

                    ' With the PURCHASEZEROQTY option set to 1, a zero Quantity is kept rather
                    ' than restored.
                    If MAINFORM.GENERAL_OPTIONS_1("PURCHASEZEROQTY") = 1 Then
                        Exit Sub
                    End If
                End If
            End If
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
    Private Sub PGrid_CellBeginEdit(sender As Object, e As DataGridViewCellCancelEventArgs) Handles PGrid.CellBeginEdit
        Try
            Dim J As String = PGrid.Columns(e.ColumnIndex).Name
            ' Product, location, group and unit columns always show the CGrid lookup. Quantity
            ' shows it only when CGrid already has rows.
            If J = Product.Name Or J = Allocation.Name Or J = Groupname.Name Or Unit.Name = J Then
                CGrid.Visible = True
            End If
            If J = Quantity.Name And Not CGrid.Rows.Count = 0 Then
                CGrid.Visible = True
            End If
        Catch ex As Exception

        End Try
        ' Called outside the Try, so the value is saved even if showing CGrid fails.
        Clear_Un_Releted_GridValue(e.RowIndex, e.ColumnIndex, "B")
    End Sub

End Class
