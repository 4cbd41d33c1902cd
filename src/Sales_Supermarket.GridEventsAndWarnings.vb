Partial Public Class Sales_Supermarket
    ''' <summary>Colours a grid row after Check_Error_Grid: a row with an error is shown in pink.</summary>
    Public Sub Warningcolors(ByVal RowIndex As Integer)
        Try
            If PGrid.Rows(RowIndex).ErrorText <> "" Then
                PGrid.Rows(RowIndex).DefaultCellStyle.BackColor = Color.MistyRose
            Else
                PGrid.Rows(RowIndex).DefaultCellStyle.BackColor = Color.Empty
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' True (and a message) when the voucher may no longer be deleted: an amount has already been
    ''' received against it (Cash_Body rows with TowardsVNo = the voucher).
    ''' </summary>
    Function StopVoucher(ByVal VNo As String) As Boolean
        If Val(Sql_Scalar("Select Count(*) From Cash_Body Where TowardsVNo=@P0", VNo)) <> 0 Then
            MsgBox("This Bill Already Amount Received! Can't Delete It")
            Return True
        End If
        Return False
    End Function

    Private Sub LDiscount_II_Click(sender As Object, e As EventArgs) Handles LDiscount_II.Click
        If Sales_BillDiscount(LDiscount_II, "") Then Summations("")
    End Sub

    ''' <summary>The tender total: a click takes the cash tender, as F2 does.</summary>
    Private Sub LTender_Click(sender As Object, e As EventArgs) Handles LTender.Click
        Tender_Receipt(F2_Cash.Name)
    End Sub

    ''' <summary>The cell entered is marked in the selected line.</summary>
    Private Sub PGrid_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles PGrid.CellEnter
        For Each C As DataGridViewCell In PGrid.Rows(e.RowIndex).Cells : C.Style.SelectionBackColor = Color.Empty : Next
        PGrid.Rows(e.RowIndex).Cells(e.ColumnIndex).Style.SelectionBackColor = Color.Goldenrod
    End Sub

    ''' <summary>Each line shows its number in the row header; a line removed changes the totals.</summary>
    Private Sub PGrid_RowsAdded(sender As Object, e As DataGridViewRowsAddedEventArgs) Handles PGrid.RowsAdded
        For I As Integer = e.RowIndex To PGrid.Rows.Count - 1 : PGrid.Rows(I).HeaderCell.Value = (I + 1).ToString : Next
    End Sub

    Private Sub PGrid_RowsRemoved(sender As Object, e As DataGridViewRowsRemovedEventArgs) Handles PGrid.RowsRemoved
        Summations("")
    End Sub

    ''' <summary>Quantity and rate boxes take numbers only: digits, one decimal point and control keys.</summary>
    Private Sub Number_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TQuantity.KeyPress, TRate.KeyPress
        If Char.IsControl(e.KeyChar) Or Char.IsDigit(e.KeyChar) Then Exit Sub
        If e.KeyChar = "." AndAlso Not CStr(sender.Text & "").Contains(".") Then Exit Sub
        e.Handled = True
    End Sub
End Class
