Imports Newtonsoft.Json

Imports DevExpress.Data
Imports DevExpress.XtraCharts
Imports DevExpress.Charts.Native
Imports DevExpress.XtraSpreadsheet.Model
Imports DevExpress.Utils
Partial Public Class frmReservationform
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Save_Header checks the reservation form, then writes one header row to HotelBooking_Body and
    ''' one row per RGrid line to HotelRoomBooking_Body. When ID is nonzero it updates that header
    ''' by ID, inserts untagged grid rows, updates tagged ones, and then calls Delete_Rooms and
    ''' SaveExpReceipt. When ID is zero it inserts the header, looks up its new Id by VNo and
    ''' inserts every grid row under that Id. Each failed check shows a message and returns before
    ''' any SQL runs. For CHECKIN, PCheckoutDate.Tag is swapped for the actual-out value during the
    ''' write and put back only when the header write succeeds.
    ''' </summary>
    Public Sub Save_Header(ByVal SenderInfo As String)
        ' A result of 0 is treated as no matching staff and is rejected after the capacity check.
        Dim StaffId As Integer = General_Class.SingleInteger("Select ID from Master_Account Where Name='" & PStaff.Text.Replace("'", "''") & "'", False)
        ' Only adults count against capacity. For example, allowed 2 plus extra 1 against 4 adults
        ' gives 3 < 4, so the save is refused.
        If Val(LAllowedPerson.Text) + Val(LExtraPerson.Text) < Val(PAdult.Text) Then
            MsgBox("Extra Person Not Allowed")
            Try
                ' The reply is split on "+", and only the first two parts are used, so "3+1" sets
                ' 3 adults and 1 child. Cancelling returns an empty string, which gives one part
                ' and shows the prompt message. Any error is swallowed, and the method returns
                ' either way, so the user must save again.
                Dim InputData As String = InputBox("Enter Adult+Child?", "Adult+Child")
                Dim Parts() As String = InputData.Split("+")
                If Parts.Length > 1 Then
                    PAdult.Text = Val(Parts(0))
                    PChild.Text = Val(Parts(1))
                Else
                    MsgBox("Enter Adult+Child")
                End If
            Catch ex As Exception
            End Try
            Return
        End If
        If StaffId = 0 Then
            MsgBox("Staff Required")
            Return
        End If
        If Val(PName.Tag) = 0 Then
            MsgBox("Account Required")
            Return
        End If
        If Val(LBookingType.Tag) = 0 Then
            MsgBox("Booking Type Required")
            Return
        End If
        If Val(PAdult.Text) + Val(PChild.Text) = 0 Then
            MsgBox("Members Required")
            Return
        End If
        ' Each checked member gets a leading comma, which is then cut off: checking A and B builds
        ' ",A,B", which becomes "A,B". With nothing checked, Members stays empty.
        Dim Members As String = ""
        For IDx As Integer = 0 To PMembers.CheckedItems.Count - 1
            Members = Members & "," & PMembers.CheckedItems(IDx)
        Next
        If Members <> "" Then Members = Members.Substring(1)
        Members = Members.Replace("'", "''")
        Dim BookingRef As String = ""
        ' No reference is written as an unquoted SQL NULL. Otherwise the numeric tag is written as
        ' a quoted value.
        If Val(LBookingReferrence.Tag) = 0 Then
            BookingRef = "NULL"
        Else
            BookingRef = "'" & Val(LBookingReferrence.Tag) & "'"
        End If

        ' Only a new booking gets a fresh voucher number in the VNo column.
        If ID = 0 Then
            GenerateVNO("VNo")
        End If
        Dim VNOField As String = "VNO"
        ' An existing booking saved at checkout, and not from check-in details with no
        ' LStatus.Tag, gets a separate number written to the G_VNo column instead of VNO.
        If Not ID = 0 And LStatus.Text = "CHECKOUT" And In_Status <> "CHECKIN DETAILS" And LStatus.Tag Is Nothing Then
            VNOField = "G_VNo"
            GenerateVNO("G_VNo")
        End If
        ' This keeps the voucher text as it is now, before the Print_ASK branch below may replace
        ' it.
        VNo.AccessibleDescription = VNo.Text
        Dim TDay As Decimal = 0
        Dim TotalRate As Decimal = 0
        Dim TotalAmount As Decimal = 0
        ' The header's Days, Rate and Amount are plain sums of the grid columns. Rows with
        ' non-numeric cells add 0.
        For Rw As Integer = 0 To RGrid.Rows.Count - 1
            TDay += Val(RGrid.Rows(Rw).Cells(TDays.Name).Value)
            TotalRate += Val(RGrid.Rows(Rw).Cells(TRate.Name).Value)
            TotalAmount += Val(RGrid.Rows(Rw).Cells(TAmount.Name).Value)
        Next
        Dim Balance As Decimal = 0
        Dim Refund As Decimal = 0
        ' LBalance fills exactly one of Balance or Refund. The other is stored as 0.
        If LBalanceType.Text = "Balance" Then
            Balance = Val(LBalance.Text)
        Else
            Refund = Val(LBalance.Text)
        End If
        Dim HB1 As Integer = RGrid.Rows.Count
        Dim GSTBill As Integer = 0
        If BTN_GST_Bill_Issued.CheckState = CheckState.Checked Then GSTBill = 1
        ' Split-room mode forces ID to 0, so the insert path stores a new header even when a
        ' booking was loaded.
        If Splitroom = 1 Then
            ID = 0
        End If

        If BTNSave.Text = "DONE" Then
            LStatus.Text = "CHECKIN"
        End If
        ' The trailing comma lets this fragment sit inside the update's column list. BTN_UPDATE
        ' blanks it so the stored status is left as it is; the insert path always writes the
        ' status.
        Dim StatusUpd As String = "Status='" & LStatus.Text.Replace("'", "''") & "',"
        If SenderInfo = BTN_UPDATE.Name Then
            StatusUpd = ""
        End If
        ' Unless Print_ASK is "Yes", a checkout with no room shift is blocked while a balance
        ' remains, unless an online cost is set. For example, a balance of 500 with online cost 0
        ' shows "Balance 500" and saves nothing.
        If Not Print_ASK = "Yes" Then
            If LStatus.Text = "CHECKOUT" And LShiftingVNo.Text = "" Then
                If LBalanceType.Text = "Balance" Then
                    If Not Val(LBalance.Text) = 0 Then
                        If Not Val(LOnlineCost.Text) = 0 Then

                        Else
                            MsgBox("Balance " & Val(LBalance.Text))
                            Return
                        End If

                    End If
                End If
            End If
        End If
        ' For CHECKIN, CheckOutTime is written from the actual-out tag. The expected value is
        ' restored after a successful write.
        Dim ExpectedOut As String = PCheckoutDate.Tag
        If LStatus.Text = "CHECKIN" Then
            PCheckoutDate.Tag = PActualoutDate.Tag
        End If
        ' A print-ask save that still targets the VNO column writes the booking's voucher number
        ' back.
        If Print_ASK = "Yes" And VNOField = "VNO" Then
            VNo.Text = LBookingVNo.Text
        End If
        If Not ID = 0 Then
            ' Numeric fields pass through Val, and text fields have quotes doubled. Only a
            ' successful update goes on to save the room rows.
            If Cmd_Execute("Update HotelBooking_Body Set " & VNOField & "='" & VNo.Text.Replace("'", "''") & "',ShiftVNo='" & Val(LShiftingVNo.Tag) & "',FoodPlan='" & Plantxt.Text.Replace("'", "''") & "',ShiftAmount='" & Val(LShiftpayment.Text) & "',Symptoms='" & PRemarks.Text.Replace("'", "''") & "',OnlineCost='" & Val(LOnlineCost.Text) & "',Credit='" & Val(LCredit.Text) & "',Advance='" & Val(LAdvance.Text) & "',Card='" & Val(LCard.Text) & "',Cash='" & Val(LCash.Text) & "',Balance='" & Val(Balance) & "',Refund='" & Val(Refund) & "',Commision='" & Val(LComission.Text) & "',AccountID='" & Val(PName.Tag) & "',StaffID='" & Val(StaffId) & "',Adult='" & Val(PAdult.Text) & "',Child='" & Val(PChild.Text) & "',Members='" & Members & "',RoomNo='" & Val(RGrid.Rows.Count) & "',CheckINTime='" & PCheckInDate.Tag & "',CheckOutTime='" & PCheckoutDate.Tag & "'," & StatusUpd & " Days='" & TDay & "',Rate='" & TotalRate & "',Amount='" & TotalAmount & "',Rooms='" & HB1 & "',Expenses='" & Val(LExpense.Text) & "',Restaurent='" & Val(LRestaurent.Text) & "',Netamount='" & Val(LNetamount.Text) & "',BookingNo='" & LBookNo.Text.Replace("'", "''") & "',BookingType='" & LBookingType.Text.Replace("'", "''") & "',BookingRef=" & BookingRef & ",GraceHours='" & Val(LGraceHrs.Text) & "',GSTBill='" & GSTBill & "' Where ID='" & ID & "' ") Then
                ' Room rows link to the header's Id, not to its voucher text.
                Dim VNoS As Integer = ID
                For Rw As Integer = 0 To RGrid.Rows.Count - 1
                    ' A row Tag of 0 marks a room added in this session, so it is inserted. Any
                    ' other tag is the existing row's ID, which is updated.
                    If Val(RGrid.Rows(Rw).Tag) = 0 Then
                        Cmd_Execute("Insert Into HotelRoomBooking_Body(VNo,RoomNo,Days,Rate,GRate,GST,Amount,ExPer,ExAmt,Discount,RoomQty,ExpRate)Values('" & VNoS & "','" & Val(RGrid.Rows(Rw).Cells(RoomNo.Name).Tag) & "','" & Val(RGrid.Rows(Rw).Cells(TDays.Name).Value) & "' ,'" & Val(RGrid.Rows(Rw).Cells(TRate.Name).Value) & "' ,'" & Val(RGrid.Rows(Rw).Cells(GRate.Name).Value) & "','" & Val(RGrid.Rows(Rw).Cells(GST.Name).Value) & "'  ,'" & Val(RGrid.Rows(Rw).Cells(TAmount.Name).Value) & "' ,'" & Val(RGrid.Rows(Rw).Cells(ExPer.Name).Value) & "' ,'" & Val(RGrid.Rows(Rw).Cells(ExAmt.Name).Value) & "','" & Val(RGrid.Rows(Rw).Cells(Disc.Name).Value) & "','" & Val(RGrid.Rows(Rw).Cells(RoomQty.Name).Value) & "','" & Val(RGrid.Rows(Rw).Cells(ExpRate.Name).Value) & "') ")

                    Else
                        Cmd_Execute("Update HotelRoomBooking_Body Set VNo='" & VNoS & "',RoomQty='" & Val(RGrid.Rows(Rw).Cells(RoomQty.Name).Value) & "',ExpRate='" & Val(RGrid.Rows(Rw).Cells(ExpRate.Name).Value) & "',RoomNo='" & Val(RGrid.Rows(Rw).Cells(RoomNo.Name).Tag) & "',Days='" & Val(RGrid.Rows(Rw).Cells(TDays.Name).Value) & "',Rate='" & Val(RGrid.Rows(Rw).Cells(TRate.Name).Value) & "',GRate='" & Val(RGrid.Rows(Rw).Cells(GRate.Name).Value) & "',GST='" & Val(RGrid.Rows(Rw).Cells(GST.Name).Value) & "',Amount='" & Val(RGrid.Rows(Rw).Cells(TAmount.Name).Value) & "',ExPer='" & Val(RGrid.Rows(Rw).Cells(ExPer.Name).Value) & "',ExAmt='" & Val(RGrid.Rows(Rw).Cells(ExAmt.Name).Value) & "',Discount='" & Val(RGrid.Rows(Rw).Cells(Disc.Name).Value) & "' Where ID='" & Val(RGrid.Rows(Rw).Tag) & "'")
                    End If
                    ' At checkout, each room is flagged CheckoutClean=1 and gets a cleaning record
                    ' starting at the database server's current time.
                    If LStatus.Text = "CHECKOUT" Then
                        Cmd_Execute("Update Master_Room Set CheckoutClean=1 Where ID='" & Val(RGrid.Rows(Rw).Cells(RoomNo.Name).Tag) & "'")
                        Cmd_Execute("Insert Into HotelroomClean_body(RoomNo,StartTime )Values('" & Val(RGrid.Rows(Rw).Cells(RoomNo.Name).Tag) & "',Getdate())")
                    End If

                Next
                Delete_Rooms()
                SaveExpReceipt(VNoS)
                If LStatus.Text = "CHECKIN" Then
                    PCheckoutDate.Tag = ExpectedOut
                End If
                ' The print prompt appears only for a checkout started from BTNSave, and passes
                ' the header ID as text.
                If LStatus.Text = "CHECKOUT" And SenderInfo = BTNSave.Name Then
                    Dim ResultYes As Boolean = MsgBox("Press Yes To Print?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes
                    If ResultYes Then
                        General_Class.Set_PrintInfo("HOTELCHECKOUT", "" & ID, False, "", 0, "")
                    End If

                End If

                Clear()
                Me.DialogResult = System.Windows.Forms.DialogResult.OK
            End If
        Else
            ' Waiting, CheckIn and CheckOut start at 0. Time takes the client clock, formatted
            ' month first.
            If Cmd_Execute("Insert Into HotelBooking_Body(VNo,Date,AccountID,Time ,StaffID,Adult,Child,Members,Symptoms,Waiting ,CheckIn ,CheckOut,RoomNo,Status,CheckINTime,CheckOutTime,BookingNo,BookingType,BookingRef,Rooms,GSTBill,Commision,GraceHours,Card,Cash,Balance,Refund,Advance,Credit,OnLineCost,ShiftVNo,Shiftamount,FoodPlan)Values('" & VNo.Text.Replace("'", "''") & "','" & PCheckInDate.Tag & "','" & Val(PName.Tag) & "','" & Format(Now, "MM/dd/yyyy hh:mm ttt") & "' ,'" & Val(StaffId) & "','" & Val(PAdult.Text) & "','" & Val(PChild.Text) & "','" & Members & "','" & PRemarks.Text.Replace("'", "''") & "','0' ,'0' ,'0','" & Val(RGrid.Rows.Count) & "','" & LStatus.Text.Replace("'", "''") & "','" & PCheckInDate.Tag & "','" & PCheckoutDate.Tag & "','" & LBookNo.Text.Replace("'", "''") & "','" & LBookingType.Text.Replace("'", "''") & "'," & BookingRef & "," & Val(HB1) & "," & Val(GSTBill) & "," & Val(LComission.Text) & ",'" & Val(LGraceHrs.Text) & "','" & Val(LCard.Text) & "','" & Val(LCash.Text) & "' ,'" & Val(Balance) & "','" & Val(Refund) & "','" & Val(LAdvance.Text) & "','" & Val(LCredit.Text) & "','" & Val(LOnlineCost.Text) & "','" & Val(LShiftingVNo.Tag) & "','" & Val(LShiftpayment.Text) & "','" & Plantxt.Text.Replace("'", "''") & "') ") Then
                ' The new header's Id is found by the voucher number just inserted.
                Dim VNos As Integer = General_Class.SingleInteger("Select Id from HotelBooking_Body Where VNo='" & VNo.Text.Replace("'", "''") & "'", False)
                ' A failed room insert does not stop the loop. It only clears Result, which then
                ' skips SaveExpReceipt, Clear and the OK result.
                Dim Result As Boolean = True
                For Rw As Integer = 0 To RGrid.Rows.Count - 1
                    If Cmd_Execute("Insert Into HotelRoomBooking_Body(VNo,RoomNo,Days,Rate,GRate,GST,Amount,ExPer,ExAmt,Discount,Roomqty,ExpRate)Values('" & VNos & "','" & Val(RGrid.Rows(Rw).Cells(RoomNo.Name).Tag) & "','" & Val(RGrid.Rows(Rw).Cells(TDays.Name).Value) & "' ,'" & Val(RGrid.Rows(Rw).Cells(TRate.Name).Value) & "' ,'" & Val(RGrid.Rows(Rw).Cells(GRate.Name).Value) & "','" & Val(RGrid.Rows(Rw).Cells(GST.Name).Value) & "'  ,'" & Val(RGrid.Rows(Rw).Cells(TAmount.Name).Value) & "' ,'" & Val(RGrid.Rows(Rw).Cells(ExPer.Name).Value) & "' ,'" & Val(RGrid.Rows(Rw).Cells(ExAmt.Name).Value) & "','" & Val(RGrid.Rows(Rw).Cells(Disc.Name).Value) & "','" & Val(RGrid.Rows(Rw).Cells(RoomQty.Name).Value) & "','" & Val(RGrid.Rows(Rw).Cells(ExpRate.Name).Value) & "') ") Then
                    Else
                        Result = False
                    End If
                Next
                If LStatus.Text = "CHECKIN" Then
                    PCheckoutDate.Tag = ExpectedOut
                End If

                If Result Then
                    SaveExpReceipt(VNos)
                    Clear()
                    ' A split save moves Splitroom from 1 to 2, so the next save no longer forces
                    ' ID to 0.
                    If Splitroom = 1 Then
                        Splitroom = 2
                    End If
                    Me.DialogResult = System.Windows.Forms.DialogResult.OK
                End If
            End If
        End If
    End Sub

End Class
