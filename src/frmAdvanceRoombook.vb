''' <summary>
''' Shows a month-by-room occupancy grid and starts cleaning and check-in actions for selected
''' rooms. LoadGroup builds one PGrid column per day of the month held in MM and YY and one row per
''' room, then paints stays in three passes: checked out, booked, then checked in. Later passes
''' overwrite earlier ones on shared cells. Changing the date control updates MM and YY and reloads.
''' The cleaning and check-in handlers call SelectROOM to fill RoomID_List and RoomNo_List, act on
''' those rooms, and call LoadGroup again after success.
''' </summary>
Public Class frmAdvanceRoombook
    Dim MM As Integer = 0
    Dim YY As Integer = 0
    Dim RoomID_List As New ArrayList
    Dim RoomNo_List As New ArrayList
    Private Sub frmRoomcheckin_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Tag keeps the full DateTime to seed the calendar in Todate_Click, and Text shows only
        ' the month name and year.
        Fromdate.Tag = Now
        Fromdate.AccessibleDescription = Format(Now, "MM/dd/yyyy")
        Fromdate.Text = Format(Now, "MMMM yyyy")
        MM = Now.Month
        YY = Now.Year
        LoadGroup()
    End Sub
    Public Sub LoadGroup()
        Try
            ' Column names and headers are the day numbers "1" to NOFDAYS, so later lookups by day
            ' string find the column for that day.
            Dim NOFDAYS As Integer = Date.DaysInMonth(YY, MM)
            PGrid.Columns.Clear()
            For I = 1 To NOFDAYS
                PGrid.Columns.Add(I, I)
            Next
            Dim DT As New DataTable
            Dim PAlist As New ArrayList
            DT = Get_Datatable("Select id,RoomNo ,(Select Shortname from Master_Product Where ID=M.Type) as RoomType FROM mASTER_ROOM M")
            For I = 0 To DT.Rows.Count - 1
                PGrid.Rows.Add()
                PGrid.Rows(I).HeaderCell.Value = DT.Rows(I)(1).ToString & " " & DT.Rows(I)(2).ToString
                PGrid.Rows(I).HeaderCell.Tag = Val(DT.Rows(I)(0))
                ' IDs are stored as Long because the later RNO lookups are Long. ArrayList.IndexOf
                ' uses Equals, and a boxed Integer never equals a boxed Long, so the types must
                ' match for a room's row index to be found.
                PAlist.Add(CLng(Val(DT.Rows(I)(0))))
            Next
            ' Stays are chosen by the booking header's date falling inside the month. For MM=4 the
            ' range is '4/01/YY' to '4/30/YY'. The day column comes from checkintime, and day2 is
            ' the whole-day count between check-in and check-out.
            DT = Get_Datatable("select RoomNo,(Select day(checkintime) from HotelBooking_body where id=m.vno) as day,(Select datediff(day,checkintime,checkouttime) from HotelBooking_body where id=m.vno) as day2 from hotelroombooking_body m Where VNo In (Select Id from HotelBooking_body Where date between   '" & MM & "/01/" & YY & "' and  '" & MM & "/" & Date.DaysInMonth(YY, MM) & "/" & YY & "'  and status  in ('CHECKOUT'))")
            Dim ROI As Integer = 0, ROC = 0, Rono As String = "", CIn_Time As String = "", COut_Time As String = "", RNO As Long
            For i = 0 To DT.Rows.Count - 1
                Try
                    RNO = Val(DT.Rows(i)(0))
                    ' If the room is not in PAlist, ROI is -1. Rows(-1) then throws, and the inner
                    ' Catch skips that stay.
                    ROI = PAlist.IndexOf(RNO)
                    Rono = Val(DT.Rows(i)(1))
                    ROC = PGrid.Columns(Rono).Index
                    ' The loop covers day2+1 cells, so the check-out day is included. A stay that
                    ' starts on day 5 with day2=3 fills column indexes 4 to 7, which are days 5 to
                    ' 8. A stay that runs past month end throws on the first missing column, and
                    ' only the cells inside the month stay painted.
                    For j As Integer = ROC To ROC + Val(DT.Rows(i)(2))
                        PGrid.Rows(ROI).Cells(j).Value = "CheckOUT"
                        PGrid.Rows(ROI).Cells(j).Style.ForeColor = Color.Green

                    Next
                Catch ex As Exception

                End Try
            Next
            DT = Get_Datatable("select RoomNo,(Select day(checkintime) from HotelBooking_body where id=m.vno) as day,(Select datediff(day,checkintime,checkouttime) from HotelBooking_body where id=m.vno) as day2,(Select checkintime from HotelBooking_body where id=m.vno) as CIn_Time,(Select checkOuttime from HotelBooking_body where id=m.vno) as COut_Time from hotelroombooking_body m Where VNo In (Select Id from HotelBooking_body Where date between '" & MM & "/01/" & YY & "' and  '" & MM & "/" & Date.DaysInMonth(YY, MM) & "/" & YY & "'  and status  in ('BOOKING'))")
            'For BOOKING
            For i = 0 To DT.Rows.Count - 1
                Try

                    RNO = Val(DT.Rows(i)(0))
                    ROI = PAlist.IndexOf(RNO)
                    Rono = Val(DT.Rows(i)(1))
                    ROC = PGrid.Columns(Rono).Index
                    ' The "hh:mm ttt" pattern gives a 12-hour time with an AM/PM designator for
                    ' the cell text.
                    CIn_Time = Format(DT.Rows(i)("CIn_Time"), "hh:mm ttt")
                    COut_Time = Format(DT.Rows(i)("COut_Time"), "hh:mm ttt")
                    Dim dd As Integer = Val(DT.Rows(i)(2))
                    Dim PDTL As String = ""
                    ' PDTL is set only on the first and last cells and never reset in between.
                    ' Middle cells therefore repeat the "In@" text. A one-night stay, dd=1, shows
                    ' "In@" then "Out@".
                    For j = ROC To ROC + dd
                        If j = ROC Then
                            PDTL = "In@" & CIn_Time
                        ElseIf j = ROC + dd Then
                            PDTL = "Out@" & COut_Time
                        End If
                        PGrid.Rows(ROI).Cells(j).Value = "BooK " & PDTL
                    Next
                Catch ex As Exception

                End Try
            Next
            ' This is the same query as the booking pass with status CHECKIN. It runs last, so its
            ' red "Check" cells replace booking or check-out text for the same room and day.
            DT = Get_Datatable("select RoomNo,(Select day(checkintime) from HotelBooking_body where id=m.vno) as day,(Select datediff(day,checkintime,checkouttime) from HotelBooking_body where id=m.vno) as day2,(Select checkintime from HotelBooking_body where id=m.vno) as CIn_Time,(Select checkOuttime from HotelBooking_body where id=m.vno) as COut_Time from hotelroombooking_body m Where VNo In (Select Id from HotelBooking_body Where date between   '" & MM & "/01/" & YY & "' and  '" & MM & "/" & Date.DaysInMonth(YY, MM) & "/" & YY & "'  and status  in ('CHECKIN'))")

            For i = 0 To DT.Rows.Count - 1
                Try
                    RNO = Val(DT.Rows(i)(0))
                    ROI = PAlist.IndexOf(RNO)
                    Rono = Val(DT.Rows(i)(1))
                    ROC = PGrid.Columns(Rono).Index
                    CIn_Time = Format(DT.Rows(i)("CIn_Time"), "hh:mm ttt")
                    COut_Time = Format(DT.Rows(i)("COut_Time"), "hh:mm ttt")

                    Dim dd As Integer = Val(DT.Rows(i)(2))
                    Dim PDTL As String = ""
                    For j = ROC To ROC + dd
                        If j = ROC Then
                            PDTL = "In@" & CIn_Time
                        ElseIf j = ROC + dd Then
                            PDTL = "Out@" & COut_Time
                        End If

                        PGrid.Rows(ROI).Cells(j).Value = "Check " & PDTL
                        PGrid.Rows(ROI).Cells(j).Style.ForeColor = Color.Red
                    Next
                Catch ex As Exception

                End Try
            Next
        Catch ex As Exception

        End Try
    End Sub

    Private Sub BTN_BlockNow_Click(sender As Object, e As EventArgs)
        LoadGroup()
    End Sub

    Private Sub BTN_CleanNow_Click(sender As Object, e As EventArgs)
        ' The handler stops unless SelectROOM reports at least one room in RoomID_List.
        If SelectROOM("Clean") = False Then Exit Sub
        If RoomID_List.Count = 0 Then Exit Sub
        For I = 0 To RoomID_List.Count - 1
            ' A room with an unfinished cleaning row (FinishTime null) stops the whole operation
            ' before any input is asked for.
            If SingleInteger("Select count(*) from HotelRoomClean_Body Where RoomNo=" & RoomID_List(I) & " And FinishTime Is Null", False) <> 0 Then
                MsgBox(RoomNo_List(I) & " Is Clean Not Finished")
                Exit Sub
            End If
        Next

        Dim RoomClean As Integer = 0
        ' Only 1 or 2 cleaners are accepted. Val returns 0 for blank or non-numeric input, which
        ' shows "Invalid User" and exits at the Else below.
        Dim NoOfUser As Integer = Val(InputBox("Enter No.Of Cleaners?", "No.Of Cleaners?"))
        If NoOfUser = 1 Or NoOfUser = 2 Then
            RoomClean = True
        Else
            MsgBox("Invalid User")
        End If
        Dim ServiceMan_1 As Integer = 0, ServiceMan_1_Name As String = "", ServiceMan_2 As Integer = 0, ServiceMan_2_Name As String = ""
        If RoomClean = True Then
            Dim DDF As New frmSEARCH
            DDF.Query = "Select Top(20) Id ,Name from Master_Account Where AccountType=6 And Name Like '%#values#%'"
            If DDF.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ServiceMan_1_Name = DDF.Quota : ServiceMan_1 = DDF.QuotaID
            Else
                Exit Sub
            End If
        Else
            Exit Sub
        End If
        If NoOfUser = 2 Then
            Dim DDF As New frmSEARCH
            ' The second search excludes the first cleaner's ID, so the same person cannot be
            ' chosen twice.
            DDF.Query = "Select Top(20) Id ,Name from Master_Account Where AccountType=6 And Name Like '%#values#%' And ID Not In(" & ServiceMan_1 & ")"
            If DDF.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ServiceMan_2_Name = DDF.Quota : ServiceMan_2 = DDF.QuotaID
            Else
                Exit Sub
            End If
        End If
        Dim FRMSTDATE As New frmOneDatesearch
        ' Setting MinDate to Now keeps the clean start time from being set before the present.
        FRMSTDATE.MCalender.MinDate = Now
        FRMSTDATE.TITLELabel.Text = "Clean Start Time"
        Dim CheckINDATETime As String = "", CheckINDATETime2 As String = ""
        If FRMSTDATE.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' The MM/dd form goes into the SQL insert, and the dd/MM form is shown only in the
            ' confirmation box.
            CheckINDATETime = Format(FRMSTDATE.MCalender.Value, "MM/dd/yyyy hh:mm ttt")
            CheckINDATETime2 = Format(FRMSTDATE.MCalender.Value, "dd/MM/yyyy hh:mm ttt")
        Else
            Exit Sub
        End If
        Dim Unchecked As Boolean = False

        If MsgBox("Rooms:" & RoomNo_Listinfo(RoomID_List) & vbCrLf & vbCrLf & "Service Man 1:" & ServiceMan_1_Name & vbCrLf & vbCrLf & "Service Man 2:" & ServiceMan_2_Name & vbCrLf & vbCrLf & "Date:" & CheckINDATETime2 & vbCrLf & vbCrLf & vbCrLf & "Confirm to Store Info?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        ' The name variables are reused here to hold SQL literals: a quoted ID, or NULL when no
        ' cleaner was chosen (ID 0).
        If Val(ServiceMan_2) <> 0 Then ServiceMan_2_Name = "'" & ServiceMan_2 & "'" Else ServiceMan_2_Name = "NULL"
        If Val(ServiceMan_1) <> 0 Then ServiceMan_1_Name = "'" & ServiceMan_1 & "'" Else ServiceMan_1_Name = "NULL"
        For i = 0 To RoomID_List.Count - 1
            If Cmd_Execute("Insert Into HotelRoomClean_Body(Starttime,RoomNo,Serviceman,Serviceman1)Values('" & CheckINDATETime & "','" & RoomID_List(i) & "'," & ServiceMan_1_Name & "," & ServiceMan_2_Name & ")") = True Then
                ' Unchecked is overwritten on each insert, so only the last room's result decides
                ' whether the grid reloads.
                Unchecked = True
            Else
                Unchecked = False

            End If
        Next
        If Unchecked = True Then LoadGroup()
    End Sub
    ''' <summary>
    ''' Runs one lookup per ID and returns the room numbers joined with a leading space each. If a
    ''' lookup throws, the text gathered so far is returned.
    ''' </summary>
    Public Function RoomNo_Listinfo(ByVal al As ArrayList) As String
        RoomNo_Listinfo = ""
        Try
            For i = 0 To al.Count - 1
                RoomNo_Listinfo = RoomNo_Listinfo & " " & SingleString("Select RoomNo from Master_Room Where ID='" & al(i) & "'")
            Next
        Catch ex As Exception

        End Try
    End Function
    Public Function SelectROOM(ByVal Str As String) As Boolean
        ' Both lists are cleared first, so callers never see rooms left over from an earlier
        ' selection.
        RoomID_List.Clear()
        RoomNo_List.Clear()
        Dim ERRINFO As String = ""
        If ERRINFO <> "" And Str = "CheckIN" Then
            MsgBox(ERRINFO & " Checkout, But Not Clean" & vbCrLf & "Please Make Clean") : Return False
        End If
        If RoomID_List.Count = 0 Then Return False Else Return True
    End Function

    Private Sub BTN_BookNoW_Click(sender As Object, e As EventArgs) Handles BTN_BookNoW.Click

    End Sub

    Private Sub Todate_Click(sender As Object, e As EventArgs) Handles Fromdate.Click
        ' The calendar starts at the date stored in the control's Tag, which is Now after load and
        ' the chosen date after that.
        Dim DTL As New DATESEARCH : DTL.MCalender.SelectionStart = sender.tag
        If DTL.ShowDialog = DialogResult.OK Then
            sender.tag = DTL.MCalender.SelectionStart.Date
            sender.Text = Format(DTL.MCalender.SelectionStart.Date, "MMMM yyyy")
            ' Only the month and year are kept. LoadGroup always shows the whole month, whatever
            ' day was picked.
            MM = DTL.MCalender.SelectionStart.Month
            YY = DTL.MCalender.SelectionStart.Year
            LoadGroup()
        End If
    End Sub

    ''' <summary>
    ''' This method and BTN_BookNoW_Click both handle BTN_BookNoW.Click, so that button reloads the
    ''' grid.
    ''' </summary>
    Private Sub BTNSearch_Click(sender As Object, e As EventArgs) Handles BTN_BookNoW.Click
        LoadGroup()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs)

        If SelectROOM("CheckIN") = False Then Exit Sub
        If RoomID_List.Count = 0 Then Exit Sub
        Dim ff As New frmReservationform
        ff.Text = "TOTAL ROOM:" & RoomID_List.Count.ToString
        ' The reservation form gets the selected room IDs and numbers along with a CHECKIN status.
        ' Clear and LoadAmount are called after these are set and before the form is shown.
        ff.RoomID_List = RoomID_List
        ff.RoomNo_List = RoomNo_List
        ff.LStatus.Text = "CHECKIN"
        ff.Clear()
        ff.LoadAmount("")
        ff.WindowState = FormWindowState.Normal
        ' The grid is reloaded only when the reservation form closes with OK.
        If ff.ShowDialog = DialogResult.OK Then
            LoadGroup()
        End If
    End Sub

    Private Sub PGrid_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles PGrid.CellContentClick

    End Sub
End Class
