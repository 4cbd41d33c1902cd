''' <summary>
''' User Cash Clear: the day cash closing of DAYCASH for the logged-in user only (the user list is
''' fixed to that user; an ADMIN may still choose another user).
''' </summary>
Public Class UserDayCash
    Inherits DAYCASH

    Private Sub UserDayCash_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = "User Cash Clear"
        Dim Current As String = MAINFORM.Username.Caption & ""
        If txtuser.Items.Contains(Current) Then
            txtuser.Text = Current
            txtuser.Enabled = (MAINFORM.Usertype.Caption = "ADMIN")
        End If
    End Sub
End Class
