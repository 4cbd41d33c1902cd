Imports System.Math
Public Class frmMiscellaneous
    ''' <summary>
    ''' Holds the voucher date as an MM/dd/yyyy string, which is what gets written into SQL. TDate
    ''' only shows the long display form, so every place that sets TDate also sets this field to
    ''' keep the two in step.
    ''' </summary>
    Dim DateValue As String = ""
    ''' <summary>
    ''' Form-level shortcuts: F5 opens the voucher search, and Ctrl+S, Ctrl+P, Ctrl+D and Ctrl+N run
    ''' save, save-and-print, delete and new. Ctrl+S passes "Save", so Save_BTN_Click saves without
    ''' printing.
    ''' </summary>
    Private Sub frmOpeningreceipt_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F5 Then BTNSearch_Click(Nothing, Nothing)
        If e.KeyCode = Keys.S And My.Computer.Keyboard.CtrlKeyDown Then Save_BTN_Click(sender, e, "Save")
        If e.KeyCode = Keys.P And My.Computer.Keyboard.CtrlKeyDown Then Save_BTN_Click(sender, e, "Print")
        If e.KeyCode = Keys.D And My.Computer.Keyboard.CtrlKeyDown Then BTN_Delete_Click(sender, e)
        If e.KeyCode = Keys.N And My.Computer.Keyboard.CtrlKeyDown Then New_BTN_Click(sender, e)

    End Sub

    ''' <summary>
    ''' Opens the DATESEARCH calendar and, on OK, stores the picked day in both display and SQL
    ''' form. It then recalculates so the delete-button visibility is refreshed.
    ''' </summary>
    Private Sub TDate_Click(sender As System.Object, e As System.EventArgs) Handles TDate.Click
        Dim DateSelect As New DATESEARCH
        If DateSelect.ShowDialog() = Windows.Forms.DialogResult.OK Then
            TDate.Text = Format(DateSelect.MCalender.SelectionStart.Date, "dddd dd,MMMM,yyyy")
            DateValue = Format(DateSelect.MCalender.SelectionStart.Date, "MM/dd/yyyy")
            Calculation()
        End If
    End Sub
    ''' <summary>
    ''' Loads every body row whose VNo matches into the grid, ordered by ID. The header fields come
    ''' from the first row only. If no rows match, the grid is left empty and the header fields keep
    ''' their previous values.
    ''' </summary>
    Sub Get_Voucherinfo(ByVal vnoid As String)
        Dim Itmdt As New DataTable
        Dim SumdtPrevious As New DataTable
        Me.DGV.Rows.Clear()
        Dim Idrow As Integer = 0
        Me.DGV.Rows.Clear()
        Dim IsCompleted As Boolean = False
        Itmdt = Get_Datatable("select ID,VNo,customer,mobileno,address,isNull(Event,'') as Event,isNull(Tax,0) as Tax,IsNull(Taxamount,0) as Taxamount,IsNull(Remarks,'') as Remarks,City,gstno,date,particular,qty,rate,tax,amount from HotelMiscellaneous_body where vno='" & vnoid & "' order by id")
        For i As Integer = 0 To Itmdt.Rows.Count - 1
            Me.DGV.Rows.Add()
            If i = 0 Then
                TCustomer.Text = Itmdt.Rows(0).Item("Customer").ToString.ToUpper
                TMobile.Text = Itmdt.Rows(0).Item("mobileno").ToString.ToUpper
                TAddress.Text = Itmdt.Rows(0).Item("address").ToString.ToUpper
                TCity.Text = Itmdt.Rows(0).Item("city").ToString.ToUpper
                TEvent.Text = Itmdt.Rows(0).Item("event").ToString.ToUpper
                TRemarks.Text = Itmdt.Rows(0).Item("Remarks").ToString.ToUpper
                LVNo.Text = Itmdt.Rows(0).Item("vno").ToString.ToUpper
                TDate.Text = Format(Itmdt.Rows(0).Item("date"), "dddd dd,MMMM,yyyy")
                DateValue = Format(Itmdt.Rows(0).Item("date"), "MM/dd/yyyy")

                ' A nonzero LVNo.Tag marks the voucher as already stored. Calculation uses it to
                ' show the delete button, and Save_BTN_Click uses it to skip allocating a new
                ' number.
                LVNo.Tag = Val(Itmdt.Rows(i).Item("id"))

            End If
            Me.DGV.Rows(i).Cells(Particular.Name).Value = Itmdt.Rows(i).Item("particular")
            Me.DGV.Rows(i).Cells(Qty.Name).Value = Val(Itmdt.Rows(i).Item("qty"))
            Me.DGV.Rows(i).Cells(Rate.Name).Value = Val(Itmdt.Rows(i).Item("rate"))
            Me.DGV.Rows(i).Cells(Tax.Name).Value = Val(Itmdt.Rows(i).Item("Tax"))
            Me.DGV.Rows(i).Cells(TaxAmount.Name).Value = Val(Itmdt.Rows(i).Item("Taxamount"))
            Me.DGV.Rows(i).Cells(Amount.Name).Value = Val(Itmdt.Rows(i).Item("amount"))
            ' The row's database ID goes in its Tag, so Save_BTN_Click issues an UPDATE for this
            ' row instead of an INSERT.
            Me.DGV.Rows(i).Tag = Val(Itmdt.Rows(i).Item("ID"))
            Me.DGV.Focus()

        Next
        Calculation()
    End Sub
    ''' <summary>
    ''' Starts on a blank voucher dated today, with the grid's new-row line enabled. Check_Data and
    ''' Save_BTN_Click depend on that trailing new row when they stop at Count - 2.
    ''' </summary>
    Private Sub frmAttendance_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ClearInfo()
        Me.DGV.AllowUserToAddRows = True
        Me.DGV.ForeColor = Color.Black

        TDate.Text = Format(Now, "dddd dd,MMMM,yyyy")
        DateValue = Format(Now, "MM/dd/yyyy")

    End Sub
    Private Sub frmOpeningreceipt_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown
        Me.DGV.Focus()
    End Sub

    Private Sub BTNSearch_Click(sender As Object, e As System.EventArgs) Handles PR_Search.Click, LVNo.Click
        Dim SEARCH As New frmSEARCH
        ' Lists up to 50 vouchers, one line per VNo, summing their row amounts. The selected value
        ' comes back in Quota and is loaded as the voucher number.
        SEARCH.Query = "Select Top(50) 0 as ID,VNo,Customer,Address,Sum(Amount) as Amount from HotelMiscellaneous_Body Where VNo Like '#values#%' Group By VNo,Customer,Address Order By VNo Desc"
        If SEARCH.ShowDialog = Windows.Forms.DialogResult.OK Then
            Get_Voucherinfo(SEARCH.Quota)
            Calculation()
        End If
    End Sub
    ''' <summary>
    ''' Recomputes every grid row from Qty × Rate and its tax percentage, then totals the amounts
    ''' into TAmount. For example, qty 2, rate 150, tax 18 gives subtotal 300, tax 54.00 and amount
    ''' 354.00.
    ''' </summary>
    Sub Calculation()
        Dim PriceVal As Decimal = 0D
        Dim subtotal As Decimal = 0D
        Dim TaxPer As Decimal = 0D
        Dim taxAmt As Decimal = 0D
        For loopk As Integer = 0 To Me.DGV.Rows.Count - 1
            subtotal = (Val(Me.DGV.Rows(loopk).Cells(Qty.Name).Value) * Val(Me.DGV.Rows(loopk).Cells(Rate.Name).Value))
            TaxPer = Val(Me.DGV.Rows(loopk).Cells(Tax.Name).Value)
            ' Only 5, 12, 18 and 28 are accepted as tax percentages; any other entry is reset to
            ' 0. For example, 10 becomes 0, so qty 2 × rate 150 yields amount 300.
            If Not (TaxPer = 5 Or TaxPer = 12 Or TaxPer = 18 Or TaxPer = 28) Then TaxPer = 0
            Me.DGV.Rows(loopk).Cells(Tax.Name).Value = Math.Round(TaxPer, 2)
            taxAmt = Math.Round(Val((subtotal) * CType(0.01, Double) * TaxPer), 2)
            Me.DGV.Rows(loopk).Cells(TaxAmount.Name).Value = Math.Round(taxAmt, 2)
            Me.DGV.Rows(loopk).Cells(Amount.Name).Value = Math.Round(Val((taxAmt + subtotal)), 2)
            PriceVal += Val(Me.DGV.Rows(loopk).Cells(Amount.Name).Value)
        Next
        TAmount.Text = PriceVal

        ' The delete button is shown only for a voucher that has been loaded or saved, meaning
        ' LVNo.Tag is nonzero.
        If (Val(LVNo.Tag)) = 0 Then
            BTN_Delete.Visible = False
        Else
            BTN_Delete.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Enter in any header text box moves focus to the next control, as Tab would.
    ''' </summary>
    Private Sub Text_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles _
        TAddress.KeyDown, TCity.KeyDown, TEvent.KeyDown, TMobile.KeyDown, TRemarks.KeyDown, TCustomer.KeyDown
        If e.KeyCode = Keys.Enter Then
            System.Windows.Forms.SendKeys.Send("{TAB}")
        End If
    End Sub
    Sub Newvoucher()
        ' Takes the highest existing voucher number plus one. The BigInt conversion makes the
        ' maximum numeric rather than textual, so "10" ranks above "9".
        Dim MaxId As Integer = SingleInteger("Select Max(Convert(BigInt,VNo)) from HotelMiscellaneous_body", False) + 1
        LVNo.Text = MaxId
    End Sub


    ''' <summary>
    ''' Resets the form to a fresh voucher. It allocates the next number, clears LVNo.Tag so the
    ''' next save inserts, blanks the header, sets Event to "SALES" and empties the grid.
    ''' </summary>
    Sub ClearInfo()
        TCustomer.Focus()
        Newvoucher()
        LVNo.Tag = 0
        TCustomer.Text = ""
        TAddress.Text = ""
        TCity.Text = ""
        TEvent.Text = "SALES"
        TMobile.Text = ""
        TRemarks.Text = ""
        Me.DGV.Rows.Clear()
        TAmount.Text = "0.00"
    End Sub
    ''' <summary>
    ''' Returns a comma-separated list of missing or invalid fields, or "" when everything passes.
    ''' Row labels use the zero-based grid index, so the first grid row is reported as R-(0).
    ''' </summary>
    Function Check_Data() As String
        Dim Str As String = ""
        If TCustomer.Text = "" Then Str += " Customer,"
        If TAddress.Text = "" Then Str += " Address,"
        If TCity.Text = "" Then Str += " City,"
        ' Stops at Count - 2 to skip the grid's trailing new-row line, which is always empty.
        For k As Integer = 0 To Me.DGV.Rows.Count - 2
            If Convert.ToString(Me.DGV.Rows(k).Cells(Particular.Name).Value).Replace(" ", "") = "" Then Str += " R-(" & k & ")-Particular,"
            If Val(Me.DGV.Rows(k).Cells(Qty.Name).Value) <= 0 Then Str += " R-(" & k & ")-Qty,"
            If Val(Me.DGV.Rows(k).Cells(Rate.Name).Value) <= 0 Then Str += " R-(" & k & ")-Rate,"
            If Val(Me.DGV.Rows(k).Cells(Amount.Name).Value) <= 0 Then Str += " R-(" & k & ")-Amount,"
        Next
        Return Str
    End Function

    ''' <summary>
    ''' Validates the form, then writes each grid row. Rows with Tag 0 are inserted and rows with a
    ''' stored ID are updated. Str is "Print" when called from the print button or Ctrl+P.
    ''' </summary>
    Private Sub Save_BTN_Click(sender As Object, e As System.EventArgs, Optional Str As String = "") Handles Save_BTN.Click
        Dim Msg As String = Check_Data()
        If Not Msg = "" Then
            MsgBox(Msg)
            Exit Sub
        End If


        ' For a voucher never saved, the number is re-read from the table at save time. Any
        ' voucher saved since the form was opened therefore does not share its number.
        If (Val(LVNo.Tag)) = 0 Then Newvoucher()
        Dim insertQuery As String = ""
        Dim SAVED As Boolean = False
        Dim Failed As Boolean = False
        For k As Integer = 0 To Me.DGV.Rows.Count - 2
            If (Val(Me.DGV.Rows(k).Tag)) = 0 Then
                insertQuery = "Insert into HotelMiscellaneous_body (VNo,customer,Event,Remarks,city,mobileno,address,gstno,date,particular,qty,rate,tax,Taxamount,amount,time)Values('" & LVNo.Text & "',N'" & TCustomer.Text.Replace("'", "") & "',N'" & TEvent.Text.Replace("'", "") & "',N'" & TRemarks.Text.Replace("'", "") & "',N'" & TCity.Text.Replace("'", "") & "','" & TMobile.Text.Replace("'", "") & "','" & TAddress.Text.Replace("'", "") & "','','" & DateValue & "',N'" & Me.DGV.Rows(k).Cells(Particular.Name).Value.ToString.Replace("'", "") & "','" & Val(Me.DGV.Rows(k).Cells(Qty.Name).Value) & "','" & Val(Me.DGV.Rows(k).Cells(Rate.Name).Value) & "','" & Val(Me.DGV.Rows(k).Cells(Tax.Name).Value) & "','" & Val(Me.DGV.Rows(k).Cells(TaxAmount.Name).Value) & "','" & Val(Me.DGV.Rows(k).Cells(Amount.Name).Value) & "','" & Format(Now, "hh:mm ttt") & "')"
                If Cmd_Execute(insertQuery.ToUpper) = True Then
                    ' Reads back the new row's ID by matching VNo, customer and particular, and
                    ' tags the grid row with it. If the loop stops partway, a retry then updates
                    ' this row instead of inserting it twice.
                    Me.DGV.Rows(k).Tag = SingleInteger("Select Id from HotelMiscellaneous_body Where VNo='" & LVNo.Text & "' And Customer='" & TCustomer.Text.Replace("'", "") & "' And Particular=N'" & Me.DGV.Rows(k).Cells(Particular.Name).Value.ToString.Replace("'", "") & "'", False)
                    LVNo.Tag = SingleInteger("Select Id from HotelMiscellaneous_body Where VNo='" & LVNo.Text & "'", False)
                    SAVED = True
                Else
                    ' A failed row is marked with an error text but the loop carries on. The
                    ' remaining rows are still attempted.
                    Me.DGV.Rows(k).ErrorText = "Error In " & k
                    Failed = True
                End If
            Else
                insertQuery = "Update HotelMiscellaneous_body Set customer=N'" & TCustomer.Text.Replace("'", "") & "',Event=N'" & TEvent.Text.Replace("'", "") & "',Time='" & Format(Now, "hh:mm ttt") & "',Remarks=N'" & TRemarks.Text.Replace("'", "") & "',mobileno=N'" & TMobile.Text.Replace("'", "") & "',address=N'" & TAddress.Text.Replace("'", "") & "',city=N'" & TCity.Text.Replace("'", "") & "',date='" & DateValue & "',particular=N'" & Me.DGV.Rows(k).Cells(Particular.Name).Value.ToString.Replace("'", "") & "',qty='" & Val(Me.DGV.Rows(k).Cells(Qty.Name).Value) & "',rate='" & Val(Me.DGV.Rows(k).Cells(Rate.Name).Value) & "',Tax='" & Val(Me.DGV.Rows(k).Cells(Tax.Name).Value) & "',Taxamount='" & Val(Me.DGV.Rows(k).Cells(TaxAmount.Name).Value) & "',amount='" & Val(Me.DGV.Rows(k).Cells(Amount.Name).Value) & "' Where id='" & Val(Me.DGV.Rows(k).Tag) & "'"
                If Cmd_Execute(insertQuery.ToUpper) = True Then
                    SAVED = True
                Else
                    Me.DGV.Rows(k).ErrorText = "Error In " & k
                    Failed = True
                End If
            End If
        Next
        ' On any failure the form is not cleared, so the marked rows stay visible. Rows already
        ' saved keep their IDs and are updated on the next attempt.
        If Failed Then
            MsgBox("Some rows could not be saved. Please check the marked rows.")
            Exit Sub
        End If
        ' Printing happens only when at least one row was written and the call came from a print
        ' action.
        If (SAVED = True And Str = "Print") Then
            Set_PrintInfo("Miscellaneous", LVNo.Text, False, "", 0, "")
        End If
        ClearInfo()
    End Sub

    Private Sub Print_BTN_Click(sender As System.Object, e As System.EventArgs) Handles Print_BTN.Click
        Save_BTN_Click(sender, e, "Print")
    End Sub


    Private Sub DGV_CellEndEdit(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGV.CellEndEdit
        ' Edits to the Particular column do not affect any amounts, so only the other columns
        ' trigger a recalculation.
        If Not Me.DGV.Columns(e.ColumnIndex).Name = Particular.Name Then
            Calculation()
        End If
    End Sub

    Private Sub BTN_Delete_Click(sender As System.Object, e As System.EventArgs) Handles BTN_Delete.Click
        ' Ctrl+D calls this handler directly, so this check stops a delete on a voucher that was
        ' never loaded or saved.
        If BTN_Delete.Visible = False Then Exit Sub
        Dim DeleteQuery As Boolean = False
        Using PASSWRD As New PASSWORDFORM
            If PASSWRD.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' The entered password must match at least one user of type ADMIN or MANAGER;
                ' otherwise the handler stops before asking for confirmation.
                If 0 = SingleInteger("select Count(*) from Master_User Where UserType IN ('ADMIN','MANAGER') And Password='" & PASSWRD.TextBox1.Text.Replace("'", "''") & "'", False) Then MsgBox("Wrong Password! Can't Delete It") : Exit Sub
                If MsgBox("Confirm To Delete This " & LVNo.Text & " Voucher?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    ' Removes every body row carrying this voucher number, then resets the form
                    ' only if the command reports success.
                    DeleteQuery = Cmd_Execute("Delete From HotelMiscellaneous_body Where VNo='" & LVNo.Text & "'")
                    If DeleteQuery = True Then MsgBox("Deleted Successfully") : ClearInfo()
                End If
            End If
        End Using
    End Sub

    Private Sub New_BTN_Click(sender As System.Object, e As System.EventArgs) Handles New_BTN.Click
        ClearInfo()
    End Sub

    Private Sub DGV_RowsRemoved(sender As System.Object, e As System.Windows.Forms.DataGridViewRowsRemovedEventArgs) Handles DGV.RowsRemoved
    End Sub

    Private Sub Label7_Click(sender As System.Object, e As System.EventArgs) Handles Re_Print.Click
        Dim SEARCH As New frmSEARCH
        ' Unlike the main search, this one matches either a customer-name prefix or an exact
        ' voucher number. It prints the chosen voucher without loading it into the form.
        SEARCH.Query = "Select Top(50) 0 as ID,VNo,Customer,Address,Sum(Amount) as Amount from HotelMiscellaneous_Body Where Customer Like '#values#%' OR VNo='#values#' Group By VNo,Customer,Address"
        If SEARCH.ShowDialog = Windows.Forms.DialogResult.OK Then Set_PrintInfo("Miscellaneous", SEARCH.Quota, False, "", 0, "")
    End Sub
End Class
