''' <summary>
''' Dialog form whose Tag picks which single button fills the window; clicking it closes the form
''' with that button's DialogResult, and the text box gets focus once shown.
''' </summary>
Public Class Multple_String_Box

    Private Sub Message_Box_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim _TMP As String = "OK"
        Try
            ' A missing Tag throws here and the error is swallowed, so the default OK stays; text
            ' other than OK or CANCEL shows neither button.
            _TMP = Me.Tag.ToString.ToUpper
        Catch ex As Exception

        End Try

        If _TMP = "OK" Then
            OK.Visible = True
            OK.Dock = DockStyle.Fill
            OK.Focus()
        End If
        If _TMP = "CANCEL" Then
            Cancel.Visible = True
            Cancel.Dock = DockStyle.Fill
            Cancel.Focus()
        End If

    End Sub

    Private Sub OK_Click(sender As Object, e As EventArgs) Handles OK.Click, Cancel.Click
        ' Reads the clicked button's own DialogResult late-bound, so one handler serves both OK
        ' and Cancel.
        Me.DialogResult = sender.DialogResulT
        Me.Close()
    End Sub

    Private Sub Message_Box_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        If TxtBOX.Visible = True Then
            TxtBOX.Focus()

        End If
    End Sub

    Private Sub TxtBOX_KeyDown(sender As Object, e As KeyEventArgs) Handles TxtBOX.KeyDown
        Try

            If e.KeyCode = Keys.Enter Then

            End If

        Catch ex As Exception

        End Try
    End Sub
End Class
