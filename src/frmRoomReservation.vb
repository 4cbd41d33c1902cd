' Draws a month-by-day room chart for the month held in MM and YY and offers room-cleaning and
' check-in actions. Load sets the current month and calls LoadGroup, which rebuilds the grid with
' one column per day and four rows per room type from Master_Product. The Book rows are filled
' across, and checked-out stays are marked on each type's heading row. Picking a month on Fromdate
' updates MM and YY and rebuilds the grid. The clean and check-in handlers call SelectROOM first
' and stop unless it returns True with RoomID_List non-empty, then read both room lists by the
' same index.
Imports System
Imports System.Data
Imports System.Drawing
Imports System.Windows.Forms
Public Class frmRoomReservation
    ''' <summary>
    ''' Month (1 to 12) and year whose days LoadGroup lays out; only Load and the Fromdate picker
    ''' change them.
    ''' </summary>
    Dim MM As Integer = 0
    Dim YY As Integer = 0

    ''' <summary>
    ''' Room IDs and matching room numbers, read side by side by index; SelectROOM empties both.
    ''' </summary>
    Dim RoomID_List As New ArrayList
    Dim RoomNo_List As New ArrayList

    Private Sub frmRoomcheckin_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        PGrid.AllowUserToResizeRows = False
        PGrid.RowTemplate.Height = 50

        ' Tag keeps the Date that the Fromdate picker opens on and writes back to.
        Fromdate.Tag = Now
        Fromdate.AccessibleDescription = Format(Now, "MM/dd/yyyy")

        Fromdate.Text = Format(Now, "MMMM yyyy")

        MM = Now.Month
        YY = Now.Year
        LoadGroup()
    End Sub
    Public Sub LoadGroup()
        Try
            ' Column count follows the month length, e.g. February 2024 gives 29 columns.
            Dim LastDate As Integer = Date.DaysInMonth(YY, MM)

            PGrid.Columns.Clear()
            For i As Integer = 1 To LastDate
                ' Name and header are both the day number, so PGrid.Columns("5") later finds day 5
                ' at index 4.
                PGrid.Columns.Add(i, i)
            Next

            Dim DT As New DataTable
            Dim Idlist As New ArrayList

            ' Each room type yields four rows ordered by ID then SNo: SNo 0 carries the type name,
            ' then come Occupied, Book and Reserved. Only SNo, ID and Name are read below.
            DT = Get_Datatable("Select * from (Select 0 as SNo, ID, Name,Count(*)-1 as Rooms from (select (Select ID from Master_Product Where M.Type=ID) as ID, (Select Name from Master_Product Where M.Type=ID) as Name from master_room M Where RoomType='Room') T Group By Name,ID  Union all Select 1 as SNo, ID,'Occupied' Name,1 as Occupied from (select (Select ID from Master_Product Where M.Type=ID) as ID, (Select Name from Master_Product Where M.Type=ID) as Name from master_room M Where RoomType='Room') T Group By Name,ID  Union all Select 2 as SNo, ID,'Book' Name,1 as Occupied from (select (Select ID from Master_Product Where M.Type=ID) as ID, (Select Name from Master_Product Where M.Type=ID) as Name from master_room M Where RoomType='Room') T Group By Name,ID  Union all Select 3 as SNo, ID,'Reserved' Name,1 as Occupied from (select (Select ID from Master_Product Where M.Type=ID) as ID, (Select Name from Master_Product Where M.Type=ID) as Name from master_room M Where RoomType='Room') T Group By Name,ID  )K Order By ID,SNo ")

            For i As Integer = 0 To DT.Rows.Count - 1
                PGrid.Rows.Add()

                ' Heading rows (SNo 0) are taller; status rows get a green, bottom-right header.
                If Val(DT.Rows(i).Item(0)) <> 0 Then
                    PGrid.Rows(i).HeaderCell.Style.ForeColor = Color.Green
                    PGrid.Rows(i).HeaderCell.Style.Alignment = DataGridViewContentAlignment.BottomRight
                    PGrid.Rows(i).Height = 50
                Else
                    PGrid.Rows(i).Height = 80
                End If


                PGrid.Rows(i).HeaderCell.Value = DT.Rows(i).Item(2).ToString

                PGrid.Rows(i).HeaderCell.Tag = Val(DT.Rows(i).Item(1))


                ' Book rows show "Book" on every day, which the double-click handler checks for.
                If Val(DT.Rows(i).Item(0)) = 2 Then
                    For K As Integer = 0 To PGrid.ColumnCount - 1
                        PGrid.Rows(i).Cells(K).Value = "Book"
                        PGrid.Rows(i).DefaultCellStyle.ForeColor = Color.White
                        PGrid.Rows(i).DefaultCellStyle.BackColor = Color.Green
                        PGrid.Rows(i).HeaderCell.Style.Alignment = DataGridViewContentAlignment.BottomRight
                    Next
                End If
                ' Idlist runs parallel to the grid rows, so IndexOf on a type ID gives that type's
                ' first row, its heading row.
                Idlist.Add(CLng(Val(DT.Rows(i).Item(1))))
            Next


            ' Fetches stays whose booking is dated within the month and has status CHECKOUT: the
            ' room ID, the check-in day of the month, and the nights between check-in and
            ' check-out.
            DT = Get_Datatable("select RoomNo,(Select day(checkintime) from HotelBooking_body where id=m.vno) as day,(Select datediff(day,checkintime,checkouttime) from HotelBooking_body where id=m.vno) as day2 from hotelroombooking_body m Where VNo In (Select Id from HotelBooking_body Where date between   '" & MM & "/01/" & YY & "' and  '" & MM & "/" & Date.DaysInMonth(YY, MM) & "/" & YY & "'  and status  in ('CHECKOUT'))")
            Dim R As Integer = 0
            Dim C As Integer = 0
            Dim RNo As String = ""
            Dim SMan As String = ""

            Dim sman1 As String = ""
            Dim ID As Long = 0
            ' RoomNo above is the Master_Room ID. A stay is drawn on the heading row of the room's
            ' type, the first row whose room-type ID Idlist holds.
            Dim RoomTypes As DataTable = Get_Datatable("Select ID,Type from Master_Room")
            For i As Integer = 0 To DT.Rows.Count - 1
                ' Each stay has its own Try, so a missing Master_Room row, a type absent from
                ' Idlist (IndexOf gives -1) or a stay running past the last column stops only that
                ' stay. Cells already marked stay marked.
                Try
                    ID = Val(RoomTypes.Select("ID=" & Val(DT.Rows(i).Item(0)))(0).Item(1))
                    R = Idlist.IndexOf(ID)

                    RNo = Val(DT.Rows(i).Item(1))
                    ' Lookup is by column name, so C is the day minus one.
                    C = PGrid.Columns(RNo).Index
                    ' The range is inclusive: a check-in on day 5 with 2 nights marks columns 4 to
                    ' 6, which are days 5 to 7.
                    For K As Integer = C To C + Val(DT.Rows(i).Item(2))
                        PGrid.Rows(R).Cells(K).Value = "CheckOUT"
                        PGrid.Rows(R).Cells(K).Style.ForeColor = Color.Green
                    Next
                Catch ex As Exception
                End Try
            Next
        Catch ex As Exception
        End Try
    End Sub

    Private Sub BTN_BlockNow_Click(sender As System.Object, e As System.EventArgs)
        LoadGroup()
    End Sub

    Private Sub BTN_CleanNow_Click(sender As System.Object, e As System.EventArgs)

        If SelectROOM("Clean") = False Then
            Exit Sub
        End If
        If RoomID_List.Count = 0 Then
            Exit Sub
        End If
        For i As Integer = 0 To RoomID_List.Count - 1
            ' A room with a clean row lacking FinishTime stops the whole action before any prompt.
            If SingleInteger("Select count(*) from HotelRoomClean_Body Where RoomNo=" & RoomID_List(i) & " And FinishTime Is Null", False) <> 0 Then
                MsgBox(RoomNo_List(i) & " Is Clean Not Finished")
                Exit Sub
            End If
        Next

        Dim TmP As Integer = 0
        Dim No As Integer = Val(InputBox("Enter No.Of Cleaners?", "No.Of Cleaners?"))

        ' Only 1 or 2 cleaners go on; any other answer shows the message and then reaches the Exit
        ' Sub below.
        If No = 1 Or No = 2 Then
            TmP = -1
        Else
            MsgBox("Invalid User")
        End If

        Dim SMan As Integer = 0
        Dim SMan_Name As String = ""
        Dim SMan1 As Integer = 0
        Dim SMan1_Name As String = ""


        Dim SearchR As frmSEARCH
        If TmP = -1 Then
            SearchR = New frmSEARCH
            ' frmSEARCH takes a query with a #values# placeholder and returns the picked account's
            ' name in Quota and its ID in QuotaID.
            SearchR.Query = "Select Top(20) Id ,Name from Master_Account Where AccountType=6 And Name Like '%#values#%'"

            If SearchR.ShowDialog = Windows.Forms.DialogResult.OK Then
                SMan_Name = SearchR.Quota
                SMan = SearchR.QuotaID
                SearchR.Dispose()
            Else
                SearchR.Dispose()
                Exit Sub
            End If
        Else
            Exit Sub
        End If

        If No = 2 Then
            SearchR = New frmSEARCH
            ' The second pick excludes the first cleaner's ID.
            SearchR.Query = "Select Top(20) Id ,Name from Master_Account Where AccountType=6 And Name Like '%#values#%' And ID Not In(" & SMan & ")"

            If SearchR.ShowDialog = Windows.Forms.DialogResult.OK Then
                SMan1_Name = SearchR.Quota
                SMan1 = SearchR.QuotaID
                SearchR.Dispose()
            Else
                SearchR.Dispose()
                Exit Sub
            End If
        End If

        Dim Search As New frmOneDatesearch
        ' The start time cannot be earlier than now.
        Search.MCalender.MinDate = Now
        Search.TITLELabel.Text = "Clean Start Time"
        Dim SearchDATE As String = ""
        Dim SearchDATE1 As String = ""

        If Search.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' The month-first text goes into SQL; the day-first copy is only shown in the
            ' confirmation.
            SearchDATE = Format(Search.MCalender.Value, "MM/dd/yyyy hh:mm ttt")
            SearchDATE1 = Format(Search.MCalender.Value, "dd/MM/yyyy hh:mm ttt")
            Search.Dispose()
        Else
            Search.Dispose()
            Exit Sub
        End If

        Dim FuelMsg As Boolean = False
        If MsgBox("Rooms:" & RoomNo_Listinfo(RoomID_List) & vbCrLf & vbCrLf & "Service Man 1:" & SMan_Name & vbCrLf & vbCrLf & "Service Man 2:" & SMan1_Name & vbCrLf & vbCrLf & "Date:" & SearchDATE1 & vbCrLf & vbCrLf & vbCrLf & "Confirm to Store Info?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            Exit Sub
        End If

        ' The name variables are reused as SQL literals: a quoted ID, or NULL when no cleaner was
        ' picked.
        If Val(SMan1) <> 0 Then
            SMan1_Name = "'" & SMan1 & "'"
        Else
            SMan1_Name = "NULL"
        End If


        If Val(SMan) <> 0 Then
            SMan_Name = "'" & SMan & "'"
        Else
            SMan_Name = "NULL"
        End If

        For i As Integer = 0 To RoomID_List.Count - 1
            ' One clean row is inserted per room. FuelMsg keeps only the last insert's result, so
            ' the grid reloads when the final insert succeeds.
            If Cmd_Execute("Insert Into HotelRoomClean_Body(Starttime,RoomNo,Serviceman,Serviceman1)Values('" & SearchDATE & "','" & RoomID_List(i) & "'," & SMan_Name & "," & SMan1_Name & ")") = True Then
                FuelMsg = True
            Else
                FuelMsg = False
            End If
        Next

        If FuelMsg = True Then
            LoadGroup()
        End If
    End Sub

    ''' <summary>
    ''' Builds a space-led list such as " 101 102" with one lookup per ID; on an error it returns
    ''' the rooms gathered so far.
    ''' </summary>
    Public Function RoomNo_Listinfo(ByVal al As ArrayList) As String
        RoomNo_Listinfo = ""
        Try
            For i As Integer = 0 To al.Count - 1
                RoomNo_Listinfo = RoomNo_Listinfo & " " & SingleString("Select RoomNo from Master_Room Where ID='" & al(i) & "'")
            Next
        Catch ex As Exception

        End Try
    End Function


    ''' <summary>
    ''' Both lists are emptied first, so True requires RoomID_List to hold entries at the count
    ''' check. The CheckIN warning shows only when InKey is non-empty.
    ''' </summary>
    Public Function SelectROOM(ByVal Str As String) As Boolean
        RoomID_List.Clear()
        RoomNo_List.Clear()

        Dim InKey As String = ""

        If InKey <> "" And Str = "CheckIN" Then
            MsgBox(InKey & " Checkout, But Not Clean" & vbCrLf & "Please Make Clean")

            Return False
        End If

        If RoomID_List.Count = 0 Then
            Return False
        End If
        Return True


    End Function
#Region "Unwanted Code"

    Private Sub BTN_BookNoW_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_BookNoW.Click
    End Sub

    ''' <summary>
    ''' The calendar opens on the Date in Tag. On OK the new month is stored in Tag, the text, MM
    ''' and YY before the grid is rebuilt; the dialog is disposed either way.
    ''' </summary>
    Private Sub Todate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Fromdate.Click
        Dim Search As New DATESEARCH
        Search.MCalender.SelectionStart = sender.tag

        If Search.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            sender.tag = Search.MCalender.SelectionStart.Date
            sender.Text = Format(Search.MCalender.SelectionStart.Date, "MMMM yyyy")
            MM = Search.MCalender.SelectionStart.Month
            YY = Search.MCalender.SelectionStart.Year
            LoadGroup()
        End If
        Search.Dispose()
    End Sub



    ''' <summary>
    ''' Also bound to BTN_BookNoW.Click, so that button reloads the grid.
    ''' </summary>
    Private Sub BTNSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_BookNoW.Click
        LoadGroup()
    End Sub


    Private Sub Button1_Click(sender As Object, e As EventArgs)
        If SelectROOM("CheckIN") = False Then
            Exit Sub
        End If
        If RoomID_List.Count = 0 Then
            Exit Sub
        End If

        Dim Frm As New frmReservationform
        Frm.Text = "TOTAL ROOM:" & RoomID_List.Count.ToString
        ' The reservation form receives both room lists and the CHECKIN status before Clear and
        ' LoadAmount run; the chart reloads only when the form returns OK.
        Frm.RoomID_List = RoomID_List
        Frm.RoomNo_List = RoomNo_List

        Frm.LStatus.Text = "CHECKIN"

        Frm.Clear()
        Frm.LoadAmount("")

        Frm.WindowState = FormWindowState.Normal

        If Frm.ShowDialog = Windows.Forms.DialogResult.OK Then
            LoadGroup()
        End If
    End Sub
#End Region

    Private Sub PGrid_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles PGrid.CellContentClick

    End Sub

    Private Sub PGrid_CellMouseDoubleClick(sender As Object, e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles PGrid.CellMouseDoubleClick
        ' The column index plus one is the day number of the clicked Book cell.
        If PGrid.CurrentCell.Value = "Book" Then
            MsgBox("You Click " & e.ColumnIndex + 1)
        End If
    End Sub
End Class
