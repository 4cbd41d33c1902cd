''' <summary>
''' A small dialog that shows only the buttons named by the Tag string set before it opens, and
''' returns the DialogResult of the button pressed. Load reads the Tag in upper case and lays the
''' buttons out full width or in equal halves or thirds of Panel1. Every button shares one click
''' handler, and pressing Enter in TxtBOX returns OK. A missing Tag falls back to OK, and an unknown
''' Tag makes no button visible here.
''' </summary>
Public Class Message_Box

    Private Sub Message_Box_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Locaiton As String = "OK"
        Try
            ' A Tag of Nothing throws in ToString, and the catch keeps "OK".
            Locaiton = Me.Tag.ToString.ToUpper
        Catch ex As Exception

        End Try

        '------------------------------------
        If Locaiton = "YES" Then
            Yes.Visible = True
            Yes.Dock = DockStyle.Fill
            Yes.Focus()
        End If
        If Locaiton = "NO" Then
            No.Visible = True
            No.Dock = DockStyle.Fill
            No.Focus()
        End If
        If Locaiton = "OK" Then
            OK.Visible = True
            OK.Dock = DockStyle.Fill
            OK.Focus()
        End If
        If Locaiton = "CANCEL" Then
            Cancel.Visible = True
            Cancel.Dock = DockStyle.Fill
            Cancel.Focus()
        End If
        '------------------------
        If Locaiton = "YESNO" Then
            Yes.Visible = True
            No.Visible = True
            Yes.Dock = DockStyle.Left
            No.Dock = DockStyle.Left
            ' Each of the two buttons takes half of Panel1, so a width of 300 gives 150 each.
            Yes.Width = CInt(Math.Round(Me.Panel1.Width / 2, 0))
            No.Width = CInt(Math.Round(Me.Panel1.Width / 2, 0))
            Yes.Focus()
        End If
        '-----------------------
        If Locaiton = "INPUTOKCANCEL" Then
            OK.Visible = True
            Cancel.Visible = True
            OK.Dock = DockStyle.Left
            Cancel.Dock = DockStyle.Left
            OK.Width = CInt(Math.Round(Me.Panel1.Width / 2, 0))
            Cancel.Width = CInt(Math.Round(Me.Panel1.Width / 2, 0))

            TxtBOX.Focus()
        End If
        '---------------------
        If Locaiton = "INPUTOKNO" Then
            OK.Visible = True
            No.Visible = True
            OK.Dock = DockStyle.Left
            No.Dock = DockStyle.Left
            OK.Width = CInt(Math.Round(Me.Panel1.Width / 2, 0))
            No.Width = CInt(Math.Round(Me.Panel1.Width / 2, 0))

            TxtBOX.Focus()
        End If
        If Locaiton = "INPUTOKDELETECANCEL" Then
            OK.Visible = True
            Delete.Visible = True
            Cancel.Visible = True
            OK.Dock = DockStyle.Left
            Cancel.Dock = DockStyle.Left
            ' Three buttons share Panel1 in thirds, so a width of 300 gives 100 each.
            OK.Width = CInt(Math.Round(Me.Panel1.Width / 3, 0))
            Cancel.Width = CInt(Math.Round(Me.Panel1.Width / 3, 0))
            Delete.Width = CInt(Math.Round(Me.Panel1.Width / 3, 0))

            TxtBOX.Focus()
        End If
    End Sub

    Private Sub OK_Click(sender As System.Object, e As System.EventArgs) Handles OK.Click, Cancel.Click, Delete.Click, Yes.Click, No.Click
        ' The sender is read late-bound, so each button's own DialogResult property decides what
        ' the caller receives. It is set before Close.
        Me.DialogResult = sender.DialogResulT
        Me.Close()
    End Sub

    Private Sub Message_Box_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        ' Focus set during Load can have no effect before the form is visible, so the text box is
        ' focused again here.
        If TxtBOX.Visible Then
            TxtBOX.Focus()
        End If
    End Sub

    Private Sub TxtBOX_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles TxtBOX.KeyDown
        Try
            '----------
            If e.KeyCode = Keys.Enter Then

                ' Enter returns OK whichever buttons are shown.
                Me.DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()

            End If
        Catch ex As Exception

        End Try

    End Sub

End Class
