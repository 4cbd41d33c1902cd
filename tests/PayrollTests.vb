Imports System.Windows.Forms
Imports LanvaTec

' A month's attendance with its holidays, a salary increment, the salaries generated from the attendance
' and paid with the slip printed.
Public Class PayrollTests

    ''' <summary>
    ''' A fresh month is marked through the attendance screen by MarkMonth, and its stored duties
    ''' and per-staff session counts are then checked.
    ''' </summary>
    <Fact>
    Public Sub AMonthsAttendanceIsMarkedWithItsHolidays()
        Session.Login("ADMIN", "admin")
        Dim Month = Payroll.MarkMonth()
        ' Four duties are payable, because MarkMonth sets the month's holidays to its month days
        ' minus 4.
        Assert.Equal(4D, Sql_Decimal("Select Duties from Staffholidays_master Where Name=@p0", Month))
        ' Eight sessions are 4 marked days times a morning and an evening of 1 each.
        Assert.Equal(8D, Payroll.Sessions("PAY ANU", Month))
        ' Six sessions, because MarkMonth zeroes both of PAY BALU's sessions on the fourth day.
        Assert.Equal(6D, Payroll.Sessions("PAY BALU", Month))
        Session.Logout()
    End Sub

    ' Present All counts the staff present; Space on a morning marked present marks it absent.
    <Fact>
    Public Sub PresentAllIsCountedAndSpaceTogglesTheMorning()
        Session.Login("ADMIN", "admin")
        Payroll.StaffAccount("PAY ANU", 12000)
        ' The attendance screen opens as a child of the main form, and OpenedChild picks out the
        ' open instance.
        Session.Click(Program.MainForm().PL_ATTENDANCE)
        Dim Screen = Hotel.OpenedChild(Of frmStaffattendance)()
        ' Of the forms this handler receives, it acts only on the date dialog; it sets the
        ' calendar and confirms.
        Program.Answering(Sub(F)
                              Dim S = TryCast(F, DATESEARCH)
                              If S IsNot Nothing Then S.MCalender.SetDate(New Date(2025, 6, 10)) : S.OK_Button.PerformClick()
                          End Sub, Sub() Payroll.PressItem(Screen.TDate))
        Program.Answering(Sub(F)
                              Dim S = TryCast(F, frmStaffinfo)
                              If S Is Nothing Then Exit Sub
                              For Each R As DataGridViewRow In S.DGV.Rows
                                  ' Only PAY ANU is ticked, so Present All below has exactly one
                                  ' staff member to mark.
                                  If CStr(R.Cells(S.SName.Name).Value) = "PAY ANU" Then R.Cells(S.CheckIT.Name).Value = True
                              Next
                              S.SimpleButton1.PerformClick()
                          End Sub, Sub() Payroll.PressItem(Screen.BTNSearch))
        ' Present All marks the loaded staff present and updates the count caption, which should
        ' read "Present:1" for the single selection.
        Payroll.PressItem(Screen.BTNPresentall)
        Assert.Equal("Present:1", Screen.LPresents.Caption)
        Dim Row = Screen.PGRID.Rows.Cast(Of DataGridViewRow).Single(Function(R) CStr(R.Cells(Screen.Account.Name).Value) = "PAY ANU")
        ' The current cell must be the Morning cell of that row, because the Space key acts on the
        ' current cell.
        Screen.PGRID.CurrentCell = Row.Cells(Screen.Morning.Name)
        ' OnKeyDown is raised by name through the Hotel helper, so no real keystroke is needed.
        Hotel.RaiseOn(Screen.PGRID, "OnKeyDown", New KeyEventArgs(Keys.Space))
        ' A morning that Present All marked present reads 0 after Space, which means it is now
        ' absent.
        Assert.Equal(0, CInt(Row.Cells(Screen.Morning.Name).Value))
        Screen.Close()
        Session.Logout()
    End Sub

    <Fact>
    Public Sub ASalaryIsIncrementedByAPercentage()
        Session.Login("ADMIN", "admin")
        ' StaffAccount adds PAY CHITRA only if the name is missing, so Before below may not be
        ' 10000 on a rerun.
        Dim Staff = Payroll.StaffAccount("PAY CHITRA", 10000)
        Session.Click(Program.MainForm().PL_SALARY_INCREMENT)
        Dim Screen = Hotel.OpenedChild(Of Main_Salaryincrement)()
        Dim Row = Screen.DGV.Rows.Cast(Of DataGridViewRow).Single(Function(R) CStr(R.Cells(Screen.SName.Name).Value) = "PAY CHITRA")
        Dim Before = CDec(Row.Cells(Screen.NewSalary.Name).Value)
        Dim Shown As New List(Of String)
        ' Shown collects what HotelReply records for each form that appears during the action; it
        ' is asserted empty to mean that no message came up.
        Program.Answering(Sub(F) Hotel.HotelReply(F, Shown),
                          Sub()
                              Screen.DGV.CurrentCell = Row.Cells(Screen.Increment.Name)
                              Screen.DGV.BeginEdit(True)
                              ' Text goes through the grid's editing control, and EndEdit commits
                              ' it, as a user's typing would; "10%" is entered as a percentage,
                              ' not an amount.
                              Screen.DGV.EditingControl.Text = "10%"
                              Screen.DGV.EndEdit()
                          End Sub)
        Assert.Empty(Shown)
        ' A 10% rise multiplies the shown salary by 1.1, so 10000 becomes 11000.
        Assert.Equal(Before * 1.1D, CDec(Row.Cells(Screen.NewSalary.Name).Value))
        Program.Answering(Sub(F) Hotel.HotelReply(F, Shown), Sub() Screen.BTNSave.PerformClick())
        Assert.Contains("1 Increment(s) Saved", Shown)
        ' The stored increment is the difference, not the new salary: 10% of 10000 is 1000.
        Assert.Equal(Before * 0.1D, Sql_Decimal("Select Max(Amount) from Staffincrement_Body Where Account=@p0", Staff))
        Screen.Close()
        Session.Logout()
    End Sub

    <Fact>
    Public Sub SalariesAreGeneratedFromTheAttendancePaidAndTheSlipPrinted()
        Session.Login("ADMIN", "admin")
        ' MarkMonth supplies the attendance, with PAY ANU present 4 of 4 days and PAY BALU 3 of 4,
        ' against 4 payable duties.
        Dim Month = Payroll.MarkMonth()
        Payroll.PaymentAccount()
        ' PreviewBill arranges for the "SALARYPRINT" output to be previewed, which is checked at
        ' the end of this test.
        Hotel.PreviewBill("SALARYPRINT")
        Session.Click(Program.MainForm().PL_SALARY_PAYMENT)
        Dim Screen = Hotel.OpenedChild(Of Main_Salarypayment)()
        Dim Shown As New List(Of String)
        Dim Salaries As New Dictionary(Of String, Decimal)
        Program.Answering(Sub(F)
                              If TypeOf F Is frmSearchdialog Then
                                  ' The search dialog is given the month name that MarkMonth
                                  ' returned, so that month's salaries are generated.
                                  CType(F, frmSearchdialog).SEARCHTXT.Text = Month
                                  Session.ClickOn(CType(F, frmSearchdialog).BTN_OK)
                              ElseIf TypeOf F Is frmSalarycredits Then
                                  Dim C = CType(F, frmSalarycredits)
                                  For Each R As DataGridViewRow In C.DGV.Rows
                                      ' Salaries are keyed by staff name, so a repeated name keeps
                                      ' its last row; Val turns text into a number and gives 0 for
                                      ' non-numeric text.
                                      Salaries(CStr(R.Cells(C.SName.Name).Value)) = CDec(Val(R.Cells(C.Salary.Name).Value))
                                  Next
                                  C.LADD.PerformClick()
                              End If
                              Hotel.HotelReply(F, Shown)
                          End Sub, Sub() Session.ClickOn(Program.Controls(Screen).First(Function(C) C.Name = "BTNNEw")))
        Assert.Empty(Shown)
        ' PAY ANU attended every payable day, so the full 12000 is due.
        Assert.Equal(12000D, Salaries("PAY ANU"))
        ' 6750 is 9000 scaled by PAY BALU's 6 of 8 sessions.
        Assert.Equal(6750D, Salaries("PAY BALU"))
        Dim Anu = CInt(Sql_Decimal("Select ID from Master_Account Where Name='PAY ANU'"))
        ' The cash entry uses the month name as its voucher number and the account ID, not the
        ' name.
        Assert.Equal(12000D, Sql_Decimal("Select Sum(Credit) from Cash_Body Where VNo=@p0 And Type='Salary' And Account=@p1", Month, Anu))

        ' The payment is listed; its slip goes to the preview.
        Dim Row = Screen.GV.Rows.Cast(Of DataGridViewRow).Single(Function(R) CStr(R.Cells(Screen.SName.Name).Value) = "PAY ANU")
        ' With nothing else against PAY ANU, the listed net salary equals the generated 12000.
        Assert.Equal(12000D, CDec(Row.Cells(Screen.NetSalary.Name).Value))
        Dim Previewed As Boolean
        Program.Answering(Sub(F)
                              ' The preview window is recognised by holding a PagePreview control,
                              ' and it is closed so the action can return.
                              If Program.Controls(F).OfType(Of PagePreview).Any() Then Previewed = True : F.Close()
                          End Sub, Sub() Hotel.RaiseOn(Screen.GV, "OnCellClick", New DataGridViewCellEventArgs(Screen.PrintButton.Index, Row.Index)))
        Assert.True(Previewed, "salary slip preview")
        Screen.Close()
        Session.Logout()
    End Sub

    ' The salary report of a month: a staff member with no ledger entries has nothing paid and no old balance, so the
    ' net balance is the salary; the last row totals the columns.
    <Fact>
    Public Sub TheSalaryReportShowsTheNetBalanceAndTheTotals()
        Session.Login("ADMIN", "admin")
        Dim Staff = Payroll.StaffAccount("PAY DEV", 10000)
        ' Twenty duties, 11 holidays and 31 month days make a month with 20 payable duties.
        Sql_Execute("Insert Into Staffholidays_master(Name,Date,Duties,Holidays,Monthdays)Values('Jan-2020-Salary',@p0,20,11,31)", New Date(2020, 1, 1))
        ' One attendance row with a duty value of 10 gives half of the 20 payable duties.
        Sql_Execute("Insert Into Staffattendance_Body(Account,Date,Duty)Values(@p0,@p1,10)", Staff, New Date(2020, 1, 6))
        Using Screen As New REPSalary_Module
            Screen.Show()
            ' The check that a control is touched only from its own thread (off by default).
            Control.CheckForIllegalCrossThreadCalls = True
            Try
                Program.Answering(Sub(F)
                                      Dim S = TryCast(F, frmSEARCH)
                                      If S Is Nothing Then Exit Sub
                                      ' The search grid's second cell holds the salary-month name
                                      ' that is matched here.
                                      S.DGV.CurrentCell = S.DGV.Rows.Cast(Of DataGridViewRow).First(Function(R) CStr(R.Cells(1).Value) = "Jan-2020-Salary").Cells(1)
                                      Hotel.RaiseOn(S.DGV, "OnDoubleClick", EventArgs.Empty)
                                  End Sub, Sub() Session.ClickOn(Screen.Attendance))
                ' The load is waited on for at most 30 seconds; DoEvents keeps the form's messages
                ' flowing until the status reaches "100%".
                Dim Until = Now.AddSeconds(30)
                While Screen.LPStatus.Text <> "100%" AndAlso Now < Until
                    Application.DoEvents()
                End While
            Finally
                ' Finally restores the default, so later tests run with the check off even if the
                ' load fails.
                Control.CheckForIllegalCrossThreadCalls = False
            End Try
            ' PAY DEV is the only staff member with attendance in this month, so there are two
            ' rows: his and the totals row.
            Assert.Equal(2, Screen.DGV.Rows.Count)
            ' 10000 × 10/20 gives 5000 in the staff row's net balance cell.
            Assert.Equal("5000", CStr(Screen.DGV.Rows(0).Cells(10).Value))
            ' The totals row repeats that 5000, since it sums a single staff member.
            Assert.Equal(5000D, CDec(Screen.DGV.Rows(1).Cells(8).Value))
        End Using
        Session.Logout()
    End Sub

    ' Salary payments from the salary report: two months' salaries paid on one day keep a voucher each, and a
    ' cancelled amount box keeps the payment made before.
    <Fact>
    Public Sub EachSalaryMonthKeepsItsPaymentAndACancelledAmountKeepsIt()
        Session.Login("ADMIN", "admin")
        Dim Staff = Payroll.StaffAccount("PAY EVE", 10000)
        Using Screen As New REPSalary_Module
            Screen.Show()
            For M As Integer = 3 To 4
                ' Each month gets 20 duties and 10 attendance for PAY EVE, so each month's salary
                ' is half the basic.
                Sql_Execute("Insert Into Staffholidays_master(Name,Date,Duties,Holidays,Monthdays)Values(@p0,@p1,20,10,30)", Format(New Date(2021, M, 1), "MMM-yyyy") & "-Salary", New Date(2021, M, 1))
                Sql_Execute("Insert Into Staffattendance_Body(Account,Date,Duty)Values(@p0,@p1,10)", Staff, New Date(2021, M, 5))
            Next
            ' Each entry is "month|amount", and an empty amount means the amount box is cancelled.
            For Each Pay In {"Mar-2021-Salary|100", "Apr-2021-Salary|200", "Apr-2021-Salary|"}
                Dim Month = Pay.Split("|"c)(0), Amount = Pay.Split("|"c)(1)
                Program.Answering(Sub(F)
                                      Dim S = TryCast(F, frmSEARCH)
                                      If S Is Nothing Then Exit Sub
                                      ' The month is picked in the search grid by name and opened
                                      ' with a double click, as in the report test.
                                      S.DGV.CurrentCell = S.DGV.Rows.Cast(Of DataGridViewRow).First(Function(R) CStr(R.Cells(1).Value) = Month).Cells(1)
                                      Hotel.RaiseOn(S.DGV, "OnDoubleClick", EventArgs.Empty)
                                  End Sub, Sub() Session.ClickOn(Screen.Attendance))
                Dim Until = Now.AddSeconds(30)
                While Screen.LPStatus.Text <> "100%" AndAlso Now < Until
                    Application.DoEvents()
                End While
                ' Clearing the status keeps the next wait loop from ending at once on the previous
                ' load's "100%".
                Screen.LPStatus.Text = ""
                Program.Answering(Sub(F)
                                      ' The amount box's first text box gets the amount; OK pays
                                      ' it, and Cancel leaves the earlier payment as it was.
                                      Program.Controls(F).OfType(Of TextBox).First().Text = Amount
                                      Program.Press(F, If(Amount = "", "Cancel", "OK"))
                                  End Sub, Sub() Screen.PayToAmount(0))
            Next
        End Using
        ' 100 for March plus 200 for April gives 300; the cancelled April box added nothing and
        ' removed nothing.
        Assert.Equal(300D, Sql_Decimal("Select IsNull(Sum(Amount),0) from Cash_Body Where Account=@p0", Staff))
        Session.Logout()
    End Sub
