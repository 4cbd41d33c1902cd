''' <summary>
''' Takes an amount against the invoice value, shows the difference as Balance or Refund, and closes
''' with OK on Enter or the button. Keys that would lift the amount above the invoice value are
''' dropped, and each text change recalculates the display.
''' </summary>
Public Class frmPointsdiscount
    Sub Loadinfo()
        ' Val reads the leading number, so invoice 100 and amount 30 give 70 as Balance, while
        ' amount 120 gives -20, shown as Refund 20.
        Dim TICN As Decimal = Val(LInvoicevalue.Text) - Val(TAmount.Text)
        If TICN >= 0 Then
            BGroup.Text = "Balance"
        Else
            BGroup.Text = "Refund"
        End If
        LRefund.Text = Math.Abs(TICN)

    End Sub

    Private Sub TAmount_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TAmount.KeyPress
        Try
            Dim ASCIINO As String
            ASCIINO = Asc(e.KeyChar)
            ' Backspace always passes so the amount can shrink.
            If ASCIINO = 8 Then Exit Sub
            If TAmount.SelectionLength = 0 Then
                ' With text selected the key replaces it, so inserting would misjudge; only
                ' unselected input is checked.
                Dim bal As Decimal = Val(LInvoicevalue.Text) - Val(TAmount.Text.Insert(TAmount.SelectionStart, e.KeyChar.ToString()))
                If bal < 0 Then
                    ' Chr(0) discards the key: with invoice 50 and text 5, typing 9 makes 59, so
                    ' it is dropped.
                    e.KeyChar = Chr(0)
                End If
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub TCashreceipt_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles TAmount.KeyDown
        If e.KeyCode = Keys.Enter Then
            DialogResult = DialogResult.OK
        End If
    End Sub

    Private Sub BTNOk_Click(sender As System.Object, e As System.EventArgs) Handles BTNOk.Click
        DialogResult = DialogResult.OK

    End Sub

    Private Sub TAmount_TextChanged(sender As System.Object, e As System.EventArgs) Handles TAmount.TextChanged
        Loadinfo()
    End Sub
End Class
