' Loads one hotel booking into this reservation form and works out its charges and balance.
' LoadInfo fills the labels, tags, member list and the Check_In_Time and Check_OUT_Time fields
' from a HotelBooking_Body row. It then adjusts the checkout time according to the status text,
' sometimes through a date dialog, and marks an overdue checkout in red. Cal prices one RGrid row,
' with or without GST depending on the GST checkbox that LoadInfo sets. summ then adds up the
' TAmount cells Cal wrote, the receipts and the expenses, so Cal must run on each row before summ.
' Splitroom and NoNeedCheckIn must be set before LoadInfo, which reads them.
Partial Public Class frmReservationform
    Inherits DevExpress.XtraEditors.XtraForm

    Public ID As Integer
    ''' <summary>
    ''' When this is 1, LoadInfo disables BTN_UPDATE.
    ''' </summary>
    Public Splitroom As Integer
    ''' <summary>
    ''' LoadInfo sets these from the stored CheckINTime and CheckOutTime, then may replace them with
    ''' Now or a date the user picks.
    ''' </summary>
    Public Check_In_Time, Check_OUT_Time As DateTime
    ''' <summary>
    ''' Any value other than 0 makes LoadInfo skip the CHECKIN branch, so the check-in time is not
    ''' reset and no checkout dialog appears.
    ''' </summary>
    Public NoNeedCheckIn As Integer

    Friend WithEvents VNo As System.Windows.Forms.Label
    Friend WithEvents LStatus As System.Windows.Forms.Label
    Friend WithEvents PMembers As System.Windows.Forms.CheckedListBox
    Friend WithEvents PName As System.Windows.Forms.Label
    Friend WithEvents PCheckInDate As System.Windows.Forms.Label
    Friend WithEvents BTN_UPDATE As System.Windows.Forms.Button
    Friend WithEvents RGrid As System.Windows.Forms.DataGridView
    Friend WithEvents EGrid As System.Windows.Forms.DataGridView
    Friend WithEvents eamount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LBalanceType As System.Windows.Forms.Label
    Friend WithEvents LBalance As System.Windows.Forms.Label
    Friend WithEvents LComission As System.Windows.Forms.Label
    Friend WithEvents LOnlineCost As System.Windows.Forms.Label
    Friend WithEvents LCash As System.Windows.Forms.Label
    Friend WithEvents LCard As System.Windows.Forms.Label
    Friend WithEvents LCredit As System.Windows.Forms.Label
    Friend WithEvents LShiftingVNo As System.Windows.Forms.Label
    Friend WithEvents LExtraPerson As System.Windows.Forms.Label
    Friend WithEvents LAmount As System.Windows.Forms.Label
    Friend WithEvents LAllowedPerson As System.Windows.Forms.Label
    Friend WithEvents LExpense As System.Windows.Forms.Label
    Friend WithEvents BTN_GST_Bill_Issued As System.Windows.Forms.CheckBox
    Friend WithEvents LRestaurent As System.Windows.Forms.Label
    Friend WithEvents LNetamount As System.Windows.Forms.Label
    Friend WithEvents LShiftpayment As System.Windows.Forms.Label
    Friend WithEvents LAdvance As System.Windows.Forms.Label
    Friend WithEvents LBookingVNo As System.Windows.Forms.Label
    Friend WithEvents PRemarks As System.Windows.Forms.TextBox
    Friend WithEvents PCheckoutDate As System.Windows.Forms.Label
    Friend WithEvents LGraceHrs As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Panel42 As System.Windows.Forms.Panel
    Friend WithEvents PActualoutDate As System.Windows.Forms.Label
    Friend WithEvents PChild As System.Windows.Forms.TextBox
    Friend WithEvents PAdult As System.Windows.Forms.TextBox
    Friend WithEvents LBookNo As System.Windows.Forms.TextBox
    Friend WithEvents LBookingType As System.Windows.Forms.Label
    Friend WithEvents LBookingReferrence As System.Windows.Forms.Label
    Friend WithEvents Plantxt As System.Windows.Forms.Label
    Friend WithEvents PStaff As System.Windows.Forms.Label
    Friend WithEvents RTGrid As System.Windows.Forms.DataGridView
    Friend WithEvents RTParticular As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RTReceipt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RoomNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RoomQty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TDays As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GRate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TRate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ExPer As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ExpRate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ExAmt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Disc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Gross As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GST As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GstAmount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TAmount As System.Windows.Forms.DataGridViewTextBoxColumn

    Public Sub LoadInfo(ByVal ID As Integer)
        If Splitroom = 1 Then BTN_UPDATE.Enabled = False
        ' With compulsory GST the checkbox is locked on. The GstBill check further down only
        ' unchecks it when this option is not 1.
        If MAINFORM.GENERAL_OPTIONS_1.Item("Hotel_GST_Compulsory") = 1 Then
            BTN_GST_Bill_Issued.Checked = True
            BTN_GST_Bill_Issued.Enabled = False
        End If
        ' Most nullable columns are wrapped in IsNull, so the Val calls and Text assignments below
        ' get a value instead of DBNull. VNo, BookingNo, BookingType and Members are read without
        ' that wrapper.
        Dim dummy As DataTable = Get_Datatable("Select VNo,Date,iSnULL(G_VNo,'') as G_VNo,IsNull(GSTBill,0) as GSTBill,iSnULL(FoodPlan,'') as FoodPlan,IsNull(Credit,0) as Credit,IsNull(Symptoms,'') as Symptoms,IsNull(OnlineCost,0) as OnlineCost,IsNull(GraceHours,0) as GraceHours,AccountID,Time,BookingType,BookingNo,IsNull(BookingRef,0) as BookingRef ,StaffID,Adult,Child,Members,Symptoms,Waiting ,CheckIn ,CheckOut,RoomNo,Status,CheckINTime,CheckOutTime,IsNull(Restaurent,0) as Restaurent,IsNull(Expenses,0) as Expenses,IsNull(Commision,0) as Commision ,IsNull(Card,0) as Card,IsNull(Cash,0) as Cash,IsNull(Balance,0 ) as Balance,IsNull(Refund,0) as Refund,IsNull(Advance,0) as Advance,IsNull(Shiftamount,0) as Shiftamount,IsNull(Shiftvno,0) as Shiftvno From HotelBooking_Body Where ID='" & ID & "'")
        For I = 0 To dummy.Rows.Count - 1
            LBookingVNo.Text = dummy.Rows(I).Item("VNo")
            PName.Tag = Val(dummy.Rows(I).Item("AccountID"))
            ' The account ID is kept in PName.Tag and handed to AccountInfo before the remaining
            ' fields are filled.
            AccountInfo(Val(PName.Tag))

            PStaff.Tag = Val(dummy.Rows(I).Item("StaffID"))
            LBookingReferrence.Tag = Val(dummy.Rows(I).Item("BookingRef"))
            VNo.Text = dummy.Rows(I).Item("VNo")
            ' VNo shows G_VNo instead of VNo only when LStatus already reads "CHECKOUTED" at this
            ' point.
            If LStatus.Text = "CHECKOUTED" Then VNo.Text = dummy.Rows(I).Item("G_VNo")
            PRemarks.Text = dummy.Rows(I).Item("Symptoms")
            PStaff.Text = SingleString("Select Name from Master_Account Where ID='" & Val(PStaff.Tag) & "'")
            LShiftingVNo.Text = Val(dummy.Rows(I).Item("ShiftVNo"))
            ' Overwrites the raw shift ID written one line earlier with the VNo of the booking row
            ' that ID points to.
            LShiftingVNo.Text = SingleString("Select VNo from Hotelbooking_body Where ID='" & Val(dummy.Rows(I).Item("ShiftVNo")) & "'")
            LBookingReferrence.Text = SingleString("Select Name+' - '+FullName + ' '+Phone1 from Master_Account Where ID='" & Val(LBookingReferrence.Tag) & "'")
            PAdult.Text = Val(dummy.Rows(I).Item("Adult"))
            PChild.Text = Val(dummy.Rows(I).Item("Child"))
            Plantxt.Text = dummy.Rows(I).Item("FoodPlan")
            LCard.Text = Val(dummy.Rows(I).Item("Card"))
            LCash.Text = Val(dummy.Rows(I).Item("Cash"))
            LCredit.Text = Val(dummy.Rows(I).Item("Credit"))
            LOnlineCost.Text = Val(dummy.Rows(I).Item("OnlineCost"))
            If Val(LOnlineCost.Text) <> 0 Then
                BTN_GST_Bill_Issued.CheckState = CheckState.Checked
            End If
            LAdvance.Text = Val(dummy.Rows(I).Item("Advance"))
            ' The label shows Balance plus Refund. The type label below says "Balance" when
            ' Balance is non-zero and "Refund" otherwise. For example, Balance 0 and Refund 500
            ' give 500 labelled "Refund".
            LBalance.Text = Val(dummy.Rows(I).Item("Balance")) + Val(dummy.Rows(I).Item("Refund"))
            If Val(Val(dummy.Rows(I).Item("Balance"))) <> 0 Then
                LBalanceType.Text = "Balance"
            Else
                LBalanceType.Text = "Refund"
            End If
            ' This runs after the OnlineCost check, so the stored GstBill flag decides the final
            ' checkbox state, unless GST is compulsory.
            If Val(dummy.Rows(I).Item("GstBill")) = 1 Then
                BTN_GST_Bill_Issued.CheckState = CheckState.Checked
            ElseIf MAINFORM.GENERAL_OPTIONS_1.Item("Hotel_GST_Compulsory") <> 1 Then
                BTN_GST_Bill_Issued.CheckState = CheckState.Unchecked
            End If
            LBookNo.Text = dummy.Rows(I).Item("BookingNo")
            LComission.Text = dummy.Rows(I).Item("Commision")
            LBookingType.Text = dummy.Rows(I).Item("BookingType")
            LGraceHrs.Text = Val(dummy.Rows(I).Item("GraceHours"))
            LBookingType.Tag = 1
            ' Each date label keeps two forms: Text in dd/MM/yyyy for display and Tag in
            ' MM/dd/yyyy. The Tag form is the one later placed in SQL and parsed with ParseExact.
            PCheckInDate.Tag = Format(dummy.Rows(I).Item("CHECKINTIME"), "MM/dd/yyyy hh:mm ttt")
            PCheckInDate.Text = Format(dummy.Rows(I).Item("CHECKINTIME"), "dd/MM/yyyy hh:mm ttt")
            Check_In_Time = dummy.Rows(I).Item("CHECKINTIME")
            PCheckoutDate.Text = Format(dummy.Rows(I).Item("CHECKOUTTIME"), "dd/MM/yyyy hh:mm ttt")
            PCheckoutDate.Tag = Format(dummy.Rows(I).Item("CHECKOUTTIME"), "MM/dd/yyyy hh:mm ttt")
            PActualoutDate.Text = Format(dummy.Rows(I).Item("CHECKOUTTIME"), "dd/MM/yyyy hh:mm ttt")
            PActualoutDate.Tag = Format(dummy.Rows(I).Item("CHECKOUTTIME"), "MM/dd/yyyy hh:mm ttt")
            Check_OUT_Time = dummy.Rows(I).Item("CHECKOUTTIME")

            Dim members As String = dummy.Rows(I).Item("Members").ToString()
            ' Every comma-separated part becomes a checked item. SetItemChecked(J) hits the new
            ' item only while PMembers starts out empty.
            Dim words As String() = members.Split(New Char() {","c})
            For J = 0 To words.Length - 1
                PMembers.Items.Add(words(J))
                PMembers.SetItemChecked(J, True)
            Next J
        Next

        ' On check-in the stored dates are replaced. In automatic mode (CHECKOUT_MANUAL_FORMAT 0)
        ' check-in becomes Now, and the user then picks a checkout time.
        If LStatus.Text = "CHECKIN" And NoNeedCheckIn = 0 Then
            If Val(MAINFORM.GENERAL_OPTIONS_1.Item("CHECKOUT_MANUAL_FORMAT")) = 0 Then
                PCheckInDate.Tag = Format(Now, "MM/dd/yyyy hh:mm ttt")
                PCheckInDate.Text = Format(Now, "dd/MM/yyyy hh:mm ttt")
                Check_In_Time = Now
            End If


            Dim Frm As New frmOneDatesearch
            ' In automatic mode the picker cannot go earlier than Now and defaults to one day
            ' later. In manual mode it opens at the stored checkout time.
            If Val(MAINFORM.GENERAL_OPTIONS_1.Item("CHECKOUT_MANUAL_FORMAT")) = 0 Then
                Frm.MCalender.MinDate = Now
                Frm.MCalender.Value = Now.AddDays(1)
            Else
                Frm.MCalender.Value = Check_OUT_Time
            End If
            Frm.TITLELabel.Text = "CHECK OUT TIME"
            ' OK copies the picked time into both the planned and actual checkout labels. Cancel
            ' sets this form's DialogResult to Cancel and its Tag to 0 for the caller to check.
            If Frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                Panel42.Visible = False
                Label40.Text = "Checkout Time"
                PActualoutDate.Text = Format(Frm.MCalender.Value, "dd/MM/yyyy hh:mm ttt")
                PActualoutDate.Tag = Format(Frm.MCalender.Value, "MM/dd/yyyy hh:mm ttt")
                PCheckoutDate.Text = Format(Frm.MCalender.Value, "dd/MM/yyyy hh:mm ttt")
                PCheckoutDate.Tag = Format(Frm.MCalender.Value, "MM/dd/yyyy hh:mm ttt")
                Check_OUT_Time = Frm.MCalender.Value
            Else
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
                Me.Tag = 0
            End If
        End If
        ' At checkout the planned checkout becomes Now, while PActualoutDate keeps the stored
        ' time.
        If LStatus.Text = "CHECKOUT" Then
            PCheckoutDate.Tag = Format(Now, "MM/dd/yyyy hh:mm ttt")
            PCheckoutDate.Text = Format(Now, "dd/MM/yyyy hh:mm ttt")
            Check_OUT_Time = Now
        End If
        ' The second pair of assignments replaces the first, so in a booking PCheckoutDate ends up
        ' showing Check_OUT_Time.
        If LStatus.Text = "BOOKING" Then
            PCheckoutDate.Tag = Format(Check_In_Time, "MM/dd/yyyy hh:mm ttt")
            PCheckoutDate.Text = Format(Check_In_Time, "dd/MM/yyyy hh:mm ttt")
            PCheckoutDate.Tag = Format(Check_OUT_Time, "MM/dd/yyyy hh:mm ttt")
            PCheckoutDate.Text = Format(Check_OUT_Time, "dd/MM/yyyy hh:mm ttt")
        End If

        Try
            ' The database returns 1 when the actual-checkout Tag text is earlier than its current
            ' time, and 0 otherwise.
            Dim exceedtime As Integer = SingleInteger("Select Case When '" & PActualoutDate.Tag & "'< Getdate() Then 1 else 0 end ", False)
            ' In manual mode an overdue stay has its planned checkout pulled back to the actual
            ' checkout time, and Check_OUT_Time is parsed from the same MM/dd/yyyy Tag.
            If Val(MAINFORM.GENERAL_OPTIONS_1.Item("CHECKOUT_MANUAL_FORMAT")) = 1 Then
                If exceedtime = 1 Then
                    PCheckoutDate.Tag = PActualoutDate.Tag
                    PCheckoutDate.Text = PActualoutDate.Text
                    Check_OUT_Time = DateTime.ParseExact(PActualoutDate.Tag.ToString(), "MM/dd/yyyy hh:mm ttt", Globalization.CultureInfo.CurrentCulture)
                End If
            End If
            ' The red colour is applied for any overdue time, in either mode. If the query or the
            ' parse throws, the empty Catch leaves the dates as they were set above.
            If exceedtime = 1 Then PCheckoutDate.ForeColor = Color.Red
        Catch ex As Exception

        End Try


    End Sub

    Public Sub Cal(ByVal i As Integer)
        ' A cell value that Val cannot read throws here. The empty Catch then leaves the rest of
        ' the row as it was, with ExAmt possibly already written.
        Try
            ' Extra amount = extra-person rate × extra persons × days. For example, 300 × 1 × 3 =
            ' 900.
            RGrid.Rows(i).Cells(ExAmt.Name).Value = (Val(RGrid.Rows(i).Cells(ExpRate.Name).Value) * Val(RGrid.Rows(i).Cells(ExPer.Name).Value) * Val(RGrid.Rows(i).Cells(TDays.Name).Value))
            Dim Roomc As Decimal = 0
            ' A blank or zero room quantity counts as one room.
            If Val(RGrid.Rows(i).Cells(RoomQty.Name).Value) <> 0 Then
                Roomc = Val(RGrid.Rows(i).Cells(RoomQty.Name).Value)
            Else
                Roomc = 1
            End If
            ' The GST rate cell is set to 12 on every call, replacing whatever the cell held.
            RGrid.Rows(i).Cells(GST.Name).Value = 12

            ' Changing column visibility here affects the whole grid, so the last row priced
            ' decides which rate column is shown.
            If BTN_GST_Bill_Issued.CheckState = CheckState.Checked Then
                TRate.Visible = False
                GRate.Visible = True
                GST.Visible = True
                Gross.Visible = True
                ' Taxable = GRate × rooms × days + extra amount − discount. With GRate 1000, 2
                ' rooms, 3 days, extra 900 and discount 100, Taxable = 6000 + 900 − 100 = 6800.
                ' GST at 12% is 816, so TAmount is 7616.
                Dim Taxable As Decimal = ((Val(RGrid.Rows(i).Cells(GRate.Name).Value) * Roomc) * Val(RGrid.Rows(i).Cells(TDays.Name).Value) + Val(RGrid.Rows(i).Cells(ExAmt.Name).Value)) - Val(RGrid.Rows(i).Cells(Disc.Name).Value)
                RGrid.Rows(i).Cells(Gross.Name).Value = Taxable
                RGrid.Rows(i).Cells(GstAmount.Name).Value = Math.Round(Taxable * (Val(RGrid.Rows(i).Cells(GST.Name).Value) / 100), 2)
                RGrid.Rows(i).Cells(TAmount.Name).Value = Taxable + Val(RGrid.Rows(i).Cells(GstAmount.Name).Value)
            Else
                TRate.Visible = True
                GRate.Visible = False
                GST.Visible = False
                Gross.Visible = False
                ' Without a GST bill the same formula uses TRate and adds no tax.
                RGrid.Rows(i).Cells(TAmount.Name).Value = ((Val(RGrid.Rows(i).Cells(TRate.Name).Value) * Roomc) * Val(RGrid.Rows(i).Cells(TDays.Name).Value) + Val(RGrid.Rows(i).Cells(ExAmt.Name).Value)) - Val(RGrid.Rows(i).Cells(Disc.Name).Value)
            End If

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Recalculates the totals from the three grids. It resets the card, cash and advance values
    ''' that LoadInfo read from the database.
    ''' </summary>
    Public Sub summ()
        Try
            LAmount.Text = 0
            LExtraPerson.Text = 0
            LAllowedPerson.Text = 0
            For I = 0 To RGrid.Rows.Count - 1
                LAmount.Text = Val(LAmount.Text) + Val(RGrid.Rows(I).Cells(TAmount.Name).Value)
                Dim RoomNumber As Integer = Val(RGrid.Rows(I).Cells(RoomQty.Name).Value)
                If RoomNumber = 0 Then RoomNumber = 1
                ' The allowed-person count comes from the ExPer cell's Tag, not its Value,
                ' multiplied by the room count (blank or zero counts as 1).
                LAllowedPerson.Text = Val(LAllowedPerson.Text) + (Val(RGrid.Rows(I).Cells(ExPer.Name).Tag) * RoomNumber)
                LExtraPerson.Text = Val(LExtraPerson.Text) + Val(RGrid.Rows(I).Cells(ExPer.Name).Value)
            Next
            LAdvance.Text = 0
            LCard.Text = 0
            LCash.Text = 0
            For K = 0 To RTGrid.Rows.Count - 1
                ' Receipt rows are matched by words in the particular text, ignoring case. A row
                ' such as "Advance Cash" is added to both advance and cash. An empty particular
                ' cell makes ToString throw, and the Catch then leaves the remaining labels at
                ' their reset values.
                If RTGrid.Rows(K).Cells(RTParticular.Name).Value.ToString.ToLower.Contains("advance") Then
                    LAdvance.Text = Val(LAdvance.Text) + Val(RTGrid.Rows(K).Cells(RTReceipt.Name).Value)
                End If
                Dim R As String = RTGrid.Rows(K).Cells(RTParticular.Name).Value
                If RTGrid.Rows(K).Cells(RTParticular.Name).Value.ToString.ToLower.Contains("card") Then
                    LCard.Text = Val(LCard.Text) + Val(RTGrid.Rows(K).Cells(RTReceipt.Name).Value)
                End If
                If RTGrid.Rows(K).Cells(RTParticular.Name).Value.ToString.ToLower.Contains("cash") Then
                    LCash.Text = Val(LCash.Text) + Val(RTGrid.Rows(K).Cells(RTReceipt.Name).Value)
                End If
            Next
            LExpense.Text = 0
            For K = 0 To EGrid.Rows.Count - 1
                LExpense.Text = Val(LExpense.Text) + Val(EGrid.Rows(K).Cells(eamount.Name).Value)
            Next
            ' Val returns Double, so Math.Round to 0 places rounds halves to even: 2.5 gives 2 and
            ' 3.5 gives 4.
            LNetamount.Text = Math.Round(Val(LAmount.Text) + Val(LExpense.Text) + Val(LRestaurent.Text) + Val(LShiftpayment.Text), 0)
            ' Balance = card + cash − net + credit. Advance is not part of it. For example, net
            ' 8000, card 3000, cash 2000 and credit 1000 give −2000.
            Dim Balance As Decimal = (Val(LCard.Text) + Val(LCash.Text)) - Val(LNetamount.Text) + Val(LCredit.Text)
            ' A negative result means money is still owed and is shown as "Balance". Zero or more
            ' is shown as "Refund", and both cases display the absolute amount.
            If Balance < 0 Then
                LBalanceType.Text = "Balance"
                LBalance.Text = Math.Abs(Balance)
            Else
                LBalanceType.Text = "Refund"
                LBalance.Text = Math.Abs(Balance)
            End If
        Catch ex As Exception

        End Try
    End Sub
End Class
