''' <summary>
''' Rooms master: the rooms of the hotel (Master_Room) with their floor and their room charge
''' (the Master_Product of Root 'ROOM CHARGES' that prices the room). The front-office screens
''' list rooms by floor from here.
''' </summary>
Public Class frmRooms

    Public Sub New()
        InitializeComponent()
    End Sub

    Sub Loaddata()
        TypeTxt.Properties.Items.Clear()
        ' The charge list offers only non-group products under Root 'ROOM CHARGES', by name.
        For Each R As DataRow In Sql_Table("Select Name from Master_Product Where Root='ROOM CHARGES' And IsNull(IsGroup,0)=0 Order By Name").Rows
            TypeTxt.Properties.Items.Add(R("Name"))
        Next
        DGV.Rows.Clear()
        ' A room counts as blocked if it has a 'Blocked' entry in HotelRoomBlock_Body whose
        ' FinishTime is still in the future; otherwise its own Block flag decides.
        For Each R As DataRow In Sql_Table("Select ID,IsNull(RoomNo,'') as RoomNo,IsNull(FloorNo,'') as FloorNo,IsNull((Select Name from Master_Product Where ID=M.Type),'') as Charge,IsNull(RoomType,'ROOM') as RoomType,Case When (Select Count(*) from HotelRoomBlock_Body Where RoomNo=M.ID And Status='Blocked' And FinishTime>GetDate())>0 Then 1 Else IsNull(Block,0) End as Block,IsNull(CheckoutClean,0) as CheckoutClean from Master_Room M Order By FloorNo,RoomNo").Rows
            Dim i As Integer = DGV.Rows.Add()
            DGV.Rows(i).Tag = Val(R("ID").ToString)
            DGV.Rows(i).Cells(RRoomNo.Name).Value = R("RoomNo")
            DGV.Rows(i).Cells(RFloor.Name).Value = R("FloorNo")
            DGV.Rows(i).Cells(RCharge.Name).Value = R("Charge")
            DGV.Rows(i).Cells(RRoomType.Name).Value = R("RoomType")
            ' Blocked takes precedence over TO CLEAN, and TO CLEAN over FREE, so a blocked room
            ' that also needs cleaning shows BLOCKED.
            If Val(R("Block").ToString) = 1 Then
                DGV.Rows(i).Cells(RStatus.Name).Value = "BLOCKED"
            ElseIf Val(R("CheckoutClean").ToString) = 1 Then
                DGV.Rows(i).Cells(RStatus.Name).Value = "TO CLEAN"
            Else
                DGV.Rows(i).Cells(RStatus.Name).Value = "FREE"
            End If
        Next
    End Sub

    Sub NewRoom()
        ' A Tag of 0 marks a new room for BTN_Save_Click and BTN_Delete_Click.
        RoomNoTxt.Tag = 0
        RoomNoTxt.Text = ""
        FloorTxt.Text = ""
        TypeTxt.Text = ""
        RoomTypeTxt.Text = "ROOM"
        ' Delete stays disabled until a room is picked from the grid.
        BTN_Delete.Enabled = False
        RoomNoTxt.Focus()
    End Sub

    Private Sub frmRooms_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Loaddata()
        NewRoom()
    End Sub

    Private Sub BTN_New_Click(sender As Object, e As EventArgs) Handles BTN_New.Click
        NewRoom()
    End Sub

    Private Sub BTN_Save_Click(sender As Object, e As EventArgs) Handles BTN_Save.Click
        If RoomNoTxt.Text.Trim = "" Then
            MsgBox("Room No Required")
            RoomNoTxt.Focus()
            Exit Sub
        End If
        ' The charge is found by name under 'ROOM CHARGES'; a result of 0 is treated as no valid
        ' charge.
        Dim ChargeID As Decimal = Sql_Decimal("Select ID from Master_Product Where Root='ROOM CHARGES' And Name=@p0", TypeTxt.Text)
        If ChargeID = 0 Then
            MsgBox("Room Charge Required")
            TypeTxt.Focus()
            Exit Sub
        End If
        Dim ID As Integer = Val(RoomNoTxt.Tag)
        ' The room's own ID is excluded from the count, so saving an existing room under its own
        ' number passes; with ID 0, every room with that number counts.
        If Sql_Decimal("Select Count(*) from Master_Room Where RoomNo=@p0 And ID<>@p1", RoomNoTxt.Text.Trim, ID) > 0 Then
            MsgBox("Room No Already Exists")
            Exit Sub
        End If
        ' A blank room type defaults to ROOM, and any other value is stored in upper case.
        Dim RoomType As String = If(RoomTypeTxt.Text.Trim = "", "ROOM", RoomTypeTxt.Text.Trim.ToUpper)
        Dim Done As Boolean
        If ID = 0 Then
            ' A new room starts unblocked, with both cleaning flags at 0.
            Done = Sql_Execute("Insert Into Master_Room(RoomNo,FloorNo,Type,RoomType,Block,Clean,CheckoutClean)Values(@p0,@p1,@p2,@p3,0,0,0)", RoomNoTxt.Text.Trim, FloorTxt.Text.Trim, ChargeID, RoomType)
        Else
            Done = Sql_Execute("Update Master_Room Set RoomNo=@p1,FloorNo=@p2,Type=@p3,RoomType=@p4 Where ID=@p0", ID, RoomNoTxt.Text.Trim, FloorTxt.Text.Trim, ChargeID, RoomType)
        End If
        ' The list is reloaded and the editor reset only when Sql_Execute reports success.
        If Done Then
            Loaddata()
            NewRoom()
        End If
    End Sub

    Private Sub BTN_Delete_Click(sender As Object, e As EventArgs) Handles BTN_Delete.Click
        Dim ID As Integer = Val(RoomNoTxt.Tag)
        If ID = 0 Then Exit Sub
        ' A room that appears on any booking line cannot be deleted.
        If Sql_Decimal("Select Count(*) from HotelRoomBooking_Body Where RoomNo=@p0", ID) > 0 Then
            MsgBox("Room Has Bookings, Cannot Delete")
            Exit Sub
        End If
        If MsgBox("Delete Room " & RoomNoTxt.Text & "?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            If Sql_Execute("Delete from Master_Room Where ID=@p0", ID) Then
                Loaddata()
                NewRoom()
            End If
        End If
    End Sub

    Private Sub DGV_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DGV.CellDoubleClick
        If e.RowIndex < 0 Then Exit Sub
        Dim Rw As DataGridViewRow = DGV.Rows(e.RowIndex)
        ' The row's Tag becomes the editor's ID, so the next save updates this room rather than
        ' inserting a new one.
        RoomNoTxt.Tag = Val(Rw.Tag)
        RoomNoTxt.Text = Rw.Cells(RRoomNo.Name).Value
        FloorTxt.Text = Rw.Cells(RFloor.Name).Value
        TypeTxt.Text = Rw.Cells(RCharge.Name).Value
        RoomTypeTxt.Text = Rw.Cells(RRoomType.Name).Value
        BTN_Delete.Enabled = True
    End Sub
End Class
