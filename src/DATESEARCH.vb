''' <summary>
''' Date picker: callers read MCalender.SelectionStart after OK.
''' </summary>
Public Class DATESEARCH
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub DATESEARCH_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        MCalender.Focus()
    End Sub

    ''' <summary>
    ''' Enter on the calendar takes the selected date like OK.
    ''' </summary>
    Private Sub MCalender_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MCalender.KeyDown
        If e.KeyCode = Keys.Return Then
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub
End Class
