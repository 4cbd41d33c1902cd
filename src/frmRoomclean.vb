''' <summary>
''' Lists room-cleaning records from HotelroomClean_body in a grid and lets the user edit them.
''' LoadGroup rebuilds the grid from a SQL WHERE fragment. Load, Refresh and Add Room show records
''' with no finish time, while Today Cleaned shows records finished today. Clicking a cell opens a
''' dialog to set the finish time or a serviceman, and the change is written to the database. Each
''' row's Tag holds the record ID and its room cell's Tag holds the room ID, which DGV_CellClick
''' reads back when it writes updates.
''' </summary>
Public Class frmRoomclean
    Private Sub frmRoomcheckin_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
      
        LoadGroup("FinishTime Is Null")
    End Sub
    ''' <summary>
    ''' str is appended straight after WHERE, so callers must pass a complete SQL condition. The
    ''' grid is cleared first so that grid row x lines up with table row x.
    ''' </summary>
    Public Sub LoadGroup(ByVal str As String)
        Try
            DGV.Rows.Clear()

            ' Serviceman names are looked up by subquery, and a missing second serviceman becomes
            ' an empty string instead of null.
            Dim dt As DataTable = Get_Datatable("Select ID,RoomNo as RID,(Select Name from Master_Account Where ID=B.Serviceman) as ServiceMan,IsNull((Select Name from Master_Account Where ID=B.Serviceman1),'') as ServiceMan1,(Select RoomNo from Master_Room Where ID=B.RoomNo) as RoomNo,StartTime,FinishTime from HotelroomClean_body B Where " & str & " Order by StartTime")
            For x As Integer = 0 To dt.Rows.Count - 1
                DGV.Rows.Add()
                ' RoomNo here is the room number looked up from Master_Room. RID is the raw room
                ' ID, kept in the Tag so CheckoutClean can be reset later.
                DGV.Rows(x).Cells(Roomno.Name).Value = dt.Rows(x).Item("RoomNo")
                DGV.Rows(x).Cells(Roomno.Name).Tag = dt.Rows(x).Item("RID")
                DGV.Rows(x).Tag = dt.Rows(x).Item("ID")
                DGV.Rows(x).Cells(Serviceman1.Name).Value = dt.Rows(x).Item("ServiceMan")
                DGV.Rows(x).Cells(Serviceman2.Name).Value = dt.Rows(x).Item("ServiceMan1")
                ' Null times leave the cell blank. The display format is day-first.
                If IsDBNull(dt.Rows(x).Item("Starttime")) = False Then DGV.Rows(x).Cells(Starttime.Name).Value = Format(dt.Rows(x).Item("Starttime"), "dd/MM/yyyy hh:mm tt")
                If IsDBNull(dt.Rows(x).Item("Finishtime")) = False Then DGV.Rows(x).Cells(Finishtime.Name).Value = Format(dt.Rows(x).Item("Finishtime"), "dd/MM/yyyy hh:mm tt")
            Next


        Catch ex As Exception
            MsgBox(ex.Message)

        End Try
    End Sub

    Private Sub DGV_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGV.CellClick
        Try
            ' Clicks on the header row give a RowIndex of -1.
            If e.RowIndex < 0 Then Exit Sub
            If DGV.Columns(e.ColumnIndex).Name = Finishtime.Name Then
                Dim frmDatesearch As New frmOneDatesearch
                ' Setting MinDate to Now stops the calendar from offering dates before the current
                ' moment.
                frmDatesearch.MCalender.MinDate = Now
                frmDatesearch.TITLELabel.Text = "Clean Start Time"

                Dim Tstr As String = ""
                If frmDatesearch.ShowDialog = Windows.Forms.DialogResult.OK Then
                    ' The time is formatted month-first for the SQL literal, which differs from
                    ' the day-first grid display.
                    Tstr = Format(frmDatesearch.MCalender.Value, "MM/dd/yyyy hh:mm ttt")
                    ' The room flag is cleared only if the finish-time update succeeds. The reload
                    ' then drops this row, because it no longer matches FinishTime Is Null.
                    If Cmd_Execute("Update HotelroomClean_body SET FinishTime='" & Tstr & "' Where ID='" & Val(DGV.Rows(e.RowIndex).Tag) & "'") = True Then
                        Cmd_Execute("Update Master_Room Set CheckoutClean=0 Where ID='" & Val(DGV.Rows(e.RowIndex).Cells(Roomno.Name).Tag) & "'")
                        LoadGroup("FinishTime Is Null")
                    End If
                Else
                    Exit Sub
                End If
               
            ElseIf DGV.Columns(e.ColumnIndex).Name = Serviceman1.Name Then
                Using frm As New SEARCHDIALOG
                    frm.Tag = "ACCOUNT"
                    frm.TITLELabel.Text = "Account"
                    frm.AccessibleDescription = " AND accounttype IN (6)"
                    

                    If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                        ' The dialog's SEARCHTXT Tag is saved as the serviceman ID and its Text is
                        ' shown. The cell is updated in place without a reload.
                        If Cmd_Execute("Update HotelroomClean_body SET Serviceman='" & Val(frm.SEARCHTXT.Tag) & "' Where ID='" & Val(DGV.Rows(e.RowIndex).Tag) & "'") = True Then
                            DGV.Rows(e.RowIndex).Cells(Serviceman1.Name).Value = frm.SEARCHTXT.Text
                            DGV.Rows(e.RowIndex).Cells(Serviceman1.Name).Tag = frm.SEARCHTXT.Tag
                        End If
                    End If
                End Using
            ElseIf DGV.Columns(e.ColumnIndex).Name = Serviceman2.Name Then
                Using frm As New SEARCHDIALOG
                    frm.Tag = "ACCOUNT"
                    frm.TITLELabel.Text = "Account"
                    frm.AccessibleDescription = " AND accounttype IN (6)"
                    If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                        If Cmd_Execute("Update HotelroomClean_body SET Serviceman1='" & Val(frm.SEARCHTXT.Tag) & "' Where ID='" & Val(DGV.Rows(e.RowIndex).Tag) & "'") = True Then
                            DGV.Rows(e.RowIndex).Cells(Serviceman2.Name).Value = frm.SEARCHTXT.Text
                            DGV.Rows(e.RowIndex).Cells(Serviceman2.Name).Tag = frm.SEARCHTXT.Tag
                        End If
                    End If
                End Using
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub BTN_Refresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_Refresh.Click
        LoadGroup("FinishTime Is Null")
    End Sub

    Private Sub BTN_Addroom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_Addroom.Click
        Dim RoomNo As String = InputBox("Enter Room No?", "Room No", "")
        
        ' Quotes in the typed room number are doubled before the lookup. A result of 0 is treated
        ' as no matching room, so nothing is added.
        Dim Rid As Integer = SingleInteger("Select Id from Master_Room Where RoomNo='" & RoomNo.Replace("'", "''") & "'", False)
        If Rid <> 0 Then
            If MsgBox("Confirm to Add RoomNo:" & RoomNo & " To Clean?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                ' StartTime comes from the server clock, and FinishTime is left null so the new
                ' record appears in the pending list.
                Cmd_Execute("Insert Into HotelroomClean_body(RoomNo,StartTime )Values('" & Val(Rid) & "',Getdate())")
                LoadGroup("FinishTime Is Null")
            End If
        End If


     
    End Sub

    Private Sub BTN_TodayCleaned_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_TodayCleaned.Click
        ' DateDiff by day equal to 0 selects records whose finish time falls on the server's
        ' current calendar day.
        LoadGroup("FinishTime Is Not Null And DateDiff(day,FinishTime,Getdate())=0")
    End Sub
End Class
