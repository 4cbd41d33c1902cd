''' <summary>
''' Shows the gap between the invoice value and the cash entered as a balance or a refund,
''' recalculated on each cash edit; Enter or OK closes the dialog with OK.
''' </summary>
Public Class frmCash
    Sub Loadinfo()
        Dim result As Decimal
        ' Val treats unreadable text as zero; an invoice of 100 and cash of 120 give -20, shown as
        ' Refund 20.
        result = Val(LInvoicevalue.Text) - Val(Me.TCashreceipt.Text)
        If result >= 0.0 Then
            BGroup.Text = "Balance"
        Else
            BGroup.Text = "Refund"
        End If
        LRefund.Text = Math.Abs(result)
    End Sub
    Private Sub TCashreceipt_EditValueChanged(sender As Object, e As EventArgs) Handles TCashreceipt.EditValueChanged
        Loadinfo()
    End Sub
    Private Sub TCashreceipt_KeyDown(sender As Object, e As KeyEventArgs) Handles TCashreceipt.KeyDown
        ' Key code 13 is Enter.
        If e.KeyCode = 13 Then
            Me.DialogResult = DialogResult.OK
        End If
    End Sub

    Private Sub BTNOk_Click(sender As Object, e As EventArgs) Handles BTNOk.Click
        Me.DialogResult = DialogResult.OK
    End Sub
End Class
