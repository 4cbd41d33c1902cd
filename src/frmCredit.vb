''' <summary>
''' Compares the amount typed in TAmount with the payable in LInvoicevalue and shows the difference
''' as a Balance or a Refund. Every edit recomputes this through Loadinfo, and keys typed with no
''' selection are dropped if they would push the amount above the payable. Enter or BTNOk closes the
''' form with OK only in the Balance state; in the Refund state they clear the amount and set
''' ctstop.
''' </summary>
Public Class frmCredit
    Dim ctstop As Boolean = False
    Public Sub Loadinfo()
        Dim cBalance As Decimal
        ' Val turns empty text into 0, so payable 120 with amount 150 gives -30.
        cBalance = Val(LInvoicevalue.Text) - Val(TAmount.Text)
        If cBalance >= 0 Then
            BGroup.Text = "Balance"
        Else
            BGroup.Text = "Refund"
        End If
        ' Only the size is shown, and BGroup carries the sign: -30 shows as 30 under Refund.
        LRefund.Text = Math.Abs(cBalance)
    End Sub

    Private Sub TCashreceipt_EditValueChanged(sender As Object, e As EventArgs) Handles TAmount.EditValueChanged, TCashreceipt.EditValueChanged
        Call Loadinfo()
    End Sub
    Private Sub TAmount_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TAmount.KeyPress
        Try
            Dim KeyAscii As String = Asc(e.KeyChar)
            ' Backspace always passes, so the amount can still be shortened.
            If KeyAscii = 8 Then Exit Sub
            If TAmount.SelectionLength = 0 Then
                ' Rejects the key when typing it at the caret would push the amount above the
                ' payable: payable 50, text "5", typing "1" after it gives 51.
                Dim CBalance As Decimal = Val(LInvoicevalue.Text) - Val(TAmount.Text.Insert(TAmount.SelectionStart, e.KeyChar.ToString()))
                If CBalance < 0 Then e.KeyChar = Chr(0)
            End If

        Catch ex As Exception

        End Try
    End Sub
    Private Sub TCashreceipt_KeyDown(sender As Object, e As KeyEventArgs) Handles TAmount.KeyDown, TCashreceipt.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' An amount above the payable cannot be accepted; it is wiped so it can be typed
            ' again.
            If BGroup.Text = "Refund" Then
                TAmount.Text = ""
                ctstop = True
            Else
                Me.DialogResult = Windows.Forms.DialogResult.OK
            End If
        End If
    End Sub
    Private Sub BTNOk_Click(sender As Object, e As EventArgs) Handles BTNOk.Click
        If BGroup.Text = "Refund" Then
            TAmount.Text = ""
            ctstop = True
        Else
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End If
    End Sub
End Class
