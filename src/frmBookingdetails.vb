''' <summary>
''' Lists, for one date, the booked and checked-in room lines and the blocked rooms, and lets the
''' user mark a booking as NOSHOW. The caller sets datestr, and optionally condi, before showing the
''' form, because the Load handler runs LoadRoom straight away. LoadRoom fills PGrid from a
''' three-part query, and a click on a row's No Show cell writes the new status back to
''' HotelBooking_Body. The form's DialogResult is set to OK after a successful update.
''' </summary>
Public Class frmBookingdetails
    Public datestr As String = ""
    Public dateVstr As String = ""
    Private qry As String = ""
    ''' <summary>
    ''' Status list pasted as-is into both IN clauses of the query, so it must stay a bracketed,
    ''' quoted SQL list.
    ''' </summary>
    Public condi As String = " ('BOOKING','CHECKIN') "
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub


    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
   
    Public Sub LoadRoom()

        ' The UNION ALL takes its column names from the first SELECT, so the second and third
        ' parts feed Name, Phone, RoomType and RoomNo by position. Room-charge lines leave RoomNo
        ' blank, and blocked rooms show their Reason as Name with qty 0. A stay covers check-in
        ' date through the day before check-out, so 10th to 12th matches the 10th and 11th. A
        ' same-day stay matches only that day.
        qry = "Select * from (Select (Select Status  from Hotelbooking_Body Where ID=H.VNo) as Status,(Select VNO from Hotelbooking_Body Where ID=H.VNo) as BNo,(Select CHECKINTIME from Hotelbooking_Body Where ID=H.VNo) as CInDate,(Select Checkouttime from Hotelbooking_Body Where ID=H.VNo) as COutDate,(Select Name from Master_Account Where ID=(Select Accountid from Hotelbooking_Body Where ID=H.VNo)) as Name,(Select Phone1 from Master_Account Where ID=(Select Accountid from Hotelbooking_Body Where ID=H.VNo)) as Phone,(Select Name from Master_Product where id=(Select type from Master_room where id=h.RoomNo)) as RoomType,ROOMQTY AS qty,'' as RoomNo from Hotelroombooking_Body H where vno in (Select id from Hotelbooking_Body where Status IN " & condi & " AND '#date#' BETWEEN CONVERT(DATE,CheckInTime)  AND dateadd(day,(case when DATEDIFF (day,convert(date,CheckInTime),convert(date,CheckoutTime ))<>0 then -1 else 0 end),Convert(date,CheckoutTime  )))  AND (sELECT RoomType FROM Master_Room WHERE ID=H.RoomNo ) ='ROOM CHARGES'   union all  Select (Select Status  from Hotelbooking_Body Where ID=H.VNo) as Status,(Select VNO from Hotelbooking_Body Where ID=H.VNo) as BNo,(Select checkinTIME from Hotelbooking_Body Where ID=H.VNo) as CInDate,(Select Checkouttime from Hotelbooking_Body Where ID=H.VNo) as COutDate,(Select Name from Master_Account Where ID=(Select Accountid from Hotelbooking_Body Where ID=H.VNo)) as Name,(Select Phone1 from Master_Account Where ID=(Select Accountid from Hotelbooking_Body Where ID=H.VNo)) as Name,(Select Name from Master_Product where id=(Select type from Master_room where id=h.RoomNo)) as RoomNo,ROOMQTY AS qty ,(Select Roomno from Master_room where id=h.RoomNo) as RoomNo from Hotelroombooking_Body H where vno in (Select id from Hotelbooking_Body where Status IN " & condi & " AND '#date#' BETWEEN CONVERT(DATE,CheckInTime)  AND dateadd(day,(case when DATEDIFF (day,convert(date,CheckInTime ),convert(date,CheckoutTime ))<>0 then -1 else 0 end),Convert(date,CheckoutTime )))  AND (sELECT RoomType FROM Master_Room WHERE ID=H.RoomNo ) in ('ROOM') Union All Select 'Blocked' as  Status,'' as BNo,StartTime,FinishTime,Reason,'' as Ph,(Select Name from Master_Product where id=(Select type from Master_room where id=h.RoomNo)) as RoomNo,0 as Qty,(Select Roomno from Master_room where id=h.RoomNo) as RoomNo from HotelRoomBlock_Body h where '#date#'  between Convert(Date,starttime) and dateadd(day,(case when DATEDIFF (day,convert(date,starttime),convert(date,finishtime))<>0 then -1 else 0 end),Convert(date,finishtime)) )T Order By CinDate,BNo"
        Dim DT As New DataTable
        ' Doubling single quotes keeps datestr inside the SQL literal; SQL Server must still be
        ' able to read it as a date.
        qry = qry.Replace("#date#", Replace(datestr, "'", "''"))
        DT = Get_Datatable(qry)
        ' Rows are addressed by i, so this assumes PGrid holds no data rows before loading.
        For i As Integer = 0 To DT.Rows.Count - 1
            PGrid.Rows.Add()
            PGrid.Rows(i).Cells(Customername.Name).Value = DT.Rows(i).Item("Name")
            PGrid.Rows(i).Cells(Phone.Name).Value = DT.Rows(i).Item("Phone")
            PGrid.Rows(i).Cells(RoomType.Name).Value = DT.Rows(i).Item("Roomtype")
            PGrid.Rows(i).Cells(RoomNo.Name).Value = DT.Rows(i).Item("RoomNo")
            PGrid.Rows(i).Cells(NoofRoom.Name).Value = DT.Rows(i).Item("qty")

            ' Works only while the grid column's Name equals the query alias BNo.
            PGrid.Rows(i).Cells(BNo.Name).Value = DT.Rows(i).Item(BNo.Name)
            PGrid.Rows(i).Cells(Status.Name).Value = DT.Rows(i).Item("Status")

            ' Checked-in stays cannot be marked no-show, so their row is locked and the cell left
            ' empty, which the click handler treats as "nothing to do".
            If PGrid.Rows(i).Cells(Status.Name).Value = "CHECKIN" Then
                PGrid.Rows(i).ReadOnly = True
                PGrid.Rows(i).Cells(NoShow.Name).Value = ""
            Else
                PGrid.Rows(i).Cells(NoShow.Name).Value = "No Show"
            End If

            ' Gives day/month/two-digit year and a 12-hour clock, e.g. 05/03/24 02:30 PM.
            PGrid.Rows(i).Cells(CheckInTime.Name).Value = Format(DT.Rows(i).Item("CInDate"), "dd/MM/yy hh:mm tt")
            PGrid.Rows(i).Cells(CheckoutTime.Name).Value = Format(DT.Rows(i).Item("CoutDate"), "dd/MM/yy hh:mm tt")

        Next


    End Sub

    Private Sub frmCheckINRooms_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadRoom()
    End Sub

    Private Sub PGrid_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles PGrid.CellClick

        Try
            If PGrid.Columns(e.ColumnIndex).Name = NoShow.Name Then
                ' Empty No Show cells belong to CHECKIN rows.
                If PGrid.Rows(e.RowIndex).Cells(NoShow.Name).Value = "" Then Exit Sub
                If MsgBox("Confirm to SET This Booking (" & PGrid.CurrentRow.Cells(BNo.Name).Value & ") To NOSHOW", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    ' Matches on the booking number VNO, not the row ID, so every
                    ' HotelBooking_Body row with that number is updated.
                    If Not Cmd_Execute("Update HotelBooking_Body Set STATUS='NOSHOW' WHERE VNO='" & Replace(Convert.ToString(PGrid.CurrentRow.Cells(BNo.Name).Value), "'", "''") & "'") Then
                        MsgBox("Could not set the booking to NOSHOW", MsgBoxStyle.Critical)
                        Exit Sub
                    End If
                    ' Tells the caller a status changed; on a form shown with ShowDialog, setting
                    ' DialogResult also closes it.
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub


End Class
