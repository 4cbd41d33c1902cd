Imports System.Data.SqlClient
Public Class frmRoomBLOCK

    Private Sub frmRoomcheckin_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Only rows whose status is not 'UN Blocked' are listed; a row whose Status is NULL is
        ' left out too, because NULL<>'UN Blocked' is not true in SQL.
        LoadGroup("Status<>'UN Blocked'")
    End Sub
    ''' <summary>
    ''' The caller's text becomes the WHERE clause as is, so it must be valid SQL against
    ''' HotelRoomBlock_body.
    ''' </summary>
    Sub LoadGroup(ByVal str As String)
        Try
            Me.DGV.Rows.Clear()
            ' RID keeps the room's master ID stored in the block row, while RoomNo is swapped for
            ' the room number looked up in Master_Room.
            Dim dt As DataTable = General_Class.Get_Datatable("Select ID,RoomNo as RID,IsNull(Reason,'') as Reason, Case When Status<>'UN Blocked' Then 'UN Block' Else 'Blocked' End as Status," & _
                                                              "(Select RoomNo from Master_Room Where ID=B.RoomNo) as RoomNo," & _
                                                              "StartTime,FinishTime,IsNull(Status,'') as Status " & _
                                                              "from HotelRoomBlock_body B " & _
                                                              "Where " & str & " Order by StartTime")
            ' Clearing the grid first lets row index g line up with each table row as Rows.Add
            ' appends them.
            For g As Integer = 0 To dt.Rows.Count - 1
                Me.DGV.Rows.Add()
                Me.DGV.Rows(g).Cells(Roomno.Name).Value = dt.Rows(g)("RoomNo")
                Me.DGV.Rows(g).Cells(Roomno.Name).Tag = dt.Rows(g)("RID")
                Me.DGV.Rows(g).Cells(Reason.Name).Value = dt.Rows(g)("Reason")
                Me.DGV.Rows(g).Cells(Status.Name).Value = dt.Rows(g)("Status")
                ' The row Tag holds the block row ID that the click handler later uses in its
                ' UPDATE statements.
                Me.DGV.Rows(g).Tag = dt.Rows(g)("ID")
                ' Times print on a 12-hour clock, so 14:30 shows as "02:30 PM"; NULL times leave
                ' the cell blank.
                If Not IsDBNull(dt.Rows(g)("Starttime")) Then Me.DGV.Rows(g).Cells(Starttime.Name).Value = Format(dt.Rows(g)("Starttime"), "dd/MM/yyyy hh:mm tt")
                If Not IsDBNull(dt.Rows(g)("Finishtime")) Then Me.DGV.Rows(g).Cells(Finishtime.Name).Value = Format(dt.Rows(g)("Finishtime"), "dd/MM/yyyy hh:mm tt")
            Next
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' A click on a header row has RowIndex -1, so reading its cell throws and the handler exits
    ''' before doing anything.
    ''' </summary>
    Private Sub DGV_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DGV.CellClick
        Dim CellValue As String
        Try
            CellValue = Me.DGV.Rows(e.RowIndex).Cells(e.ColumnIndex).Value
        Catch ex As Exception
            Exit Sub
        End Try

        If Me.DGV.Columns(e.ColumnIndex).Name = Reason.Name Then
            ' The entered reason is saved with its quotes doubled, and the cell is updated only
            ' when the UPDATE reports success.
            Dim str As String = General_Class.Cus_Msg_Box("Reason", "Enter Reason For Blocked Room?", True, CellValue, "INPUTOKCANCEL")
            ' Cancel gives back the reason shown, so cancelling keeps the stored reason.
            If General_Class.Cmd_Execute("Update HotelroomBlock_body SET Reason=N'" & str.Replace("'", "''") & "' Where ID='" & Val(Me.DGV.Rows(e.RowIndex).Tag) & "'") Then Me.DGV.Rows(e.RowIndex).Cells(Reason.Name).Value = str

        ElseIf Me.DGV.Columns(e.ColumnIndex).Name = Status.Name Then
            ' After the status is set, the grid is reloaded with the same filter, so the row just
            ' unblocked drops off the list.
            If MsgBox("Confirm to UN Block " & Me.DGV.Rows(e.RowIndex).Cells(Roomno.Name).Value & "?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                If General_Class.Cmd_Execute("Update HotelroomBlock_body SET Status=N'UN Blocked' Where ID='" & Val(Me.DGV.Rows(e.RowIndex).Tag) & "'") Then
                    Me.DGV.Rows(e.RowIndex).Cells(Status.Name).Value = "UN Blocked"
                    LoadGroup("Status<>'UN Blocked'")
                End If
            End If
        End If

    End Sub
    Private Sub BTN_Refresh_Click(sender As Object, e As EventArgs) Handles BTN_Refresh.Click
        LoadGroup("Status<>'UN Blocked'")
    End Sub
    Private Sub BTN_Addroom_Click(sender As Object, e As EventArgs) Handles BTN_Addroom.Click
        Dim RN As String = InputBox("Enter Room No?", "Room No")
        ' An id of 0 is taken to mean the room number was not found, and nothing more happens.
        Dim id As Integer = General_Class.SingleInteger("Select Id from Master_Room Where RoomNo='" & RN.Replace("'", "''") & "'", False)

        If Not id = 0 Then
            Dim frm As New frmOneDatesearch
            frm.TITLELabel.Text = RN & " Blocked Until"
            ' MinDate stops the user from choosing a finish date before today.
            frm.MCalender.MinDate = Date.Today
            If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                If MsgBox("Confirm to Add RoomNo:" & RN & " To Block Until " & Format(frm.MCalender.Value, "dd/MM/yyyy hh:mm ttt") & "?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    ' The server sets StartTime with Getdate(), and FinishTime is sent
                    ' month-first, unlike the day-first text shown in the confirmation.
                    General_Class.Cmd_Execute("Insert Into HotelroomBlock_body(RoomNo,StartTime,FinishTime,Status )Values('" & id & "',Getdate(),'" & Format(frm.MCalender.Value, "MM/dd/yyyy hh:mm ttt") & "','" & "Blocked" & "')")
                    LoadGroup("Status<>'UN Blocked'")
                End If
            End If
        End If
    End Sub

    Private Sub BTN_TodayCleaned_Click(sender As Object, e As EventArgs) Handles BTN_TodayCleaned.Click
        ' This button reloads the grid with the same filter as Refresh.
        LoadGroup("Status<>'UN Blocked'")
    End Sub

    Private Sub DGV_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DGV.CellContentClick

    End Sub
End Class
