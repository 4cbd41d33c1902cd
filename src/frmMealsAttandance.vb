''' <summary>
''' Shows, for one chosen date, each residency account with a sub-row for every food product, and
''' saves the meal quantity and rate entered for it into Hotelresidency_Sales. Get_Voucherinfo
''' builds the grid: a coloured header row per account with the account ID in the Account cell Tag,
''' then item rows that also hold the product ID in the FlatNo Tag and the saved sale ID in the row
''' Tag, then a read-only totals row. Every query and write is keyed on the form-level DateValue,
''' which is set at load and again when a date is picked. Qty or Rate edits go through UpdateDATA,
''' which inserts or updates by the row Tag, and Summations then refreshes the total.
''' </summary>
Public Class frmMealsAttandance
    ''' <summary>
    ''' Date in MM/dd/yyyy form, placed inside quoted SQL date literals; it stays separate from the
    ''' long display text in TDate.
    ''' </summary>
    Dim DateValue As String = ""

    Private Sub frmOpeningreceipt_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F5 Then BTNSearch_Click(Nothing, Nothing)
    End Sub
    Private Sub TDate_Click(sender As Object, e As EventArgs) Handles TDate.Click
        Dim MSD As New DATESEARCH
        If MSD.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' The label gets a readable long date while DateValue gets the query form, and the
            ' grid is rebuilt for the new date straight away.
            TDate.Text = Format(MSD.MCalender.SelectionStart.Date, "dddd dd,MMMM,yyyy")
            DateValue = Format(MSD.MCalender.SelectionStart.Date, "MM/dd/yyyy")
            Get_Voucherinfo(0)
        End If
    End Sub
    Sub Get_Voucherinfo(ByVal SectionID As String)
        Dim dt As New DataTable
        Dim dd As New DataTable

        ' Clearing drops every row Tag, so sale IDs are always re-read from the table rather than
        ' carried over from the previous date.
        PGRID.Rows.Clear()
        Dim i As Integer = 0
        Dim k As Integer = 0
        PGRID.Rows.Clear()
        Dim Po = False
        dt = General_Class.Get_Datatable("Select ID,Name,Shortname as FlatNo,Phone1  from Master_Account m Where Accounttype=18 And Root='RESIDANCY' And IsNull(IsGroup,0)=0 and name<>'' Order By Parent,Shortname")
        For ij = 0 To dt.Rows.Count - 1
            PGRID.Rows.Add()
            Dim Name As String = dt.Rows(ij)("Name")
            PGRID.Rows(i).Cells(Account.Name).Value = Name
            PGRID.Rows(i).Cells(Account.Name).Tag = Val(dt.Rows(ij)("ID"))
            PGRID.Rows(i).DefaultCellStyle.BackColor = Color.Brown
            PGRID.Rows(i).DefaultCellStyle.ForeColor = Color.White
            PGRID.Rows(i).Cells(Phone.Name).Value = (dt.Rows(ij)("Phone1"))
            PGRID.Rows(i).Cells(FlatNo.Name).Value = (dt.Rows(ij)("FlatNo"))
            ' Re-run for each account, so every account gets the same product list in Barcode
            ' order; a product with no price-list entry gets rate 0.
            dd = General_Class.Get_Datatable("Select ID,Name,IsNull((Select Salesrate from Master_Pricelist Where ProductName =P.ID),0) as Rate from Master_Product P Where  ROOT='RESIDENCYFOOD' And IsGroup=0  Order By Barcode ")
            For ik = 0 To dd.Rows.Count - 1
                PGRID.Rows.Add()

                ' Item rows advance i before being filled, so i stays on the row just added. With
                ' two accounts and three products, rows 0 and 4 are headers, 1–3 and 5–7 are
                ' items, and row 8 is the totals row.
                i += 1
                PGRID.Rows(i).Cells(FlatNo.Name).Tag = dd.Rows(ik)("ID")
                PGRID.Rows(i).Cells(Account.Name).Tag = Val(dt.Rows(ij)("ID"))
                ' This saved sale ID is what UpdateDATA checks to choose between inserting a new
                ' sale and updating this one.
                PGRID.Rows(i).Tag = General_Class.SingleInteger("select ID from Hotelresidency_Sales  Where AccountID=" & Val(PGRID.Rows(i).Cells(Account.Name).Tag) & " And Date='" & DateValue & "' And Product=" & Val(PGRID.Rows(i).Cells(FlatNo.Name).Tag) & "", False)
                PGRID.Rows(i).Cells(Account.Name).Style.Alignment = DataGridViewContentAlignment.MiddleRight
                PGRID.Rows(i).Cells(Account.Name).Value = dd.Rows(ik)("Name")
                PGRID.Rows(i).Cells(Qty.Name).Value = General_Class.SingleDecimal("select Qty from Hotelresidency_Sales  Where AccountID=" & Val(PGRID.Rows(i).Cells(Account.Name).Tag) & " And Date='" & DateValue & "' And Product=" & Val(PGRID.Rows(i).Cells(FlatNo.Name).Tag) & "")
                ' A saved rate of 0 falls back to the price-list rate, and Amount is recomputed
                ' from the saved Qty; otherwise the saved Rate and Amount are shown unchanged.
                If General_Class.SingleDecimal("select Rate from Hotelresidency_Sales  Where AccountID=" & Val(PGRID.Rows(i).Cells(Account.Name).Tag) & " And Date='" & DateValue & "' And Product=" & Val(PGRID.Rows(i).Cells(FlatNo.Name).Tag) & "") = 0 Then
                    PGRID.Rows(i).Cells(Rate.Name).Value = Val(dd.Rows(ik)("Rate"))
                    PGRID.Rows(i).Cells(Amount.Name).Value = Val(PGRID.Rows(i).Cells(Qty.Name).Value) * Val(dd.Rows(ik)("Rate"))
                Else
                    Me.PGRID.Rows(i).Cells(Rate.Name).Value = General_Class.SingleDecimal("select Rate from Hotelresidency_Sales  Where AccountID=" & Val(PGRID.Rows(i).Cells(Account.Name).Tag) & " And Date='" & DateValue & "' And Product=" & Val(PGRID.Rows(i).Cells(FlatNo.Name).Tag) & "")
                    Me.PGRID.Rows(i).Cells(Amount.Name).Value = General_Class.SingleDecimal("select Amount from Hotelresidency_Sales  Where AccountID=" & Val(PGRID.Rows(i).Cells(Account.Name).Tag) & " And Date='" & DateValue & "' And Product=" & Val(PGRID.Rows(i).Cells(FlatNo.Name).Tag) & "")
                End If



            Next

            PGRID.Focus()

            ' Moves i past the last item row so the next account header lands on the row the next
            ' Rows.Add creates.
            i += 1
        Next

        PGRID.Rows.Add()
        ' Read-only totals row; Summations always writes into the last row, so it must stay last.
        PGRID.Rows(PGRID.Rows.Count - 1).ReadOnly = True
        PGRID.Rows(PGRID.Rows.Count - 1).DefaultCellStyle.BackColor = Color.AntiqueWhite
        Summations()
    End Sub
    Sub Summations()
        Try

            Dim Sum As Decimal = 0
            ' Sums every row except the last; header rows have no Amount and add 0 through Val. If
            ' the grid is empty, the last-row write throws and the empty Catch leaves nothing
            ' shown.
            For i = 0 To Me.PGRID.RowCount - 2
                Sum += Val(Me.PGRID.Rows(i).Cells(Amount.Name).Value)
            Next
            PGRID.Rows(PGRID.Rows.Count - 1).Cells(Amount.Name).Value = Sum
        Catch ex As Exception

        End Try

    End Sub

    Private Sub BTNSave_Click(sender As Object, e As EventArgs) Handles BTNSave.Click
        ' Clears the grid only and writes nothing; sales were already saved cell by cell through
        ' UpdateDATA.
        PGRID.Rows.Clear()

    End Sub

    Private Sub PGRID_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles PGRID.CellEndEdit
        UpdateDATA(e.RowIndex, e.ColumnIndex)

    End Sub

    Sub UpdateDATA(i As Integer, j As Integer)
        Try
            ' Only Qty or Rate edits on item rows (FlatNo Tag holds the product ID) are saved.
            ' Narrations is stored with them, but editing it alone does not trigger a save.
            If (Me.PGRID.Columns(j).Name = Qty.Name Or Me.PGRID.Columns(j).Name = Rate.Name) And Val(PGRID.Rows(i).Cells(FlatNo.Name).Tag) <> 0 Then

                ' For example, Qty 2 at Rate 150 stores Amount 300.
                PGRID.Rows(i).Cells(Amount.Name).Value = Val(PGRID.Rows(i).Cells(Qty.Name).Value) * Val(PGRID.Rows(i).Cells(Rate.Name).Value)
                ' If several sales exist for the same account, date and product, all of them are
                ' deleted and the Tag is reset, so the insert below leaves exactly one.
                If General_Class.SingleInteger("select count(*) from Hotelresidency_Sales  Where AccountID=" & Val(PGRID.Rows(i).Cells(Account.Name).Tag) & " And Date='" & DateValue & "' And Product=" & Val(PGRID.Rows(i).Cells(FlatNo.Name).Tag), False) > 1 Then
                    General_Class.Cmd_Execute("delete from Hotelresidency_Sales where AccountID=" & Val(PGRID.Rows(i).Cells(Account.Name).Tag) & " And Date='" & DateValue & "' And Product=" & Val(PGRID.Rows(i).Cells(FlatNo.Name).Tag))
                    PGRID.Rows(i).Tag = 0
                End If
                If Val(PGRID.Rows(i).Tag) = 0 Then
                    General_Class.Cmd_Execute("Insert Into Hotelresidency_Sales(AccountID,Date,Product,Qty,Rate,Amount,Narrations,Time)Values(" & Val(PGRID.Rows(i).Cells(Account.Name).Tag) & ",'" & DateValue & "'," & Val(PGRID.Rows(i).Cells(FlatNo.Name).Tag) & "," & Val(PGRID.Rows(i).Cells(Qty.Name).Value) & "," & Val(PGRID.Rows(i).Cells(Rate.Name).Value) & "," & Val(PGRID.Rows(i).Cells(Amount.Name).Value) & ",'" & Convert.ToString(PGRID.Rows(i).Cells(Narrations.Name).Value).Replace("'", "''") & "','" & Format(Now, "hh:mm ttt") & "')")
                    ' The ID is read back after the insert so later edits to this row update the
                    ' sale instead of adding another.
                    PGRID.Rows(i).Tag = General_Class.SingleInteger("select ID from Hotelresidency_Sales  Where AccountID=" & Val(PGRID.Rows(i).Cells(Account.Name).Tag) & " And Date='" & DateValue & "' And Product=" & Val(PGRID.Rows(i).Cells(FlatNo.Name).Tag) & "", False)
                Else
                    General_Class.Cmd_Execute("Update Hotelresidency_Sales Set Qty=" & Val(PGRID.Rows(i).Cells(Qty.Name).Value) & ",Rate=" & Val(PGRID.Rows(i).Cells(Rate.Name).Value) & ",Amount=" & Val(PGRID.Rows(i).Cells(Amount.Name).Value) & ",Narrations='" & Convert.ToString(PGRID.Rows(i).Cells(Narrations.Name).Value).Replace("'", "''") & "' Where ID='" & Val(PGRID.Rows(i).Tag) & "'")
                End If
            End If
        Catch ex As Exception

        End Try

        Summations()
    End Sub
    Private Sub ChangeRateToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ChangeRateToolStripMenuItem.Click
        ' The prompt defaults to the current row's rate; an entry that isn't a number becomes 0
        ' through Val.
        Dim NewRate As Decimal = Val(InputBox("Enter Rate", "Rate", Val(PGRID.CurrentRow.Cells(Rate.Name).Value)))
        If MsgBox("Confirm To Change " & PGRID.CurrentRow.Cells(Account.Name).Value & ",Rate=" & NewRate, MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            PGRID.CurrentRow.Cells(Rate.Name).Value = Val(NewRate)
            ' A zero rate changes the cell only and is never saved. Passing Rate.Index lets the
            ' call pass UpdateDATA's column check, as a typed edit in that column would.
            If Val(NewRate) <> 0 Then
                UpdateDATA(PGRID.CurrentCell.RowIndex, Rate.Index)
            End If
        End If
    End Sub

    Private Sub PGRID_KeyDown(sender As Object, e As KeyEventArgs) Handles PGRID.KeyDown
        If e.KeyCode = Keys.F5 Then BTNSearch_Click(Nothing, Nothing)
        ' Space flips the Status cell between 1 and 0; any failure, such as no current row, is
        ' swallowed before the total is redone.
        If e.KeyCode = Keys.Space Then
            Try
                If Val(PGRID.CurrentRow.Cells("Status").Value) = 1 Then
                    PGRID.CurrentRow.Cells("Status").Value = 0
                Else
                    PGRID.CurrentRow.Cells("Status").Value = 1
                End If
            Catch ex As Exception

            End Try

            Summations()
        End If
    End Sub

    Private Sub frmAttendance_Load(sender As Object, e As EventArgs) Handles Me.Load
        PGRID.ForeColor = Color.Black
        TDate.Text = Format(Now, "dddd dd,MMMM,yyyy")
        ' The grid stays empty until a date is picked through TDate, because only that path calls
        ' Get_Voucherinfo.
        DateValue = Format(Now, "MM/dd/yyyy")
    End Sub

    Private Sub frmOpeningreceipt_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        PGRID.Focus()
    End Sub

    Private Sub BTNSearch_Click(sender As Object, e As EventArgs) Handles BTNSearch.Click
        Dim SMS As New frmSEARCH
        ' The search is limited to 30 matches by Name over the same account set the grid lists;
        ' the account ID the dialog returns in QuotaID picks the row to focus.
        SMS.Query = "Select Top(30) ID,Name,Shortname as FlatNo,Phone1  from Master_Account m Where Accounttype=18 And Root='RESIDANCY' And IsNull(IsGroup,0)=0 and Name Like '%#values#%'"
        If SMS.ShowDialog = Windows.Forms.DialogResult.OK Then
            SearchFocus(CInt(Val(SMS.QuotaID)))

        End If

    End Sub
    Sub SearchFocus(ByVal id As Integer)
        Try
            ' Item rows carry the same account ID as their header, but the header comes first, so
            ' the scan stops on the account's header row.
            For i = 0 To Me.PGRID.Rows.Count - 1
                If Val(PGRID.Rows(i).Cells(Account.Name).Tag) = id Then
                    PGRID.CurrentCell = PGRID.Rows(i).Cells(Account.Name)
                    PGRID.Focus()
                    Exit Sub
                End If


            Next
        Catch ex As Exception

        End Try


    End Sub

    Private Sub LSetpresent_Click(sender As Object, e As EventArgs)

    End Sub
End Class
