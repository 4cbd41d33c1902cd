''' <summary>
''' Shows the gap between the invoice value and the entered amount as a "Balance" or "Refund"
''' figure, refreshed on every edit of the amount. Keystrokes that would push the amount above the
''' invoice value are dropped, and Enter or the OK button closes the form with OK.
''' </summary>
Public Class frmWallet
    Public Sub Loadinfo()
        ' Val reads only the leading number of each text, so blank or non-numeric text counts as
        ' 0.
        Dim Re As Decimal = Val(LInvoicevalue.Text) - Val(TAmount.Text)
        ' Zero difference counts as Balance.
        If Re >= 0 Then
            BGroup.Text = "Balance"
        Else
            BGroup.Text = "Refund"
        End If
        ' Only the size is shown and the caption carries the sign: invoice 100 and amount 130 give
        ' -30, shown as Refund 30.
        LRefund.Text = Math.Abs(Re)
    End Sub
    Private Sub TCashreceipt_EditValueChanged(sender As Object, e As EventArgs) Handles TAmount.EditValueChanged
        Loadinfo()
    End Sub

    Private Sub TCashreceipt_KeyDown(sender As Object, e As KeyEventArgs) Handles TAmount.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter accepts the form without checking the amount.
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End If
    End Sub


    Private Sub BTNOk_Click(sender As Object, e As EventArgs) Handles BTNOk.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub TAmount_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TAmount.KeyPress
        Try
            Dim KeyAsc As String = Asc(e.KeyChar)
            ' Code 8 is backspace, which always passes.
            If KeyAsc <> 8 Then
                ' With text selected, the key passes unchecked.
                If TAmount.SelectionLength = 0 Then
                    ' Tests the amount as if the key were typed at the caret: with invoice 50 and "6"
                    ' entered, typing "0" after it gives 60, so the key is dropped.
                    Dim Re As Decimal = Val(LInvoicevalue.Text) - Val(TAmount.Text.Insert(TAmount.SelectionStart, e.KeyChar.ToString()))
                    If Re < 0 Then
                        ' Replacing the key with Chr(0) keeps the typed character out of the box.
                        e.KeyChar = Chr(0)
                    End If
                End If
            End If
        Catch EX As Exception
        End Try
    End Sub

    Private Sub GroupControl2_Paint(sender As Object, e As PaintEventArgs) Handles GroupControl2.Paint

    End Sub
End Class
