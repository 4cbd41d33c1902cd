' Hosts two editor forms inside CPanel and switches between them by name when either button is
' clicked. Each open routine hides every child of the panel and shows the child whose Name
' matches. It embeds a new non-top-level form only when no child matches, so these routines add at
' most one form per name. The room charges editor opens when the window is first shown, and
' RoundShape is reapplied to the panel on each resize.
Imports DevExpress.XtraBars

Public Class Hotel_Rooms


    ''' <summary>
    ''' Both buttons share this handler, which tells them apart by comparing the late-bound
    ''' sender.Name with each button's Name. A sender matching neither button does nothing.
    ''' </summary>
    Private Sub BTN_Sales_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_RoomsCategory.Click, BTN_RoomsMaster.Click
        Dim val As String = sender.Name
        If val = BTN_RoomsMaster.Name Then
            RoomsMaster()
        End If
        If val = BTN_RoomsCategory.Name Then

            RoomCharges()
        End If

    End Sub

    Sub RoomCharges()
        Try
            Dim objfrm As New Master_Room_Charges
            ' This Name is the key that the panel search below looks for, so both strings must
            ' stay equal.
            objfrm.Name = "MASTER_RoomCharges"
            ' The form cannot be added as a child control of CPanel while TopLevel is True.
            objfrm.TopLevel = False
            objfrm.FormBorderStyle = Windows.Forms.FormBorderStyle.None
            Dim f As Integer = 0
            Dim ObjFrm0
            ' Every child is hidden, including the match, which is shown again at once. With both
            ' editors embedded, only MASTER_RoomCharges stays visible.
            For i As Integer = 0 To CPanel.Controls.Count - 1
                CPanel.Controls(i).Hide()
                If CPanel.Controls(i).Name = "MASTER_RoomCharges" Then

                    ObjFrm0 = CPanel.Controls(i)
                    CPanel.Controls(i).Show()
                    f = 1
                End If
            Next
            ' A new editor is embedded only when none was found; otherwise the one just made is
            ' disposed and the found one is reused.
            If f = 0 Then
                CPanel.Controls.Add(objfrm)
                objfrm.Show()
            Else
                objfrm.Dispose()
            End If
        Catch ex As Exception
            Windows.Forms.MessageBox.Show(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Uses the same lookup-or-embed steps as RoomCharges, keyed on "frmRooms", but the form keeps
    ''' its border.
    ''' </summary>
    Sub RoomsMaster()
        Try
            Dim objfrm As New frmRooms
            objfrm.Name = "frmRooms"
            objfrm.TopLevel = False

            Dim f As Integer = 0
            Dim ObjFrm0
            For i As Integer = 0 To CPanel.Controls.Count - 1
                CPanel.Controls(i).Hide()
                If CPanel.Controls(i).Name = "frmRooms" Then
                    ObjFrm0 = CPanel.Controls(i)
                    CPanel.Controls(i).Show()
                    f = 1
                End If
            Next
            If f = 0 Then
                CPanel.Controls.Add(objfrm)
                objfrm.Show()
            Else
                objfrm.Dispose()
            End If
        Catch ex As Exception
            Windows.Forms.MessageBox.Show(ex.Message)
        End Try

    End Sub
    Public Sub HideInfo()


    End Sub
    Private Sub REP_GENERATE_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        HideInfo()
    End Sub

    Private Sub REP_GENERATE_LostFocus(sender As Object, e As EventArgs) Handles Me.LostFocus

    End Sub
    Private Sub REP_GENERATE_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        RoundShape(CPanel, 48)
    End Sub

    Private Sub REP_GENERATE_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        ' Load only calls the empty HideInfo, so the first editor is opened here instead.
        RoomCharges()
    End Sub

End Class
