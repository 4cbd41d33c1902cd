''' <summary>
''' A password prompt: OK, Cancel, or Enter in TextBox1 sets the dialog result and closes the form,
''' and TextBox1 takes the focus with its text selected once the form is shown.
''' </summary>
Public Class PASSWORDFORM
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub PASSWORDFORM_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Done in Shown because a control takes the focus only once the form is visible; selecting
        ' all lets typing replace any earlier text.
        TextBox1.Focus()
        TextBox1.SelectAll()
    End Sub

    ''' <summary>
    ''' Enter in the password box confirms like OK.
    ''' </summary>
    Private Sub TextBox1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox1.KeyDown
        If e.KeyCode = Keys.Return Then
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub
End Class
