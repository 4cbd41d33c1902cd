''' <summary>
''' An account entry dialog with name, short name and parent group fields, plus an optional image
''' chosen from disk. On load, Loaddata reads the form's Tag as a number. A value of 19 widens the
''' form and disables the parent list. Any other nonzero value fills the parent list from the
''' Master_Group names whose Value matches it. OK closes with DialogResult.OK and Cancel with Abort,
''' leaving the entered values on the controls.
''' </summary>
Public Class frmAccount

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Abort
        Me.Close()

    End Sub
    Sub Loaddata()

        ' Val yields 0 for a missing or non-numeric Tag, so such a form takes the narrow layout
        ' and skips the group query.
        If Val(Tag) = 19 Then
            Me.Width = 508
            Parenttxt.Enabled = False
        Else
            Me.Width = 369
        End If
        If Val(Tag) <> 19 Then
            Try

                If Not Val(Tag) = 0 Then
                    Parenttxt.Items.Clear()
                    Dim dt As DataTable = General_Class.Get_Datatable("Select Name from Master_Group Where Value='" & Val(Tag) & "'")
                    For i As Integer = 0 To dt.Rows.Count - 1
                        Parenttxt.Items.Add(dt.Rows(i)(0))
                        ' If several names contain "sundry", the last match sets the text.
                        If dt.Rows(i)(0).ToString().ToLower().Contains("sundry") Then
                            Parenttxt.Text = dt.Rows(i)(0)
                        End If
                    Next

                End If

                ' A non-empty AccessibleName selects that item, and IndexOf gives -1 if it is
                ' absent, which clears the selection. Otherwise index 0 replaces any "sundry"
                ' pick. On an empty list, index 0 throws and the Catch swallows it.
                If Not Parenttxt.AccessibleName = "" Then
                    Parenttxt.SelectedIndex = Parenttxt.Items.IndexOf(Parenttxt.AccessibleName)
                Else
                    Parenttxt.SelectedIndex = 0
                End If
            Catch ex As Exception

            End Try
        End If
    End Sub

    Private Sub frmAddRoom_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Loaddata()

    End Sub
    Private Sub accountDebit_KeyDown(sender As Object, e As KeyEventArgs) Handles Nametxt.KeyDown, Parenttxt.KeyDown, Shortnametxt.KeyDown
        If e.KeyCode = Keys.Enter Then
            Try
                ' Enter acts like Tab, moving focus through the fields.
                SendKeys.Send("{TAB}")
            Catch ex As Exception

            End Try

        End If
    End Sub

    Private Sub TImage_Click(sender As Object, e As EventArgs) Handles TImage.Click

        Dim FD As New OpenFileDialog With {.Filter = "Image Files|*.jpg;*.jpeg;*.png;*.bmp;*.gif"}

        If FD.ShowDialog = Windows.Forms.DialogResult.OK Then
            Select Case DirectCast(sender, PictureBox).Name
                Case "TImage"
                    TImage.ImageLocation = FD.FileName
                    ' Tag keeps the chosen file path alongside the displayed image.
                    TImage.Tag = FD.FileName
            End Select

        End If
    End Sub

End Class
