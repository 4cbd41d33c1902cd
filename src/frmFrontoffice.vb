''' <summary>
''' Front office: the room screens (booking, reserved rooms, check-in, checkout, cleaning,
''' blocking, advance booking, statistics, miscellaneous bills, room charges) shown one at a time
''' in CPanel, the way Hotel_Rooms and KOT_MASTER host theirs. Each screen is created once and shown again
''' when its button is pressed again.
''' </summary>
Public Class frmFrontoffice

    Public Sub New()
        InitializeComponent()
    End Sub

    Sub ShowScreen(ByVal ScreenName As String, ByVal Make As Func(Of Form))
        Try
            ' Every hosted screen is hidden and only the one whose Name matches ScreenName is
            ' shown again; Found records whether one matched.
            Dim Found As Integer = 0
            For i As Integer = 0 To CPanel.Controls.Count - 1
                CPanel.Controls(i).Hide()
                If CPanel.Controls(i).Name = ScreenName Then
                    CPanel.Controls(i).Show()
                    Found = 1
                End If
            Next
            ' Make runs only when no hosted screen has this name, so each screen is built once and
            ' reused after that.
            If Found = 0 Then
                Dim objfrm As Form = Make()
                ' The Name set here is what the loop above matches on later presses, so each
                ' button needs its own distinct ScreenName.
                objfrm.Name = ScreenName
                ' A form must stop being top-level before it can sit in a panel's Controls.
                ' Without a border and docked to Fill, it then looks like part of the front
                ' office.
                objfrm.TopLevel = False
                objfrm.FormBorderStyle = Windows.Forms.FormBorderStyle.None
                objfrm.Dock = DockStyle.Fill
                CPanel.Controls.Add(objfrm)
                objfrm.Show()
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub BTN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_RoomBook.Click, BTN_Reserved.Click, BTN_CheckIN.Click, BTN_Checkout.Click, BTN_Clean.Click, BTN_Block.Click, BTN_Advance.Click, BTN_Statistics.Click, BTN_RoomSummary.Click, BTN_TypeSummary.Click, BTN_Miscellaneous.Click, BTN_RoomCharges.Click
        ' The pressed button is told apart by its Name, read late-bound from sender. A sender
        ' matching no case does nothing.
        Select Case sender.Name
            Case BTN_RoomBook.Name : ShowScreen("FO_RoomBook", Function() New frmRoomBOOK)
            Case BTN_Reserved.Name : ShowScreen("FO_Reserved", Function() New frmRoomsBOOKING)
            Case BTN_CheckIN.Name : ShowScreen("FO_CheckIN", Function() New frmRoomCheckIN)
            Case BTN_Checkout.Name : ShowScreen("FO_Checkout", Function() New frmRoomsTodayCheckout)
            Case BTN_Clean.Name : ShowScreen("FO_Clean", Function() New frmRoomclean)
            Case BTN_Block.Name : ShowScreen("FO_Block", Function() New frmRoomBLOCK)
            Case BTN_Advance.Name : ShowScreen("FO_Advance", Function() New frmAdvanceRoombook)
            Case BTN_Statistics.Name : ShowScreen("FO_Statistics", Function() New frmRoomReservation)
            Case BTN_RoomSummary.Name : ShowScreen("FO_RoomSummary", Function() New frmBOOKING_ROOM_Statistical)
            Case BTN_TypeSummary.Name : ShowScreen("FO_TypeSummary", Function() New frmBOOKING_Type_Statistical)
            Case BTN_Miscellaneous.Name : ShowScreen("FO_Miscellaneous", Function() New frmMiscellaneous)
            Case BTN_RoomCharges.Name : ShowScreen("FO_RoomCharges", Function() New Master_Room_Charges)
        End Select
    End Sub

    Private Sub frmFrontoffice_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        ' The booking screen is the first one shown.
        BTN_Click(BTN_RoomBook, e)
    End Sub

    Private Sub frmFrontoffice_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        ' RoundShape is applied to CPanel again with 48 on every resize, so it keeps up with the
        ' panel's new size.
        RoundShape(CPanel, 48)
    End Sub

End Class
