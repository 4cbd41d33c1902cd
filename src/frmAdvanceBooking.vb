''' <summary>
''' Lets staff choose how many rooms of each room-charge type to book and a stay period, then opens
''' the reservation form in booking mode with those choices. LoadRooms fills the grid and sets a
''' default one-day stay starting now. The shared date-click handler keeps the period in order.
''' SelectROOM rebuilds three parallel lists from the grid, and the book button hands those lists
''' and the dates to the reservation form.
''' </summary>
Public Class frmAdvanceBooking
    ''' <summary>
    ''' The three lists are parallel: entry n in each comes from the same grid row (row Tag ID, room
    ''' label, requested quantity).
    ''' </summary>
    Private RoomID_List As New ArrayList
    Private RoomNo_List As New ArrayList
    Private Roomqty_List As New ArrayList

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Str is not read. The lists are rebuilt from rows whose RQty has a nonzero Val, so empty or
    ''' non-numeric cells are skipped. For example, RQty values "2", "" and "1" give two entries and
    ''' a True result.
    ''' </summary>
    Function SelectROOM(ByVal Str As String) As Boolean
        RoomID_List.Clear()
        RoomNo_List.Clear()
        Roomqty_List.Clear()

        Dim Qty As String = ""
        For i = 0 To PGrid.Rows.Count - 1
            If Not Val(PGrid.Rows(i).Cells(RQty.Name).Value) = 0 Then
                RoomID_List.Add(Val(PGrid.Rows(i).Tag))
                RoomNo_List.Add((PGrid.Rows(i).Cells(Rooms.Name).Value))
                Roomqty_List.Add((PGrid.Rows(i).Cells(RQty.Name).Value))
            End If
        Next

        If RoomID_List.Count = 0 Then
            Return False
        Else
            Return True
        End If
    End Function

    Sub LoadRooms()

        ' Tag keeps the date value that is later read by CDate (the booking form gets it as
        ' month-first text for its SQL), AccessibleDescription keeps only the month-first date,
        ' and Text shows the day-first value to staff.
        fromdate.Tag = Now
        fromdate.AccessibleDescription = Format(Now, "MM/dd/yyyy")
        todate.Tag = Now.AddDays(1)
        todate.AccessibleDescription = Format(Now.AddDays(1), "MM/dd/yyyy")

        fromdate.Text = Format(Now, "dd/MM/yyyy hh:mm ttt")
        todate.Text = Format(Now.AddDays(1), "dd/MM/yyyy hh:mm ttt")


        Dim i As Integer = 0
        Dim DtRoomtype As New DataTable

        ' Qty counts the 'ROOM' rows that share this row's Type, and Rate is the price-list sales
        ' rate whose product name equals that Type.
        DtRoomtype = General_Class.Get_Datatable("Select ID,RoomNo, (Select Count(*) from MasteR_Room Where type=M.Type  and RoomType='ROOM')  as Qty, (Select Salesrate from MasteR_Pricelist Where Productname=M.Type) as Rate from Master_Room M WHERE RoomType='ROOM CHARGES' ")
        For d = 0 To DtRoomtype.Rows.Count - 1
            ' Indexing by d assumes the grid held no rows before this loop.
            PGrid.Rows.Add()
            PGrid.Rows(d).Tag = DtRoomtype.Rows(d)("ID")
            PGrid.Rows(d).Cells(Rooms.Name).Value = DtRoomtype.Rows(d)("RoomNo")
            PGrid.Rows(d).Cells(Qty.Name).Value = DtRoomtype.Rows(d)("Qty")
            PGrid.Rows(d).Cells(Rate.Name).Value = DtRoomtype.Rows(d)("Rate")

            ' The flag alternates, so RQty cells on rows d = 1, 3, 5 and so on are shaded orange.
            If i = 1 Then
                i = 0
                PGrid.Rows(d).Cells(RQty.Name).Style.BackColor = Color.Orange
            Else
                i = 1
            End If
        Next
    End Sub

    ''' <summary>
    ''' Handles both date boxes, and sender decides which one is being set. The to date cannot be
    ''' earlier than the stored from date, and the from date cannot be earlier than today. A new
    ''' from date always resets the to date to one day later.
    ''' </summary>
    Private Sub todate_Click(sender As Object, e As EventArgs) Handles todate.Click, fromdate.Click
        Try
            Dim frm = New frmOneDatesearch
            frm.MCalender.Value = sender.tag
            If sender.Name = todate.Name Then
                frm.MCalender.MinDate = fromdate.Tag
            Else
                frm.MCalender.MinDate = Now.Date
            End If
            If frm.ShowDialog = DialogResult.OK Then
                sender.tag = frm.MCalender.Value
                sender.Text = Format(frm.MCalender.Value, "dd/MM/yyyy hh:mm ttt")
                sender.AccessibleDescription = Format(frm.MCalender.Value, "MM/dd/yyyy")
                If sender.Name = fromdate.Name Then
                    todate.Tag = frm.MCalender.Value.AddDays(1)
                    todate.Text = Format(frm.MCalender.Value.AddDays(1), "dd/MM/yyyy hh:mm ttt")
                    todate.AccessibleDescription = Format(frm.MCalender.Value.AddDays(1), "MM/dd/yyyy")
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub BTN_InfoCheckIN_Click(sender As Object, e As EventArgs) Handles BTN_InfoCheckIN.Click
        If SelectROOM("Book") = False Then
            Exit Sub
        End If
        ' Guards the list directly, in addition to the SelectROOM result.
        If RoomID_List.Count = 0 Then Exit Sub

        Dim frmNewCheckin = New frmReservationform
        Dim TotalRooms As Double = 0
        ' Requested quantities are summed for the title, so 2 and 1 give "TOTAL ROOM:3".
        For Each q In Roomqty_List
            TotalRooms += Val(q)
        Next
        frmNewCheckin.Text = "TOTAL ROOM:" & TotalRooms.ToString
        frmNewCheckin.RoomID_List = RoomID_List
        frmNewCheckin.RoomNo_List = RoomNo_List
        frmNewCheckin.Roomqty_List = Roomqty_List
        frmNewCheckin.LStatus.Text = "BOOKING"
        frmNewCheckin.BTN_UPDATE.Enabled = False
        ' The reservation form gets each date as month-first text in Tag and as a Date through
        ' CDate of the stored value.
        frmNewCheckin.PCheckInDate.Tag = Format(fromdate.Tag, "MM/dd/yyyy hh:mm ttt")
        frmNewCheckin.PCheckoutDate.Tag = Format(todate.Tag, "MM/dd/yyyy hh:mm ttt")
        frmNewCheckin.Check_OUT_Time = CDate(todate.Tag)
        frmNewCheckin.Check_In_Time = CDate(fromdate.Tag)
        frmNewCheckin.BTNSave.Text = "BOOK NOW"
        frmNewCheckin.PCheckInDate.Text = fromdate.Text
        frmNewCheckin.PCheckoutDate.Text = todate.Text
        frmNewCheckin.Clear()
        frmNewCheckin.LoadAmount("")
        frmNewCheckin.WindowState = FormWindowState.Normal
        ' Only an OK from the reservation form is passed on. Setting DialogResult on this form
        ' also closes it when it is shown modally.
        If frmNewCheckin.ShowDialog = DialogResult.OK Then
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
        End If
        frmNewCheckin.Dispose()
    End Sub


End Class
