''' <summary>
''' Lists every booking whose status is CHECKIN as a checkbox on the Floor panel and runs stay
''' actions on the ticked one. LoadGroup builds the checkboxes, putting the booking ID in each
''' checkbox's Name and the room-number text in its Tag. SelectRoom reads the first ticked box back
''' into the shared fields VNoID, RoomNo, Room_ID_List and Room_No_List. Each button handler calls
''' SelectRoom first and stops when it returns False, then opens a dialog or runs SQL on the
''' booking, room, expense, receipt and sales tables. After a successful change it calls LoadGroup
''' to redraw the panel.
''' </summary>
Public Class frmRoomCheckIN
    ''' <summary>
    ''' Room-number text of the selected booking, copied from the checkbox Tag by SelectRoom and
    ''' used in dialog captions.
    ''' </summary>
    Dim RoomNo As String = ""
    Dim Roomid As Integer = 0
    ''' <summary>
    ''' ID of the selected HotelBooking_Body row; BTN_PartialCheckout_Click reassigns it to the ID
    ''' of the newly split booking.
    ''' </summary>
    Dim VNoID As Integer = 0
    ''' <summary>
    ''' Master_Room IDs of the selected booking's rooms, filled by SelectRoom and handed to
    ''' frmReservationform together with Room_No_List.
    ''' </summary>
    Dim Room_ID_List As New ArrayList
    Dim Room_No_List As New ArrayList
    Private Sub frmRoomcheckin_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LoadGroup()
    End Sub
    Public Sub LoadGroup()
        Try
            ' Clearing first means a reload after an action replaces the checkboxes instead of
            ' adding a second set.
            Floor.Controls.Clear()
            ' HotelBooking_Body.RoomNo holds a Master_Room ID, so the subqueries resolve it to the
            ' room and floor numbers. CheckoutTime is aliased CheckIN, and the rows are sorted so
            ' the earliest checkout comes first.
            Dim dt As DataTable = Get_Datatable("Select ID,(Select RoomNo  from Master_Room Where H.RoomNo=ID) as RoomNo,(Select FloorNo  from Master_Room Where H.RoomNo=ID) as FloorNo,RoomNo as RoomID ,(Select Name from Master_Account Where ID=H.AccountID) as Name ,(Select Phone1 from Master_Account Where ID=H.AccountID) as Phone ,CheckoutTime as CheckIN  from HotelBooking_Body H Where Status='CHECKIN' Order By CheckoutTime")

            For i As Integer = 0 To dt.Rows.Count - 1
                ' Each checkbox copies its look from the template control LL.
                Dim chkLL As New CheckBox
                chkLL.ForeColor = LL.ForeColor
                chkLL.Font = LL.Font
                chkLL.AutoSize = True
                chkLL.Width = LL.Width
                chkLL.Padding = LL.Padding
                chkLL.TextImageRelation = TextImageRelation.ImageBeforeText
                chkLL.Margin = LL.Margin
                ' Name carries the booking ID, which SelectRoom reads back with Val. Tag gets the
                ' text of every room on the booking, for example " 101 102".
                chkLL.Name = Val(dt.Rows(i)("ID"))
                chkLL.Tag = RoomNo_Listinfo(RoomID_List(Val(chkLL.Name)))
                chkLL.AccessibleName = Val(dt.Rows(i)("ID"))
                ' The checkout line is left blank when CheckoutTime is NULL, because Format is not
                ' called on DBNull.
                Dim str As String = "Room No :(" & RoomNo_Listinfo(RoomID_List(CInt(chkLL.Name))) & " )" & vbNewLine & "Book By  :" & dt.Rows(i)("Name") & vbNewLine & "Phone No :" & dt.Rows(i)("Phone") & vbNewLine & "Check Out @ " & If(IsDBNull(dt.Rows(i)("CheckIn")), "", Format(dt.Rows(i)("CheckIn"), "dd/MMM-hh:mm ttt"))
                chkLL.Text = str

                Floor.Controls.Add(chkLL)
            Next
        Catch ex As Exception
            ' On an error, the checkboxes added before the failing row stay on the panel.
            MsgBox(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Returns the Master_Room IDs from HotelRoomBooking_Body rows whose VNo equals the booking ID,
    ''' in ID order. The list is empty when there are no rows, and also after an error, once the
    ''' message has been shown.
    ''' </summary>
    Function RoomID_List(ByVal vnoid As Integer) As ArrayList
        RoomID_List = New ArrayList
        Try
            ' The RoomNo subquery column is selected, but only RoomID is read into the list.
            Dim dt As DataTable = Get_Datatable("Select RoomNo as RoomID,(Select RoomNo from Master_Room Where ID=M.RoomNo) as RoomNo from HotelRoomBooking_Body M Where VNo='" & vnoid & "' Order By RoomID")
            For i As Integer = 0 To dt.Rows.Count - 1
                RoomID_List.Add(dt.Rows(i)("RoomID"))
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function
    ''' <summary>
    ''' Maps each room ID to its room number in input order. Errors are swallowed, so the list holds
    ''' only the entries read before the failure.
    ''' </summary>
    Function RoomNo_List(ByVal al As ArrayList) As ArrayList
        RoomNo_List = New ArrayList
        Try
            For i As Integer = 0 To al.Count - 1
                RoomNo_List.Add(SingleInteger("Select RoomNo from Master_Room Where ID='" & al(i) & "'", False))
            Next

        Catch ex As Exception

        End Try

    End Function
    ''' <summary>
    ''' Joins the room numbers, each with a leading space. IDs whose rooms are 101 and 102 give "
    ''' 101 102", and an empty list gives "".
    ''' </summary>
    Function RoomNo_Listinfo(ByVal al As ArrayList) As String
        RoomNo_Listinfo = ""
        Try
            For i As Integer = 0 To al.Count - 1
                RoomNo_Listinfo = RoomNo_Listinfo & " " & SingleString("Select RoomNo from Master_Room Where ID='" & al(i) & "'")
            Next

        Catch ex As Exception

        End Try

    End Function
    ''' <summary>
    ''' Both lists are cleared first, so a False return leaves them empty. Only the first checked
    ''' box counts, and any later ticked boxes are ignored. Controls are accessed late-bound through
    ''' Object, which relies on Floor holding only the checkboxes from LoadGroup.
    ''' </summary>
    Function SelectRoom() As Boolean
        SelectRoom = False
        Room_ID_List.Clear()
        Room_No_List.Clear()
        For i As Integer = 0 To Floor.Controls.Count - 1
            Dim k As Object = Floor.Controls(i)
            If k.CheckState = CheckState.Checked Then
                VNoID = Val(k.Name)
                RoomNo = k.TAG
                ' The room IDs are fetched again from the database rather than parsed from the Tag
                ' text.
                Room_ID_List = RoomID_List(VNoID)
                Room_No_List = RoomNo_List(Room_ID_List)
                Return True
            End If
        Next
    End Function

    ''' <summary>
    ''' Opens frmReservationform in checkout mode, with status CHECKOUT and the caption "CHECK OUT
    ''' NOW". The list reloads only when the dialog returns OK.
    ''' </summary>
    Private Sub BTN_BookNoW_Click(sender As Object, e As EventArgs) Handles BTN_CheckOUT.Click
        If SelectRoom() = False Then
            Exit Sub
        End If
        Using ff As New frmReservationform
        ff.Text = "CHECK IN ROOM " & RoomNo.ToString
        ff.LStatus.Text = "CHECKOUT"
        ff.RoomID_List = Room_ID_List
        ff.RoomNo_List = Room_No_List
        ff.BTNSave.Text = "CHECK OUT NOW"
        ff.ID = VNoID
        ff.AccessibleName = RoomNo
        ff.WindowState = FormWindowState.Normal
        ' Clear runs before LoadInfo, so the form is emptied and then filled for this booking.
        ff.Clear()
        ff.LoadInfo(VNoID)
        ' A booking with no HotelRoomBooking_Body rows stops here without showing the form; Using
        ' still disposes it.
        If Val(Room_ID_List.Count) = 0 Then
            Exit Sub
        End If
        ff.LoadAmount("")
        If ff.ShowDialog = Windows.Forms.DialogResult.OK Then
            LoadGroup()
        End If
        End Using
        Exit Sub

    End Sub
    Private Sub BTN_Check_IN_NOW_Click(sender As Object, e As EventArgs)


    End Sub

    ''' <summary>
    ''' Adds an expense charged to one room, chosen in frmCheckINRooms opened in partial-checkout
    ''' mode.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs)
        If SelectRoom() = False Then
            MsgBox("Please Select Room")
            Exit Sub
        End If

        Dim k As New frmCheckINRooms
        k.PartialCheckout = 1
        Dim Data As String = ""
        Dim ExpID As String
        Dim ExpStr As String = ""
        k.Tag = VNoID
        If k.ShowDialog = Windows.Forms.DialogResult.OK Then
            For i As Integer = 0 To k.PGrid.RowCount - 1
                If Val(k.PGrid.Rows(i).Cells("CHKSelect").Value) = 1 Or k.PGrid.Rows(i).Cells("CHKSelect").Value = True Then
                    Data = Val(k.PGrid.Rows(i).Tag)
                    ' Data ends with the RoomNo cell of the first ticked row, and that value is
                    ' stored as the expense's RoomNo.
                    Data = Val(k.PGrid.Rows(i).Cells("RoomNo").Value)
                    Exit For
                End If
            Next
        End If
        ' A cancelled dialog or no ticked row leaves Data empty and ends the action.
        If Data = "" Then Exit Sub
        ExpID = InputBox("Enter Expense Particular?", ExpStr & " Particular")
        ' An answer of only spaces is rejected, and so is a cancelled InputBox, which returns "".
        If ExpID.Replace(" ", "") = "" Then
            MsgBox("Invalid Particular")
            Exit Sub
        End If
        Dim Amount As String = InputBox("Enter " & ExpID & " Amount", ExpStr & " " & ExpID)
        ' Val reads only a leading number: "250abc" gives 250 and passes, while "abc" gives 0 and
        ' is rejected.
        If Val(Amount) = 0 Then
            MsgBox("Invalid Amount")
            Exit Sub
        End If
        If MsgBox(ExpID & vbNewLine & Amount & vbNewLine & "Confirm Press Yes!", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            ' Single quotes are doubled so the text fits inside the SQL string literal.
            If Cmd_Execute("Insert Into HotelRoomExp_Body (VNo,Particular,Amount,RoomNo)Values('" & VNoID & "','" & ExpID.Replace("'", "''") & "','" & Amount.Replace("'", "''") & "','" & Val(Data) & "')") Then
                MsgBox("Expense Added")
                LoadGroup()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Shows the same reservation form for viewing check-in details. FormPNL is disabled and
    ''' In_Status is set to "CHECKIN DETAILS".
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        If SelectRoom() = False Then
            MsgBox("Please Select Room")
            Exit Sub
        End If
        Using ff As New frmReservationform
        ff.FormPNL.Enabled = False
        ff.Label6.Enabled = True
        ff.In_Status = "CHECKIN DETAILS"
        ff.Text = "CHECK IN ROOM " & RoomNo.ToString
        ff.LStatus.Text = "CHECKOUT"
        ff.RoomID_List = Room_ID_List
        ff.RoomNo_List = Room_No_List

        ff.ID = VNoID
        ff.AccessibleName = RoomNo
        ff.WindowState = FormWindowState.Normal
        ff.Clear()
        ff.LoadInfo(VNoID)
        If Val(Room_ID_List.Count) = 0 Then
            Exit Sub
        End If
        ff.LoadAmount("")
        If ff.ShowDialog = Windows.Forms.DialogResult.OK Then
            LoadGroup()
        End If
        End Using
        Exit Sub
    End Sub
    ''' <summary>
    ''' Sets a new checkout time for the selected booking.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        If SelectRoom() = False Then Exit Sub

        Dim f As New frmOneDatesearch
        Try
            ' Pre-fills the calendar with the current CheckoutTime. When there is no row or the
            ' value is NULL, the exception is swallowed and the calendar keeps its default.
            Dim dt As Date = Get_Datatable("select checkouttime id from hotelbooking_body where   id=" & VNoID & "").Rows(0)(0)
            f.MCalender.Value = dt
        Catch ex As Exception

        End Try

        If f.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' The clicked button's Tag holds the time month-first for the SQL literal, while the
            ' confirmation message shows it day-first.
            sender.tag = Format(f.MCalender.Value, "MM/dd/yyyy hh:mm ttt")
            If MsgBox("Confirm To SET " & Format(f.MCalender.Value, "dd/MM/yyyy hh:mm ttt") & " To This Booking", MsgBoxStyle.YesNo, "Add Days") = MsgBoxResult.Yes Then
                If Cmd_Execute("Update HotelBooking_Body Set Checkouttime='" & sender.tag & "' where id='" & VNoID & "'") Then
                    LoadGroup()
                End If
            End If
        End If

    End Sub


    ''' <summary>
    ''' Same flow as the room expense, but the HotelRoomExp_Body row gets no RoomNo and the
    ''' confirmation reads "Cash Added".
    ''' </summary>
    Private Sub AddReceipt_Click(sender As Object, e As EventArgs)
        If SelectRoom() = False Then
            MsgBox("Please Select Room")
            Exit Sub
        End If

        Dim Particular As String = InputBox("Enter Expense Particular?", RoomNo & " Particular")
        If Particular.Replace(" ", "") = "" Then
            MsgBox("Invalid Particular")
            Exit Sub
        End If
        Dim Amount As String = InputBox("Enter " & Particular & " -  Amount", RoomNo & " " & Particular)
        If Val(Amount) = 0 Then
            MsgBox("Invalid Amount")
            Exit Sub
        End If
        If MsgBox(Particular & vbNewLine & Amount & vbNewLine & "Confirm Press Yes!", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            If Cmd_Execute("Insert Into HotelRoomExp_Body (VNo,Particular,Amount)Values('" & VNoID & "','" & Particular.Replace("'", "''") & "','" & Amount.Replace("'", "''") & "')") Then
                MsgBox("Cash Added")
                LoadGroup()
                Exit Sub
            End If
        End If
    End Sub

    ''' <summary>
    ''' Moves the booking from one of its rooms to another. frmSEARCH lists the booking's rooms,
    ''' giving the source room ID in QuotaID and its number in Quota; frmCheckINRooms then supplies
    ''' the target.
    ''' </summary>
    Private Sub BTN_Change_Room_Click(sender As Object, e As EventArgs) Handles BTN_Change_Room.Click
        If SelectRoom() = False Then
            Exit Sub
        End If
        Dim frm As New frmSEARCH
        frm.Query = "select ID,RoomNo from Master_Room Where ID In (Select RoomNo from Hotelroombooking_body where vno=" & VNoID & ")"
        Dim fromRoomID As Integer = 0
        ' This local shadows the RoomNo field for this handler, and initialising it from 0 makes
        ' it "0".
        Dim RoomNo As String = 0
        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
            fromRoomID = frm.QuotaID
            RoomNo = frm.Quota
        Else
            Exit Sub
        End If

        Dim k As New frmCheckINRooms
        Dim Data As String = ""
        k.Tag = VNoID
        If k.ShowDialog = Windows.Forms.DialogResult.OK Then
            For i As Integer = 0 To k.PGrid.RowCount - 1
                If Val(k.PGrid.Rows(i).Cells("CHKSelect").Value) = 1 Or k.PGrid.Rows(i).Cells("CHKSelect").Value = True Then
                    ' Only the first ticked row is taken. Data becomes ",12" and then "12" once
                    ' the leading comma is stripped.
                    Data = Data & "," & Val(k.PGrid.Rows(i).Tag)
                    Exit For
                End If
            Next
        End If
        If Data <> "" Then
            Data = Data.Substring(1)
            Dim roomname As String = SingleString("select roomno from master_room where id='" & Data & "'")
            If MsgBox("Confirm to Change Room " & RoomNo & " TO " & roomname & "?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                ' The booking's room rows, expenses and receipts are repointed from the old room
                ' ID to the new one.
                Cmd_Execute("Update Hotelroombooking_body Set RoomNo=" & Data & "  Where VNo='" & VNoID & "' and RoomNo In (" & fromRoomID & ")")
                Cmd_Execute("Update HotelRoomExp_Body Set RoomNo=" & Data & " Where VNo='" & VNoID & "' and RoomNo In (" & fromRoomID & ")")
                Cmd_Execute("Update HotelRoomReceipt_Body Set RoomNo=" & Data & " Where VNo='" & VNoID & "' and RoomNo In (" & fromRoomID & ")")
                ' Sales_Header rows linked through an account named after the old room, whose
                ' REMARKS5 matches this booking's VNo, are switched to the account named after the
                ' new room.
                Cmd_Execute("update Sales_Header set doctor= (SELECT id FROM MASTER_ACCOUNT WHERE name=(select roomno from master_room where id='" & Data & "'))  WHERE '" & RoomNo.Replace("'", "''") & "'=(SELECT NAME FROM MASTER_ACCOUNT WHERE ID=Sales_Header .DOCTOR) And (SELECT NAME FROM MASTER_ACCOUNT WHERE ID=Sales_Header .DOCTOR)<>'' AND  REMARKS5<>'' And REMARKS5=(Select vno from HotelBooking_Body  where  ID=" & VNoID & ")")
                LoadGroup()
                Exit Sub
            End If
        End If

    End Sub


    ''' <summary>
    ''' Splits the ticked rooms off into a new booking that copies the original row.
    ''' </summary>
    Private Sub BTN_PartialCheckout_Click(sender As Object, e As EventArgs) Handles BTN_PartialCheckout.Click
        If SelectRoom() = False Then Exit Sub

        Dim k As New frmCheckINRooms
        k.PartialCheckout = 1
        Dim Data As String = ""
        k.Tag = VNoID
        If k.ShowDialog = Windows.Forms.DialogResult.OK Then
            For i As Integer = 0 To k.PGrid.RowCount - 1
                If Val(k.PGrid.Rows(i).Cells("CHKSelect").Value) = 1 Or k.PGrid.Rows(i).Cells("CHKSelect").Value = True Then
                    ' Every ticked row is collected: tags 4 and 7 give ",4,7", which becomes "4,7"
                    ' for the IN lists.
                    Data = Data & "," & Val(k.PGrid.Rows(i).Tag)
                End If
            Next
        End If

        Dim str As String = ""
        Dim Xin As Integer = VNoID
        If Data <> "" Then
            Data = Data.Substring(1)
            ' The new VNo is one above the highest numeric suffix among "B-" numbers, so a maximum
            ' of B-41 gives B-42.
            str = "B-" & SingleInteger("Select Max(convert(Bigint,REPLACE(VNo,'B-',''))) from HotelBooking_Body Where VNo Like 'B-%'", False) + 1

        Else
            Exit Sub
        End If
        Dim cccc As Integer = 0

        ' Copies the booking row under the new VNo, with Card, Cash, Balance, Refund, Advance and
        ' Restaurent set to 0 so the existing payment figures stay on the original booking.
        If Cmd_Execute("INSERT INTO [HotelBooking_Body]([VNo],[OrderNo],[Date],[AccountID] ,[Time],[RoomNo] ,[StaffID] ,[Adult] ,[Child],[Male] ,[Female],[BPLevel],[Weight],[Symptoms],[Waiting],[CheckIn],[CheckInTime] ,[CheckOut] ,[CheckoutTime] ,[GSTBill],[Days],[Rate],[Discount],[Amount] ,[Grate] ,[Gst],[GstAmount] ,[GstDiscount],[GstTotal]   ,[Extra] ,[Expenses]  ,[NetAmount]  ,[Members] ,[BookingNo] ,[BookingRef] ,[BookingType] ,[Commision] ,[Purpose] ,[Status] ,[G_VNo] ,[Rooms] ,[GraceHours] ,[Card] ,[Cash]  ,[Balance] ,[Refund],[BookingStaff],[CheckInStaff],[CheckoutStaff],[Advance] ,[OnlineCost] ,[Restaurent])SELECT '" & str & "' AS [VNo],[OrderNo],[Date],[AccountID] ,[Time],[RoomNo] ,[StaffID] ,[Adult] ,[Child],[Male] ,[Female],[BPLevel],[Weight],[Symptoms],[Waiting],[CheckIn],[CheckInTime] ,[CheckOut] ,[CheckoutTime] ,[GSTBill],[Days],[Rate],[Discount],[Amount] ,[Grate] ,[Gst],[GstAmount] ,[GstDiscount],[GstTotal]   ,[Extra] ,[Expenses]  ,[NetAmount]  ,[Members] ,[BookingNo] ,[BookingRef] ,[BookingType] ,[Commision] ,[Purpose] ,[Status] ,[G_VNo] ,[Rooms] ,[GraceHours] ,0 AS [Card] ,0 AS [Cash]  ,0 AS [Balance] ,0 AS [Refund],[BookingStaff],[CheckInStaff],[CheckoutStaff],0 AS [Advance] ,[OnlineCost] ,0 AS [Restaurent] FROM [HotelBooking_Body] WHERE ID='" & VNoID & "'") Then
            ' From here on VNoID is the new booking's ID, while Xin keeps the original ID.
            VNoID = SingleInteger("Select Id from HotelBooking_Body Where VNo='" & str & "'", False)
            ' Room, expense and receipt rows of the ticked rooms move to the new booking; their
            ' VNo column holds the booking ID.
            Cmd_Execute("Update Hotelroombooking_body Set VNo='" & VNoID & "' Where VNo='" & Xin & "' and RoomNo In (" & Data & ")")
            Cmd_Execute("Update HotelRoomExp_Body Set VNo='" & VNoID & "' Where VNo='" & Xin & "' and RoomNo In (" & Data & ")")
            Cmd_Execute("Update HotelRoomReceipt_Body Set VNo='" & VNoID & "' Where VNo='" & Xin & "' and RoomNo In (" & Data & ")")
            ' Counts sales entries tied to the original VNo through accounts named after the
            ' ticked rooms. Only when there are any is their Remarks5 moved to the new VNo.
            cccc = SingleInteger("Select Count(*) from Master_Account where Name In (select RoomNo  from Master_Room Where id In (" & Data & ")) and id in (select Doctor  from Sales_Header  Where Remarks5 =(select Vno from hotelbooking_body where id='" & Xin & "'))", False)
            If cccc <> 0 Then
                Cmd_Execute("update Sales_header set Remarks5='" & str & "' where remarks5 =(select Vno from hotelbooking_body where id='" & Xin & "') and Doctor In (select id from Master_Account where Name In (select RoomNo  from Master_Room Where id In (" & Data & ")))")
            End If
        End If
        ' Runs whether or not the insert succeeded.
        LoadGroup()

    End Sub

    ''' <summary>
    ''' Marks the booking CANCELLED after an admin password check.
    ''' </summary>
    Private Sub btn_Cancel_CheckIN_Click(sender As Object, e As EventArgs) Handles btn_Cancel_CheckIN.Click
        If SelectRoom() = False Then
            MsgBox("Please Select Room")
            Exit Sub
        End If
        If MsgBox("Confirm To Cancel Checkout " & vbNewLine & SingleString("Select 'VNo='+G_VNo+',Name='+(Select Name from Master_Account Where ID=K.AccountID) from hotelbooking_body K Where ID='" & VNoID & "'"), MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            Using f As New PASSWORDFORM
                If f.ShowDialog = Windows.Forms.DialogResult.OK Then
                    ' The typed password is compared with the password of the logged-in user,
                    ' found through MAINFORM.Username.Tag, and only if that user's type is Admin.
                    ' No such row gives "", which is refused. A wrong password ends the action
                    ' without a message.
                    Dim password As String = SingleString("Select Password from Master_User Where usertype='Admin' And ID='" & Val(MAINFORM.Username.Tag) & "'")
                    If password = "" Then
                        MsgBox("You are invalid Admin")
                        Exit Sub
                    End If
                    If f.TextBox1.Text = password Then
                        If Cmd_Execute("Update hotelbooking_body set Status='CANCELLED' WHERE ID='" & VNoID & "'") Then
                            LoadGroup()
                        End If
                    End If
                End If
            End Using
        End If

    End Sub
    ''' <summary>
    ''' Replaces the booking's guest account after the same admin password check.
    ''' </summary>
    Private Sub BTN_Change_Guest_Click(sender As Object, e As EventArgs) Handles BTN_Change_Guest.Click
        If SelectRoom() = False Then
            MsgBox("Please Select Room")
            Exit Sub
        End If
        If MsgBox("Confirm To Change Guest? " & vbNewLine & SingleString("Select 'VNo='+G_VNo+',Name='+(Select Name from Master_Account Where ID=K.AccountID) from hotelbooking_body K Where ID='" & VNoID & "'"), MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            Using f As New PASSWORDFORM
                If f.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim password As String = SingleString("Select Password from Master_User Where usertype='Admin' And ID='" & Val(MAINFORM.Username.Tag) & "'")
                    If password = "" Then
                        MsgBox("You are invalid Admin")
                        Exit Sub
                    End If
                    If f.TextBox1.Text = password Then
                        Using k As New SEARCHDIALOG

                            k.Tag = "ACCOUNT"
                            k.TITLELabel.Text = "Account"
                            ' The account search is limited to accounttype 3.
                            k.AccessibleDescription = " AND accounttype IN (3)"
                            If k.ShowDialog = Windows.Forms.DialogResult.OK Then
                                ' The account ID is looked up by the name in the search box text.
                                Dim IU As Integer = SingleInteger("Select Id from Master_Account Where Name='" & k.SEARCHTXT.Text.Replace("'", "''") & "'", False)
                                If Cmd_Execute("Update hotelbooking_body set AccountID='" & IU & "' WHERE ID='" & VNoID & "'") Then
                                    LoadGroup()
                                End If
                            End If
                        End Using
                    End If
                End If
            End Using
        End If

    End Sub
End Class
