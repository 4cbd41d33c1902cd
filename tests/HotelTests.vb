Imports System.Drawing
Imports System.Windows.Forms
Imports LanvaTec

' Rooms and their charges, a blocked room, a guest's stay (book, check in, KOT on the room,
' check out with the bill), the booking refusal, a walk-in checked in now, table orders held, recalled and billed
' with their prints, and the KOT master's waiters.
Public Class HotelTests

    ''' <summary>
    ''' Room 807 is blocked through the front office before 801 is added, so the rooms master's
    ''' grid, reloaded by the second AddHotelRoom, shows a free room and a blocked room of the same
    ''' charge.
    ''' </summary>
    <Fact>
    Public Sub RoomsMasterAddsRoomsAndShowsOneBlockedUntilALaterDay()
        Session.Login("ADMIN", "admin")
        Hotel.AddRoomCharge("HTL STANDARD", 1500, 2)
        Hotel.AddHotelRoom("807", "HTL STANDARD")
        Session.Click(Program.MainForm().FO_FRONTOFFICE)
        Dim FrontOffice = Hotel.OpenedChild(Of frmFrontoffice)()
        FrontOffice.BTN_Block.PerformClick()
        ' The RoomNo queue feeds the room number prompt: HotelReply gives that box's first text
        ' box the next reply, 807, in place of its default DIRECT.
        Dim Shown As New List(Of String), RoomNo As New Queue(Of String)({"807"})
        Program.Answering(Sub(F)
                              Dim D = TryCast(F, frmOneDatesearch)
                              ' The block ends two days ahead. The date dialog is dismissed here
                              ' and then passed on to HotelReply, which answers messages with Yes
                              ' and closes the dialog if it is still showing.
                              If D IsNot Nothing Then D.MCalender.Value = Now.AddDays(2) : D.OK_Button.PerformClick()
                              Hotel.HotelReply(F, Shown, "Yes", RoomNo)
                          End Sub, Sub() Hotel.HostedScreen(Of frmRoomBLOCK)(FrontOffice).BTN_Addroom.PerformClick())
        ' AddHotelRoom returns the rooms screen with its grid reloaded, so the same call that adds
        ' 801 also supplies the rows read below.
        Dim Rooms = Hotel.AddHotelRoom("801", "HTL STANDARD")
        ' Rows are found by room number; Single fails if a number is listed twice.
        Dim Row = Function(No As String) Rooms.DGV.Rows.Cast(Of DataGridViewRow).Single(Function(R) CStr(R.Cells(Rooms.RRoomNo.Name).Value) = No)
        Assert.Equal("HTL STANDARD", Row("801").Cells(Rooms.RCharge.Name).Value)
        Assert.Equal("FREE", Row("801").Cells(Rooms.RStatus.Name).Value)
        Assert.Equal("BLOCKED", Row("807").Cells(Rooms.RStatus.Name).Value)
        Session.Logout()
    End Sub

    ' A reserved booking's tile shows the room quantity of its own booking, not of an earlier one of the same room.
    <Fact>
    Public Sub AReservedTileShowsItsOwnRoomQuantity()
        Session.Login("ADMIN", "admin")
        Hotel.AddRoomCharge("HTL STANDARD", 1500, 2)
        Hotel.AddHotelRoom("818", "HTL STANDARD")
        Dim Guest = Hotel.HotelAccount("HTL GUEST", 3)
        Hotel.HotelAccount("HTL BOY", 6)
        ' An earlier booking line of the room, for 3.
        Sql_Execute("Insert Into HotelRoomBooking_Body(VNo,RoomNo,RoomQty)Values(0,(Select ID from Master_Room Where RoomNo='818'),3)")
        Session.Click(Program.MainForm().FO_FRONTOFFICE)
        Dim FrontOffice = Hotel.OpenedChild(Of frmFrontoffice)()
        Hotel.BookRoom(Hotel.HostedScreen(Of frmRoomBOOK)(FrontOffice), "818", "HTL GUEST")
        ' Max(ID) picks the guest's newest BOOKING row, since the guest account is reused across
        ' tests and may carry older bookings.
        Dim Booking = CInt(Sql_Decimal("Select Max(ID) from HotelBooking_Body Where AccountID=@p0 And Status='BOOKING'", Guest))
        FrontOffice.BTN_Reserved.PerformClick()
        ' Reserved tiles are named by booking ID, so the tile is found by the ID just read.
        Dim Tile = Program.Controls(Hotel.HostedScreen(Of frmRoomsBOOKING)(FrontOffice).Floor).OfType(Of CheckBox).First(Function(C) C.Name = Booking.ToString)
        ' The expected quantity comes from the line whose VNo is this booking: if that line holds
        ' 1, the tile must start with "Room No :( 1-818 )", not with the 3 of the VNo 0 line.
        Assert.StartsWith("Room No :( " & Sql_String("Select RoomQty from HotelRoomBooking_Body Where VNo=@p0", Booking) & "-818 )", Tile.Text)
        Session.Logout()
    End Sub

    ' Front office's room block: Cancel on the reason prompt keeps the stored reason.
    <Fact>
    Public Sub CancellingABlockedRoomsReasonPromptKeepsTheReason()
        Session.Login("ADMIN", "admin")
        Hotel.AddRoomCharge("HTL STANDARD", 1500, 2)
        Hotel.AddHotelRoom("817", "HTL STANDARD")
        ' The block row is made directly, with reason LEAK and a finish two days on, so the block
        ' screen lists 817 with a stored reason.
        Sql_Execute("Insert Into HotelroomBlock_body(RoomNo,StartTime,FinishTime,Status,Reason)Values((Select ID from Master_Room Where RoomNo='817'),GetDate(),GetDate()+2,'Blocked','LEAK')")
        Session.Click(Program.MainForm().FO_FRONTOFFICE)
        Dim FrontOffice = Hotel.OpenedChild(Of frmFrontoffice)()
        FrontOffice.BTN_Block.PerformClick()
        Dim Block = Hotel.HostedScreen(Of frmRoomBLOCK)(FrontOffice)
        Dim Row = Block.DGV.Rows.Cast(Of DataGridViewRow).Single(Function(R) CStr(R.Cells(Block.Roomno.Name).Value) = "817")
        ' Clicking 817's Reason cell, by raising CellClick at that column and row, opens a reason
        ' prompt; Cancel is pressed on it.
        Program.Answering(Sub(F) Program.Press(F, "Cancel"), Sub() Hotel.RaiseOn(Block.DGV, "OnCellClick", New DataGridViewCellEventArgs(Block.Reason.Index, Row.Index)))
        Assert.Equal("LEAK", Sql_String("Select Reason from HotelroomBlock_body Where RoomNo=(Select ID from Master_Room Where RoomNo='817')"))
        Session.Logout()
    End Sub

    ''' <summary>
    ''' Runs one stay end to end on room 802. The room is also a KOT table in the ROOM group, so an
    ''' order can be taken on it and charged to the booking.
    ''' </summary>
    <Fact>
    Public Sub AGuestIsBookedCheckedInGivenAKotAndCheckedOutWithTheBill()
        Session.Login("ADMIN", "admin")
        Hotel.AddRoomCharge("HTL DELUXE", 2000, 2)
        Hotel.AddHotelRoom("802", "HTL DELUXE")
        Hotel.AddKotTable("802", "ROOM")
        Hotel.AddKotProduct("HTL TEA", "HT1", 20)
        Dim Guest = Hotel.HotelAccount("HTL GUEST", 3)
        Hotel.HotelAccount("HTL BOY", 6)
        ' Sets the checkout bill format to preview in a dialog, so the checkout below shows a
        ' PagePreview that the handler can capture.
        Hotel.PreviewBill("HOTELCHECKOUT")
        Session.Click(Program.MainForm().FO_FRONTOFFICE)
        Dim FrontOffice = Hotel.OpenedChild(Of frmFrontoffice)()

        ' Book room 802 for the guest.
        Dim Shown = Hotel.BookRoom(Hotel.HostedScreen(Of frmRoomBOOK)(FrontOffice), "802", "HTL GUEST")
        ' The new booking's ID ties the later steps together: the reserved and check-in tiles, the
        ' KOT's booking number, the credit sale and the checkout print are keyed by it.
        Dim Booking = CInt(Sql_Decimal("Select Max(ID) from HotelBooking_Body Where AccountID=@p0 And Status='BOOKING'", Guest))
        Assert.NotEqual(0, Booking)

        ' Check the guest in from the reserved rooms.
        FrontOffice.BTN_Reserved.PerformClick()
        Dim Reserved = Hotel.HostedScreen(Of frmRoomsBOOKING)(FrontOffice)
        ' Ticking the booking's tile selects it for Book Now, which checks the guest in.
        Hotel.TickTile(Reserved.Floor, Booking.ToString)
        ' The check-in runs through several dialogs. The date dialog is accepted as shown, the
        ' room list gets 802 ticked, and the reservation form is saved. HotelReply then answers
        ' messages with OK and closes whatever is still open.
        Program.Answering(Sub(F)
                              If TypeOf F Is frmOneDatesearch Then Session.ClickOn(CType(F, frmOneDatesearch).OK_Button)
                              If TypeOf F Is frmCheckINRooms Then
                                  Dim C = CType(F, frmCheckINRooms)
                                  For Each R As DataGridViewRow In C.PGrid.Rows
                                      If CStr(R.Cells(C.Rooms.Name).Value) = "802" Then R.Cells(C.CHKSelect.Name).Value = True
                                  Next
                                  C.OK_Button.PerformClick()
                              End If
                              If TypeOf F Is frmReservationform Then CType(F, frmReservationform).BTNSave.PerformClick()
                              Hotel.HotelReply(F, Shown)
                          End Sub, Sub() Reserved.BTN_BookNoW.PerformClick())
        Assert.Equal("CHECKIN", Sql_String("Select Status from HotelBooking_Body Where ID=@p0", Booking))
        Assert.Equal(1D, Sql_Decimal("Select Days from HotelRoomBooking_Body Where VNo=@p0", Booking))

        ' A KOT to the room, billed on the room's account.
        Session.Click(Program.MainForm().RT_KOT)
        Dim Kot = Hotel.OpenedChild(Of frmHOTEL_KOT)()
        ' Three of HT1 at 20 make 60. The room number is entered as the KOT's table.
        Hotel.TakeOrder(Kot, "802", "HTL BOY", "HT1", 3)
        ' The KOT screen keeps the room's booking ID in LBookingNo's Tag, and it must match the
        ' booking checked in above.
        Assert.Equal(Booking, CInt(Val(Kot.LBookingNo.Tag)))
        ' The print question is answered No, so the KOT is saved without a print.
        Program.Answering(Sub(F) Hotel.HotelReply(F, Shown, "No"), Sub() Session.ClickOn(Kot.BTN_Save))
        Kot.Close()
        ' The KOT is stored as a credit sale whose Patient column holds the booking ID; 3 × 20 =
        ' 60.
        Assert.Equal(60D, Sql_Decimal("Select Sum(NetAmount) from Sales_Header Where Patient=@p0 And Term='CREDIT'", Booking))

        ' Check out: the KOT is on the bill, the balance is paid in cash and the bill goes to the preview.
        FrontOffice.BTN_CheckIN.PerformClick()
        Dim CheckIn = Hotel.HostedScreen(Of frmRoomCheckIN)(FrontOffice)
        ' LoadGroup fills the check-in screen's tiles before one is ticked.
        CheckIn.LoadGroup()
        Hotel.TickTile(CheckIn.Floor, Booking.ToString)
        Dim Restaurant As String = "", Previewed As List(Of Image) = Nothing
        ' Replies answer the input boxes in order: "Cash" first, then the balance. The balance is
        ' queued when the reservation form opens, so it is the figure the form shows.
        Dim Replies As New Queue(Of String)({"Cash"})
        Program.Answering(Sub(F)
                              Dim R = TryCast(F, frmReservationform)
                              If R IsNot Nothing Then
                                  ' The restaurant total on the checkout form is read before
                                  ' saving; it should carry the 60 of the KOT.
                                  Restaurant = R.LRestaurent.Text
                                  Replies.Enqueue(R.LBalance.Text)
                                  ' Adding a receipt raises the input boxes fed from Replies, and
                                  ' the save then completes the checkout.
                                  Session.ClickOn(R.BTN_AddReceipt)
                                  R.BTNSave.PerformClick()
                              ElseIf Program.Controls(F).OfType(Of PagePreview).Any() Then
                                  ' The preview's pictures are copied into new Bitmaps before the
                                  ' preview is closed, so the list stays usable after the form has
                                  ' gone.
                                  Previewed = Program.Controls(F).OfType(Of PictureBox).Select(Function(P) CType(New Bitmap(P.Image), Image)).ToList
                                  F.Close()
                              End If
                              Hotel.HotelReply(F, Shown, "Yes", Replies)
                          End Sub, Sub() CheckIn.BTN_CheckOUT.PerformClick())
        ' Val reads the leading number of the label text, so "60.00" gives 60.
        Assert.Equal(60D, CDec(Val(Restaurant)))
        Assert.Contains("Press Yes To Print?", Shown)
        Assert.NotNull(Previewed)
        Assert.Equal("CHECKOUT", Sql_String("Select Status from HotelBooking_Body Where ID=@p0", Booking))
        ' The captured pages are checked against the HOTELCHECKOUT print for this booking, which
        ' must mention the room number.
        Assert.Contains("802", Printing.PrintArea.Printed("HOTELCHECKOUT", Booking.ToString, Previewed))

        ' The room is free for booking again.
        FrontOffice.BTN_RoomBook.PerformClick()
        Dim Book = Hotel.HostedScreen(Of frmRoomBOOK)(FrontOffice)
        ' Searching lays out the free rooms as tiles named by room number, so a tile named 802
        ' shows that the checkout released the room.
        Book.BTNSearch.PerformClick()
        Assert.Contains(Program.Controls(Book).OfType(Of CheckBox), Function(C) C.Name = "802")
        Session.Logout()
    End Sub

    <Fact>
    Public Sub ABookingWithNoGuestIsRefused()
        Session.Login("ADMIN", "admin")
        Hotel.AddRoomCharge("HTL SINGLE", 900, 2)
        Hotel.AddHotelRoom("803", "HTL SINGLE")
        Hotel.HotelAccount("HTL BOY", 6)
        Session.Click(Program.MainForm().FO_FRONTOFFICE)
        Dim FrontOffice = Hotel.OpenedChild(Of frmFrontoffice)()
        Dim Before = Sql_Decimal("Select Count(*) from HotelBooking_Body")
        ' With an empty guest, BookRoom skips the patient search; the save reports "Account
        ' Required", and BookRoom cancels the form the refusal left open.
        Assert.Contains("Account Required", Hotel.BookRoom(Hotel.HostedScreen(Of frmRoomBOOK)(FrontOffice), "803", ""))
        ' Comparing the counts before and after shows the refused save wrote no booking row.
        Assert.Equal(Before, Sql_Decimal("Select Count(*) from HotelBooking_Body"))
        Session.Logout()
    End Sub

    ' A miscellaneous bill keeps its rows when its date is picked; a row with no particular is named, not saved.
    <Fact>
    Public Sub AMiscellaneousBillKeepsItsRowsOnANewDateAndNamesARowWithNoParticular()
        Session.Login("ADMIN", "admin")
        Session.Click(Program.MainForm().FO_FRONTOFFICE)
        Dim FrontOffice = Hotel.OpenedChild(Of frmFrontoffice)()
        FrontOffice.BTN_Miscellaneous.PerformClick()
        Dim Bill = Hotel.HostedScreen(Of frmMiscellaneous)(FrontOffice)
        ' The customer details are filled so that the message checked below concerns the row, not
        ' the header.
        Bill.TCustomer.Text = "HTL MISC" : Bill.TAddress.Text = "1 MAIN ROAD" : Bill.TCity.Text = "CHENNAI"
        ' The new row gets a quantity and a rate but no particular.
        Dim Row = Bill.DGV.Rows.Add()
        Bill.DGV.Rows(Row).Cells(Bill.Qty.Name).Value = 2
        Bill.DGV.Rows(Row).Cells(Bill.Rate.Name).Value = 50
        Program.Answering(Sub(F)
                              Dim D = TryCast(F, DATESEARCH)
                              If D IsNot Nothing Then D.MCalender.SetDate(Today.AddDays(-1)) : D.OK_Button.PerformClick()
                          End Sub, Sub() Hotel.RaiseOn(Bill.TDate, "OnClick", EventArgs.Empty))
        ' The amount must still be 2 × 50 = 100 after the date change, which shows the row
        ' survived it.
        Assert.Equal(100D, CDec(Val(Bill.DGV.Rows(0).Cells(Bill.Amount.Name).Value)))
        Dim Shown As New List(Of String)
        Program.Answering(Sub(F) Hotel.HotelReply(F, Shown), Sub() Hotel.RaiseOn(Bill.Save_BTN, "OnClick", EventArgs.Empty))
        ' Row 0's missing Particular is named in the message instead of the bill being saved.
        Assert.Equal({" R-(0)-Particular,"}, Shown)
        ' No body row for the customer means nothing was written.
        Assert.Equal(0D, Sql_Decimal("Select Count(*) from HotelMiscellaneous_body Where Customer='HTL MISC'"))
        Session.Logout()
    End Sub

    <Fact>
    Public Sub RoomSummaryShowsABookedRoomAndAWalkInTakenOnTheirDay()
        Session.Login("ADMIN", "admin")
        Hotel.AddRoomCharge("HTL TWIN", 1200, 2)
        Hotel.AddHotelRoom("804", "HTL TWIN")
        Hotel.AddHotelRoom("805", "HTL TWIN")
        Hotel.HotelAccount("HTL GUEST", 3)
        Hotel.HotelAccount("HTL BOY", 6)
        Session.Click(Program.MainForm().FO_FRONTOFFICE)
        ' Book is the booking screen hosted in the newly opened front office.
        Dim Book = Hotel.HostedScreen(Of frmRoomBOOK)(Hotel.OpenedChild(Of frmFrontoffice)())
        Hotel.BookRoom(Book, "804", "HTL GUEST")
        ' CheckInNow makes 805 a walk-in, checked in at once through Button1 instead of being
        ' booked.
        Hotel.BookRoom(Book, "805", "HTL GUEST", True)
        Session.Click(Program.MainForm().FO_ROOMSUMMARY)
        ' Column 0 of the summary grid holds the room number, so column n holds day n of the
        ' month.
        Dim Grid = Program.Controls(Hotel.OpenedChild(Of frmBOOKING_ROOM_Statistical)()).OfType(Of DataGridView).First()
        For Each Room In {"804", "805"}
            Dim Row = Grid.Rows.Cast(Of DataGridViewRow).Single(Function(R) CStr(R.Cells(0).Value) = Room)
            ' A 0 in today's column marks the room as taken today.
            Assert.Equal(0, CInt(Row.Cells(Now.Day).Value))
            ' The other day read is day 1, or the month's last day when today is the 1st or 2nd.
            ' For example, on the 15th it reads column 1; on the 2nd of a 30-day month it reads
            ' column 30. That day must show 1.
            Assert.Equal(1, CInt(Row.Cells(If(Now.Day > 2, 1, Date.DaysInMonth(Now.Year, Now.Month))).Value))
        Next
        Session.Logout()
    End Sub

    <Fact>
    Public Sub StatisticsShowsACheckedOutStayOnItsRoomTypesRow()
        Session.Login("ADMIN", "admin")
        Hotel.AddRoomCharge("HTL SUITE", 2500, 2)
        Hotel.AddHotelRoom("808", "HTL SUITE")
        Hotel.AddHotelRoom("806", "HTL SUITE")
        ' The booking is inserted already CHECKOUT, dated and timed today, and its line is put on
        ' room 806, so Statistics has a checked-out stay to show on the suite type's row.
        Sql_Execute("Insert Into HotelBooking_Body(VNo,Date,CheckInTime,CheckoutTime,Status)Values('HTL-S1',Convert(Date,GetDate()),GetDate(),GetDate(),'CHECKOUT')")
        Sql_Execute("Insert Into HotelRoomBooking_Body(VNo,RoomNo,RoomQty)Values((Select ID from HotelBooking_Body Where VNo='HTL-S1'),(Select ID from Master_Room Where RoomNo='806'),1)")
        Session.Click(Program.MainForm().FO_FRONTOFFICE)
        Dim FrontOffice = Hotel.OpenedChild(Of frmFrontoffice)()
        FrontOffice.BTN_Statistics.PerformClick()
        Dim Chart = Hotel.HostedScreen(Of frmRoomReservation)(FrontOffice)
        ' The statistics chart names its rows by room type in their header cells.
        Dim Suite = Chart.PGrid.Rows.Cast(Of DataGridViewRow).First(Function(R) CStr(R.HeaderCell.Value) = "HTL SUITE")
        ' Here day columns start at index 0 for day 1, so today is Now.Day - 1; on the 15th, for
        ' example, that is column 14.
        Assert.Equal("CheckOUT", Suite.Cells(Now.Day - 1).Value)
        Session.Logout()
    End Sub

    <Fact>
    Public Sub APartialCheckoutMovesOnlyTheBillsOfTheRoomsCheckedOut()
        Session.Login("ADMIN", "admin")
        Hotel.AddRoomCharge("HTL DELUXE", 2000, 2)
        For Each Room In {"811", "812"}
            Hotel.AddHotelRoom(Room, "HTL DELUXE")
            Hotel.AddKotTable(Room, "ROOM")
        Next
        ' A CHECKIN booking B-9811 with rooms 811 and 812, each carrying a KOT sale of 50 linked
        ' to the booking's VNo through Remarks5 and to the room's table account through Doctor.
        Sql_Execute("Insert Into HotelBooking_Body(VNo,Date,CheckInTime,CheckoutTime,Status)Values('B-9811',GetDate(),GetDate(),GetDate(),'CHECKIN')")
        Dim Booking = CInt(Sql_Decimal("Select ID from HotelBooking_Body Where VNo='B-9811'"))
        For Each Room In {"811", "812"}
            Sql_Execute("Insert Into HotelRoomBooking_Body(VNo,RoomNo,RoomQty)Values(@p0,(Select ID from Master_Room Where RoomNo=@p1),1)", Booking, Room)
            ' Each sale's VNo is HTL-K plus the room number, for example HTL-K811, so the two
            ' sales can be read back separately.
            Sql_Execute("Insert Into Sales_Header(VNo,Remarks5,Doctor,NetAmount)Values(@p0,'B-9811',(Select ID from Master_Account Where Root='TABLE' And Name=@p1),50)", "HTL-K" & Room, Room)
        Next
        Session.Click(Program.MainForm().FO_FRONTOFFICE)
        Dim FrontOffice = Hotel.OpenedChild(Of frmFrontoffice)()
        FrontOffice.BTN_CheckIN.PerformClick()
        Dim CheckIn = Hotel.HostedScreen(Of frmRoomCheckIN)(FrontOffice)
        CheckIn.LoadGroup()
        Hotel.TickTile(CheckIn.Floor, Booking.ToString)
        Dim Shown As New List(Of String)
        Program.Answering(Sub(F)
                              Dim C = TryCast(F, frmCheckINRooms)
                              ' Dialogs other than the room list go to HotelReply, and the handler
                              ' stops there.
                              If C Is Nothing Then Hotel.HotelReply(F, Shown) : Exit Sub
                              For Each R As DataGridViewRow In C.PGrid.Rows
                                  ' Only 811 is ticked for the partial checkout.
                                  If CStr(R.Cells(C.Rooms.Name).Value) = "811" Then R.Cells(C.CHKSelect.Name).Value = True
                              Next
                              C.OK_Button.PerformClick()
                          End Sub, Sub() CheckIn.BTN_PartialCheckout.PerformClick())
        ' 811's sale no longer carries B-9811, while 812's, whose room was not checked out, still
        ' does.
        Assert.NotEqual("B-9811", Sql_String("Select Remarks5 from Sales_Header Where VNo='HTL-K811'"))
        Assert.Equal("B-9811", Sql_String("Select Remarks5 from Sales_Header Where VNo='HTL-K812'"))
        Session.Logout()
    End Sub

    <Fact>
    Public Sub RoomSummaryNamesDayOneByItsWeekdayAndCountsAnUnblockedRoomAsFree()
        Session.Login("ADMIN", "admin")
        Hotel.AddRoomCharge("HTL TWIN", 1200, 2)
        Hotel.AddHotelRoom("809", "HTL TWIN")
        ' An UN Blocked row covering today and the next two days.
        Sql_Execute("Insert Into HotelroomBlock_body(RoomNo,StartTime,FinishTime,Status)Values((Select ID from Master_Room Where RoomNo='809'),GetDate(),DateAdd(day,2,GetDate()),'UN Blocked')")
        Session.Click(Program.MainForm().FO_ROOMSUMMARY)
        Dim Grid = Program.Controls(Hotel.OpenedChild(Of frmBOOKING_ROOM_Statistical)()).OfType(Of DataGridView).First()
        ' Day 1's header is "01 " plus the first two letters of that day's weekday in upper case,
        ' in the invariant culture; a month starting on a Monday gives "01 MO".
        Assert.Equal("01 " & New Date(Now.Year, Now.Month, 1).ToString("ddd", Globalization.CultureInfo.InvariantCulture).Substring(0, 2).ToUpper, Grid.Columns(1).HeaderText)
        ' A 1 in today's column counts 809 as free despite the unblocked row.
        Assert.Equal(1, CInt(Grid.Rows.Cast(Of DataGridViewRow).Single(Function(R) CStr(R.Cells(0).Value) = "809").Cells(Now.Day).Value))
        Session.Logout()
    End Sub

    <Fact>
    Public Sub ARoomBookedForThreeDaysIsNotOfferedForADayWithinTheStay()
        Session.Login("ADMIN", "admin")
        Hotel.AddRoomCharge("HTL TWIN", 1200, 2)
        Hotel.AddHotelRoom("816", "HTL TWIN")
        Hotel.AddHotelRoom("819", "HTL TWIN")
        Hotel.HotelAccount("HTL GUEST", 3)
        Hotel.HotelAccount("HTL BOY", 6)
        Session.Click(Program.MainForm().FO_FRONTOFFICE)
        Dim Book = Hotel.HostedScreen(Of frmRoomBOOK)(Hotel.OpenedChild(Of frmFrontoffice)())
        ' Pick clicks a date label on the booking screen, sets the date dialog it opens to Day,
        ' and presses OK.
        Dim Pick = Sub(Label As Control, Day As Date) Program.Answering(Sub(F)
                                                                           Dim D = TryCast(F, frmOneDatesearch)
                                                                           If D IsNot Nothing Then D.MCalender.Value = Day : D.OK_Button.PerformClick()
                                                                       End Sub, Sub() Session.ClickOn(Label))
        ' 816 is booked from now to three days on; then the screen is asked for tomorrow to the day after.
        Pick(Book.Todate, Now.AddDays(3))
        Hotel.BookRoom(Book, "816", "HTL GUEST")
        Pick(Book.Fromdate, Now.AddDays(1))
        ' 819 has no booking, so it is offered; 816's stay runs through tomorrow, so it is not.
        Assert.Contains(Program.Controls(Book).OfType(Of CheckBox), Function(C) C.Name = "819")
        Assert.DoesNotContain(Program.Controls(Book).OfType(Of CheckBox), Function(C) C.Name = "816")
        Session.Logout()
    End Sub

    <Fact>
    Public Sub WithGstCompulsoryABookingMadeWithoutGstIsCheckedInWithGst()
        Session.Login("ADMIN", "admin")
        Hotel.AddRoomCharge("HTL TWIN", 1200, 2)
        Hotel.AddHotelRoom("810", "HTL TWIN")
        Dim Guest = Hotel.HotelAccount("HTL GUEST", 3)
        Hotel.HotelAccount("HTL BOY", 6)
        Session.Click(Program.MainForm().FO_FRONTOFFICE)
        Dim FrontOffice = Hotel.OpenedChild(Of frmFrontoffice)()
        Dim Shown = Hotel.BookRoom(Hotel.HostedScreen(Of frmRoomBOOK)(FrontOffice), "810", "HTL GUEST")
        Dim Booking = CInt(Sql_Decimal("Select Max(ID) from HotelBooking_Body Where AccountID=@p0 And Status='BOOKING'", Guest))
        ' The booking is marked as made without GST after it was saved, and the option is then set
        ' in the main form's options, so check-in meets a non-GST booking under the compulsory
        ' rule.
        Sql_Execute("Update HotelBooking_Body Set GSTBill=0 Where ID=@p0", Booking)
        Program.MainForm().GENERAL_OPTIONS_1("Hotel_GST_Compulsory") = "1"
        Try
            FrontOffice.BTN_Reserved.PerformClick()
            Dim Reserved = Hotel.HostedScreen(Of frmRoomsBOOKING)(FrontOffice)
            Hotel.TickTile(Reserved.Floor, Booking.ToString)
            Program.Answering(Sub(F)
                                  If TypeOf F Is frmOneDatesearch Then Session.ClickOn(CType(F, frmOneDatesearch).OK_Button)
                                  If TypeOf F Is frmCheckINRooms Then
                                      Dim C = CType(F, frmCheckINRooms)
                                      C.PGrid.Rows.Cast(Of DataGridViewRow).First(Function(R) CStr(R.Cells(C.Rooms.Name).Value) = "810").Cells(C.CHKSelect.Name).Value = True
                                      C.OK_Button.PerformClick()
                                  End If
                                  If TypeOf F Is frmReservationform Then CType(F, frmReservationform).BTNSave.PerformClick()
                                  Hotel.HotelReply(F, Shown)
                              End Sub, Sub() Reserved.BTN_BookNoW.PerformClick())
        Finally
            ' The option is removed in Finally, so later tests run without it whatever happened
            ' during the check-in.
            Program.MainForm().GENERAL_OPTIONS_1.Remove("Hotel_GST_Compulsory")
        End Try
        ' One day at 1200 with 12 % GST.
        Assert.Equal("CHECKIN", Sql_String("Select Status from HotelBooking_Body Where ID=@p0", Booking))
        ' 1200 plus 12 % of 1200 (144) gives 1344 on the room line.
        Assert.Equal(1344D, Sql_Decimal("Select Amount from HotelRoomBooking_Body Where VNo=@p0", Booking))
        Session.Logout()
    End Sub

    <Fact>
    Public Sub TwoTableOrdersAreHeldRecalledInTurnAndBilledWithTheirPrints()
        Session.Login("ADMIN", "admin")
        ' Two products at 45 and 30 and two tables; HTL BOY is the waiter on both orders.
        Hotel.AddKotProduct("HTL DOSA", "HD1", 45)
        Hotel.AddKotProduct("HTL VADA", "HV1", 30)
        Hotel.AddKotTable("HTL T1", "TABLE")
        Hotel.AddKotTable("HTL T2", "TABLE")
        Hotel.HotelAccount("HTL BOY", 6)
        Session.Click(Program.MainForm().RT_KOT)
        Dim Kot = Hotel.OpenedChild(Of frmHOTEL_KOT)()
        Dim Shown As New List(Of String)
        Hotel.TakeOrder(Kot, "HTL T1", "HTL BOY", "HD1", 2)
        ' An empty table skips the table and waiter, so HV1 is added to the order already open for
        ' T1.
        Hotel.TakeOrder(Kot, "", "", "HV1", 1)
        ' 2 × 45 + 1 × 30 = 120.
        Assert.Equal(120D, CDec(Val(Kot.LAmount.Text)))
        ' What Prints collects while the hold runs is compared below with a single KOT page name.
        Dim Pages = Program.Prints(Sub() Program.Answering(Sub(F) Hotel.HotelReply(F, Shown), Sub() Session.ClickOn(Kot.BTN_Hold)))
        ' The product grid is empty once the order is held.
        Assert.Equal(0, Kot.PGrid.Rows.Count)
        ' The KOT print lists both lines, in the order taken, and the total.
        Dim Held = Function(Table As String) Kot.DGV.Rows.Cast(Of DataGridViewRow).Single(Function(R) CStr(R.Cells(Kot.KTable.Name).Value) = Table)
        ' The held row's Tag is the hold number used to name its KOT print.
        Dim Hold = CStr(Held("HTL T1").Tag)
        Assert.Equal({"KOT_" & Hold}, Pages)
        Dim Kitchen = Printing.PrintArea.Printed("KOT", Hold)
        ' Filtering down to the two names keeps their printed order, which must be the order they
        ' were taken in.
        Assert.Equal({"HTL DOSA", "HTL VADA"}, Kitchen.Where(Function(T) T = "HTL DOSA" OrElse T = "HTL VADA"))
        Assert.Contains("Net Amount: 120.00", Kitchen)
        Hotel.TakeOrder(Kot, "HTL T2", "HTL BOY", "HD1", 1)
        ' T2's order of one HD1 is held too, so two held orders are listed.
        Program.Answering(Sub(F) Hotel.HotelReply(F, Shown), Sub() Session.ClickOn(Kot.BTN_Hold))

        ' T1 recalled, then T2 clicked: T1 is held again and T2 is on the screen.
        Dim Recall = Sub(Table As String)
                         ' Making the held row current and raising CellClick on it stands in for a
                         ' click on the held list.
                         Kot.DGV.CurrentCell = Held(Table).Cells(0)
                         Program.Answering(Sub(F) Hotel.HotelReply(F, Shown), Sub() Hotel.RaiseOn(Kot.DGV, "OnCellClick", New DataGridViewCellEventArgs(0, Held(Table).Index)))
                     End Sub
        Recall("HTL T1")
        ' T1's two lines come back onto the screen.
        Assert.Equal(2, Kot.PGrid.Rows.Count)
        Recall("HTL T2")
        Assert.Equal("HTL T2", Kot.LTable.Text)
        ' After T2 is recalled, T1 is back in Hold_Header with its total of 120.
        Assert.Equal(120D, Sql_Decimal("Select NetAmount from Hold_Header Where Remarks1='HTL T1'"))

        ' T2 billed; its bill print lists its line and total.
        Dim Bill = Kot.LVNo.Text
        ' Answering Yes to the print question prints one KOTBILL page named with the bill number.
        Assert.Equal({"KOTBILL_" & Bill}, Program.Prints(Sub() Program.Answering(Sub(F) Hotel.HotelReply(F, Shown, "Yes"), Sub() Session.ClickOn(Kot.BTN_Save))))
        Assert.Contains("Press Yes To Print?", Shown)
        ' T2's bill is one HD1 at 45.
        Assert.Equal(45D, Sql_Decimal("Select NetAmount from Sales_Header Where VNo=@p0", Bill))
        Assert.Contains("Net Amount: 45.00", Printing.PrintArea.Printed("KOTBILL", Bill))
        ' T2's hold is gone once it has been billed.
        Assert.Equal(0D, Sql_Decimal("Select Count(*) from Hold_Header Where Remarks1='HTL T2'"))
        Kot.Close()
        Session.Logout()
    End Sub

    <Fact>
    Public Sub TheKotMastersWaitersAreTheStaffAccounts()
        Session.Login("ADMIN", "admin")
        Session.Click(Program.MainForm().RT_KOT_PRODUCT)
        ' The waiter button hosts the customer master screen inside the KOT master.
        Dim Hub = Hotel.OpenedChild(Of KOT_MASTER)()
        Hub.BTN_Waiter.PerformClick()
        Dim Staff = Hotel.HostedScreen(Of frmMastercustomer)(Hub)
        Dim Waiter = AccNewParty(Staff, "HTL WAITER", "9000000031")
        ' The new waiter is a staff account, type 6, like the staff HotelAccount makes.
        Assert.Equal(6D, Sql_Decimal("Select AccountType from Master_Account Where ID=@p0", Waiter))
        ' The grid's rows carry the account ID in Tag.
        Assert.Contains(Hotel.Grid(Staff).Rows.Cast(Of DataGridViewRow), Function(R) Val(R.Tag) = Waiter)
        Hub.Close()
        Session.Logout()
    End Sub

    ' The table list shows each group of tables under one heading, whatever the tables' codes.
    <Fact>
    Public Sub TheTableListShowsEachGroupOnce()
        Session.Login("ADMIN", "admin")
        ' 902, of another group, sits between 901 and 903 in code order, so the two garden tables
        ' are not adjacent by code.
        Hotel.AddKotTable("901", "HTL GARDEN")
        Hotel.AddKotTable("902", "HTL HALL")
        Hotel.AddKotTable("903", "HTL GARDEN")
        Session.Click(Program.MainForm().RT_TABLE)
        Dim Tables = Hotel.OpenedChild(Of frmMasterTable)()
        ' Heading rows have no Tag, unlike table rows, so they are picked out by a Nothing Tag.
        Dim Headings = Hotel.Grid(Tables).Rows.Cast(Of DataGridViewRow).Where(Function(R) R.Tag Is Nothing).Select(Function(R) CStr(R.Cells(Tables.AName.Name).Value)).ToList()
        Tables.Close()
        Assert.Single(Headings.Where(Function(H) H = "HTL GARDEN"))
        Session.Logout()
    End Sub
End Class

' The steps a front-office and restaurant user takes, through the program's screens.
Public Module Hotel

    ''' <summary>
    ''' Returns the last listed MDI child of type T; Last throws when none is open, so a click that
    ''' failed to open the screen stops the test here.
    ''' </summary>
    Public Function OpenedChild(Of T As Form)() As T
        Return Program.MainForm().MdiChildren.OfType(Of T)().Last()
    End Function

    ' The screen a hub (front office, rooms, KOT master) shows in its panel.
    Public Function HostedScreen(Of T As Form)(ByVal Host As Control) As T
        ' Lets pending messages run, so the hub has put its new screen in the panel before the
        ' search.
        Application.DoEvents()
        ' The first visible screen is taken, since earlier screens of the same type may still be
        ' among the panel's controls while hidden.
        Return Program.Controls(Host).OfType(Of T)().First(Function(F) F.Visible)
    End Function

    ''' <summary>
    ''' Looks up a non-public instance method on C's runtime type with one parameter of E's runtime
    ''' type, for example OnCellClick with DataGridViewCellEventArgs or OnKeyDown with KeyEventArgs.
    ''' Protected methods inherited from Control are found this way, and the call reaches the
    ''' control's override.
    ''' </summary>
    Public Sub RaiseOn(ByVal C As Control, ByVal Method As String, ByVal E As EventArgs)
        C.GetType().GetMethod(Method, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic, Nothing, {E.GetType()}, Nothing).Invoke(C, {E})
        ' Processes what the raised event queued, so callers read the screen after it has reacted.
        Application.DoEvents()
    End Sub

    Public Function Grid(ByVal Screen As Form) As DataGridView
        ' Takes the grid named DGV among the screen's controls, not merely the first grid found.
        Return Program.Controls(Screen).OfType(Of DataGridView).First(Function(G) G.Name = "DGV")
    End Function

    Public Sub PressEnter(ByVal C As Control)
        ' Enter is delivered as a KeyDown event, which is how the KOT fields accept their entry.
        RaiseOn(C, "OnKeyDown", New KeyEventArgs(Keys.Enter))
    End Sub

    ' Ticks the room or booking tile of that name.
    Public Sub TickTile(ByVal Panel As Control, ByVal Name As String)
        ' First fails if no tile has that name, which stops a test whose room or booking was not
        ' listed.
        Program.Controls(Panel).OfType(Of CheckBox).First(Function(C) C.Name = Name).Checked = True
    End Sub

    ' A guest (type 3) or staff (type 6) account, made once.
    Public Function HotelAccount(ByVal Name As String, ByVal Type As Integer) As Integer
        ' The account is looked up by name, so a repeated name returns the existing ID even when
        ' Type differs from the stored one.
        If Sql_Decimal("Select Count(*) from Master_Account Where Name=@p0", Name) = 0 Then
            ' @p0 fills Name, FullName and Child; @p2 fills Root and Parent, with SUNDRY DEBTORS
            ' for type 3 and STAFF for other types.
            Sql_Execute("Insert Into Master_Account(Name,FullName,Child,Root,Parent,IsGroup,AccountType,Phone1,City)Values(@p0,@p0,@p0,@p2,@p2,0,@p1,'9000000001','CHENNAI')", Name, Type, If(Type = 3, "SUNDRY DEBTORS", "STAFF"))
        End If
        Return CInt(Sql_Decimal("Select ID from Master_Account Where Name=@p0", Name))
    End Function

    ' Answers a message box (recording its text) or an input box (the next reply); any other dialog still open
    ' after its own answer is closed, so that no run is left waiting.
    Public Sub HotelReply(ByVal F As Form, ByVal Shown As List(Of String), Optional ByVal Answer As String = "OK", Optional ByVal Replies As Queue(Of String) = Nothing)
        ' MessageText gives Nothing for forms that are not message boxes.
        Dim Text = Session.MessageText(F)
        If Text IsNot Nothing Then
            Shown.Add(Text)
            ' Answer is pressed when a button with that text exists, with & accelerators stripped
            ' so "&Yes" matches "Yes"; otherwise OK is pressed.
            Program.Press(F, If(Program.Controls(F).OfType(Of Button).Any(Function(B) B.Text.Replace("&", "") = Answer), Answer, "OK"))
        ElseIf F.GetType().Assembly IsNot GetType(MAINFORM).Assembly AndAlso Program.Controls(F).OfType(Of TextBox).Any() Then
            ' Replies are used in order; when the queue is empty or absent, the box gets DIRECT.
            Program.Controls(F).OfType(Of TextBox).First().Text = If(Replies IsNot Nothing AndAlso Replies.Count > 0, Replies.Dequeue(), "DIRECT")
            Program.Press(F, "OK")
        ElseIf F.Visible Then
            F.Close()
        End If
    End Sub

    ' The graphic bill format of BillFor set to preview in a dialog (Settings > Graphics Bill).
    Public Sub PreviewBill(ByVal BillFor As String)
        Session.Click(Program.MainForm().Menu_Graphics_Bill)
        Dim Formats = OpenedChild(Of frmSET_GUI_BILL)()
        ' The bill kind is chosen by its position among the combo's items.
        Formats.CBillFor.SelectedIndex = Formats.CBillFor.Properties.Items.IndexOf(BillFor)
        ' With no saved format, when the grid holds just its new row, one named "HTL " plus the
        ' bill kind is added first, for example HTL HOTELCHECKOUT.
        If Formats.DGV.Rows.Cast(Of DataGridViewRow).All(Function(R) R.IsNewRow) Then
            Formats.TNewName.Text = "HTL " & BillFor
            Formats.BTN_Add.PerformClick()
        End If
        ' Row 0's print type becomes PreviewOnDialog.
        Formats.DGV.Rows(0).Cells("BPRINTTYPE").Value = "PreviewOnDialog"
        Dim Shown As New List(Of String)
        Program.Answering(Sub(F) HotelReply(F, Shown), Sub() Formats.BTN_OK.PerformClick())
        ' OK must report Saved.
        Assert.Contains("Saved", Shown)
        Formats.Close()
    End Sub

    ' A room charge through Master_Room_Charges (New Product: its group, then the charge), from the front
    ' office's Room Charges button.
    Public Sub AddRoomCharge(ByVal Name As String, ByVal Rate As Decimal, ByVal Persons As Integer)
        ' Skips the whole flow when a product of that name exists, so later tests reuse the
        ' charge.
        If Sql_Decimal("Select Count(*) from Master_Product Where Name=@p0", Name) > 0 Then Exit Sub
        Session.Click(Program.MainForm().FO_FRONTOFFICE)
        Dim Hub = OpenedChild(Of frmFrontoffice)()
        Hub.BTN_RoomCharges.PerformClick()
        Dim Charges = HostedScreen(Of Master_Room_Charges)(Hub)
        Program.Answering(Sub(F)
                              If TypeOf F Is PRODUCTGROUP Then
                                  ' The product group dialog gets HTL ROOMS.
                                  CType(F, PRODUCTGROUP).NameTxt.Text = "HTL ROOMS"
                                  CType(F, PRODUCTGROUP).BTNSelect.PerformClick()
                              ElseIf TypeOf F Is frmRoomCharges Then
                                  Dim C = CType(F, frmRoomCharges)
                                  C.NameTxt.Text = Name
                                  ' The short name is the three letters after the "HTL " prefix:
                                  ' HTL STANDARD gives STA and HTL TWIN gives TWI, so names need
                                  ' at least seven characters.
                                  C.ShortNameTxt.Text = Name.Substring(4, 3)
                                  C.SalesRateTxt.Text = Rate.ToString
                                  C.MaxQtyTxt.Text = Persons.ToString
                                  C.MRPTxt.Text = "300"
                                  C.OK_Button.PerformClick()
                              End If
                          End Sub, Sub() ClickOn(Charges.BTN_Newproduct))
        ' The new charge must appear in the charges grid before the hub is closed.
        Assert.Contains(Grid(Charges).Rows.Cast(Of DataGridViewRow), Function(R) CStr(R.Cells(Charges.Product.Name).Value) = Name)
        Hub.Close()
    End Sub

    Public Function AddHotelRoom(ByVal RoomNo As String, ByVal Charge As String) As frmRooms
        Session.Click(Program.MainForm().FO_ROOMSMASTER)
        Dim Rooms = OpenedChild(Of frmRooms)()
        ' The room is saved only when its number is new; the screen is opened either way.
        If Sql_Decimal("Select Count(*) from Master_Room Where RoomNo=@p0", RoomNo) = 0 Then
            Rooms.RoomNoTxt.Text = RoomNo
            Rooms.FloorTxt.Text = "1"
            Rooms.TypeTxt.Text = Charge
            Rooms.BTN_Save.PerformClick()
        End If
        ' Reloaded so the returned screen's grid lists the room, whether it was saved now or
        ' before; the screen is left open for the caller to read.
        Rooms.Loaddata()
        Return Rooms
    End Function

    Public Sub AddKotProduct(ByVal Name As String, ByVal Code As String, ByVal Rate As Decimal)
        ' As in AddRoomCharge, an existing product name means nothing is done.
        If Sql_Decimal("Select Count(*) from Master_Product Where Name=@p0", Name) > 0 Then Exit Sub
        Session.Click(Program.MainForm().RT_KOT_PRODUCT)
        Dim Hub = OpenedChild(Of KOT_MASTER)()
        Hub.BTN_Product.PerformClick()
        Dim Products = HostedScreen(Of MASTER_Kotproduct)(Hub)
        Program.Answering(Sub(F)
                              If TypeOf F Is PRODUCTGROUP Then
                                  CType(F, PRODUCTGROUP).NameTxt.Text = "HTL FOOD"
                                  CType(F, PRODUCTGROUP).BTNSelect.PerformClick()
                              ElseIf TypeOf F Is frmKotproduct Then
                                  Dim K = CType(F, frmKotproduct)
                                  K.NameTxt.Text = Name
                                  K.ShortNameTxt.Text = Code
                                  K.SalesRateTxt.Text = Rate.ToString
                                  ' The second rate is the sales rate plus 5; 45 gives 50.
                                  K.SalesRate1Txt.Text = (Rate + 5).ToString
                                  K.OK_Button.PerformClick()
                              End If
                          End Sub, Sub() ClickOn(Products.BTN_Newproduct))
        Assert.Contains(Grid(Products).Rows.Cast(Of DataGridViewRow), Function(R) CStr(R.Cells(Products.Product.Name).Value) = Name)
        Hub.Close()
    End Sub

    Public Sub AddKotTable(ByVal Name As String, ByVal Group As String)
        ' Tables are accounts with Root TABLE, so a table name is checked there.
        If Sql_Decimal("Select Count(*) from Master_Account Where Root='TABLE' And Name=@p0", Name) > 0 Then Exit Sub
        Session.Click(Program.MainForm().RT_TABLE)
        Dim Tables = OpenedChild(Of frmMasterTable)()
        Program.Answering(Sub(F)
                              Dim A = TryCast(F, frmAddTables)
                              If A Is Nothing Then Exit Sub
                              A.Nametxt.Text = Name
                              ' Group becomes the table's parent: the tests pass ROOM for rooms,
                              ' and TABLE or a hall name for dining tables.
                              A.Parenttxt.Text = Group
                              A.Shortnametxt.Text = Name
                              A.OK_Button.PerformClick()
                          End Sub, Sub() ClickOn(Tables.BTN_Newproduct))
        ' The new table must appear in the table list.
        Assert.Contains(Grid(Tables).Rows.Cast(Of DataGridViewRow), Function(R) CStr(R.Cells(Tables.AName.Name).Value) = Name)
        Tables.Close()
    End Sub

    ' Ticks the room on the booking screen, presses Book Now (or Check In Now) and fills the booking: service man, the guest
    ' (none when Guest is empty), booking type and two adults; Save. The messages shown are returned.
    Public Function BookRoom(ByVal Screen As frmRoomBOOK, ByVal RoomNo As String, ByVal Guest As String, Optional ByVal CheckInNow As Boolean = False) As List(Of String)
        Dim Shown As New List(Of String)
        ' Searching first lays out the free rooms as tiles, so the room's tile exists to be
        ' ticked.
        Screen.BTNSearch.PerformClick()
        TickTile(Screen, RoomNo)
        ' Search is shared between the two branches: it is set just before a click that opens a
        ' search dialog, and the dialog branch types it.
        Dim Search As String = ""
        Program.Answering(Sub(F)
                              Dim R = TryCast(F, frmReservationform)
                              Dim S = TryCast(F, SEARCHDIALOG)
                              If R IsNot Nothing Then
                                  ' The staff is searched first with HTL BOY, then the guest; the
                                  ' search dialog that a click opens is answered by the branch
                                  ' below with the value set just before that click.
                                  Search = "HTL BOY" : ClickOn(R.PStaff)
                                  If Guest <> "" Then Search = Guest : ClickOn(R.BTNSearchpatient)
                                  ClickOn(R.BTNBookType)
                                  R.PAdult.Text = "2"
                                  R.BTNSave.PerformClick()
                                  ' A refused save leaves the form up; Cancel closes it so the
                                  ' booking click can return.
                                  If R.Visible Then R.BTNCancel.PerformClick()
                              ElseIf S IsNot Nothing Then
                                  S.SEARCHTXT.Text = Search
                                  S.BTN_OK.PerformClick()
                              End If
                              ' The form is then passed to HotelReply, which records message boxes
                              ' in Shown and closes other forms still open.
                              HotelReply(F, Shown)
                          End Sub, Sub() Call If(CheckInNow, Screen.Button1, Screen.BTN_BookNoW).PerformClick())
        Return Shown
    End Function

    ' Takes an order on the KOT screen: table (or room) and waiter unless Table is empty, and one product by its code
    ' with a quantity.
    Public Sub TakeOrder(ByVal Kot As frmHOTEL_KOT, ByVal Table As String, ByVal Waiter As String, ByVal Code As String, ByVal Qty As Integer)
        Dim Shown As New List(Of String)
        Program.Answering(Sub(F) HotelReply(F, Shown),
                          Sub()
                              If Table <> "" Then
                                  ' Focus goes to the field first, and Enter then accepts the
                                  ' table, followed by the waiter.
                                  Kot.LTable.Focus() : Kot.LTable.Text = Table : PressEnter(Kot.LTable)
                                  Kot.LSalesman.Text = Waiter : PressEnter(Kot.LSalesman)
                              End If
                              ' DoEvents after typing the code lets the product box react to the
                              ' text before Enter is sent.
                              Kot.TProduct.Focus() : Kot.TProduct.Text = Code : Application.DoEvents()
                              PressEnter(Kot.TProduct)
                              ' Enter on the quantity adds the line to the order.
                              Kot.TQty.Text = Qty.ToString : PressEnter(Kot.TQty)
                          End Sub)
        ' A message during the order would mean an entry was refused, so none is expected.
        Assert.Empty(Shown)
    End Sub
End Module
