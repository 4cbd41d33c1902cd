''' <summary>
''' Activation dialog opened by LOGIN_MENU_CLICK when the licence check fails. It shows this
''' machine's System ID, to be quoted when asking for a key, writes the key the user types through
''' General_Class.WriteSecurity, and accepts it only when General_Class.CheckSecurity then passes.
''' </summary>
Public Class LICENSE

    Private Sub LICENSE_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            TSystemID.Text = General_Class.Sys_Security()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub LICENSE_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        TKey.Focus()
    End Sub

    Private Sub BTN_ACTIVATE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_ACTIVATE.Click
        If TKey.Text.Trim = "" Then
            MsgBox("Invalid Key")
            TKey.Focus()
            Exit Sub
        End If
        General_Class.WriteSecurity(TKey.Text.Trim)
        If Not General_Class.CheckSecurity() Then
            MsgBox("Invalid Key")
            TKey.Focus()
            Exit Sub
        End If
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BTN_CANCEL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_CANCEL.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
