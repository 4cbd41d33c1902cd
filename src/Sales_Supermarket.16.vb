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

End Class
