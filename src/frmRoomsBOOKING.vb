''' <summary>
''' Lists bookings whose status is BOOKING as checkboxes on the Floor panel and lets the user view,
''' check in or cancel the ticked one. LoadGroup builds one checkbox per booking row. Each checkbox
''' is named after the booking ID and labelled with room quantities and numbers, guest name, phone
''' and check-in time. SelectRoom finds the first ticked checkbox and fills the shared fields
''' RoomNo, VNoID and the room lists, which the button handlers pass on to frmReservationform. After
''' a successful dialog or update, the handlers rebuild the list by calling LoadGroup again.
''' </summary>
Public Class frmRoomsBOOKING
    ''' <summary>
    ''' Holds the text after the colon on the ticked checkbox's first label line, or the room chosen
    ''' in the search dialog, and is shown in titles and prompts.
    ''' </summary>
    Dim RoomNo As String = ""
    ''' <summary>
    ''' Holds the HotelRoomBooking_Body row ID chosen in the search dialog; the room-change update
    ''' targets this row.
    ''' </summary>
    Dim Roomid As Integer = 0
    ''' <summary>
    ''' Holds the booking ID, read back with Val from the ticked checkbox's Name.
    ''' </summary>
    Dim VNoID As Integer = 0
    ''' <summary>
    ''' Holds Master_Room IDs for the booking, kept in the same order as Room_No_List.
    ''' </summary>
    Dim Room_ID_List As New ArrayList
    ''' <summary>
    ''' Holds HotelRoomBooking_Body row IDs from Delete_RoomID_List, passed to the check-in form as
    ''' D_RoomID_List.
    ''' </summary>
    Dim D_Room_ID_List As New ArrayList
    Dim Room_No_List As New ArrayList

    ''' <summary>
    ''' The first load applies no date filter, so every BOOKING row is shown.
    ''' </summary>
    Private Sub frmRoomcheckin_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LoadGroup()
    End Sub
    ''' <summary>
    ''' datestr is appended as written after the status filter, so it must begin with " and", as
    ''' Button5 supplies; an empty value lists all bookings.
    ''' </summary>
    Sub LoadGroup(Optional datestr As String = "")
        Try
            ' Disposing a child removes it from Floor.Controls, so index 0 always holds the next
            ' remaining control until the collection is empty.
            Do While Floor.Controls.Count > 0
                Floor.Controls(0).Dispose()
            Loop
            Floor.Controls.Clear()
            ' Name and phone come from Master_Account through subqueries on AccountID, and the
            ' rows are sorted by check-in time.
            Dim DT As DataTable = General_Class.Get_Datatable("Select ID,(Select Name from Master_Account Where ID=H.AccountID) as Name ,(Select Phone1 from Master_Account Where ID=H.AccountID) as Phone ,CheckInTime as CheckIN from HotelBooking_Body H Where Status='BOOKING' " & datestr & " Order By CheckIn")
            Dim Str As String
            Dim RoomNS As String

            For ik As Integer = 0 To DT.Rows.Count - 1
                Dim Chk As New CheckBox()
                ' Each checkbox copies its look from the template label LL.
                Chk.ForeColor = LL.ForeColor
                Chk.Font = LL.Font
                Chk.AutoSize = True
                Chk.Width = LL.Width
                Chk.Padding = LL.Padding
                Chk.TextImageRelation = TextImageRelation.ImageBeforeText
                Chk.Margin = LL.Margin
                ' The booking ID is kept as text in Name and AccessibleName; SelectRoom turns it
                ' back into a number with Val.
                Chk.Name = Val(DT.Rows(ik)("ID"))
                Chk.AccessibleName = Val(DT.Rows(ik)("ID"))
                ' The room IDs of this booking become " qty-number" pieces, for example " 2-105
                ' 1-106".
                RoomNS = RoomNo_Listinfo(RoomID_List(Chk.Name), Chk.Name)
                Chk.AccessibleDefaultActionDescription = RoomNS
                ' The first line reads like "Room No :( 2-105 )". SelectRoom splits this line at
                ' ":" to set RoomNo, so changing the layout changes what RoomNo holds.
                Str = "Room No :(" & RoomNS & " )" & vbNewLine & "Book By  :" & DT.Rows(ik)("Name") & vbNewLine & "Phone No :" & DT.Rows(ik)("Phone") & vbNewLine & "Check In @ " & Format(DT.Rows(ik)("CheckIn"), "dd/MMM-hh:mm ttt")

                Chk.Text = Str
                Floor.Controls.Add(Chk)
            Next



        Catch ex As Exception
            ' A failure shows the message and keeps any checkboxes that were already added.
            MsgBox(ex.Message)

        End Try
       


    End Sub
    ''' <summary>
    ''' The RoomNo column of HotelRoomBooking_Body holds a Master_Room ID, so this returns the room
    ''' IDs for one booking, sorted by ID.
    ''' </summary>
    Function RoomID_List(vnoid As Integer) As ArrayList
        Dim list As New ArrayList
        Try
            Dim DT As DataTable = General_Class.Get_Datatable("Select RoomNo as RoomID,(Select RoomNo from Master_Room Where ID=M.RoomNo) as RoomNo from HotelRoomBooking_Body M Where VNo='" & vnoid & "' Order By RoomID")
            For II As Integer = 0 To DT.Rows.Count - 1
                list.Add(DT.Rows(II)("RoomID"))
            Next
        Catch ex As Exception
            ' On error the function still returns what it gathered so far, which may be an empty
            ' list.
            MsgBox(ex.Message)

        End Try
        Return list
    End Function
    ''' <summary>
    ''' Runs the same query as RoomID_List but returns the booking-room row IDs; errors are ignored
    ''' and give a partial or empty list.
    ''' </summary>
    Function Delete_RoomID_List(vnoid As Integer) As ArrayList
        Dim list As New ArrayList
        Try
            Dim DT As DataTable = General_Class.Get_Datatable("Select ID as RoomID,(Select RoomNo from Master_Room Where ID=M.RoomNo) as RoomNo from HotelRoomBooking_Body M Where VNo='" & vnoid & "' Order By RoomID")
            For II As Integer = 0 To DT.Rows.Count - 1
                list.Add(DT.Rows(II)("RoomID"))
            Next
        Catch ex As Exception

        End Try
        Return list
    End Function
    Function RoomNo_List(al As ArrayList) As ArrayList
        Dim list As New ArrayList
        Try
            For II As Integer = 0 To al.Count - 1
                ' Runs one lookup per item, so index i of the result pairs with al(i).
                list.Add(General_Class.SingleString("Select RoomNo from Master_Room Where ID='" & al(II) & "'"))
            Next
        Catch ex As Exception

        End Try
        Return list
    End Function
    Function RoomNo_Listinfo(al As ArrayList, vnoid As Integer) As String
        Dim Listst As String = ""
        Try
            For II As Integer = 0 To al.Count - 1
                ' Each room adds " qty-number", the quantity booked under this voucher. For
                ' example, a RoomQty of 2 for room number 105 adds " 2-105".
                Listst &= " " & General_Class.SingleString("Select RoomQty from Hotelroombooking_Body where roomno='" & al(II) & "' And VNo='" & vnoid & "'") & "-" & General_Class.SingleString("Select RoomNo from Master_Room Where ID='" & al(II) & "'")
            Next
        Catch ex As Exception

        End Try
        Return Listst
    End Function
    ''' <summary>
    ''' Joins the items with commas, e.g. 3 and 7 give "3,7". An empty list makes Substring(1)
    ''' throw, and the catch then returns "0".
    ''' </summary>
    Function RoomNo_Listinfo_select(al As ArrayList) As String
        Dim Listst As String = ""
        Try
            For II As Integer = 0 To al.Count - 1
                Listst &= "," & al(II)
            Next
            Listst = Listst.Substring(1)

        Catch ex As Exception
            Listst = 0
        End Try
        Return Listst
    End Function
    ''' <summary>
    ''' "VIEW" reads the rooms from the database, and "CANCEL" only identifies the booking. Any
    ''' other value opens frmCheckINRooms so the user can pick rooms.
    ''' </summary>
    Function SelectRoom(Str As String) As Boolean
        RoomNo = ""

        ' VIEW leaves RoomNo empty and returns False when no box is ticked.
        If Str = "VIEW" Then
            Room_ID_List.Clear()
            Room_No_List.Clear()
            Dim RoomNos As String = ""
            For I As Integer = 0 To Floor.Controls.Count - 1
                ' The cast works because LoadGroup adds nothing but checkboxes to Floor.
                Dim Obj As CheckBox = Floor.Controls.Item(I)
                If Obj.CheckState = CheckState.Checked Then
                    VNoID = Val(Obj.Name)
                    Room_ID_List = RoomID_List(VNoID)
                    Room_No_List = RoomNo_List(Room_ID_List)
                    Return True
                End If
            Next

        ElseIf Str = "CANCEL" Then
            VNoID = 0

            For I As Integer = 0 To Floor.Controls.Count - 1
                Dim Obj As CheckBox = Floor.Controls.Item(I)
                If Obj.CheckState = CheckState.Checked Then
                    VNoID = Val(Obj.Name)
                    Try
                        RoomNo = Obj.Text.ToString.Split(vbNewLine)(0).Split(":")(1)

                    Catch ex As Exception

                    End Try
                    Exit For
                End If
            Next
            ' VNoID was reset to zero just above, so a nonzero value means a ticked box was found.
            If VNoID <> 0 Then
                Return True
            Else
                Return False
            End If
        Else
            ' VNoID is not reset in this path, so if no box is ticked it keeps its previous value
            ' and the room picker still opens.
            For I As Integer = 0 To Floor.Controls.Count - 1
                Dim Obj As CheckBox = Floor.Controls.Item(I)
                If Obj.CheckState = CheckState.Checked Then
                    VNoID = Val(Obj.Name)
                    Try
                        RoomNo = Obj.Text.ToString.Split(vbNewLine)(0).Split(":")(1)

                    Catch ex As Exception

                    End Try
                    Exit For
                End If
            Next

            Room_ID_List.Clear()
            Room_No_List.Clear()
            Using FC As New frmCheckINRooms
            FC.Title.Text = RoomNo
            If FC.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' A row counts as picked when its ChkSelect cell is 1 or True; its Tag supplies
                ' the room ID and its Rooms cell the room number.
                For II As Integer = 0 To FC.PGrid.Rows.Count - 1
                    If Val(FC.PGrid.Rows(II).Cells("ChkSelect").Value) = 1 Or FC.PGrid.Rows(II).Cells("ChkSelect").Value = True Then
                        Room_ID_List.Add(Val(FC.PGrid.Rows(II).Tag))
                        Room_No_List.Add(Val(FC.PGrid.Rows(II).Cells("Rooms").Value))
                    End If
                Next

                Try
                    ' Each ticked box reloads the same list for VNoID, so the result matches a
                    ' single call.
                    For I As Integer = 0 To Floor.Controls.Count - 1
                        Dim Obj As CheckBox = Floor.Controls.Item(I)
                        If Obj.CheckState = CheckState.Checked Then
                            D_Room_ID_List = Delete_RoomID_List(VNoID)
                        End If
                    Next
                Catch ex As Exception

                End Try

                ' Returns True only when at least one room was picked; closing the dialog without
                ' OK reaches the final Return False.
                If Room_ID_List.Count = 0 Then
                    Return False
                Else
                    Return True
                End If
            End If
            End Using
        End If
        Return False
    End Function
    Private Sub BTN_BookNoW_Click(sender As Object, e As EventArgs) Handles BTN_BookNoW.Click
        ' "CheckIN" matches neither VIEW nor CANCEL, so the room picker runs.
        Dim RS = SelectRoom("CheckIN")
        If RS = False Then
            Exit Sub
        End If
        Dim FC As New frmReservationform
        FC.Text = "CHECK IN ROOM " & RoomNo.ToString
        FC.LStatus.Text = "CHECKIN"
        FC.RoomID_List = Room_ID_List
        FC.RoomNo_List = Room_No_List
        FC.BTNSave.Text = "CHECK IN NOW"
        FC.ID = VNoID
        FC.AccessibleName = RoomNo
        FC.WindowState = FormWindowState.Normal
        FC.Clear()
        FC.Delete_Room = 1
        FC.D_RoomID_List = D_Room_ID_List
        ' The form loads the booking by ID before amounts are loaded, and the list refreshes only
        ' when the form returns OK.
        FC.LoadInfo(VNoID)
        If Val(Room_ID_List.Count) = 0 Then Exit Sub
        FC.LoadAmount("")
        If FC.ShowDialog = DialogResult.OK Then
            LoadGroup()
        End If
    End Sub

    Private Sub BTN_Check_IN_NOW_Click(sender As Object, e As EventArgs) Handles BTN_Check_IN_NOW.Click
        If SelectRoom("CANCEL") = False Then
            Exit Sub
        End If
        ' If the reason prompt is cancelled, InputBox returns an empty string and the cancellation
        ' is saved with a blank reason. Quotes in the reason are doubled before it is placed in
        ' the SQL.
        If MsgBox("Confirm To Cancel " & RoomNo, MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            Dim Reason As String = InputBox("REASON for BOOKING CANCEL?", "", "")
            If General_Class.Cmd_Execute("Update HotelBooking_Body Set Status='CANCELLED',Symptoms='" & Reason.Replace("'", "''") & "' WHERE ID='" & VNoID & "'") Then LoadGroup()
        End If
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        If SelectRoom("VIEW") = False Then
            MsgBox("Please Select Room")
            Exit Sub
        End If
        Dim FC As New frmReservationform
        FC.FormPNL.Enabled = True
        FC.Panel2.Enabled = True
        FC.Label6.Enabled = True
        ' VIEW mode leaves RoomNo empty, so the title shows no room number. Save and cancel are
        ' disabled, which makes the form read-only apart from reprinting.
        FC.Text = "BOOK IN ROOM " & RoomNo.ToString
        FC.LStatus.Text = "CHECKIN"
        FC.RoomID_List = Room_ID_List
        FC.RoomNo_List = Room_No_List
        FC.ID = VNoID
        FC.AccessibleName = RoomNo
        FC.BTN_Print.Text = "REPRINT"
        FC.BTNSave.Enabled = False
        FC.BTNCancel.Enabled = False
        FC.WindowState = FormWindowState.Normal
        FC.Clear()
        FC.NoNeedCheckIn = 1
        FC.LoadInfo(VNoID)
        If Val(Room_ID_List.Count) = 0 Then Exit Sub
        FC.LoadAmount("")
        If FC.ShowDialog = DialogResult.OK Then LoadGroup()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs)
        If SelectRoom("") = False Then
            Exit Sub
        End If
        Dim FC As New frmSEARCH
        ' The search lists only the room rows of the selected booking; its Quota and QuotaID
        ' become the displayed room and the row to update.
        FC.Query = "Select ID ,(Select RoomNo from Master_Room Where B.RoomNo=ID) as RoomNo,(Select FloorNo  from Master_Room Where B.RoomNo=ID) as Floor,(Select Name  from Master_Product  Where ID=(Select Type from Master_Room Where ID=B.RoomNo )) as Type from HOTELROOMBOOKING_BODY B Where (Select RoomNo from Master_Room Where B.RoomNo=ID) Like '%#values#%' And Vno='" & VNoID & "'"
        If FC.ShowDialog = DialogResult.OK Then
            RoomNo = FC.Quota
            Roomid = FC.QuotaID
        End If
        ' Val keeps only the leading number, e.g. "105A" becomes "105" and "abc" becomes "0"; no
        ' matching Master_Room ID yields 0 and the change stops.
        Dim NewRoom As String = Val(InputBox("Enter Room", "Room", ""))
        Dim NewRoomID = General_Class.SingleInteger("Select ID from Master_Room Where RoomNo='" & NewRoom & "'", False)
        If NewRoomID = 0 Then
            MsgBox("Invalid Room")
            Exit Sub
        End If
        If MsgBox("Confirm To Change From " & RoomNo & " To " & NewRoom, MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            ' The chosen booking-room row is repointed to the new Master_Room ID.
            If General_Class.Cmd_Execute("Update HotelRoomBooking_Body Set RoomNo='" & NewRoomID & "' WHERE ID='" & Roomid & "'") Then
                MsgBox("Room Changed")
                LoadGroup()
            End If
        End If
        Exit Sub
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        ' CheckInTime is cut to a date and compared with today written as yyyyMMdd.
        LoadGroup(" and Convert(Date,Checkintime)='" & Format(Now, "yyyyMMdd") & "'")
    End Sub

    Private Sub Label1_Click(sender As Object, e As EventArgs) Handles Label1.Click
        ' Opens frmBOOKINGRooms modally; its result triggers no action here.
        If frmBOOKINGRooms.ShowDialog = DialogResult.OK Then
        End If
    End Sub
End Class