End Class

' The payroll user's steps, through the program's screens.
Public Module Payroll

    ' A staff member (type 6) with a basic salary and the four job times the attendance needs, made once.
    Public Function StaffAccount(ByVal Name As String, ByVal Basic As Decimal) As Integer
        ' The check by name makes the insert happen once, so a second call keeps the first basic
        ' salary.
        If Sql_Decimal("Select Count(*) from Master_Account Where Name=@p0", Name) = 0 Then
            ' Only the times of day in the job times are set to something meaningful here:
            ' 9:00–13:00 and 14:00–18:00.
            Sql_Execute("Insert Into Master_Account(Name,Child,Root,Parent,IsGroup,AccountType,Phone1,City,Basicsalary,Jobtime1,Jobtime2,Jobtime3,Jobtime4)Values(@p0,@p0,'STAFF','STAFF',0,6,'9000000002','CHENNAI',@p1,@p2,@p3,@p4,@p5)",
                         Name, Basic, New Date(2026, 1, 1, 9, 0, 0), New Date(2026, 1, 1, 13, 0, 0), New Date(2026, 1, 1, 14, 0, 0), New Date(2026, 1, 1, 18, 0, 0))
        End If
        ' Sql_Decimal returns a decimal, so the ID is converted to Integer.
        Return CInt(Sql_Decimal("Select ID from Master_Account Where Name=@p0", Name))
    End Function

    ' The 'Salary Payment' account (type 10) the salary payment posts against, made once.
    Public Sub PaymentAccount()
        ' The account counts as present only if both the type and the name match.
        If Sql_Decimal("Select Count(*) from Master_Account Where AccountType=10 And Name='SALARY PAYMENT'") = 0 Then
            Sql_Execute("Insert Into Master_Account(Name,Child,Root,Parent,IsGroup,AccountType)Values('SALARY PAYMENT','SALARY PAYMENT','EXPENSES','EXPENSES',0,10)")
        End If
    End Sub

    Public Sub PressItem(ByVal Item As DevExpress.XtraBars.Ribbon.BackstageViewItem)
        ' OnPressed is non-public, so it is found and invoked by reflection; if the item type has
        ' no such method, GetMethod returns Nothing and the call throws.
        Item.GetType().GetMethod("OnPressed", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(Item, Nothing)
        ' DoEvents lets the UI work queued by the press run before the caller goes on.
        Application.DoEvents()
    End Sub

    Public Function Sessions(ByVal Staff As String, ByVal Month As String) As Decimal
        ' Morning and Evening are summed with nulls as 0 over the staff member's rows whose
        ' Monthname is the ID of the named salary month.
        Return Sql_Decimal("Select Sum(IsNull(Morning,0)+IsNull(Evening,0)) from Staffattendance_Body Where Account=(Select ID from Master_Account Where Name=@p0) And Monthname=(Select ID from Staffholidays_master Where Name=@p1)", Staff, Month)
    End Function

    ' The attendance of this month's first four days for PAY ANU (12000) and PAY BALU (9000, absent on the
    ' fourth), and the month's holidays set so that four duties are payable. Returns the salary month's name.
    Public Function MarkMonth() As String
        StaffAccount("PAY ANU", 12000)
        StaffAccount("PAY BALU", 9000)
        Session.Click(Program.MainForm().PL_ATTENDANCE)
        Dim Screen = Hotel.OpenedChild(Of frmStaffattendance)()
        ' The month is the current one, so the month name returned depends on the day the test
        ' runs.
        Dim First = New Date(Now.Year, Now.Month, 1)
        Dim Shown As New List(Of String)
        For D As Integer = 0 To 3
            Dim Day = First.AddDays(D)
            Program.Answering(Sub(F)
                                  Dim S = TryCast(F, DATESEARCH)
                                  If S Is Nothing Then Exit Sub
                                  S.MCalender.SetDate(Day)
                                  S.OK_Button.PerformClick()
                              End Sub, Sub() PressItem(Screen.TDate))
            Program.Answering(Sub(F)
                                  Dim S = TryCast(F, frmStaffinfo)
                                  If S Is Nothing Then Exit Sub
                                  For Each R As DataGridViewRow In S.DGV.Rows
                                      ' Every account named with the "PAY " prefix is ticked,
                                      ' including staff left by other tests.
                                      If CStr(R.Cells(S.SName.Name).Value).StartsWith("PAY ") Then R.Cells(S.CheckIT.Name).Value = True
                                  Next
                                  S.SimpleButton1.PerformClick()
                              End Sub, Sub() PressItem(Screen.BTNSearch))
            PressItem(Screen.BTNPresentall)
            For Each R As DataGridViewRow In Screen.PGRID.Rows
                ' D = 3 is the fourth day; only PAY BALU is then set absent for both sessions.
                If D = 3 And CStr(R.Cells(Screen.Account.Name).Value) = "PAY BALU" Then
                    R.Cells(Screen.Morning.Name).Value = 0
                    R.Cells(Screen.Evening.Name).Value = 0
                End If
            Next
            ' Each day is saved separately, so four "Stored Successfully" messages are expected.
            Program.Answering(Sub(F) Hotel.HotelReply(F, Shown), Sub() PressItem(Screen.BTNSave))
        Next
        Assert.Equal(4, Shown.Where(Function(S) S = "Stored Successfully").Count())
        ' The name has the same "MMM-yyyy" and "-Salary" shape as the month names inserted in the
        ' report tests.
        Dim Month = Format(First, "MMM-yyyy") & "-Salary"
        Program.Answering(Sub(F)
                              Dim H = TryCast(F, frmHoliday)
                              If H IsNot Nothing Then
                                  Dim R = H.DGV.Rows.Cast(Of DataGridViewRow).First(Function(X) CStr(X.Cells(H.MName.Name).Value) = Month)
                                  ' Holidays are month days minus 4, so a 30-day month gets 26
                                  ' holidays and 4 payable duties.
                                  R.Cells(H.Holidays.Name).Value = CInt(R.Cells(H.MonthDays.Name).Value) - 4
                                  ' Raising CellEndEdit makes the form react to the changed cell
                                  ' as it would after a typed edit, before the save.
                                  Hotel.RaiseOn(H.DGV, "OnCellEndEdit", New DataGridViewCellEventArgs(R.Cells(H.Holidays.Name).ColumnIndex, R.Index))
                                  H.BTNSave.PerformClick()
                              End If
                              Hotel.HotelReply(F, Shown)
                          End Sub, Sub() PressItem(Screen.BTNAttendance))
        Assert.Contains("Updated", Shown)
        Screen.Close()
        Return Month
    End Function
End Module
