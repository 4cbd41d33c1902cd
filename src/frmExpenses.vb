Public Class frmExpenses
    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        ' Val reads only a leading number, so the amount must also be numeric as a whole.
        If LRoomNo.Text = "" Or ParticularTxt.Text = "" Or Not IsNumeric(AmountTXT.Text) OrElse Val(AmountTXT.Text) < 0 Then
            MsgBox("Invalid Input")
        Else
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

End Class
