''' <summary>
''' A room-picking dialog that fills PGrid with rooms when it loads and returns OK or Cancel through
''' DialogResult. PartialCheckout must be set before the form is shown, because it chooses which
''' query fills the grid. When it is 1, Me.Tag must hold the booking voucher number. The caller
''' reads each row's Tag to get the room ID.
''' </summary>
Public Class frmCheckINRooms
    ''' <summary>
    ''' When this is 1, the grid lists only the rooms already on the booking. Any other value lists
    ''' free rooms.
    ''' </summary>
    Public PartialCheckout As Integer = 0
    Public VNo As String = ""

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
    Sub LoadRoom()
        Dim DT As New DataTable
        Dim Str As String
        ' Lists ROOM-type rooms that are not blocked and not on a CHECKIN booking. Clean counts
        ' cleaning records that have no FinishTime.
        Str = "Select ID,RoomNo, FloorNo ,(Select Name from Master_Product Where ID=M.Type) as RoomType, (Select Salesrate from MasteR_Pricelist Where Productname=M.Type) as Rate,(Select COUNT(*) from [HotelRoomClean_Body] Where Roomno =M.ID And FinishTime Is Null) as Clean from Master_Room M WHERE RoomType='ROOM' and id not in (select roomno from HotelRoomBlock_Body  where Status='Blocked') and id not in (Select RoomNo from Hotelroombooking_Body where vno in (Select id from Hotelbooking_Body where Status ='CHECKIN')) Order By FloorNo,dbo.removechar(RoomNo)"
        If PartialCheckout = 1 Then
            ' Clean is fixed at 0 here, so no booked room is ever shown red. A non-numeric Tag
            ' becomes 0 through Val.
            Str = "Select ID,RoomNo, FloorNo ,(Select Name from Master_Product Where ID=M.Type) as RoomType, (Select Salesrate from MasteR_Pricelist Where Productname=M.Type) as Rate,0 as Clean from Master_Room M WHERE RoomType='ROOM' and id  in (Select RoomNo from Hotelroombooking_Body where vno ='" & Val(Me.Tag) & "') Order By FloorNo,dbo.removechar(RoomNo)"
        End If
        DT = Global.LanvaTec.General_Class.Get_Datatable(Str)
        For cnt As Integer = 0 To DT.Rows.Count - 1
            ' Rows(cnt) matches the newly added row only while the grid starts empty, so LoadRoom
            ' is called once, on load.
            PGrid.Rows.Add()
            PGrid.Rows(cnt).Tag = DT.Rows(cnt).Item("ID")
            PGrid.Rows(cnt).Cells(Rooms.Name).Value = DT.Rows(cnt).Item("RoomNo")
            PGrid.Rows(cnt).Cells(Type.Name).Value = DT.Rows(cnt).Item("RoomType")
            PGrid.Rows(cnt).Cells(Rate.Name).Value = DT.Rows(cnt).Item("Rate")
            PGrid.Rows(cnt).Cells(Floor.Name).Value = DT.Rows(cnt).Item("FloorNo")
            ' For example, two unfinished cleaning records give Clean=2, and the row is painted
            ' red.
            If Val(DT.Rows(cnt).Item("Clean")) <> 0 Then
                PGrid.Rows(cnt).DefaultCellStyle.BackColor = Color.Red
            End If
        Next
    End Sub

    Private Sub frmCheckINRooms_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        LoadRoom()
    End Sub
End Class
