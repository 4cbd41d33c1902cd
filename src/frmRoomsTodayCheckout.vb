Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSpreadsheet.Formats
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Charts.Model
Imports DevExpress.XtraReports.UI

Public Class frmRoomsTodayCheckout 
    ''' <summary>
    ''' Holds the Tag of the checked card, which is the space-separated room-number string built by
    ''' RoomNo_Listinfo. It is used in dialog captions and titles.
    ''' </summary>
    Dim RoomNo As String = ""
    Dim Roomid As Integer = 0
    ''' <summary>
    ''' The HotelBooking_Body ID of the checked card. SelectRoom sets it, and every action button
    ''' uses it as the booking key.
    ''' </summary>
    Dim VNoID As Integer = 0
    ''' <summary>
    ''' SelectRoom clears these lists and then replaces them with new lists. They are handed to
    ''' frmReservationform as its RoomID_List and RoomNo_List, so the two stay index-aligned.
    ''' </summary>
    Dim Room_ID_List As ArrayList = New ArrayList()
    Dim Room_No_List As ArrayList = New ArrayList()
    ''' <summary>
    ''' Each date box keeps the same moment three ways: a DateTime in Tag, "MM/dd/yyyy" in
    ''' AccessibleDescription and a display string in Text. The form then opens on today's
    ''' checkouts.
    ''' </summary>
    Private Sub frmRoomcheckin_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Fromdate.Tag = Now
        Fromdate.AccessibleDescription = Format(Now, "MM/dd/yyyy")
        Todate.Tag = Now.AddDays(1)
        Todate.AccessibleDescription = Format(Now.AddDays(1), "MM/dd/yyyy")
        Fromdate.Text = Format(Now, "dd/MM/yyyy hh:mm ttt")
        Todate.Text = Format(Now.AddDays(1), "dd/MM/yyyy hh:mm ttt")
        Call LoadGroup(0, 0)
    End Sub

    ''' <summary>
    ''' One handler serves both date boxes through late-bound sender. The To date cannot be set
    ''' before Fromdate.Tag, and the From date cannot be set before today. Picking a From date of 10
    ''' Mar moves the To date to 11 Mar, keeping a one-day gap.
    ''' </summary>
    Private Sub Todate_Click(sender As Object, e As EventArgs) Handles Fromdate.Click, Todate.Click
        Dim ab As New frmOneDatesearch
        ab.MCalender.Value = CDate(sender.tag)
        If sender.Name = Todate.Name Then
            ab.MCalender.MinDate = CDate(Fromdate.Tag)
        Else
            ab.MCalender.MinDate = Now.Date
        End If
        If ab.ShowDialog = DialogResult.OK Then
            sender.tag = ab.MCalender.Value
            sender.Text = Format(ab.MCalender.Value, "dd/MM/yyyy hh:mm ttt")
            sender.AccessibleDescription = Format(ab.MCalender.Value, "MM/dd/yyyy")
            If sender.Name = Fromdate.Name Then
                Todate.Tag = ab.MCalender.Value.AddDays(1)
                Todate.Text = Format(ab.MCalender.Value.AddDays(1), "dd/MM/yyyy hh:mm ttt")
                Todate.AccessibleDescription = Format(ab.MCalender.Value.AddDays(1), "MM/dd/yyyy")
            End If
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds Floor with one checkbox card per CHECKOUT booking. With last = 0, d_ay shifts the
    ''' lower date bound by that many days from today. With any other value of last, only the latest
    ''' checkout is shown.
    ''' </summary>
    Sub LoadGroup(Optional d_ay As Integer = 0, Optional last As Integer = 0)
        Try
            ' Removes the old cards so that repeated loads replace the list instead of appending
            ' to it.
            Floor.Controls.Clear()
            Dim s As String = ""
            If last = 0 Then
                ' Convert(Date, …) drops the time part, and Between includes both ends. On the
                ' 15th, d_ay = -3 covers the 12th through the 15th. A positive d_ay puts the lower
                ' bound after today, so no rows match.
                s = "Convert(Date, CheckoutTime) Between '" + Format(Now.Date.AddDays(d_ay), "MM/dd/yyyy") + "' and '" + Format(Now.Date, "MM/dd/yyyy") + "' "
            Else
                ' Orders CHECKOUT bookings by dbo.removechar(g_vno), descending, and takes the
                ' first ID. The filter then matches that single row.
                Dim vid As Integer = SingleInteger("select top(1) id from hotelbooking_body where   Status='CHECKOUT' order by dbo.removechar(g_vno) desc", False)
                s = " id='" + CStr(vid) + "' "
            End If
            ' The filter s is spliced in before "And Status", so both branches must yield a
            ' complete condition. H.RoomNo is a Master_Room ID, returned both as RoomID and
            ' resolved to a room number and a floor number. CheckoutTime is aliased CheckIN.
            Dim dt As DataTable = Get_Datatable("Select ID,G_VNo,(Select RoomNo  from Master_Room Where H.RoomNo=ID) as RoomNo,(Select FloorNo  from Master_Room Where H.RoomNo=ID) as FloorNo,RoomNo as RoomID " & _
                                                ",(Select Name from Master_Account Where ID=H.AccountID) as Name " & _
                                                ",(Select Phone1 from Master_Account Where ID=H.AccountID) as Phone " & _
                                                ",CheckoutTime as CheckIN  from HotelBooking_Body H Where " & s & " And  Status='CHECKOUT' Order By CheckoutTime")
            For i As Integer = 0 To dt.Rows.Count - 1
                Dim ch As New CheckBox
                ' Styling is copied from the template label LL so every card looks the same.
                ch.ForeColor = LL.ForeColor
                ch.Font = LL.Font
                ch.AutoSize = True
                ch.Width = LL.Width
                ch.Padding = LL.Padding
                ch.TextImageRelation = TextImageRelation.ImageBeforeText
                ch.Margin = LL.Margin
                ' Name and AccessibleName both carry the booking ID. SelectRoom reads Name back
                ' with Val.
                ch.Name = Val(dt.Rows(i)("ID"))
                ' Tag gets the numbers of all rooms on the booking, not just H.RoomNo. This runs
                ' one query for the booking plus one per room, for every card.
                ch.Tag = RoomNo_Listinfo(RoomID_List(Val(ch.Name)))
                ch.AccessibleName = Val(dt.Rows(i)("ID"))
                Dim str As String = "VNo     :" & dt.Rows(i)("G_VNo") & vbNewLine & "Room No :(" & RoomNo_Listinfo(RoomID_List(ch.Name)) & " )" & vbNewLine & "Checkout By  :" & dt.Rows(i)("Name") & vbNewLine & "Phone No :" & dt.Rows(i)("Phone") & vbNewLine & "Check Out @ " & _
                    Format(dt.Rows(i)("CheckIn"), "dd/MMM-hh:mm ttt")
                ch.Text = str
                Floor.Controls.Add(ch)
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Returns the Master_Room IDs linked to a booking through HotelRoomBooking_Body.VNo, ordered
    ''' by ID. On error it shows the message and returns whatever was collected so far, which may be
    ''' an empty list.
    ''' </summary>
    Function RoomID_List(bookingID As Integer) As ArrayList
        Dim al As New ArrayList
        Try
            Dim dt As DataTable = Get_Datatable("Select RoomNo as RoomID,(Select RoomNo from Master_Room Where ID=M.RoomNo) as RoomNo from HotelRoomBooking_Body M Where VNo='" & bookingID & "' Order By RoomID")
            For i As Integer = 0 To dt.Rows.Count - 1
                al.Add(dt.Rows(i)("RoomID"))
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return al
    End Function
    ''' <summary>
    ''' Maps each room ID to its room number in the same order, so index i matches Room_ID_List(i).
    ''' Errors are swallowed silently, which can return a shorter list.
    ''' </summary>
    Function RoomNo_List(al As ArrayList) As ArrayList
        Dim all As New ArrayList
        Try
            For i As Integer = 0 To al.Count - 1
                all.Add(SingleInteger("Select RoomNo from Master_Room Where ID='" & al(i) & "'", False))
            Next

        Catch ex As Exception

        End Try
        Return all
    End Function
    ''' <summary>
    ''' Concatenates the room numbers, each with a leading space. Two rooms numbered 101 and 102
    ''' give " 101 102", and an empty list gives "".
    ''' </summary>
    Function RoomNo_Listinfo(al As ArrayList) As String
        RoomNo_Listinfo = ""
        Try
            For i As Integer = 0 To al.Count - 1
                RoomNo_Listinfo += " " & SingleString("Select RoomNo from Master_Room Where ID='" & al(i) & "'")
            Next

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function
    ''' <summary>
    ''' Scans Floor in control order and stops at the first checked card, so when several are
    ''' checked only the earliest counts. Callers compare the result with 0, so False means nothing
    ''' was selected. The late-bound CheckState works because LoadGroup adds only checkboxes to
    ''' Floor.
    ''' </summary>
    Function SelectRoom() As Boolean
        Room_ID_List.Clear()
        Room_No_List.Clear()
        For i As Integer = 0 To Floor.Controls.Count - 1
            Dim f As Object = Floor.Controls(i)
            If f.CheckState = CheckState.Checked Then
                VNoID = Val(f.Name)
                RoomNo = f.TAG
                Room_ID_List = RoomID_List(VNoID)
                Room_No_List = RoomNo_List(Room_ID_List)
                Return True
            End If
        Next
        Return False
    End Function
    Private Sub BTNSearch_Click(sender As Object, e As EventArgs) Handles BTNSearch.Click
        Dim ab As New frmSEARCH
        ' The #values# token appears three times, matching the account name, G_VNo or VNo. Results
        ' are limited to the 30 newest CHECKOUT bookings by Date.
        ab.Query = "Select Top(30) ID,VNo as BNo,G_VNo as VNo,(Select Name from Master_Account Where ID=H.AccountID) as Name,Convert(Nvarchar(20),CheckoutTime,103) as ArivalDate  , Days,Amount from Hotelbooking_Body H Where Status='CHECKOUT' And ((Select Name from Master_Account Where ID=H.AccountID) Like '%#values#%' or G_VNo Like '%#values#%' or VNo Like '%#values#%')   Order By Date Desc"
        If ab.ShowDialog = DialogResult.OK Then
            ' The chosen row's QuotaID is passed to Set_PrintInfo under the HOTELCHECKOUT key.
            Set_PrintInfo("HOTELCHECKOUT", ab.QuotaID, False, "", 0, "")
        End If
    End Sub
    ''' <summary>
    ''' Opens the reservation form in CHECKOUT status for the selected booking. Properties are set
    ''' first, then Clear runs before LoadInfo, and LoadAmount runs last.
    ''' </summary>
    Private Sub BTN_BookNoW_Click(sender As Object, e As EventArgs)
        If SelectRoom() = 0 Then Exit Sub
        Dim ab As New frmReservationform
        ab.Text = "CHECK IN ROOM " & RoomNo.ToString
        ab.LStatus.Text = "CHECKOUT"
        ab.RoomID_List = Room_ID_List
        ab.RoomNo_List = Room_No_List
        ab.ID = VNoID
        ab.AccessibleName = RoomNo
        ab.WindowState = FormWindowState.Normal
        ab.Clear()
        ab.LoadInfo(VNoID)
        ' A booking with no linked rooms returns without showing the form.
        If Val(Room_ID_List.Count) = 0 Then Exit Sub
        ab.LoadAmount("")
        If ab.ShowDialog() = DialogResult.OK Then
            Call LoadGroup(0, 0)
        End If
    End Sub
    Private Sub BTN_Check_IN_NOW_Click(sender As Object, e As EventArgs)

    End Sub
    ''' <summary>
    ''' Records an extra expense against the selected booking in HotelRoomExp_Body and then reloads
    ''' today's list.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs)
        If SelectRoom() = 0 Then
            MsgBox("Please Select Room")
            Exit Sub
        End If
        Dim a As String
        Dim p As String = InputBox("Enter Expense Particular?", RoomNo & " Particular")
        ' Spaces are removed before the check, so an input of only spaces is rejected as blank.
        If p.Replace(" ", "") = "" Then
            MsgBox("Invalid Particular")
            Exit Sub
        End If
        a = InputBox("Enter " & p & " Amount", RoomNo & " " & p)
        ' Val reads the leading number, so "abc" or "0" is rejected as an invalid amount.
        If Val(a) = 0 Then
            MsgBox("Invalid Amount")
            Exit Sub
        End If
        If MsgBox(p & vbNewLine & a & vbNewLine & "Confirm Press Yes!", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            If Cmd_Execute("Insert Into HotelRoomExp_Body (VNo,Particular,Amount)Values('" & VNoID & "','" & p.Replace("'", "''") & "','" & a.Replace("'", "''") & "')") Then
                MsgBox("Expense Added")
                Call LoadGroup(0, 0)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Opens the reservation form as a view of a finished checkout. The input panels, Save and
    ''' Cancel are disabled, Print becomes REPRINT, and LStatus.Tag is set to "out". The form is
    ''' disposed on both the early-exit path and the normal path.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        If SelectRoom() = 0 Then
            MsgBox("Please Select Room")
            Exit Sub
        End If
        Dim ab As New frmReservationform
        ab.FormPNL.Enabled = False
        ab.Panel2.Enabled = False
        ab.Label6.Enabled = True
        ab.Text = "CHECK IN ROOM " & RoomNo.ToString
        ab.LStatus.Text = "CHECKOUTED"
        ab.LStatus.Tag = "out"
        ab.RoomID_List = Room_ID_List
        ab.RoomNo_List = Room_No_List
        ab.ID = VNoID
        ab.AccessibleName = RoomNo
        ab.BTN_Print.Text = "REPRINT"
        ab.BTNSave.Enabled = False
        ab.BTNCancel.Enabled = False

        ab.WindowState = FormWindowState.Normal
        ab.Clear()
        ab.LoadInfo(VNoID)
        If Val(Room_ID_List.Count) = 0 Then
            ab.Dispose()
            Exit Sub
        End If
        ab.LoadAmount("")
        If ab.ShowDialog() = DialogResult.OK Then
            Call LoadGroup(0, 0)
        End If
        ab.Dispose()
    End Sub
    ''' <summary>
    ''' After an admin password check, sets the booking back to CHECKIN and blanks its G_VNo, so it
    ''' drops out of this CHECKOUT list on reload.
    ''' </summary>
    Private Sub Button_Click_1(sender As Object, e As EventArgs) Handles Button1.Click
        If SelectRoom() = 0 Then
            MsgBox("Please Select Room")
            Exit Sub
        End If
        If MsgBox("Confirm To Re-Set T  Check IN " & vbNewLine & SingleString("Select 'VNo='+G_VNo+',Name='+(Select Name from Master_Account Where ID=K.AccountID) from hotelbooking_body K Where ID='" & VNoID & "'"), MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            Dim p As PASSWORDFORM

            Try
                p = New PASSWORDFORM
                If p.ShowDialog = DialogResult.OK Then
                    ' Reads the password of the logged-in user (ID from MAINFORM.Username.Tag)
                    ' only if that user is an Admin. An empty result is treated as not an admin,
                    ' and the Finally block still disposes the dialog.
                    Dim pp As String = SingleString("Select Password from Master_User Where usertype='Admin' And ID='" & Val(MAINFORM.Username.Tag) & "'")
                    If pp = "" Then
                        MsgBox("You are invalid Admin")
                        Exit Sub
                    End If
                    ' A wrong password does nothing and shows no message.
                    If p.TextBox1.Text = pp Then
                        If Cmd_Execute(" Update hotelbooking_body set Status='CHECKIN',G_VNo='' WHERE ID='" & VNoID & "'") Then
                            Call LoadGroup(0, 0)
                        End If
                    End If
                End If
            Finally
                If Not p Is Nothing Then p.Dispose()
            End Try

        End If

    End Sub
    ''' <summary>
    ''' Uses the same admin gate as Button_Click_1 but marks the booking CANCELLED, which also
    ''' removes it from the CHECKOUT list.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        If SelectRoom() = 0 Then
            MsgBox("Please Select Room")
            Exit Sub
        End If
        If MsgBox("Confirm To Cancel Checkout " & vbNewLine & SingleString("Select 'VNo='+G_VNo+',Name='+(Select Name from Master_Account Where ID=K.AccountID) from hotelbooking_body K Where ID='" & VNoID & "'"), MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            Dim p As PASSWORDFORM
            Try
                p = New PASSWORDFORM
                If p.ShowDialog = DialogResult.OK Then
                    Dim pp As String = SingleString("Select Password from Master_User Where usertype='Admin' And ID='" & Val(MAINFORM.Username.Tag) & "'")
                    If pp = "" Then
                        MsgBox("You are invalid Admin")
                        Exit Sub
                    End If
                    If p.TextBox1.Text = pp Then
                        If Cmd_Execute("Update hotelbooking_body set Status='CANCELLED' WHERE ID='" & VNoID & "'") Then
                            Call LoadGroup(0, 0)
                        End If
                    End If
                End If
            Finally
                If Not p Is Nothing Then p.Dispose()
            End Try


        End If
    End Sub
    ''' <summary>
    ''' Once the typed text matches a fixed literal, asks for a number of days and widens the window
    ''' backward. Entering 7 shows the last seven days plus today, and non-numeric input gives 0,
    ''' which shows today only.
    ''' </summary>
    Private Sub Label1_Click(sender As Object, e As EventArgs) Handles Label1.Click
        Dim p As PASSWORDFORM
        Try

            p = New PASSWORDFORM
            If p.ShowDialog = DialogResult.OK Then
                If p.TextBox1.Text = "<ADMIN_PASSWORD>" Then
                    Dim a As Integer = Val(InputBox("Enter Days", "Day"))
                    Call LoadGroup(-a, 0)
                End If
            End If
        Finally
            If Not p Is Nothing Then p.Dispose()
        End Try


    End Sub
    ''' <summary>
    ''' Any non-zero last switches LoadGroup to the single latest checkout.
    ''' </summary>
    Private Sub BTN_LastCheckout_Click(sender As Object, e As EventArgs) Handles BTN_LastCheckout.Click
        Call LoadGroup(0, 1)
    End Sub

    ''' <summary>
    ''' Returns to the default window, which is today only.
    ''' </summary>
    Private Sub BTN_Todaycheckout_Click(sender As Object, e As EventArgs) Handles BTN_Todaycheckout.Click
        Call LoadGroup(0, 0)
    End Sub
End Class
