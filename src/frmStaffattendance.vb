Public Class frmStaffattendance
    ''' <summary>
    ''' DateValue holds the working day as "yyyy-MM-dd" text. Every query, insert and save compares
    ''' against this text or embeds it, so it must be set before Get_Voucherinfo runs.
    ''' </summary>
    Dim DateValue As String = ""
    ''' <summary>
    ''' COMPANY_WISE_ACCOUNT_TYPE and CompanyWise are read from the general options on load. CWStr
    ''' is the extra filter appended to the attendance query and stays empty unless the company-wise
    ''' test below sets it.
    ''' </summary>
    Dim COMPANY_WISE_ACCOUNT_TYPE As String = ""
    Dim CompanyWise As Integer = 0
    Dim CWStr As String = ""
    ''' <summary>
    ''' F5 runs the same staff picker as the Search button, passing Nothing because that handler
    ''' reads neither argument.
    ''' </summary>
    Private Sub frmOpeningreceipt_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F5 Then
            BTNSearch_ItemClick(Nothing, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Reloads the grid for DateValue in a fixed order: build the company filter, make sure the
    ''' salary month row exists, query the day's rows, fill the grid, colour absences, then
    ''' recompute totals. SectionID is not read in this body, and callers pass 0.
    ''' </summary>
    Sub Get_Voucherinfo(ByVal SectionID As String)
        Dim Adate As Boolean
        Try

            If CompanyWise = 1 Then
                ' The pattern needs a 6 that is not part of a longer number. For example, "3,6,9"
                ' or "6" match, but "16" or "60" do not.
                If System.Text.RegularExpressions.Regex.IsMatch(COMPANY_WISE_ACCOUNT_TYPE, "(^|\D)6(\D|$)") Then
                    CWStr = "  And Account In (Select id from Master_Account Where Company= " & MAINFORM.CompanyName.Tag & " and accounttype=6 ) "
                End If
            End If

        Catch ex As Exception

        End Try
        Dim dt As New DataTable
        Call PGRID.Rows.Clear()
        Dim k As Integer = 0, I As Integer = 0
        Call PGRID.Rows.Clear()
        Adate = False
        ' Runs before the query so SalaryMonth.Tag matches the month of DateValue; BTNSearch later
        ' stores that Tag as Monthname on new rows.
        Call Salary_Month()
        ' Each attendance row picks up the staff member's phone, name, city, release date and Bata
        ' from Master_Account through subqueries keyed on Account.
        dt = General_Class.Get_Datatable("Select Id,Morning ,Evening ,Permission,MIntime ,EIntime ,MOuttime ,EOuttime,Account,(Select Phone1  from Master_Account Where ID=M.Account ) as Phone1,(Select Name from Master_Account Where ID=M.Account ) as Name,(Select City from Master_Account Where ID=M.Account ) as Address1,Narrations,(Select Dateofreleave  from Master_Account Where ID=M.Account ) as Dateofreleave, (Select Bata   from Master_Account Where ID=M.Account ) as Bata   from Staffattendance_Body M where  DATE='" & DateValue & "' " & CWStr & "")


        For i = 0 To dt.Rows.Count - 1
            PGRID.Rows.Add()
            PGRID.Rows(I).Cells(Account.Name).Value = dt.Rows(i)("Name")
            PGRID.Rows(I).Cells(Phone.Name).Value = dt.Rows(i)("Phone1")
            PGRID.Rows(I).Cells(Morning.Name).Value = Val(dt.Rows(i)("Morning"))

            ' Time cells get the formatted text with a leading space, and the Tag keeps the same
            ' text. CellMouseClick seeds its picker from the Tag, and Save glues the Value
            ' straight onto DateValue, where the space separates date and time.
            PGRID.Rows(I).Cells(MInTime.Name).Value = Format(dt.Rows(i)("MIntime"), " hh:mm:ss ttt")
            PGRID.Rows(I).Cells(MoutTime.Name).Value = Format(dt.Rows(i)("Mouttime"), " hh:mm:ss ttt")
            PGRID.Rows(I).Cells(MInTime.Name).Tag = Format(dt.Rows(i)("MIntime"), " hh:mm:ss ttt")
            PGRID.Rows(I).Cells(MoutTime.Name).Tag = Format(dt.Rows(i)("Mouttime"), " hh:mm:ss ttt")


            PGRID.Rows(I).Cells(Evening.Name).Value = Val(dt.Rows(i)("Evening"))
            PGRID.Rows(I).Cells(EInTime.Name).Value = Format(dt.Rows(i)("EIntime"), " hh:mm:ss ttt")
            PGRID.Rows(I).Cells(EOutTime.Name).Value = Format(dt.Rows(i)("EOuttime"), " hh:mm:ss ttt")
            PGRID.Rows(I).Cells(EInTime.Name).Tag = Format(dt.Rows(i)("EIntime"), " hh:mm:ss ttt")
            PGRID.Rows(I).Cells(EOutTime.Name).Tag = Format(dt.Rows(i)("EOuttime"), " hh:mm:ss ttt")
            PGRID.Rows(I).Cells(Narrations.Name).Value = dt.Rows(i)("Narrations")

            ' Adate flips once any row has Morning or Evening set to 1. On a day where nobody is
            ' marked yet, no row is coloured as absent.
            If Adate = False Then
                If Val(PGRID.Rows(I).Cells(Morning.Name).Value) = 1 Or Val(PGRID.Rows(I).Cells(Evening.Name).Value) = 1 Then
                    Adate = True
                End If
            End If

            ' The Account cell Tag carries the Master_Account ID, used on save and for the Bata
            ' update. The row Tag carries the Staffattendance_Body ID, the WHERE key when saving.
            PGRID.Rows(I).Cells(Account.Name).Tag = Val(dt.Rows(i)("Account"))
            PGRID.Rows(I).Tag = Val(dt.Rows(i)("ID"))
            Try
                ' If converting Bata throws, the catch leaves the cell empty and the row still
                ' loads.
                PGRID.Rows(I).Cells(Bata.Name).Value = Val(dt.Rows(i)("Bata"))
  
            Catch ex As Exception

            End Try

            ' Leaves the cursor on the first row's Morning cell, so Space toggling works straight
            ' after loading.
            PGRID.Focus()
            PGRID.CurrentCell = PGRID.Rows(0).Cells(Morning.Name)

            k = k + 1
        Next

        ' Morning off colours the name, phone and morning cells; Evening off colours the evening
        ' cells and narration. For example, a row with Morning 1 and Evening 0 shows only its
        ' evening side in brown.
        If Adate = True Then
            For I = 0 To PGRID.Rows.Count - 1
                Try
                    If Val(PGRID.Rows(I).Cells(Morning.Name).Value) = 0 Then
                        PGRID.Rows(I).Cells(Account.Name).Style.ForeColor = Color.White
                        PGRID.Rows(I).Cells(Account.Name).Style.BackColor = Color.Brown
                        PGRID.Rows(I).Cells(Phone.Name).Style.ForeColor = Color.White
                        PGRID.Rows(I).Cells(Phone.Name).Style.BackColor = Color.Brown
                        PGRID.Rows(I).Cells(Morning.Name).Style.ForeColor = Color.White
                        PGRID.Rows(I).Cells(Morning.Name).Style.BackColor = Color.Brown
                        PGRID.Rows(I).Cells(MInTime.Name).Style.ForeColor = Color.White
                        PGRID.Rows(I).Cells(MInTime.Name).Style.BackColor = Color.Brown
                        PGRID.Rows(I).Cells(MoutTime.Name).Style.ForeColor = Color.White
                        PGRID.Rows(I).Cells(MoutTime.Name).Style.BackColor = Color.Brown
                    End If
                    If Val(PGRID.Rows(I).Cells(Evening.Name).Value) = 0 Then
                        PGRID.Rows(I).Cells(Evening.Name).Style.ForeColor = Color.White
                        PGRID.Rows(I).Cells(Evening.Name).Style.BackColor = Color.Brown
                        PGRID.Rows(I).Cells(EInTime.Name).Style.ForeColor = Color.White
                        PGRID.Rows(I).Cells(EInTime.Name).Style.BackColor = Color.Brown
                        PGRID.Rows(I).Cells(EOutTime.Name).Style.ForeColor = Color.White
                        PGRID.Rows(I).Cells(EOutTime.Name).Style.BackColor = Color.Brown
                        PGRID.Rows(I).Cells(Narrations.Name).Style.ForeColor = Color.White
                        PGRID.Rows(I).Cells(Narrations.Name).Style.BackColor = Color.Brown
                    End If
                Catch ex As Exception

                End Try
            Next

        End If
        Call Summations()
    End Sub
    ''' <summary>
    ''' A row counts as present if either session is on, and as absent only when both are off. For
    ''' example, rows (1,0, Bata 50), (0,1, Bata 40) and (0,0, Bata 30) give Present 2, Absent 1,
    ''' Total 3 and Bata Rs.90.
    ''' </summary>
    Sub Summations()
        Dim s1 As Integer, t1 As Decimal = 0, t2 As Decimal = 0, tbalance As Decimal = 0
        s1 = 0
        For I = 0 To PGRID.Rows.Count - 1
            ' Cells can hold an Integer 1 from loading or toggles, or a Boolean True from an
            ' edited check box, so both forms are tested.
            If Val(PGRID.Rows(I).Cells(Morning.Name).Value) = 1 Or PGRID.Rows(I).Cells(Morning.Name).Value = True Then
                t1 = t1 + 1
                ' s1 is an Integer, so a fractional Bata is rounded when the sum is assigned back.
                s1 = s1 + Val(PGRID.Rows(I).Cells(Bata.Name).Value)

            Else
                If Val(PGRID.Rows(I).Cells(Evening.Name).Value) = 1 Or PGRID.Rows(I).Cells(Evening.Name).Value = True Then
                    t1 = t1 + 1
                    s1 = s1 + Val(PGRID.Rows(I).Cells(Bata.Name).Value)

                Else
                    t2 = t2 + 1
                End If
            End If
            tbalance = tbalance + 1
        Next

        BTNBatta.Caption = "Bata Rs." & s1
        LPresents.Caption = "Present:" & t1
        LAbsents.Caption = "Absent:" & t2
        LTotal.Caption = "Total:" & tbalance

    End Sub
    ''' <summary>
    ''' Double-click toggles Morning or Evening between 0 and 1. On the Bata column, it prompts for
    ''' an amount and writes it to the staff record. Totals are recomputed afterwards in every case.
    ''' </summary>
    Private Sub PGRID_CellDoubleClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles PGRID.CellDoubleClick
        Try
            If PGRID.Columns(e.ColumnIndex).Name = Morning.Name Then
                If Val(PGRID.Rows(e.RowIndex).Cells(Morning.Name).Value) = 1 Then
                    PGRID.Rows(e.RowIndex).Cells(Morning.Name).Value = 0
                Else
                    PGRID.Rows(e.RowIndex).Cells(Morning.Name).Value = 1

                End If
            End If
            If PGRID.Columns(e.ColumnIndex).Name = Evening.Name Then
                If Val(PGRID.Rows(e.RowIndex).Cells(Evening.Name).Value) = 1 Then
                    PGRID.Rows(e.RowIndex).Cells(Evening.Name).Value = 0
                Else
                    PGRID.Rows(e.RowIndex).Cells(Evening.Name).Value = 1

                End If
            End If

            If PGRID.Columns(e.ColumnIndex).Name = Bata.Name Then


                Try


                    Dim ih As Integer = General_Class.SingleInteger("Select Bata from Master_Account Where ID='" & Val(PGRID.CurrentRow.Tag) & "'", False)

                    ' InputBox returns text that is converted to Integer. A cancel (empty text) or
                    ' a non-numeric entry throws, the catch skips the update, and the cell stays
                    ' as it was.
                    ih = InputBox("Enter " & PGRID.CurrentRow.Cells(Account.Name).Value & " Batta Rs.", "Batt of " & PGRID.CurrentRow.Cells(Account.Name).Value)
                    ' Bata lives on the Master_Account row found through the Account cell Tag, so
                    ' the new amount applies to that person on every date, not only this day.
                    Dim ab As Boolean = General_Class.Cmd_Execute("Update Master_Account Set Bata='" & ih & "' Where ID='" & Val(PGRID.CurrentRow.Cells(Account.Name).Tag) & "'")

                    ' The cell changes only when the database update reports success, which keeps
                    ' the grid and the stored rate in step.
                    If ab = True Then
                        PGRID.CurrentRow.Cells(Bata.Name).Value = ih
                    End If
                Catch ex As Exception

                End Try

            End If

            Call Summations()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Recomputes totals after any cell edit, including ticking the editable check box.
    ''' </summary>
    Private Sub PGRID_CellEndEdit(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles PGRID.CellEndEdit
        Call Summations()
    End Sub
    Private Sub PGRID_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles PGRID.KeyDown
        If e.KeyCode = Keys.Space Then
            Try

                ' An editable check box (Evening) toggles itself on Space. A read-only one (Morning)
                ' is toggled here.
                Dim col As String = PGRID.CurrentCell.OwningColumn.Name
                If (col = Morning.Name Or col = Evening.Name) And PGRID.CurrentCell.ReadOnly Then
                    If Val(PGRID.CurrentRow.Cells(col).Value) = 1 Then
                        PGRID.CurrentRow.Cells(col).Value = 0
                    Else
                        PGRID.CurrentRow.Cells(col).Value = 1
                    End If
                End If
            Catch ex As Exception

            End Try
            ' Totals are recomputed after Space whatever the column, since an editable check box
            ' may have toggled itself.
            Call Summations()
        End If
    End Sub
    ''' <summary>
    ''' Loads the options, falling back to no company-wise filter if reading them fails. It then
    ''' sets the working day to today and fills the grid.
    ''' </summary>
    Private Sub frmAttendance_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        PGRID.ContextMenuStrip = ContextMenuStrip1
        Try
            CompanyWise = MAINFORM.GENERAL_OPTIONS_1("Companywise")
            COMPANY_WISE_ACCOUNT_TYPE = MAINFORM.GENERAL_OPTIONS_1("COMPANY_WISE_ACCOUNT_TYPE")

        Catch ex As Exception
            COMPANY_WISE_ACCOUNT_TYPE = ""
            CompanyWise = 0
        End Try
        ' The caption shows the long date for the user, while DateValue keeps the sortable form
        ' used in SQL.
        TDate.Caption = Format(Now, "dddd dd,MMMM,yyyy")
        DateValue = Format(Now, "yyyy-MM-dd")
        Call Get_Voucherinfo(0)
        Call Summations()
        Call Salary_Month()
    End Sub
    Private Sub frmOpeningreceipt_Shown(sender As System.Object, e As System.EventArgs) Handles MyBase.Shown
        PGRID.Focus()
    End Sub
    ''' <summary>
    ''' Clicking any of the four time columns opens Timerbox seeded with DateValue plus the cell's
    ''' Tag. OK writes the chosen time back to both Value (with a leading space) and Tag; Cancel
    ''' leaves both unchanged.
    ''' </summary>
    Private Sub PGRID_CellMouseClick(sender As Object, e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles PGRID.CellMouseClick
        Try
            If PGRID.Columns(e.ColumnIndex).Name = MInTime.Name Or PGRID.Columns(e.ColumnIndex).Name = MoutTime.Name Or PGRID.Columns(e.ColumnIndex).Name = EInTime.Name Or PGRID.Columns(e.ColumnIndex).Name = EOutTime.Name Then
                Try
                    Dim oForm As New Timerbox
                    ' A Tag that was never set is Nothing, which VB treats as equal to "" here, so
                    ' a fresh cell starts at the current time.
                    If PGRID.CurrentRow.Cells(e.ColumnIndex).Tag = "" Then
                        PGRID.CurrentRow.Cells(e.ColumnIndex).Tag = Format(Now, "hh:mm:ss ttt")
                    End If

                    ' The string to DateTime conversion needs a readable date and time. A Tag
                    ' loaded from the database already starts with a space, so the text has two
                    ' spaces between the parts.
                    oForm.DateTimePicker1.Value = DateValue & " " & PGRID.CurrentRow.Cells(e.ColumnIndex).Tag

                    If oForm.ShowDialog = DialogResult.OK Then
                        PGRID.CurrentRow.Cells(e.ColumnIndex).Value = " " & Format(oForm.DateTimePicker1.Value, "hh:mm:ss ttt")
                        PGRID.CurrentRow.Cells(e.ColumnIndex).Tag = Format(oForm.DateTimePicker1.Value, "hh:mm:ss ttt")


                    End If
                Catch ex As Exception

                End Try
            End If

        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Parses both strings as dates. With status True, it returns True when str1 is not after str2.
    ''' Otherwise it stores str1 in row i's MoutTime Tag and returns False. If status is False or
    ''' parsing fails, it returns Nothing, which reads as False for a Boolean.
    ''' </summary>
    Public Function checktime(ByVal status As Boolean, ByVal str1 As String, ByVal str2 As String, ByVal i As Integer) As Boolean
        Try
            Dim d1 As DateTime = CDate(str1)
            Dim d2 As DateTime = CDate(str2)
            If status = True Then
                If d1 <= d2 Then
                    Return True
                End If
                PGRID.Rows(i).Cells(MoutTime.Name).Tag = " " & str1
                PGRID.Rows(i).Cells(MoutTime.Name).Tag = str1

                Return False
            End If

        Catch ex As Exception
        End Try
        Return Nothing

    End Function

    ''' <summary>
    ''' Marks both sessions present for every row in the grid only. Nothing reaches the database
    ''' until Save.
    ''' </summary>
    Private Sub BTNPresentall_ItemClick(sender As System.Object, e As DevExpress.XtraBars.Ribbon.BackstageViewItemEventArgs) Handles BTNPresentall.ItemClick
        Try

            Dim i As Integer = 0
            For i = 0 To PGRID.Rows.Count - 1
                PGRID.Rows(i).Cells(Morning.Name).Value = 1
                PGRID.Rows(i).Cells(Evening.Name).Value = 1

            Next
            Call Summations()

        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' Opens the holiday form modally; the grid is not reloaded afterwards.
    ''' </summary>
    Private Sub BTNAttendance_ItemClick(sender As System.Object, e As DevExpress.XtraBars.Ribbon.BackstageViewItemEventArgs) Handles BTNAttendance.ItemClick
        Dim ff As New frmHoliday
        ff.ShowDialog()

    End Sub
    ''' <summary>
    ''' Names the month "MMM-yyyy-Salary" from DateValue and finds its Staffholidays_Master ID. A
    ''' missing row comes back as ID 0, so one is inserted and the ID is read again. Any failure is
    ''' swallowed and the Tag keeps its last value.
    ''' </summary>
    Sub Salary_Month()
        Try
            SalaryMonth.Caption = Format(CDate(DateValue), "MMM-yyyy") & "-Salary"
            Dim d As Integer = 0
            d = DateTime.DaysInMonth(CDate(DateValue).Year, CDate(DateValue).Month)

            SalaryMonth.Tag = General_Class.SingleInteger("Select ID from Staffholidays_Master Where Name='" & SalaryMonth.Caption & "'", False)
            If Val(SalaryMonth.Tag) = 0 Then
                ' MonthDays and Duties both start at the month's day count, and Holidays at 0. A
                ' 30-day month therefore inserts 30, 30, 0.
                Call General_Class.Cmd_Execute("Insert Into Staffholidays_Master(Name,MonthDays,Duties,Holidays,Date)Values('" & SalaryMonth.Caption & "','" & Val(d) & "','" & Val(d) & "','" & Val(0) & "','" & DateValue & "' )")
                SalaryMonth.Tag = General_Class.SingleInteger("Select ID from Staffholidays_Master Where Name='" & SalaryMonth.Caption & "'", False)
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Writes each grid row back to its Staffattendance_Body row by ID. It stops at the first
    ''' failed update and names that row 1-based; rows before it stay saved. With an empty grid ss
    ''' stays False, so nothing is shown or reloaded.
    ''' </summary>
    Private Sub BTNSave_ItemClick(sender As System.Object, e As DevExpress.XtraBars.Ribbon.BackstageViewItemEventArgs) Handles BTNSave.ItemClick
        Dim ss As Boolean = False
        Dim Moring As Integer = 0, Even As Integer = 0, i As Integer = 0

        For i = 0 To PGRID.RowCount - 1

            ' Collapses the two cell forms, Boolean True or numeric 1, into the 0 or 1 stored in
            ' the table.
            If PGRID.Rows(i).Cells(Morning.Name).Value = True Or Val(PGRID.Rows(i).Cells(Morning.Name).Value) = 1 Then
                Moring = 1
            Else
                Moring = 0

            End If
            If PGRID.Rows(i).Cells(Evening.Name).Value = True Or Val(PGRID.Rows(i).Cells(Evening.Name).Value) = 1 Then
                Even = 1
            Else
                Even = 0
            End If
            ' Apostrophes in the narration are doubled so they do not end the SQL text literal
            ' early. Each time is stored as DateValue followed by the cell text, which starts with
            ' a space.
            ss = General_Class.Cmd_Execute("UPDATE Staffattendance_Body SET NaRRATIONS='" & (PGRID.Rows(i).Cells("Narrations").Value & "").Replace("'", "''") & "' ,Account='" & PGRID.Rows(i).Cells("Account").Tag & "' ,Date='" & DateValue & "', Morning='" & Val(Moring) & "',MInTime='" & DateValue & PGRID.Rows(i).Cells(MInTime.Name).Value & "',MOutTime='" & DateValue & PGRID.Rows(i).Cells(MoutTime.Name).Value & "', Evening='" & Val(Even) & "',eInTime='" & DateValue & PGRID.Rows(i).Cells(EInTime.Name).Value & "',eOutTime='" & DateValue & PGRID.Rows(i).Cells(EOutTime.Name).Value & "' Where ID='" & Val(PGRID.Rows(i).Tag) & "'")

            If ss = False Then
                MsgBox("Invalid Rows(" & i + 1 & ") Date")
                Exit Sub
            End If

        Next
        ' Reloading after a full save re-reads times and flags as the database now holds them.
        If ss = True Then
            PGRID.Rows.Clear()
            MsgBox("Stored Successfully")
            Call Get_Voucherinfo(0)
            Call Summations()
        End If

    End Sub
    Private Sub BTNSearch_ItemClick(sender As System.Object, e As DevExpress.XtraBars.Ribbon.BackstageViewItemEventArgs) Handles BTNSearch.ItemClick
        Dim f As New frmStaffinfo
        ' The picker gets the working day before it opens.
        f.DateValue = DateValue
        If f.ShowDialog() = DialogResult.OK Then
            Dim qry As String = ""

            ' Builds a quoted ID list from checked rows. For example, checked IDs 4 and 7 give
            ' ",'4','7'", and the Substring below drops the first comma to leave "'4','7'". If
            ' none are checked, nothing is inserted.
            For i = 0 To f.DGV.RowCount - 1
                If f.DGV.Rows(i).Cells("Checkit").Value = True Then
                    qry = qry & ",'" & f.DGV.Rows(i).Cells("SName").Tag & "'"
                End If
            Next

            If Not qry = "" Then
                qry = qry.Substring(1)
            Else
                Exit Sub

            End If

            ' Adds one row per chosen staff account of type 6, with both sessions off and an empty
            ' narration. Each dateadd/datediff pair moves a job time's clock onto DateValue's day:
            ' 09:00 on any earlier day becomes 09:00 on the working day.
            Dim Adate As Boolean = General_Class.Cmd_Execute("INSERT INTO Staffattendance_Body ( Account,Date,Narrations,Morning,MInTime,MOutTime,Evening,EInTime,EOutTime,Monthname) " & _
           " Select ID as Account,'" & DateValue & "' AS dATE,'' as Narrations,0 as Morning, " & _
           " dateadd(DAY , datediff(DAY,Jobtime1,'" & DateValue & "'),JOBTIME1) as MInTime," & _
           "dateadd(DAY , datediff(DAY,Jobtime2,'" & DateValue & "'),JOBTIME2) as MOutTime,0 as Evening," & _
           "dateadd(DAY , datediff(DAY,Jobtime3,'" & DateValue & "'),JOBTIME3) as EInTime," & _
           "dateadd(DAY , datediff(DAY,Jobtime4,'" & DateValue & "'),Jobtime4) as EOutTime,'" & Val(SalaryMonth.Tag) & "' " & _
           " from Master_Account where AccountType =6 and id in (" & qry & ")")
            If Adate = True Then
                Call Get_Voucherinfo(0)

                Call Summations()
            End If
        End If

    End Sub


    ''' <summary>
    ''' A non-admin is snapped back to today when that option equals 1. Everyone else picks a day in
    ''' DATESEARCH. Get_Voucherinfo then reloads, and through Salary_Month it also moves the salary
    ''' month along.
    ''' </summary>
    Private Sub TDate_ItemPressed(sender As System.Object, e As DevExpress.XtraBars.Ribbon.BackstageViewItemEventArgs) Handles TDate.ItemPressed
        If Not MAINFORM.Usertype.Caption = "ADMIN" Then
            If MAINFORM.GENERAL_OPTIONS_1("SET_DISABLE_USERDATE_CHANGE_ONLY_CASHIER") = 1 Then
                TDate.Caption = Format(Now, "dddd dd,MMMM,yyyy")
                DateValue = Format(Now, "yyyy-MM-dd")
                Call Get_Voucherinfo(0)
                Exit Sub
            End If
        End If
        Dim f As New DATESEARCH
        If f.ShowDialog = Windows.Forms.DialogResult.OK Then
            TDate.Caption = Format(f.MCalender.SelectionStart.Date, "dddd dd,MMMM,yyyy")
            DateValue = Format(f.MCalender.SelectionStart.Date, "yyyy-MM-dd")
            Call Get_Voucherinfo(0)
        End If

    End Sub

    ''' <summary>
    ''' Reuses the double-click handler with the Bata column and the current row, so the context
    ''' menu and double-click share one prompt-and-save path. The guard stops the call when no row
    ''' is selected.
    ''' </summary>
    Private Sub ChangeBataToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ChangeBataToolStripMenuItem.Click
        If PGRID.CurrentRow Is Nothing Then Exit Sub
        PGRID_CellDoubleClick(PGRID, New DataGridViewCellEventArgs(PGRID.Columns(Bata.Name).Index, PGRID.CurrentRow.Index))
    End Sub

    ''' <summary>
    ''' The button's caption shows the Bata total, and clicking it recomputes all the totals.
    ''' </summary>
    Private Sub BTNBatta_ItemClick(sender As System.Object, e As DevExpress.XtraBars.Ribbon.BackstageViewItemEventArgs) Handles BTNBatta.ItemClick
        Call Summations()
    End Sub
End Class
