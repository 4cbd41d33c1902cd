''' <summary>
''' Builds a month-by-room availability grid. It has one row per room and one column per day, and
''' each cell holds that room's free count for that day. Below the rooms come a TOTAL row and three
''' status rows that count booked, checked-in and blocked rooms per day. The form load and the month
''' picker both set MM and YY, find the weekday of the month's first day in Al, and call LoadChart,
''' which rebuilds the grid from scratch. Al must be filled before any LoadChart call because column
''' headers index it. The print button switches CPanel between the grid and a print preview,
''' flipping its own caption between "Print" and "Show".
''' </summary>
Public Class frmBOOKING_ROOM_Statistical
    ''' <summary>
    ''' MM and YY hold the month and year on display; every SQL date in LoadChart is built from them
    ''' as month/day/year text.
    ''' </summary>
    Dim MM As Integer = 0
    Dim YY As Integer = 0
    ''' <summary>
    ''' Weekday abbreviations at positions Sunday=0 to Saturday=6; LoadChart indexes this list for
    ''' each day column's header suffix.
    ''' </summary>
    Dim Al As New ArrayList
    Private Sub frmRoomcheckin_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Al.Add("SU")
        Al.Add("MO")
        Al.Add("TU")
        Al.Add("WE")
        Al.Add("TH")
        Al.Add("FR")
        Al.Add("SA")

        DGV.RowHeadersVisible = False
        DGV.ForeColor = Color.Black
        DGV.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        Fromdate.Tag = Now
        Fromdate.AccessibleDescription = Format(Now, "MM/dd/yyyy")
        ' The box shows only month and year, since the chart always covers a whole month.
        Fromdate.Text = Format(Now, "MMMM yyyy")

        MM = Now.Month
        YY = Now.Year

        ' The invariant-culture day name, cut to two upper-case letters, matches an Al entry; a
        ' month starting on a Wednesday gives "WE", so index 3.
        Dim TT As String = New Date(YY, MM, 1).ToString("dddd", System.Globalization.CultureInfo.InvariantCulture).Substring(0, 2).ToUpper
        Dim T_index As String = Al.IndexOf(TT)

        ' DaysInMonth sets the number of day columns, for example 29 for February of a leap year.
        LoadChart(Date.DaysInMonth(YY, MM), T_index)


    End Sub
    Private Sub Todate_Click(sender As Object, e As EventArgs) Handles Fromdate.Click
        Dim FRMCAL As New DATESEARCH
        ' Tag holds the date the calendar opens on: today after load, the picked date after a pick.
        FRMCAL.MCalender.SelectionStart = sender.tag
        If FRMCAL.ShowDialog() = DialogResult.OK Then
            ' Keeping the picked date in Tag makes the next calendar open on it.
            sender.tag = FRMCAL.MCalender.SelectionStart.Date
            sender.Text = Format(FRMCAL.MCalender.SelectionStart.Date, "MMMM yyyy")
            ' Only the month and year are used; the picked day does not affect the chart.
            MM = FRMCAL.MCalender.SelectionStart.Month
            YY = FRMCAL.MCalender.SelectionStart.Year

            Dim TT As String = New Date(YY, MM, 1).ToString("dddd", System.Globalization.CultureInfo.InvariantCulture).Substring(0, 2).ToUpper
            Dim T_index As String = Al.IndexOf(TT)

            LoadChart(Date.DaysInMonth(YY, MM), T_index)
        End If
    End Sub
    ''' <summary>
    ''' tdays is the number of day columns, and t_index is the Al position (0 to 6) of day 1's
    ''' weekday. Clearing rows and columns first makes each call replace the previous chart.
    ''' </summary>
    Sub LoadChart(ByVal tdays As Integer, ByVal t_index As Integer)

        DGV.Rows.Clear()
        DGV.Columns.Clear()
        DGV.Columns.Add("PName", "Room")
        Dim dt As New DataTable
        ' Room rows come in RoomNo order, so grid row ii takes result row ii.
        dt = Get_Datatable("select RoomNo from Master_Room Where RoomType='ROOM' Order By RoomNo")
        For ii As Integer = 0 To dt.Rows.Count - 1
            DGV.Rows.Add()
            DGV.Rows(ii).Cells(0).Value = dt.Rows(ii).Item(0)
        Next
        Dim tcol As String = ""
        For ii As Integer = 1 To tdays
            ' Days below 10 are padded to two digits, so headers read like "05 TH".
            If ii <= 9 Then
                tcol = "0" & ii
            Else
                tcol = ii
            End If
            DGV.Columns.Add("Col" & tcol, tcol & " " & Al.Item(t_index))

            ' The weekday wraps after Saturday; starting at 3 (WE), day 4 gets SA (6) and day 5
            ' wraps to SU (0).
            If t_index = 6 Then
                t_index = 0
            Else
                t_index = t_index + 1

            End If
        Next
        For ii As Integer = 1 To tdays
            If tdays < ii Then
                Exit For
            End If

            ' Per room, each booking line counts minus its RoomQty (0 is taken as 1), each active
            ' block counts minus 1, and the room master row counts plus 1, so the sum is the free count.
            ' The checkout day is left out unless check-in and checkout fall on the same day. For
            ' example, in on the 3rd and out on the 5th covers the 3rd and 4th.
            dt = Get_Datatable("Select RoomNo,isnull(sum(Qty),0) as Qty from ( Select (Select RoomNo from Master_room where id=h.RoomNo) as RoomNo,(Select type from Master_room where id=h.RoomNo) as Type,-(case when ROOMQTY=0 then 1 else RoomQty end) AS qty from Hotelroombooking_Body H where vno in (Select id from Hotelbooking_Body where Status IN ('BOOKING','CHECKIN') And '" & MM & "/" & ii & "/" & YY & "' Between convert(date,Checkintime) AND dateadd(day,(case when DATEDIFF (day,convert(date,CheckInTime )," & _
                               "convert(date,CheckoutTime ))<>0 then -1 else 0 end),CONVERT(DATE,CHECKOUTTIME)))  Union All select (Select RooMNo from Master_room where id=h.RoomNo) as RoomNo,(Select type from Master_room where id=h.RoomNo) as Type,-1 as RoomQty from Hotelroomblock_body h where '" & MM & "/" & ii & "/" & YY & "' Between convert(date,StartTime ) AND dateadd(day,(case when DATEDIFF (day,convert(date,Starttime )," & _
                               "convert(date,Finishtime ))<>0 then -1 else 0 end),CONVERT(DATE,Finishtime)) And Status='Blocked' " & _
                               "Union All Select RoomNo as room,type,1 as Count from Master_Room sh Where RoomType ='ROOM'  )T Group By RoomNo ,Type " & _
                               "Order By RoomNo")
            Dim Qty As Integer
            If dt IsNot Nothing Then
                ' Result row jj is written to the grid row with the same room number; rows for
                ' rooms not in the grid are skipped.
                For jj As Integer = 0 To dt.Rows.Count - 1
                    Try
                        Dim rr As Integer = -1
                        For r As Integer = 0 To DGV.Rows.Count - 1
                            ' Rows are matched by room number as text rather than by position,
                            ' because the query groups by RoomNo and Type and may not line up with
                            ' grid rows.
                            If ("" & DGV.Rows(r).Cells(0).Value.ToString) = ("" & dt.Rows(jj).Item(0).ToString) Then
                                rr = r
                                Exit For
                            End If
                        Next
                        If rr < 0 Then Continue For
                        ' A negative sum means more rooms are taken than exist. For example, a
                        ' master +1 and two single-room bookings give -1, which is shown as 0 in
                        ' red.
                        Qty = Val(dt.Rows(jj).Item(1))
                        If Qty <= 0 Then
                            Qty = 0
                        End If
                        ' Cell ii is day ii because column 0 holds the room number.
                        DGV.Rows(rr).Cells(ii).Value = Qty


                        If Val(DGV.Rows(rr).Cells(ii).Value) = 0 Then
                            DGV.Rows(rr).Cells(ii).Style.ForeColor = Color.Red
                        End If
                    Catch ex As Exception

                    End Try

                Next
            End If

        Next
        ' Day columns keep the default fill weight of 100, so the room column gets three times
        ' their width.
        DGV.Columns(0).FillWeight = 300

        DGV.Rows.Add()
        DGV.Rows(DGV.Rows.Count - 1).Cells(0).Value = "TOTAL"
        ' Each column's Tag is its running sum and starts empty, which Val reads as 0. Columns are
        ' recreated on every load, so sums never carry over. The inner loop stops before the TOTAL
        ' row just added.
        For ij As Integer = 1 To DGV.Columns.Count - 1
            For ii As Integer = 0 To DGV.Rows.Count - 2
                DGV.Columns(ij).Tag = Val(DGV.Columns(ij).Tag) + Val(DGV.Rows(ii).Cells(ij).Value)

            Next
            DGV.Rows(DGV.Rows.Count - 1).Cells(ij).Value = DGV.Columns(ij).Tag
        Next
        Dim ST As Integer

        ' ST is the index of the first of the three status rows added next.
        ST = DGV.Rows.Count
        DGV.Rows.Add()
        DGV.Rows.Add()
        DGV.Rows.Add()


        For ii As Integer = 1 To tdays
            ' The zero rows for each status make the grouped result always return exactly three
            ' rows in alphabetical order, BLOCKED, BOOKING and CHECKIN. These fill the three rows
            ' added above. Booking quantity sums booking lines, with 0 counted as 1, and each
            ' active block counts as one.
            dt = Get_Datatable("Select Status,Sum(Qty) as Qty from (Select Status ,(Select sum(case when ROOMQTY=0 then 1 else RoomQty end) as Qty from Hotelroombooking_body where vno=h.id) as qty  from Hotelbooking_Body h where '" & MM & "/" & ii & "/" & YY & "' Between convert(date,CheckInTime  ) and dateadd(day,(case when DATEDIFF (day,convert(date,CheckInTime )," & _
                               "convert(date,CheckoutTime ))<>0 then -1 else 0 end),CONVERT(DATE,CHECKOUTTIME))  and Status IN ('BOOKING','CHECKIN')  Union All Select 'BLOCKED' AS Status ,COUNT(*) from Hotelroomblock_body h where '" & MM & "/" & ii & "/" & YY & "' Between convert(date,StartTime ) " & _
                               "and dateadd(day,(case when DATEDIFF (day,convert(date,StartTime )," & _
                               "convert(date,FinishTime ))<>0 then -1 else 0 end),CONVERT(DATE,FinishTime))  " & _
                               "And Status='Blocked' Union All Select 'BLOCKED',0 UNION ALL Select 'BOOKING',0 UNION ALL Select 'CHECKIN',0 )T Group By Status Order By Status ")
            Dim kk As Integer = 0
            For j As Integer = ST To ST + dt.Rows.Count - 1
                ' Status labels are written only on the first day's pass.
                If ii = 1 Then
                    DGV.Rows(j).Cells(0).Value = dt.Rows(kk).Item(0)
                End If
                DGV.Rows(j).Cells(ii).Value = dt.Rows(kk).Item(1)

                kk = kk + 1
            Next
        Next
        Try

            Dim tot As Integer = 0
            For ii As Integer = 0 To DGV.Rows.Count - 1
                ' In Visual Basic an empty cell value compares equal to "", so unlabelled rows
                ' also turn gray.
                If DGV.Rows(ii).Cells(0).Value = "" Then
                    DGV.Rows(ii).DefaultCellStyle.BackColor = Color.LightGray
                Else
                    ' Until the TOTAL row is reached, labelled rows (the rooms and TOTAL itself)
                    ' are bold green. Rows after it keep only their status styling.
                    If tot = 0 Then
                        DGV.Rows(ii).DefaultCellStyle.Font = New Font(CPanel.Font, FontStyle.Bold)
                        DGV.Rows(ii).DefaultCellStyle.ForeColor = Color.Green
                    End If
                    If DGV.Rows(ii).Cells(0).Value = "TOTAL" Then
                        tot = 1
                        DGV.Rows(ii).DefaultCellStyle.Font = New Font(CPanel.Font, FontStyle.Bold)
                    End If

                    If DGV.Rows(ii).Cells(0).Value = "BLOCKED" Then
                        DGV.Rows(ii).DefaultCellStyle.Font = New Font(CPanel.Font, FontStyle.Bold)
                        DGV.Rows(ii).DefaultCellStyle.ForeColor = Color.Black
                    End If
                    If DGV.Rows(ii).Cells(0).Value = "BOOKING" Then
                        DGV.Rows(ii).DefaultCellStyle.Font = New Font(CPanel.Font, FontStyle.Bold)
                        DGV.Rows(ii).DefaultCellStyle.ForeColor = Color.Brown
                    End If
                    If DGV.Rows(ii).Cells(0).Value = "CHECKIN" Then
                        DGV.Rows(ii).DefaultCellStyle.Font = New Font(CPanel.Font, FontStyle.Bold)
                        DGV.Rows(ii).DefaultCellStyle.ForeColor = Color.OrangeRed
                        ' The label is renamed after it has been checked, so the comparisons above
                        ' still see "CHECKIN".
                        DGV.Rows(ii).Cells(0).Value = "CHECK IN"
                    End If
                    ' The first column takes the header colours, so room and status labels look
                    ' like row headers.
                    DGV.Rows(ii).Cells(0).Style.BackColor = DGV.ColumnHeadersDefaultCellStyle.BackColor
                    DGV.Rows(ii).Cells(0).Style.ForeColor = DGV.ColumnHeadersDefaultCellStyle.ForeColor
                End If

            Next
        Catch ex As Exception

        End Try
    End Sub

    Private Sub BTN_Print_Click(sender As Object, e As EventArgs) Handles BTN_Print.Click
        Try
            Dim TB As Object
            ' The preview is built only when the caption reads "Print". TB is late-bound Object,
            ' so its members are resolved at run time.
            If BTN_Print.Text = "Print" Then
                TB = New Hotel_PRINT_Preview_Control
                TB.Name = "Print"
                TB.TopLevel = False
                TB.DGV = DGV
                TB.Orientation = "Lanscape"
                TB.printtype = "BTNPREVIEW"
                TB.Button2.Text = "Room Reservation Chart at " & Fromdate.Text
                TB.Print_BTN_Click(sender, e, "PREVIEW")
            End If
            Dim FG As Integer = 0
            ' Every panel child is hidden first; whichever view should show is shown again below.
            For i As Integer = 0 To CPanel.Controls.Count - 1
                CPanel.Controls.Item(i).Hide()
            Next
            For i As Integer = 0 To CPanel.Controls.Count - 1
                ' The caption "Show" means the preview is on screen. This shows the grid again,
                ' sets the caption back to "Print", and sets FG so no preview is added.
                If CPanel.Controls.Item(i).Name = "DGV" And BTN_Print.Text = "Show" Then
                    BTN_Print.Text = "Print"
                    Dim DD As Object = CPanel.Controls.Item(i)
                    CPanel.Controls.Item(i).Show()
                    DD.Show()
                    FG = 1
                End If
            Next
            ' Any previous control named "Print" is removed and disposed before the new preview is
            ' added, so the panel keeps only one preview.
            If FG = 0 Then
                Dim OldTB As Control = CPanel.Controls("Print")
                If OldTB IsNot Nothing Then
                    CPanel.Controls.Remove(OldTB)
                    OldTB.Dispose()
                End If
                BTN_Print.Text = "Show"
                CPanel.Controls.Add(TB)
                TB.Show()
            End If
        Catch ex As Exception

        End Try

    End Sub

End Class
