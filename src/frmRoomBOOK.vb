''' <summary>
''' Shows every room that is free for a chosen stay range as a checkbox, grouped into up to five
''' floor panels, and lets staff block, schedule cleaning for, book or check in the ticked rooms.
''' LoadGroup rebuilds the panels from the database when the form opens, when the range changes, and
''' after some actions succeed. Each action first calls SelectROOM, which fills the shared
''' RoomID_List and RoomNo_List from the ticked boxes, then works from those lists. Checkbox colour
''' carries room state between the two steps: LoadGroup paints rooms marked for checkout cleaning
''' Brown, and SelectROOM reads that colour to refuse them for check-in.
''' </summary>
Public Class frmRoomBOOK

    ''' <summary>
    ''' Parallel lists that SelectROOM refills on every call, so item i of one always belongs to the
    ''' same room as item i of the other. Booking and check-in hand these same list objects to
    ''' frmReservationform, so that form sees them and not copies.
    ''' </summary>
    Dim RoomID_List As New ArrayList, RoomNo_List As New ArrayList

    Private Sub frmRoomcheckin_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load


        ' Tag and AccessibleDescription hold month-first text for the SQL queries, and Text holds
        ' the day-first form shown to staff. A pick in Todate_Click stores Tag in this same
        ' month-first text form.
        Fromdate.Tag = Format(Now, "MM/dd/yyyy hh:mm ttt") ' Date field tag of value that transfer to Quey to compare

        Fromdate.AccessibleDescription = Format(Now, "MM/dd/yyyy") ' Date field tag of value that transfer to Quey to compare


        ' The default range runs from now until the same time tomorrow.
        Todate.Tag = Format(Now.AddDays(1), "MM/dd/yyyy hh:mm ttt")

        Todate.AccessibleDescription = Format(Now.AddDays(1), "MM/dd/yyyy")

        Fromdate.Text = Format(Now, "dd/MM/yyyy hh:mm ttt") ' Date field tag of value that transfer to user

        Todate.Text = Format(Now.AddDays(1), "dd/MM/yyyy hh:mm ttt") ' Date field tag of value that transfer to user


        ' The panels are built only after the Tag values above are set, because the LoadGroup
        ' queries read them.
        LoadGroup()
    End Sub
    ''' <summary>
    ''' Hides all five panels and empties them. LoadGroup then shows only the floors its first query
    ''' returns.
    ''' </summary>
    Sub HideGroup()
        Floor1.Visible = False
        Floor2.Visible = False
        Floor3.Visible = False
        Floor4.Visible = False
        Floor5.Visible = False

        ClearFloor(Floor1)
        ClearFloor(Floor2)
        ClearFloor(Floor3)
        ClearFloor(Floor4)
        ClearFloor(Floor5)

    End Sub
    ''' <summary>
    ''' The controls are copied to an array before the collection is cleared, because disposing a
    ''' control removes it from its parent and would change the collection during the loop. Label3
    ''' and LL are never disposed, since LoadGroup reads their font, colours, padding and image as
    ''' templates for each new header and checkbox.
    ''' </summary>
    Private Sub ClearFloor(ByVal p As Control)
        Dim old(p.Controls.Count - 1) As Control
        p.Controls.CopyTo(old, 0)
        p.Controls.Clear()
        For Each c As Control In old
            If c IsNot Label3 AndAlso c IsNot LL Then c.Dispose()
        Next
    End Sub
    Sub LoadGroup()
        Try
            LL.Image = My.Resources.house

            HideGroup()
            Dim dt As New DataTable
            ' A floor is shown if it has at least one room with no CHECKIN or BOOKING whose
            ' stay overlaps the range. Only FloorNo 1 to 5 is handled, and
            ' other values are ignored.
            dt = Get_Datatable("Select Distinct(FloorNo ) from Master_Room  WHERE ID not IN (Select RoomNo from HotelRoomBooking_Body where Vno In (select id  from Hotelbooking_body Where (CheckInTime Between '" & Fromdate.Tag & "' And '" & Todate.Tag & "' or CheckoutTime Between '" & Fromdate.Tag & "' And '" & Todate.Tag & "' or (CheckInTime <= '" & Fromdate.Tag & "' And CheckoutTime >= '" & Todate.Tag & "')) And (Status='CHECKIN' or Status='BOOKING'))) and isnull(RoomType,'ROOM')='ROOM' ")
            For I As Integer = 0 To dt.Rows.Count - 1
                ' Val reads the leading number, so a FloorNo of 1 or "1" both show Floor1. Floor
                ' numbers outside 1 to 5 match no line here.
                If Val(dt.Rows(I)(0)) = 1 Then Floor1.Visible = True
                If Val(dt.Rows(I)(0)) = 2 Then Floor2.Visible = True
                If Val(dt.Rows(I)(0)) = 3 Then Floor3.Visible = True
                If Val(dt.Rows(I)(0)) = 4 Then Floor4.Visible = True
                If Val(dt.Rows(I)(0)) = 5 Then Floor5.Visible = True
            Next
            ' This query uses the same overlap test but has no RoomType filter, so a room of
            ' another type is still added to its floor panel even if that panel stayed hidden. The
            ' RoomType column here is the product short name looked up from Master_Product, not
            ' the Master_Room field.
            dt = Get_Datatable("Select RoomNo, FloorNo,ID,Block,Clean,(Select Shortname from Master_Product Where ID=M.Type) as RoomType,IsNull(CheckoutClean,0) as CheckoutClean from Master_Room M  WHERE ID not IN (Select RoomNo from HotelRoomBooking_Body where Vno In (select id  from Hotelbooking_body Where (CheckInTime Between '" & Fromdate.Tag & "' And '" & Todate.Tag & "' or CheckoutTime Between '" & Fromdate.Tag & "' And '" & Todate.Tag & "' or (CheckInTime <= '" & Fromdate.Tag & "' And CheckoutTime >= '" & Todate.Tag & "')) And (Status='CHECKIN' or Status='BOOKING')))  Order by RoomNo ")

            For K As Integer = 0 To dt.Rows.Count - 1

                Dim Cmd As New CheckBox

                Cmd.ForeColor = LL.ForeColor
                ' A room with Block or Clean at 1 ends up Violet, because the next line repaints
                ' it. CheckoutClean at 1 later overrides both with Brown.
                If Val(dt.Rows(K)("Block").ToString) = 1 Then Cmd.ForeColor = Color.Maroon
                If Val(dt.Rows(K)("Block").ToString) = 1 Or Val(dt.Rows(K)("Clean").ToString) = 1 Then Cmd.ForeColor = Color.Violet

                Cmd.Font = LL.Font

                Cmd.AutoSize = True
                Cmd.ImageAlign = ContentAlignment.MiddleCenter
                Cmd.Padding = LL.Padding
                Cmd.Margin = LL.Margin

                Cmd.Name = dt.Rows(K)("RoomNo")
                ' The room ID in Tag is what every action reads back. A nonzero Tag is also how
                ' the action loops tell a room checkbox from the floor header label, which gets no
                ' Tag.
                Cmd.Tag = Val(dt.Rows(K)("ID"))

                Cmd.AccessibleName = dt.Rows(K)("RoomNo")
                ' The caption joins room number and type with "@", so room 101 of type DLX reads
                ' "101@DLX".
                Dim Txt As String = dt.Rows(K)("RoomNo") & "@" & dt.Rows(K)("RoomType")
                Cmd.Text = Txt

                If Val(dt.Rows(K)("CheckoutClean")) = 1 Then Cmd.ForeColor = Color.Brown

                If Val(dt.Rows(K)("FloorNo")) = 1 Then
                    ' A panel with no controls yet has not received its first room on this pass,
                    ' so the header label goes in first and stays the first control of the panel.
                    If Floor1.Controls.Count = 0 Then
                        Dim l As New Label
                        l.Font = Label3.Font
                        l.AutoSize = True

                        l.ForeColor = Label3.ForeColor
                        l.Text = "I'st Floor"
                        Floor1.Controls.Add(l)
                    End If
                    Floor1.Controls.Add(Cmd)
                ElseIf Val(dt.Rows(K)("FloorNo")) = 2 Then
                    If Floor2.Controls.Count = 0 Then
                        Dim l As New Label
                        l.AutoSize = True
                        l.Text = "2'nd Floor"
                        l.Font = Label3.Font
                        l.ForeColor = Label3.ForeColor
                        Floor2.Controls.Add(l)
                    End If
                    Floor2.Controls.Add(Cmd)
                ElseIf Val(dt.Rows(K)("FloorNo")) = 3 Then
                    If Floor3.Controls.Count = 0 Then
                        Dim l As New Label
                        l.AutoSize = True
                        l.Text = "3'rd Floor"
                        l.Font = Label3.Font
                        l.ForeColor = Label3.ForeColor
                        Floor3.Controls.Add(l)
                    End If
                    Floor3.Controls.Add(Cmd)
                ElseIf Val(dt.Rows(K)("FloorNo")) = 4 Then
                    If Floor4.Controls.Count = 0 Then
                        Dim l As New Label
                        l.AutoSize = True
                        l.Text = "4'th Floor"

                        l.Font = Label3.Font
                        l.ForeColor = Label3.ForeColor
                        Floor4.Controls.Add(l)
                    End If
                    Floor4.Controls.Add(Cmd)
                ElseIf Val(dt.Rows(K)("FloorNo")) = 5 Then
                    If Floor5.Controls.Count = 0 Then
                        Dim l As New Label
                        l.Text = "5'th Floor"
                        l.Font = Label3.Font
                        l.AutoSize = True
                        l.ForeColor = Label3.ForeColor
                        Floor5.Controls.Add(l)
                    End If
                    Floor5.Controls.Add(Cmd)
                End If
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub BTN_BlockNow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_BlockNow.Click
        ' Each ticked room on every panel is marked Block=1, one update per room. The reload
        ' afterwards repaints those rooms Violet.
        For I As Integer = 0 To Floor1.Controls.Count - 1
            Dim ct As Object = Floor1.Controls.Item(I)
            If Val(ct.tag) <> 0 Then
                If ct.CheckState = CheckState.Checked Then
                    Cmd_Execute("Update Master_Room SET Block=1 Where ID='" & Val(ct.tag) & "'")
                End If
            End If
        Next

        For I As Integer = 0 To Floor2.Controls.Count - 1
            Dim ct As Object = Floor2.Controls.Item(I)
            If Val(ct.tag) <> 0 Then
                If ct.CheckState = CheckState.Checked Then
                    Cmd_Execute("Update Master_Room SET Block=1 Where ID='" & Val(ct.tag) & "'")
                End If
            End If
        Next

        For I As Integer = 0 To Floor3.Controls.Count - 1
            Dim ct As Object = Floor3.Controls.Item(I)
            If Val(ct.tag) <> 0 Then
                If ct.CheckState = CheckState.Checked Then
                    Cmd_Execute("Update Master_Room SET Block=1 Where ID='" & Val(ct.tag) & "'")
                End If
            End If
        Next

        For I As Integer = 0 To Floor4.Controls.Count - 1
            Dim ct As Object = Floor4.Controls.Item(I)
            If Val(ct.tag) <> 0 Then
                If ct.CheckState = CheckState.Checked Then
                    Cmd_Execute("Update Master_Room SET Block=1 Where ID='" & Val(ct.tag) & "'")
                End If
            End If
        Next

        For I As Integer = 0 To Floor5.Controls.Count - 1
            Dim ct As Object = Floor5.Controls.Item(I)
            If Val(ct.tag) <> 0 Then
                If ct.CheckState = CheckState.Checked Then
                    Cmd_Execute("Update Master_Room SET Block=1 Where ID='" & Val(ct.tag) & "'")
                End If
            End If
        Next

        LoadGroup()
    End Sub

    Private Sub BTN_CleanNow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_CleanNow.Click

        ' Rooms marked Brown are allowed here, because only the "CheckIN" mode of SelectROOM
        ' refuses them.
        If SelectROOM("Clean") = False Then Exit Sub

        If RoomID_List.Count = 0 Then Exit Sub

        For i As Integer = 0 To RoomID_List.Count - 1
            ' A room that already has a cleaning row with no FinishTime stops the whole request at
            ' the first such room, before any cleaner is asked for.
            If SingleInteger("Select count(*) from HotelRoomClean_Body Where RoomNo=" & RoomID_List.Item(i) & " And FinishTime Is Null", False) <> 0 Then
                MsgBox(RoomNo_List.Item(i) & " Is Clean Not Finished")
                Exit Sub
            End If
        Next

        Dim Validuser As Integer = 0
        Dim No_OF_Cleaners As Integer = Val(InputBox("Enter No.Of Cleaners?", "No.Of Cleaners?"))
        ' Only 1 or 2 cleaners are accepted. Any other entry, including a blank or a non-number
        ' that Val turns into 0, shows the message and leads to the exit below.
        If Not (No_OF_Cleaners = 1 Or No_OF_Cleaners = 2) Then
            MsgBox("Invalid User")
        Else : Validuser = -1
        End If

        Dim SerID1 As Integer = 0
        Dim SVNM1 As String = ""

        Dim SerID2 As Integer = 0
        Dim SVNM2 As String = ""

        If Validuser = -1 Then
            Dim Frm As New frmSEARCH

            Frm.Query = "Select Top(20) Id ,Name from Master_Account Where AccountType=6 And Name Like '%#values#%'"
            If Frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                SVNM1 = Frm.Quota
                SerID1 = Frm.QuotaID
            Else
                Exit Sub
            End If
        Else
            Exit Sub
        End If

        If (No_OF_Cleaners) = 2 Then
            Dim Frm As New frmSEARCH

            ' The second search leaves out the account already chosen, so the same cleaner cannot
            ' be picked twice.
            Frm.Query = "Select Top(20) Id ,Name from Master_Account Where AccountType=6 And Name Like '%#values#%' And ID Not In(" & SerID1 & ")"
            If Frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                SVNM2 = Frm.Quota
                SerID2 = Frm.QuotaID
            Else
                Exit Sub
            End If
        End If


        Dim Frmdate As New frmOneDatesearch

        Frmdate.MCalender.MinDate = Now
        Frmdate.TITLELabel.Text = "Clean Start Time"

        ' This local Fromdate hides the form's Fromdate control inside this method, so the start
        ' time stored below comes from the dialog, not from the search range.
        Dim Fromdate As String = "", FromdateP As String = ""

        If Frmdate.ShowDialog = Windows.Forms.DialogResult.OK Then
            Fromdate = Format(Frmdate.MCalender.Value, "MM/dd/yyyy hh:mm ttt")
            FromdateP = Format(Frmdate.MCalender.Value, "dd/MM/yyyy hh:mm ttt")
        Else : Exit Sub
        End If

        Dim Status As Boolean = False

        If MsgBox("Rooms:" & RoomNo_Listinfo(RoomID_List) & vbCrLf & vbCrLf & "Service Man 1:" & SVNM1 & vbCrLf & vbCrLf & "Service Man 2:" & SVNM2 & vbCrLf & vbCrLf & "Date:" & FromdateP & vbCrLf & vbCrLf & vbCrLf & "Confirm to Store Info?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub

        ' SVNM1 and SVNM2 switch from display names to SQL literals here: a quoted account ID, or
        ' NULL when no second cleaner was chosen. They are used only in the insert after this
        ' point.
        If Val(SerID2) <> 0 Then
            SVNM2 = "'" & SerID2 & "'"
        Else
            SVNM2 = "NULL"
        End If

        If Val(SerID1) <> 0 Then
            SVNM1 = "'" & SerID1 & "'"
        Else
            SVNM1 = "NULL"
        End If


        ' One cleaning row is inserted per selected room. Status is overwritten on each pass, so
        ' it ends up holding only the result of the last insert, and the panels reload only when
        ' that insert reports success.
        For I As Integer = 0 To RoomID_List.Count - 1

            If Cmd_Execute("Insert Into HotelRoomClean_Body(Starttime,RoomNo,Serviceman,Serviceman1)" & _
            "Values('" & Fromdate & _
            "','" & RoomID_List.Item(I) & "'," & SVNM1 & "," & SVNM2 & _
            ")") Then Status = True Else Status = False
        Next

        If Status Then
            LoadGroup()
        End If
    End Sub


    ''' <summary>
    ''' Runs one lookup per ID and puts a space before each room number, so IDs for rooms 101 and
    ''' 102 give " 101 102". Any error is swallowed and the text built so far is returned.
    ''' </summary>
    Public Function RoomNo_Listinfo(al As ArrayList) As String
        Dim str As String = ""
        Try

            For I As Integer = 0 To al.Count - 1
                str = str & " " & SingleString("Select RoomNo from Master_Room Where ID='" & al.Item(I) & "'")
            Next

        Catch ex As Exception

        End Try
        Return str
    End Function

    ''' <summary>
    ''' Walks the panels in floor order and collects every ticked room into the two shared lists.
    ''' RoomNo_List stores Val of the checkbox name, so a room named "101A" is stored as 101. When
    ''' Str is "CheckIN", the first Brown room stops the walk and the function returns False after
    ''' the warning, leaving the lists only partly filled. For any other Str, Brown rooms are
    ''' collected like the rest. It returns False whenever nothing is ticked.
    ''' </summary>
    Function SelectROOM(Str As String) As Boolean
        RoomID_List.Clear()
        RoomNo_List.Clear()
        Dim Notclean As String = ""

        For I As Integer = 0 To Floor1.Controls.Count - 1
            Dim ct As Object = Floor1.Controls.Item(I)
            If Val(ct.tag) <> 0 Then
                If ct.CheckState = CheckState.Checked Then
                    RoomID_List.Add(Val(ct.tag))
                    RoomNo_List.Add(Val(ct.Name))
                    ' Colour is the only sign of a room that needs checkout cleaning at this
                    ' point, because LoadGroup sets Brown from CheckoutClean and that value is not
                    ' kept anywhere else.
                    If CType(ct.ForeColor, Color) = Color.Brown Then
                        Notclean &= ct.Name

                        If Str = "CheckIN" Then GoTo Line1
                    End If
                End If
            End If
        Next

        For I As Integer = 0 To Floor2.Controls.Count - 1
            Dim ct As Object = Floor2.Controls.Item(I)
            If Val(ct.tag) <> 0 Then
                If ct.CheckState = CheckState.Checked Then
                    RoomID_List.Add(Val(ct.tag))
                    RoomNo_List.Add(Val(ct.Name))
                    If CType(ct.ForeColor, Color) = Color.Brown Then
                        Notclean &= ct.Name
                        If Str = "CheckIN" Then GoTo Line1
                    End If
                End If
            End If
        Next

        For I As Integer = 0 To Floor3.Controls.Count - 1
            Dim ct As Object = Floor3.Controls.Item(I)
            If Val(ct.tag) <> 0 Then
                If ct.CheckState = CheckState.Checked Then
                    RoomID_List.Add(Val(ct.tag))
                    RoomNo_List.Add(Val(ct.Name))
                    If CType(ct.ForeColor, Color) = Color.Brown Then
                        Notclean &= ct.Name
                        If Str = "CheckIN" Then GoTo Line1
                    End If
                End If
            End If
        Next

        For I As Integer = 0 To Floor4.Controls.Count - 1
            Dim ct As Object = Floor4.Controls.Item(I)
            If Val(ct.tag) <> 0 Then
                If ct.CheckState = CheckState.Checked Then
                    RoomID_List.Add(Val(ct.tag))
                    RoomNo_List.Add(Val(ct.Name))
                    If CType(ct.ForeColor, Color) = Color.Brown Then
                        Notclean &= ct.Name
                        If Str = "CheckIN" Then GoTo Line1
                    End If
                End If
            End If
        Next

        For I As Integer = 0 To Floor5.Controls.Count - 1
            Dim ct As Object = Floor5.Controls.Item(I)
            If Val(ct.tag) <> 0 Then
                If ct.CheckState = CheckState.Checked Then
                    RoomID_List.Add(Val(ct.tag))
                    RoomNo_List.Add(Val(ct.Name))
                    If CType(ct.ForeColor, Color) = Color.Brown Then
                        Notclean &= ct.Name
                        If Str = "CheckIN" Then GoTo Line1
                    End If
                End If
            End If
        Next


Line1:  If Not Notclean = "" And Str = "CheckIN" Then
            MsgBox(Notclean & " Checkout, But Not Clean" & vbCrLf & "Please Make Clean")
            Return False
        End If

        If RoomID_List.Count = 0 Then Return False
        Return True

    End Function
    ''' <summary>
    ''' Opens the reservation form in BOOKING mode for the ticked rooms and the current search
    ''' range, and reloads the panels only when that form returns OK.
    ''' </summary>
    Private Sub BTN_BookNoW_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_BookNoW.Click

        If SelectROOM("Book") = False Then Exit Sub
        If RoomID_List.Count = 0 Then Exit Sub

        Dim F As New frmReservationform

        F.Text = "TOTAL ROOM:" & RoomNo_List.Count.ToString
        F.RoomID_List = RoomID_List
        F.RoomNo_List = RoomNo_List
        F.LStatus.Text = "BOOKING"
        F.BTN_UPDATE.Enabled = False

        F.PCheckInDate.Tag = Fromdate.Tag
        F.PCheckoutDate.Tag = Todate.Tag

        ' ParseExact needs the month-first Tag text. The day-first Text would fail or swap day and
        ' month.
        F.Check_OUT_Time = DateTime.ParseExact(Todate.Tag, "MM/dd/yyyy hh:mm ttt", Globalization.CultureInfo.CurrentCulture)
        F.Check_In_Time = DateTime.ParseExact(Fromdate.Tag, "MM/dd/yyyy hh:mm ttt", Globalization.CultureInfo.CurrentCulture)

        F.BTNSave.Text = "BOOK NOW"
        F.PCheckInDate.Text = Fromdate.Text
        F.PCheckoutDate.Text = Todate.Text


        F.Clear()
        F.LoadAmount("")

        F.WindowState = FormWindowState.Normal
        If F.ShowDialog = Windows.Forms.DialogResult.OK Then LoadGroup()
        F.Dispose()
    End Sub


    ''' <summary>
    ''' Serves both date labels. The clicked label's own Tag seeds the calendar. Todate cannot be
    ''' set earlier than the Fromdate moment, and Fromdate cannot be set earlier than midnight
    ''' today.
    ''' </summary>
    Private Sub Todate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Todate.Click, Fromdate.Click
        Dim F As New frmOneDatesearch
        F.MCalender.Value = DateTime.ParseExact(sender.tag, "MM/dd/yyyy hh:mm ttt", Globalization.CultureInfo.CurrentCulture)
        If sender.Name = Todate.Name Then
            F.MCalender.MinDate = DateTime.ParseExact(Fromdate.Tag, "MM/dd/yyyy hh:mm ttt", Globalization.CultureInfo.CurrentCulture)
        Else
            F.MCalender.MinDate = Now.Date
        End If

        If F.ShowDialog = Windows.Forms.DialogResult.OK Then
            sender.tag = Format(F.MCalender.Value, "MM/dd/yyyy hh:mm ttt")
            sender.Text = Format(F.MCalender.Value, "dd/MM/yyyy hh:mm ttt")
            sender.AccessibleDescription = Format(F.MCalender.Value, "MM/dd/yyyy")

            ' A new start always resets the end to exactly one day later, so picking 2:00 PM on
            ' one day makes Todate 2:00 PM the next day, discarding any end time chosen before.
            If sender.Name = Fromdate.Name Then
                Todate.Tag = Format(F.MCalender.Value.AddDays(1), "MM/dd/yyyy hh:mm ttt")
                Todate.Text = Format(F.MCalender.Value.AddDays(1), "dd/MM/yyyy hh:mm ttt")
                Todate.AccessibleDescription = Format(F.MCalender.Value.AddDays(1), "MM/dd/yyyy")
            End If
            ' The panels are rebuilt only when a date was actually picked, so cancelling the
            ' dialog keeps the current list.
            BTNSearch_Click(sender, e)
        End If
    End Sub

    Private Sub BTNSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTNSearch.Click
        LoadGroup()
    End Sub


    ''' <summary>
    ''' Check-in follows the booking path but uses "CheckIN" for SelectROOM, so rooms still waiting
    ''' for checkout cleaning are refused before the reservation form opens in CHECKIN mode.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click




        If SelectROOM("CheckIN") = False Then Exit Sub
        If RoomID_List.Count = 0 Then Exit Sub

        Dim F As New frmReservationform

        F.Text = "TOTAL ROOM:" & RoomID_List.Count.ToString
        F.RoomID_List = RoomID_List
        F.RoomNo_List = RoomNo_List
        F.LStatus.Text = "CHECKIN"
        F.BTN_UPDATE.Enabled = False
        F.BTNSave.Text = "CHECK IN NOW"


        F.PCheckInDate.Tag = Fromdate.Tag
        F.PCheckoutDate.Tag = Todate.Tag

        F.Check_OUT_Time = DateTime.ParseExact(Todate.Tag, "MM/dd/yyyy hh:mm ttt", Globalization.CultureInfo.CurrentCulture)
        F.Check_In_Time = DateTime.ParseExact(Fromdate.Tag, "MM/dd/yyyy hh:mm ttt", Globalization.CultureInfo.CurrentCulture)

        F.PCheckInDate.Text = Fromdate.Text
        F.PCheckoutDate.Text = Todate.Text


        F.Clear()
        F.LoadAmount("")

        F.WindowState = FormWindowState.Normal
        If F.ShowDialog = Windows.Forms.DialogResult.OK Then LoadGroup()
        F.Dispose()
    End Sub

End Class
