''' <summary>
''' Builds a month grid of free rooms per room type, one column per day, followed by a total row and
''' daily counts for booked, checked-in and blocked rooms. Load and the month picker both set MM and
''' YY, find the weekday of the 1st and call LoadChart, which rebuilds the grid from scratch with
''' one database query per day per section. LoadChart reads weekday names from Al, which Load fills,
''' so Load must run first. The print button toggles CPanel between the grid and a preview built
''' from that same grid.
''' </summary>
Public Class frmBOOKING_Type_Statistical
    ''' <summary>
    ''' Month and year of the shown chart; they are put into every date string the day queries
    ''' build.
    ''' </summary>
    Dim MM As Integer = 0
    Dim YY As Integer = 0
    ''' <summary>
    ''' Two-letter weekday names, Sunday first at index 0, so an index here matches the weekday
    ''' order used for the column headers.
    ''' </summary>
    Dim Al As New ArrayList
    Private Sub frmRoomcheckin_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Call Al.Add("SU")
        Call Al.Add("MO")
        Call Al.Add("TU")
        Call Al.Add("WE")
        Call Al.Add("TH")
        Call Al.Add("FR")
        Call Al.Add("SA")
        DGV.RowHeadersVisible = False
        DGV.ForeColor = System.Drawing.Color.Black
        DGV.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill

        ' Tag keeps the full date so the picker can open on it, while Text shows only month and
        ' year.
        Fromdate.Tag = Now
        Fromdate.AccessibleDescription = Format(Now, "MM/dd/yyyy")
        Fromdate.Text = Format(Now, "MMMM yyyy")
        MM = Now.Month
        YY = Now.Year
        ' The invariant culture keeps the English day name, so its first two letters match an
        ' entry in Al, e.g. June 2024 starts on "Saturday", giving "SA".
        Dim SS As String = New Date(YY, MM, 1).ToString("dddd", System.Globalization.CultureInfo.InvariantCulture).Substring(0, 2).ToUpper

        ' The index is held as a string and turned back into an Integer when passed on; "SA" gives
        ' 6.
        Dim S As String = Al.IndexOf(SS)

        LoadChart(Date.DaysInMonth(YY, MM), S)

    End Sub

    Private Sub Todate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Fromdate.Click
        Dim D As New DATESEARCH
        ' Tag holds the last chosen date, so the dialog opens on the month now shown.
        D.MCalender.SelectionStart = sender.tag
        If D.ShowDialog = Windows.Forms.DialogResult.OK Then
            sender.tag = D.MCalender.SelectionStart.Date
            sender.Text = Format(D.MCalender.SelectionStart.Date, "MMMM yyyy")
            ' Only month and year are kept; the chosen day does not change the chart.
            MM = D.MCalender.SelectionStart.Month
            YY = D.MCalender.SelectionStart.Year

            Dim SS As String = New Date(YY, MM, 1).ToString("dddd", System.Globalization.CultureInfo.InvariantCulture).Substring(0, 2).ToUpper

            Dim S As String = Al.IndexOf(SS)

            LoadChart(Date.DaysInMonth(YY, MM), S)

        End If

    End Sub
    Public Sub LoadChart(ByVal tdays As Integer, ByVal t_index As Integer)
        DGV.Rows.Clear()
        DGV.Columns.Clear()
        DGV.Columns.Add("PName", "Room")
        Dim DT As New DataTable

        Dim RTpye As String
        Dim I As Integer

        ' One grid row per room type, in name order; these names are what the day query results
        ' are matched against.
        DT = General_Class.Get_Datatable("select Shortname  from Master_Product Where Root='ROOM CHARGES' And IsGroup =0 Order By Shortname")

        For I = 0 To DT.Rows.Count - 1
            DGV.Rows.Add()
            DGV.Rows(I).Cells(0).Value = DT.Rows(I).Item(0)
        Next

        RTpye = ""
        For I = 1 To tdays
            ' Pads single-digit days, so day 7 gives "07" and the header "07 SA" when t_index is
            ' 6.
            If I <= 9 Then RTpye = "0" & I Else RTpye = I
            DGV.Columns.Add("Col" & RTpye, RTpye & " " & Al.Item(t_index))

            ' Wraps Saturday (6) back to Sunday (0); for June 2024, starting at 6, day 1 is SA and
            ' day 2 is SU.
            If t_index = 6 Then t_index = 0 Else t_index += 1
        Next

        For I = 1 To tdays

            ' Free rooms per type for day I: each type's room count from Master_Room, minus booked
            ' room quantity (a RoomQty of 0 counts as 1), minus one per active block. A stay covers
            ' check-in through the day before checkout, so 3rd to 5th counts on the 3rd and 4th; a
            ' same-day stay counts once. The date is built month-first, e.g. "6/7/2024" for 7
            ' June.
            DT = General_Class.Get_Datatable("Select RoomNo,isnull(sum(Qty),0) as Qty from ( Select (Select Shortname from Master_Product where id=(Select type from Master_room where id=h.RoomNo)) as RoomNo,(Select type from Master_room where id=h.RoomNo) as Type,-(case when ROOMQTY=0 then 1 else RoomQty end) AS qty from Hotelroombooking_Body H where vno in (Select id from Hotelbooking_Body where Status IN ('BOOKING','CHECKIN') And '" & MM & "/" & I & "/" & YY & "' Between convert(date,Checkintime) AND dateadd(day,(case when DATEDIFF (day,convert(date,CheckInTime ),convert(date,CheckoutTime ))<>0 then -1 else 0 end),CONVERT(DATE,CHECKOUTTIME)))  Union All select (Select Shortname from Master_Product where id=(Select type from Master_room where id=h.RoomNo)) as RoomNo,(Select type from Master_room where id=h.RoomNo) as Type,-1 as RoomQty from Hotelroomblock_body h where '" & MM & "/" & I & "/" & YY & "' Between convert(date,StartTime ) AND dateadd(day,(case when DATEDIFF (day,convert(date,Starttime ),convert(date,Finishtime ))<>0 then -1 else 0 end),CONVERT(DATE,Finishtime)) And Status='Blocked' Union All Select (Select shortname from Master_Product Where ID=sh.type) as room,type,count(*) from Master_Room sh Where RoomType ='ROOM' Group By Type )T Group By RoomNo ,Type")
            For J = 0 To DT.Rows.Count - 1
                ' Values are placed by matching the type name against the room rows listed at 248,
                ' so the order of the query rows does not matter.
                For K = 0 To DGV.Rows.Count - 1
                    ' A type returned by the query but missing from the room-type rows is dropped,
                    ' and a row with no match keeps an empty cell.
                    If Convert.ToString(DGV.Rows(K).Cells(0).Value) = DT.Rows(J).Item(0).ToString Then DGV.Rows(K).Cells(I).Value = DT.Rows(J).Item(1)
                Next
            Next
        Next
        ' Gives the name column three times the width share of a day column under Fill sizing.
        DGV.Columns(0).FillWeight = 300
        DGV.Rows.Add()
        ' The first added row stays empty as a separator; the second, now last, becomes TOTAL.
        DGV.Rows.Add()
        DGV.Rows(DGV.Rows.Count - 1).Cells(0).Value = "TOTAL"
        For I = 1 To DGV.Columns.Count - 1
            ' Stopping at Count - 3 leaves out the separator and the TOTAL row; empty cells add 0
            ' through Val.
            For J = 0 To DGV.Rows.Count - 3
                ' Column Tag is the running sum; the columns were recreated at the start of
                ' LoadChart, so each Tag begins empty and counts as 0.
                DGV.Columns(I).Tag = Val(DGV.Columns(I).Tag) + Val(DGV.Rows(J).Cells(I).Value)

            Next
            DGV.Rows(DGV.Rows.Count - 1).Cells(I).Value = DGV.Columns(I).Tag
        Next
        '---------------Status Wise Rooms Soldout---------------------
        DGV.Rows.Add()
        ' Ro is the index of the first of the three rows added next, just after the blank
        ' separator.
        Dim Ro As Integer = DGV.Rows.Count
        DGV.Rows.Add()
        DGV.Rows.Add()
        DGV.Rows.Add()
        Dim w As Integer
        For I = 1 To tdays

            ' The three zero rows make sure BLOCKED, BOOKING and CHECKIN each come back on every
            ' day, even with no data, and the Order By puts them in that alphabetical order.
            ' BLOCKED counts block records, while the other two sum room quantity with 0 counted
            ' as 1.
            DT = General_Class.Get_Datatable("Select Status,Sum(Qty) as Qty from (Select Status ,(Select sum(case when ROOMQTY=0 then 1 else RoomQty end) as Qty from Hotelroombooking_body where vno=h.id) as qty  from Hotelbooking_Body h where '" & MM & "/" & I & "/" & YY & "' Between convert(date,CheckInTime  ) and dateadd(day,(case when DATEDIFF (day,convert(date,CheckInTime ),convert(date,CheckoutTime ))<>0 then -1 else 0 end),CONVERT(DATE,CHECKOUTTIME))  and Status IN ('BOOKING','CHECKIN')  Union All Select 'BLOCKED' AS Status ,COUNT(*) from Hotelroomblock_body h where '" & MM & "/" & I & "/" & YY & "' Between convert(date,StartTime ) and dateadd(day,(case when DATEDIFF (day,convert(date,StartTime ),convert(date,FinishTime ))<>0 then -1 else 0 end),CONVERT(DATE,FinishTime))  And Status='Blocked' Union All Select 'BLOCKED',0 UNION ALL Select 'BOOKING',0 UNION ALL Select 'CHECKIN',0 )T Group By Status Order By Status ")
            w = 0

            For J = Ro To Ro + DT.Rows.Count - 1
                ' Labels are written only on day 1, since every later day returns the same three
                ' statuses in the same order.
                If I = 1 Then DGV.Rows(J).Cells(0).Value = DT.Rows(w).Item(0)
                DGV.Rows(J).Cells(I).Value = DT.Rows(w).Item(1)
                w = w + 1
            Next

        Next
        Try
            Dim P As Integer = 0
            Dim T As Integer
            For T = 0 To DGV.Rows.Count - 1
                ' Empty-label rows are the separators, so they are greyed and get no other style.
                If DGV.Rows(T).Cells(0).Value = "" Then DGV.Rows(T).DefaultCellStyle.BackColor = Color.LightGray : Continue For
                ' P stays 0 up to and including the TOTAL row, so every room-type row and TOTAL
                ' get bold green.
                If P = 0 Then
                    DGV.Rows(T).DefaultCellStyle.Font = New System.Drawing.Font(CPanel.Font, FontStyle.Bold)
                    DGV.Rows(T).DefaultCellStyle.ForeColor = Color.Green
                End If
                If DGV.Rows(T).Cells(0).Value = "TOTAL" Then P = 1 : DGV.Rows(T).DefaultCellStyle.Font = New System.Drawing.Font(CPanel.Font, FontStyle.Bold)
                If DGV.Rows(T).Cells(0).Value = "BLOCKED" Then DGV.Rows(T).DefaultCellStyle.Font = New System.Drawing.Font(CPanel.Font, FontStyle.Bold) : DGV.Rows(T).DefaultCellStyle.ForeColor = Color.Black
                If DGV.Rows(T).Cells(0).Value = "BOOKING" Then DGV.Rows(T).DefaultCellStyle.Font = New System.Drawing.Font(CPanel.Font, FontStyle.Bold) : DGV.Rows(T).DefaultCellStyle.ForeColor = Color.Brown
                ' The label shown is changed only after the CHECKIN check has matched, so later
                ' code sees "CHECK IN" on screen.
                If DGV.Rows(T).Cells(0).Value = "CHECKIN" Then DGV.Rows(T).DefaultCellStyle.Font = New System.Drawing.Font(CPanel.Font, FontStyle.Bold) : DGV.Rows(T).DefaultCellStyle.ForeColor = Color.OrangeRed : DGV.Rows(T).Cells(0).Value = "CHECK IN"
                ' The label column looks like the column headers on every styled row.
                DGV.Rows(T).Cells(0).Style.BackColor = DGV.ColumnHeadersDefaultCellStyle.BackColor
                DGV.Rows(T).Cells(0).Style.ForeColor = DGV.ColumnHeadersDefaultCellStyle.ForeColor

            Next
        Catch ex As Exception

        End Try

    End Sub
    Private Sub BTN_Print_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_Print.Click
        Dim Obj As Object = Nothing
        Try

            ' In the "Print" state a preview is built from the live grid; in the "Show" state the
            ' code instead brings the grid back.
            If BTN_Print.Text = "Print" Then
                Obj = New Hotel_PRINT_Preview_Control

                Obj.Name = "Print"
                ' TopLevel False lets the preview be placed inside CPanel as a child control.
                Obj.TopLevel = False

                Obj.DGV = DGV
                Obj.Orientation = "Lanscape"
                Obj.printtype = "BTNPREVIEW"
                Obj.Button2.Text = "Room Reservation Chart at " & Fromdate.Text
                Obj.Print_BTN_Click(sender, e, "PREVIEW")
            End If
            Dim Val As Integer = 0
            ' Everything in CPanel is hidden first; the loop below shows the grid again only in
            ' the "Show" state.
            For I As Integer = 0 To CPanel.Controls.Count - 1
                CPanel.Controls(I).Hide()
            Next
            For I As Integer = 0 To CPanel.Controls.Count - 1
                If CPanel.Controls(I).Name = "DGV" And BTN_Print.Text = "Show" Then BTN_Print.Text = "Print" : Dim Ctl As Object = CPanel.Controls(I) : CPanel.Controls(I).Show() : Ctl.Show() : Val = 1
            Next
            ' Val is 0 when no grid was brought back, so the new preview is added and the button
            ' now offers "Show".
            If Val = 0 Then
                BTN_Print.Text = "Show"
                CPanel.Controls.Add(Obj)
                Obj.Show()
            Else
                ' Going back to the grid removes and disposes the preview found by its name
                ' "Print", so each Print click builds a new one.
                Dim Old As Control = CPanel.Controls("Print")
                If Old IsNot Nothing Then CPanel.Controls.Remove(Old) : Old.Dispose()
            End If
        Catch ex As Exception

        End Try
    End Sub

End Class
