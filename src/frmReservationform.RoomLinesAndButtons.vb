Partial Public Class frmReservationform
    Inherits DevExpress.XtraEditors.XtraForm

    ' Rooms handed over by the front-office screens: Master_Room IDs, their numbers and, from
    ' advance booking, the quantity of each room type.
    Public RoomID_List As New ArrayList
    ''' <summary>
    ''' Read by LoadAmount in step with RoomID_List by index; when this list is shorter than
    ''' RoomID_List, the room number is looked up in Master_Room instead.
    ''' </summary>
    Public RoomNo_List As New ArrayList
    ''' <summary>
    ''' Also indexed like RoomID_List, but only a room with no stored line uses it; a new room
    ''' beyond the end of this list gets quantity 1.
    ''' </summary>
    Public Roomqty_List As New ArrayList
    ' HotelRoomBooking_Body row IDs of the booking; with Delete_Room = 1 the rows whose room is
    ' not checked in are removed when the booking is saved.
    Public D_RoomID_List As New ArrayList
    Public Delete_Room As Integer = 0
    Public In_Status As String = ""
    ''' <summary>
    ''' The PRINT button sets this to "Yes" only for the length of its Save_Header call and sets it
    ''' back to "" afterwards.
    ''' </summary>
    Public Print_ASK As String = ""
    ' Booking rows removed with the grid's Delete button; deleted from the table on save.
    Private Removed_Row_IDs As New ArrayList

    ''' <summary>Empties the guest, the grids and the totals. Status, dates, ID and the room lists stay.</summary>
    Public Sub Clear()
        RGrid.Rows.Clear()
        EGrid.Rows.Clear()
        RDGV.Rows.Clear()
        RTGrid.Rows.Clear()
        SGrid.Rows.Clear()
        HDGV.Rows.Clear()
        PMembers.Items.Clear()
        ' Pending grid deletions are dropped as well, so lines removed before a Clear are not
        ' deleted from the table on the next save.
        Removed_Row_IDs.Clear()
        PName.Text = ""
        ' A Tag of 0 means no guest is chosen; LoadHistory checks this Tag before it loads
        ' anything.
        PName.Tag = 0
        LFullName.Text = ""
        PPhone.Text = ""
        PPlace.Text = ""
        PRemarks.Text = ""
        PAdult.Text = ""
        PChild.Text = ""
        LBookNo.Text = ""
        ' Every total label is reset to the text "0.00" rather than left empty, so later
        ' arithmetic on the labels starts from zero.
        For Each L As Label In New Label() {LAmount, LExpense, LRestaurent, LShiftpayment, LAdvance, LCard, LCash, LCredit, LOnlineCost, LComission, LNetamount, LBalance, LExtraPerson, LAllowedPerson}
            L.Text = "0.00"
        Next
        LShiftingVNo.Text = ""
        LShiftingVNo.Tag = 0
        ' When ID is not 0 the voucher number is kept, so clearing the form never loses the number
        ' of a stored booking.
        If ID = 0 Then VNo.Text = ""
    End Sub

    ''' <summary>Shows the guest's account: name, full name, phone and place.</summary>
    Public Sub AccountInfo(ByVal AccountID As Integer)
        ' Each column is wrapped in IsNull, so the assignments below receive empty strings instead
        ' of DBNull.
        Dim Dt As DataTable = Sql_Table("Select IsNull(Name,'') as Name,IsNull(FullName,'') as FullName,IsNull(Phone1,'') as Phone1,IsNull(City,'') as City from Master_Account Where ID=@p0", AccountID)
        ' An unknown AccountID changes nothing: the guest fields and PName.Tag keep their earlier
        ' values.
        If Dt.Rows.Count = 0 Then Exit Sub
        PName.Tag = AccountID
        PName.Text = Dt.Rows(0)("Name")
        LFullName.Text = Dt.Rows(0)("FullName")
        PPhone.Text = Dt.Rows(0)("Phone1")
        PPlace.Text = Dt.Rows(0)("City")
    End Sub

    ''' <summary>
    ''' Next voucher number of the booking: VNo numbers run B-1, B-2 …; the bill number G_VNo
    ''' given at checkout is a plain running number.
    ''' </summary>
    Public Sub GenerateVNO(ByVal Field As String)
        ' The field name is compared in upper case, so "g_vno" and "G_VNo" both take the
        ' bill-number branch; any other value gives a B- number.
        If Field.ToUpper = "G_VNO" Then
            ' Only purely numeric G_VNo values are counted. For example, stored values 41, 42 and
            ' "X1" give a maximum of 42, so VNo.Text becomes 43.
            Dim Last As Decimal = Sql_Decimal("Select Max(Convert(Bigint,G_VNo)) from HotelBooking_Body Where IsNumeric(G_VNo)=1")
            VNo.Text = (Last + 1).ToString
        Else
            ' The "B-" prefix is stripped and the rest converted before the maximum is taken. B-9
            ' and B-10 therefore give 10 and the next number is B-11, whereas a text maximum would
            ' have picked B-9.
            Dim Last As Decimal = Sql_Decimal("Select Max(convert(Bigint,REPLACE(VNo,'B-',''))) from HotelBooking_Body Where VNo Like 'B-%'")
            VNo.Text = "B-" & (Last + 1).ToString
        End If
    End Sub

    ''' <summary>Number of days charged between check-in and check-out (at least one).</summary>
    Private Function StayDays() As Integer
        Try
            ' If either time is unset, the stay is charged as one day.
            If Check_In_Time = Nothing Or Check_OUT_Time = Nothing Then Return 1
            ' Grace hours are taken off the stay before days are counted. For example, a 26-hour
            ' stay with 2 grace hours counts 24 hours, which is one day; 26.5 hours counts 24.5,
            ' which is two days.
            Dim Hours As Double = (Check_OUT_Time - Check_In_Time).TotalHours - Val(LGraceHrs.Text)
            ' The stayed-hours label shows the full length of the stay with no grace taken off,
            ' rounded to two decimals.
            LStayedHours.Text = Math.Round((Check_OUT_Time - Check_In_Time).TotalHours, 2)
            ' Rounding to one decimal before Ceiling keeps 24.04 hours at 24.0, and so one day
            ' rather than two. Math.Max turns short or negative results into one day.
            Return Math.Max(1, CInt(Math.Ceiling(Math.Round(Hours, 1) / 24)))
        Catch ex As Exception
            ' Any exception during the calculation falls back to charging one day.
            Return 1
        End Try
    End Function

    ''' <summary>
    ''' Fills the room lines for the rooms handed over (stored lines of the booking first, then the
    ''' room type's charges for a new room), the booking's expenses, receipts, restaurant bills and
    ''' the guest's history, then prices every line.
    ''' </summary>
    Public Sub LoadAmount(ByVal SenderInfo As String)
        RGrid.Rows.Clear()
        ' A new stay checks out when the screen that opened it says (Save_Header reads PActualoutDate).
        If ID = 0 Then PActualoutDate.Tag = PCheckoutDate.Tag : PActualoutDate.Text = PCheckoutDate.Text
        ' Days is worked out once and written into every room line, so all rooms of the stay are
        ' charged for the same number of days.
        Dim Days As Integer = StayDays()
        Dim Stored As New DataTable
        ' For ID 0, Stored remains an empty table, so every room below takes its room type's
        ' charges.
        If ID <> 0 Then
            ' Stored lines are matched to rooms through RoomNo, which holds the Master_Room ID.
            ' MaxQty comes from the product named in the room's Type and ends up as the
            ' extra-person cell's Tag.
            Stored = Sql_Table("Select ID,RoomNo,IsNull(RoomQty,0) as RoomQty,IsNull(Rate,0) as Rate,IsNull(GRate,0) as GRate,IsNull(ExPer,0) as ExPer,IsNull(ExpRate,0) as ExpRate,IsNull(Discount,0) as Discount,(Select IsNull(P.MaxQty,0) from Master_Product P Where P.ID=(Select Type from Master_Room Where ID=B.RoomNo)) as MaxQty from HotelRoomBooking_Body B Where VNo=@p0 Order By ID", ID)
        End If
        For k As Integer = 0 To RoomID_List.Count - 1
            Dim RoomID As Integer = Val(RoomID_List(k))
            Dim i As Integer = RGrid.Rows.Add()
            ' Only the first stored line for a room is used. If a RoomID appears twice in the
            ' list, both grid lines get that same line's values and row ID.
            Dim Found() As DataRow = Stored.Rows.Cast(Of DataRow).Where(Function(R) Val(R("RoomNo").ToString) = RoomID).ToArray
            If Found.Length > 0 Then
                ' The row Tag carries the HotelRoomBooking_Body ID. Delete_Rooms treats these Tags
                ' as the lines to keep, and the grid's Delete button queues them for removal.
                RGrid.Rows(i).Tag = Val(Found(0)("ID"))
                RGrid.Rows(i).Cells(RoomQty.Name).Value = Val(Found(0)("RoomQty"))
                RGrid.Rows(i).Cells(TRate.Name).Value = Val(Found(0)("Rate"))
                RGrid.Rows(i).Cells(GRate.Name).Value = Val(Found(0)("GRate"))
                RGrid.Rows(i).Cells(ExPer.Name).Value = Val(Found(0)("ExPer"))
                RGrid.Rows(i).Cells(ExPer.Name).Tag = Val(Found(0)("MaxQty").ToString)
                RGrid.Rows(i).Cells(ExpRate.Name).Value = Val(Found(0)("ExpRate"))
                RGrid.Rows(i).Cells(Disc.Name).Value = Val(Found(0)("Discount"))
            Else
                ' The rate is the highest sales rate on the price list line that the room type's
                ' DefaultUnit points to. Because of the Left Join, a room without a type still
                ' returns a row with MaxQty and MRP set to 0.
                Dim Charge As DataTable = Sql_Table("Select IsNull(P.MaxQty,0) as MaxQty,IsNull(P.MRP,0) as MRP,(Select Max(IsNull(Salesrate,0)) from Master_Pricelist Where ID=P.DefaultUnit) as Rate from Master_Room R Left Join Master_Product P On P.ID=R.Type Where R.ID=@p0", RoomID)
                ' A Tag of 0 marks a line that has no stored row, so deleting it from the grid
                ' queues nothing for the table.
                RGrid.Rows(i).Tag = 0
                ' Quantities from advance booking apply only to new lines, matched by the same
                ' index k as the room ID.
                If Roomqty_List.Count > k Then
                    RGrid.Rows(i).Cells(RoomQty.Name).Value = Val(Roomqty_List(k))
                Else
                    RGrid.Rows(i).Cells(RoomQty.Name).Value = 1
                End If
                If Charge.Rows.Count > 0 Then
                    ' The charged rate and GRate both start at the price list's sales rate; the
                    ' room type's MRP becomes the extra-person rate.
                    RGrid.Rows(i).Cells(TRate.Name).Value = Val(Charge.Rows(0)("Rate").ToString)
                    RGrid.Rows(i).Cells(GRate.Name).Value = Val(Charge.Rows(0)("Rate").ToString)
                    RGrid.Rows(i).Cells(ExPer.Name).Tag = Val(Charge.Rows(0)("MaxQty").ToString)
                    RGrid.Rows(i).Cells(ExpRate.Name).Value = Val(Charge.Rows(0)("MRP").ToString)
                End If
                ' A new line starts with no extra persons and no discount, whether or not charges
                ' were found.
                RGrid.Rows(i).Cells(ExPer.Name).Value = 0
                RGrid.Rows(i).Cells(Disc.Name).Value = 0
            End If
            ' The RoomNo cell's Tag holds the Master_Room ID; the expense and receipt buttons copy
            ' it as the room of their lines.
            RGrid.Rows(i).Cells(RoomNo.Name).Tag = RoomID
            If RoomNo_List.Count > k Then
                RGrid.Rows(i).Cells(RoomNo.Name).Value = RoomNo_List(k)
            Else
                RGrid.Rows(i).Cells(RoomNo.Name).Value = Sql_String("Select RoomNo from Master_Room Where ID=@p0", RoomID)
            End If
            RGrid.Rows(i).Cells(TDays.Name).Value = Days
            RGrid.Rows(i).Cells(RM_Delete_BTN.Name).Value = "Delete"
            ' Each line is priced as soon as it is filled in; summ() runs only once, after all
            ' lines and bills are loaded.
            Cal(i)
        Next
        ' Expenses, receipts and restaurant bills are read only for a stored booking. For ID 0
        ' these grids are not cleared here.
        If ID <> 0 Then
            EGrid.Rows.Clear()
            ' The grid shows the room number text, while the Master_Room ID goes into the cell Tag
            ' so that SaveExpReceipt can write it back.
            Dim Exp As DataTable = Sql_Table("Select IsNull(Particular,'') as Particular,IsNull(Amount,'0') as Amount,RoomNo,(Select RoomNo from Master_Room Where ID=E.RoomNo) as Room from HotelRoomExp_Body E Where VNo=@p0", ID)
            For Each R As DataRow In Exp.Rows
                Dim i As Integer = EGrid.Rows.Add()
                EGrid.Rows(i).Cells(esno.Name).Value = i + 1
                EGrid.Rows(i).Cells(ERoomNo.Name).Value = R("Room").ToString
                EGrid.Rows(i).Cells(ERoomNo.Name).Tag = Val(R("RoomNo").ToString)
                EGrid.Rows(i).Cells(eparticular.Name).Value = R("Particular")
                EGrid.Rows(i).Cells(eamount.Name).Value = Val(R("Amount").ToString)
            Next
            RTGrid.Rows.Clear()
            Dim Rec As DataTable = Sql_Table("Select IsNull(Particular,'') as Particular,IsNull(Amount,0) as Amount,RoomNo,Time,IsNull(SettlementType,'') as SettlementType,IsNull(PaymentMode,'') as PaymentMode,IsNull(CardType,'') as CardType,IsNull(BankName,'') as BankName,(Select RoomNo from Master_Room Where ID=E.RoomNo) as Room from HotelRoomReceipt_Body E Where VNo=@p0", ID)
            For Each R As DataRow In Rec.Rows
                Dim i As Integer = RTGrid.Rows.Add()
                RTGrid.Rows(i).Cells(DataGridViewTextBoxColumn29.Name).Value = i + 1
                ' The time is shown in the same "dd/MM/yyyy hh:mm tt" format that SaveExpReceipt
                ' parses back with ParseExact. Change both places together or saved receipt times
                ' fall back to the time of saving.
                If Not IsDBNull(R("Time")) Then RTGrid.Rows(i).Cells(DataGridViewTextBoxColumn30.Name).Value = Format(R("Time"), "dd/MM/yyyy hh:mm tt")
                RTGrid.Rows(i).Cells(RTRoomNo.Name).Value = R("Room").ToString
                RTGrid.Rows(i).Cells(RTRoomNo.Name).Tag = Val(R("RoomNo").ToString)
                RTGrid.Rows(i).Cells(RTParticular.Name).Value = R("Particular")
                RTGrid.Rows(i).Cells(RTReceipt.Name).Value = Val(R("Amount").ToString)
                RTGrid.Rows(i).Cells(SettlementType.Name).Value = R("SettlementType")
                RTGrid.Rows(i).Cells(PaymentMode.Name).Value = R("PaymentMode")
                RTGrid.Rows(i).Cells(CardType.Name).Value = R("CardType")
                RTGrid.Rows(i).Cells(BankName.Name).Value = R("BankName")
                RTGrid.Rows(i).Cells(RDelete_BTN.Name).Value = "Delete"
            Next
            RDGV.Rows.Clear()
            ' The restaurant total is reset before summing, so reloading does not add the bills
            ' twice.
            LRestaurent.Text = 0
            ' Restaurant bills are CREDIT sales whose VNo starts with "KOT-" and whose Patient
            ' column equals this booking's ID. The room shown is the header's Remarks1 text, not a
            ' Master_Room link.
            Dim Kot As DataTable = Sql_Table("Select H.VNo,IsNull(H.Remarks1,'') as Room,(Select Name from Master_Product Where ID=B.Product) as Particular,IsNull(B.Quantity,0) as Qty,IsNull(B.NetAmount,0) as Amount from Sales_Header H Join Sales_Body B On B.VNo=H.VNo Where H.Patient=@p0 And H.VNo Like 'KOT-%' And H.Term='CREDIT' Order By H.ID", ID)
            For Each R As DataRow In Kot.Rows
                Dim i As Integer = RDGV.Rows.Add()
                RDGV.Rows(i).Cells(RBillNo.Name).Value = R("VNo")
                RDGV.Rows(i).Cells(RParticular.Name).Value = R("Particular").ToString
                RDGV.Rows(i).Cells(RRoomNo.Name).Value = R("Room")
                RDGV.Rows(i).Cells(RQty.Name).Value = Val(R("Qty").ToString)
                RDGV.Rows(i).Cells(RAmount.Name).Value = Val(R("Amount").ToString)
                ' This is a running total over the bill lines. For example, lines of 120.50 and 80
                ' leave 200.5 in the label.
                LRestaurent.Text = Val(LRestaurent.Text) + Val(R("Amount").ToString)
            Next
        End If
        ' History is loaded after the guest fields, and the totals are worked out last, once every
        ' grid is filled.
        LoadHistory()
        summ()
    End Sub

    ''' <summary>The guest's earlier stays, newest first.</summary>
    Public Sub LoadHistory()
        ' With no guest chosen the history grid is not cleared, so it keeps whatever rows it
        ' already had.
        If Val(PName.Tag) <> 0 Then
            HDGV.Rows.Clear()
            ' The current booking is excluded by ID<>@p1, and ordering by ID Desc puts the newest
            ' stay first.
            Dim His As DataTable = Sql_Table("Select IsNull(VNo,'') as VNo,IsNull(G_VNo,'') as G_VNo,CheckInTime,IsNull(Rooms,0) as Rooms,IsNull(Days,0) as Days,IsNull(NetAmount,0) as NetAmount from HotelBooking_Body Where AccountID=@p0 And ID<>@p1 Order By ID Desc", Val(PName.Tag), ID)
            For Each R As DataRow In His.Rows
                Dim i As Integer = HDGV.Rows.Add()
                HDGV.Rows(i).Cells(HBVNo.Name).Value = R("VNo")
                HDGV.Rows(i).Cells(HVNo.Name).Value = R("G_VNo")
                If Not IsDBNull(R("CheckInTime")) Then HDGV.Rows(i).Cells(HArivaldate.Name).Value = Format(R("CheckInTime"), "dd/MM/yyyy")
                HDGV.Rows(i).Cells(HRoomNo.Name).Value = Val(R("Rooms").ToString)
                HDGV.Rows(i).Cells(HDays.Name).Value = Val(R("Days").ToString)
                HDGV.Rows(i).Cells(HAmount.Name).Value = Val(R("NetAmount").ToString)
            Next
        End If
    End Sub

    ''' <summary>
    ''' Removes the booking lines no longer in the grid: those deleted with the grid's button and,
    ''' on a partial check-in (Delete_Room = 1), the booked rooms that were not checked in.
    ''' </summary>
    Public Sub Delete_Rooms()
        ' Kept collects the row Tag of every remaining grid line; new lines contribute 0, which
        ' matches no stored ID.
        Dim Kept As New ArrayList
        For Rw As Integer = 0 To RGrid.Rows.Count - 1
            Kept.Add(Val(RGrid.Rows(Rw).Tag))
        Next
        ' Lines deleted from the grid are removed first, by ID alone.
        For Each RowID In Removed_Row_IDs
            Sql_Execute("Delete from HotelRoomBooking_Body Where ID=@p0", Val(RowID))
        Next
        ' The queue is emptied so that a second save does not try to delete the same rows again.
        Removed_Row_IDs.Clear()
        If Delete_Room = 1 Then
            For Each RowID In D_RoomID_List
                If Not Kept.Contains(Val(RowID)) Then
                    ' Only listed rows that no grid line still carries are deleted, and only if
                    ' they belong to this booking. For example, a list of 11, 12 and 13 with grid
                    ' Tags 11 and 0 deletes 12 and 13.
                    Sql_Execute("Delete from HotelRoomBooking_Body Where ID=@p0 And VNo=@p1", Val(RowID), ID)
                End If
            Next
        End If
    End Sub

    ''' <summary>Stores the expense and receipt lines of the booking as they stand in the grids.</summary>
    Public Sub SaveExpReceipt(ByVal VNoID As Integer)
        ' Lines are deleted and then re-inserted, so the table ends up matching the grid exactly,
        ' and lines removed from the grid are gone after the save.
        Sql_Execute("Delete from HotelRoomExp_Body Where VNo=@p0", VNoID)
        For Rw As Integer = 0 To EGrid.Rows.Count - 1
            ' The grid's blank entry row for new input is skipped.
            If EGrid.Rows(Rw).IsNewRow Then Continue For
            ' The room comes from the cell Tag (a Master_Room ID) and the amount is sent as text.
            Sql_Execute("Insert Into HotelRoomExp_Body(VNo,Particular,Amount,RoomNo)Values(@p0,@p1,@p2,@p3)", VNoID, "" & EGrid.Rows(Rw).Cells(eparticular.Name).Value, Val(EGrid.Rows(Rw).Cells(eamount.Name).Value).ToString, Val(EGrid.Rows(Rw).Cells(ERoomNo.Name).Tag))
        Next
        Sql_Execute("Delete from HotelRoomReceipt_Body Where VNo=@p0", VNoID)
        For Rw As Integer = 0 To RTGrid.Rows.Count - 1
            If RTGrid.Rows(Rw).IsNewRow Then Continue For
            ' If the time cell is empty or in another format, the receipt is stored with the time
            ' of saving.
            Dim T As Object = Now
            Try
                ' This format must match the one that LoadAmount and BTN_AddReceipt write into the
                ' cell.
                T = DateTime.ParseExact("" & RTGrid.Rows(Rw).Cells(DataGridViewTextBoxColumn30.Name).Value, "dd/MM/yyyy hh:mm tt", Globalization.CultureInfo.InvariantCulture)
            Catch ex As Exception
            End Try
            Sql_Execute("Insert Into HotelRoomReceipt_Body(VNo,RoomNo,Particular,Amount,Time,SettlementType,PaymentMode,CardType,BankName)Values(@p0,@p1,@p2,@p3,@p4,@p5,@p6,@p7,@p8)", VNoID, Val(RTGrid.Rows(Rw).Cells(RTRoomNo.Name).Tag), "" & RTGrid.Rows(Rw).Cells(RTParticular.Name).Value, Val(RTGrid.Rows(Rw).Cells(RTReceipt.Name).Value), T, "" & RTGrid.Rows(Rw).Cells(SettlementType.Name).Value, "" & RTGrid.Rows(Rw).Cells(PaymentMode.Name).Value, "" & RTGrid.Rows(Rw).Cells(CardType.Name).Value, "" & RTGrid.Rows(Rw).Cells(BankName.Name).Value)
        Next
    End Sub

    Private Sub BTNSave_Click(sender As Object, e As EventArgs) Handles BTNSave.Click
        Save_Header(BTNSave.Name)
    End Sub

    Private Sub BTN_UPDATE_Click(sender As Object, e As EventArgs) Handles BTN_UPDATE.Click
        Save_Header(BTN_UPDATE.Name)
    End Sub

    ''' <summary>
    ''' PRINT saves the booking as it stands (no balance check) and prints the checkout bill;
    ''' REPRINT only prints the stored bill again.
    ''' </summary>
    Private Sub BTN_Print_Click(sender As Object, e As EventArgs) Handles BTN_Print.Click
        ' REPRINT works only for a stored booking; with ID 0 the click does nothing.
        If BTN_Print.Text = "REPRINT" Then
            If ID <> 0 Then General_Class.Set_PrintInfo("HOTELCHECKOUT", "" & ID, True, "", 0, "")
            Exit Sub
        End If
        ' ID is captured before saving, so a booking that was new when PRINT was pressed is saved
        ' but not printed.
        Dim PrintID As Integer = ID
        Print_ASK = "Yes"
        Save_Header(BTN_Print.Name)
        Print_ASK = ""
        ' The bill is printed only if the form's DialogResult is OK after the save.
        If PrintID <> 0 And Me.DialogResult = System.Windows.Forms.DialogResult.OK Then
            General_Class.Set_PrintInfo("HOTELCHECKOUT", "" & PrintID, False, "", 0, "")
        End If
    End Sub

    ''' <summary>
    ''' Clicking Label6 also cancels the form.
    ''' </summary>
    Private Sub BTNCancel_Click(sender As Object, e As EventArgs) Handles BTNCancel.Click, Label6.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Clicking the name box opens the same search as the button.
    ''' </summary>
    Private Sub BTNSearchpatient_Click(sender As Object, e As EventArgs) Handles BTNSearchpatient.Click, PName.Click
        Using k As New SEARCHDIALOG
            k.Tag = "ACCOUNT"
            k.TITLELabel.Text = "Account"
            k.AccessibleDescription = " AND accounttype IN (3)"
            If k.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                ' The dialog returns a name, so the account ID is looked up by that name. A result
                ' of 0 leaves the current guest unchanged.
                Dim AccID As Integer = Val(Sql_Scalar("Select ID from Master_Account Where Name=@p0", k.SEARCHTXT.Text))
                If AccID <> 0 Then
                    AccountInfo(AccID)
                    ' The history is reloaded because the guest has changed.
                    LoadHistory()
                End If
            End If
        End Using
    End Sub

    Private Sub Label30_Click(sender As Object, e As EventArgs) Handles Label30.Click, PStaff.Click
        Using k As New SEARCHDIALOG
            k.Tag = "ACCOUNT"
            k.TITLELabel.Text = "Service Man"
            k.AccessibleDescription = " AND accounttype IN (6)"
            ' Only the name is kept for the staff member; no account ID is stored.
            If k.ShowDialog = System.Windows.Forms.DialogResult.OK Then PStaff.Text = k.SEARCHTXT.Text
        End Using
    End Sub

    Private Sub BTNBookRef_Click(sender As Object, e As EventArgs) Handles BTNBookRef.Click
        Using k As New SEARCHDIALOG
            k.Tag = "ACCOUNT"
            k.TITLELabel.Text = "Booking Ref"
            k.AccessibleDescription = " and Accounttype in (3,4) And Isgroup=0"
            If k.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                ' If the name is not found, the Tag becomes 0 while the chosen name is still
                ' shown.
                LBookingReferrence.Tag = Val(Sql_Scalar("Select ID from Master_Account Where Name=@p0", k.SEARCHTXT.Text))
                LBookingReferrence.Text = k.SEARCHTXT.Text
            End If
        End Using
    End Sub

    Private Sub BTNBookType_Click(sender As Object, e As EventArgs) Handles BTNBookType.Click
        Dim S As String = InputBox("Booking Type?", "Booking Type", LBookingType.Text)
        ' Blank input, which includes pressing Cancel, keeps the old booking type and its Tag.
        If S.Trim <> "" Then
            LBookingType.Text = S.Trim.ToUpper
            LBookingType.Tag = 1
        End If
    End Sub

    Private Sub BTN_Plan_Click(sender As Object, e As EventArgs) Handles BTN_Plan.Click
        Dim S As String = InputBox("Food Plan?", "Plan", Plantxt.Text)
        ' Blank input keeps the current plan.
        If S.Trim <> "" Then Plantxt.Text = S.Trim.ToUpper
    End Sub

    Private Sub Label9_Click(sender As Object, e As EventArgs) Handles Label9.Click
        Dim S As String = InputBox("Member Name?", "Add Members")
        ' New members are added already checked.
        If S.Trim <> "" Then PMembers.Items.Add(S.Trim, True)
    End Sub

    Private Sub RGrid_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles RGrid.CellEndEdit
        ' Only the edited line is repriced, then the totals are worked out again.
        Cal(e.RowIndex)
        summ()
    End Sub

    Private Sub RGrid_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles RGrid.CellContentClick
        ' Clicks on the header row (index -1) are ignored.
        If e.RowIndex < 0 Then Exit Sub
        If RGrid.Columns(e.ColumnIndex).Name <> RM_Delete_BTN.Name Then Exit Sub
        ' The last room line cannot be deleted, so the booking always keeps at least one room.
        If RGrid.Rows.Count = 1 Then Exit Sub
        If MsgBox("Delete Room " & RGrid.Rows(e.RowIndex).Cells(RoomNo.Name).Value & "?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            ' Only stored lines (nonzero Tag) are queued; Delete_Rooms removes them from the table
            ' on save.
            If Val(RGrid.Rows(e.RowIndex).Tag) <> 0 Then Removed_Row_IDs.Add(Val(RGrid.Rows(e.RowIndex).Tag))
            RGrid.Rows.RemoveAt(e.RowIndex)
            summ()
        End If
    End Sub

    Private Sub BTN_GST_Bill_Issued_CheckedChanged(sender As Object, e As EventArgs) Handles BTN_GST_Bill_Issued.CheckedChanged
        ' Every line is repriced when the GST option changes, not only the current one.
        For i As Integer = 0 To RGrid.Rows.Count - 1
            Cal(i)
        Next
        summ()
    End Sub

    ''' <summary>Asks which room, what and how much, and adds the line to the expense bill.</summary>
    Private Sub BTN_Expenses_Click(sender As Object, e As EventArgs) Handles BTN_Expenses.Click
        Dim Particular As String = InputBox("Enter Expense Particular?", "Particular")
        ' A particular made only of spaces is rejected.
        If Particular.Replace(" ", "") = "" Then Exit Sub
        Dim Amount As String = InputBox("Enter " & Particular & " Amount", "Amount")
        ' Val reads leading digits, so "abc" gives 0 and is rejected, while "12abc" is accepted as
        ' 12.
        If Val(Amount) = 0 Then
            MsgBox("Invalid Amount")
            Exit Sub
        End If
        Dim i As Integer = EGrid.Rows.Add()
        EGrid.Rows(i).Cells(esno.Name).Value = i + 1
        EGrid.Rows(i).Cells(etime.Name).Value = Format(Now, "dd/MM/yyyy hh:mm tt")
        ' The expense goes to the room of the current room line; with no current line it has no
        ' room.
        If RGrid.CurrentRow IsNot Nothing Then
            EGrid.Rows(i).Cells(ERoomNo.Name).Value = RGrid.CurrentRow.Cells(RoomNo.Name).Value
            EGrid.Rows(i).Cells(ERoomNo.Name).Tag = RGrid.CurrentRow.Cells(RoomNo.Name).Tag
        End If
        EGrid.Rows(i).Cells(eparticular.Name).Value = Particular
        EGrid.Rows(i).Cells(eamount.Name).Value = Val(Amount)
        summ()
    End Sub

    ''' <summary>
    ''' Adds a receipt line; its particular says how it was paid (Advance, Cash or Card), which is
    ''' how summ() totals it.
    ''' </summary>
    Private Sub BTN_AddReceipt_Click(sender As Object, e As EventArgs) Handles BTN_AddReceipt.Click
        ' The receipt type is free text; it is stored as the line's particular.
        Dim Mode As String = InputBox("Receipt Type? (Advance Cash / Advance Card / Cash / Card)", "Receipt", "Cash")
        If Mode.Trim = "" Then Exit Sub
        Dim Amount As String = InputBox("Enter " & Mode & " Amount", "Amount")
        If Val(Amount) = 0 Then
            MsgBox("Invalid Amount")
            Exit Sub
        End If
        Dim i As Integer = RTGrid.Rows.Add()
        RTGrid.Rows(i).Cells(DataGridViewTextBoxColumn29.Name).Value = i + 1
        RTGrid.Rows(i).Cells(DataGridViewTextBoxColumn30.Name).Value = Format(Now, "dd/MM/yyyy hh:mm tt")
        If RGrid.CurrentRow IsNot Nothing Then
            RTGrid.Rows(i).Cells(RTRoomNo.Name).Value = RGrid.CurrentRow.Cells(RoomNo.Name).Value
            RTGrid.Rows(i).Cells(RTRoomNo.Name).Tag = RGrid.CurrentRow.Cells(RoomNo.Name).Tag
        End If
        RTGrid.Rows(i).Cells(RTParticular.Name).Value = Mode.Trim
        RTGrid.Rows(i).Cells(RTReceipt.Name).Value = Val(Amount)
        ' Any text containing "card", in any case, is marked CARD. For example, "Advance Card"
        ' gives CARD and "Advance Cash" gives CASH.
        RTGrid.Rows(i).Cells(PaymentMode.Name).Value = If(Mode.ToLower.Contains("card"), "CARD", "CASH")
        RTGrid.Rows(i).Cells(RDelete_BTN.Name).Value = "Delete"
        summ()
    End Sub

    Private Sub RTGrid_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles RTGrid.CellContentClick
        If e.RowIndex < 0 Then Exit Sub
        If RTGrid.Columns(e.ColumnIndex).Name <> RDelete_BTN.Name Then Exit Sub
        If MsgBox("Delete Receipt?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            ' The receipt is only removed from the grid; SaveExpReceipt rewrites the table from
            ' the grid on the next save.
            RTGrid.Rows.RemoveAt(e.RowIndex)
            summ()
        End If
    End Sub

End Class
