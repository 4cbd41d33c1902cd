''' <summary>
''' Dialog that accepts with OK when Enter is pressed in Nametxt.
''' </summary>
Public Class frmTamilproduct

    Private Sub TextBox2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Nametxt.KeyDown
        If e.KeyCode = Keys.Enter Then
            Me.DialogResult = DialogResult.OK
            Me.Close()
        End If

    End Sub


    Private Sub frmTamilproduct_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        ' TopMost keeps the dialog above other windows while Nametxt takes input.
        Me.TopMost = True
        Me.Nametxt.Focus()
    End Sub
End Class
