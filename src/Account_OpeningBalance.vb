''' <summary>
''' Opening balances of the accounts (Master_Account.Debit_OLD / Credit_OLD), which the account
''' ledger shows as the OPENING BALANCE line at the start of the books.
''' </summary>
Public Class Account_OpeningBalance

    Private Sub Account_OpeningBalance_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        TType.SelectedIndex = 0
        LoadAccounts()
    End Sub

    ''' <summary>
    ''' Returns an SQL fragment appended to the WHERE clause in LoadAccounts. CUSTOMER covers types
    ''' 3 and 14, GENERAL covers everything outside 3, 4, 6 and 14, and any other selection adds no
    ''' condition.
    ''' </summary>
    Private Function TypeFilter() As String
        Select Case TType.Text
            Case "CUSTOMER" : Return " And AccountType In (3,14)"
            Case "SUPPLIER" : Return " And AccountType=4"
            Case "STAFF" : Return " And AccountType=6"
            Case "GENERAL" : Return " And IsNull(AccountType,0) Not In (3,4,6,14)"
            Case Else : Return ""
        End Select
    End Function

    Public Sub LoadAccounts()
        ' Clearing the grid drops rows tagged EDITED that were not saved, so changing the type,
        ' the search or pressing refresh discards pending edits.
        DGV.Rows.Clear()
        ' Lists ledger accounts only, with AccountType under 100. The search is wrapped in %, so
        ' it matches anywhere in the name, and an empty search matches every account. Ordering by
        ' Parent keeps each group's accounts together.
        For Each R As DataRow In Sql_Table("Select ID,Name,IsNull(Parent,'') as Parent,IsNull(Debit_OLD,0) as Dr,IsNull(Credit_OLD,0) as Cr From Master_Account " &
                                          "Where IsNull(IsGroup,0)=0 And IsNull(AccountType,0)<100 And Name Like @P0" & TypeFilter() & " Order By Parent,Name", "%" & TSearch.Text.Trim & "%").Rows
            Dim i As Integer = DGV.Rows.Add()
            DGV.Rows(i).Cells(AccID.Name).Value = R("ID")
            DGV.Rows(i).Cells(AName.Name).Value = R("Name")
            DGV.Rows(i).Cells(GName.Name).Value = R("Parent")
            DGV.Rows(i).Cells(ODebit.Name).Value = Format(CDec(R("Dr")), "0.00")
            DGV.Rows(i).Cells(OCredit.Name).Value = Format(CDec(R("Cr")), "0.00")
            DGV.Rows(i).Tag = "" ' nothing changed yet
        Next
        Totals()
        Status.Text = ""
    End Sub

    Private Sub Totals()
        Dim D, C As Decimal
        For Each R As DataGridViewRow In DGV.Rows
            ' Val reads the formatted text back, so a blank or non-numeric cell counts as 0.
            D += CDec(Val(R.Cells(ODebit.Name).Value))
            C += CDec(Val(R.Cells(OCredit.Name).Value))
        Next
        LDebit.Text = Format(D, "0.00")
        LCredit.Text = Format(C, "0.00")
    End Sub

    Private Sub DGV_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles DGV.CellEndEdit
        Dim R As DataGridViewRow = DGV.Rows(e.RowIndex)
        ' Normalises whatever was typed to two decimals: "12.5" becomes "12.50" and "abc" becomes
        ' "0.00".
        R.Cells(e.ColumnIndex).Value = Format(CDec(Val(R.Cells(e.ColumnIndex).Value)), "0.00")
        ' An account opens on one side only: a debit clears the credit and the other way round.
        If e.ColumnIndex = ODebit.Index AndAlso Val(R.Cells(ODebit.Name).Value) <> 0 Then R.Cells(OCredit.Name).Value = "0.00"
        If e.ColumnIndex = OCredit.Index AndAlso Val(R.Cells(OCredit.Name).Value) <> 0 Then R.Cells(ODebit.Name).Value = "0.00"
        ' The row is marked even if the value did not change. BTNSave writes only rows tagged
        ' EDITED.
        R.Tag = "EDITED"
        Totals()
    End Sub

    Private Sub DGV_KeyDown(sender As Object, e As KeyEventArgs) Handles DGV.KeyDown
        ' Enter moves from Debit to Credit in the same row, then to Debit in the next row. On the
        ' last row's Credit the cell stays where it is.
        If e.KeyCode = Keys.Enter AndAlso DGV.CurrentCell IsNot Nothing Then
            e.Handled = True
            Dim C As Integer = DGV.CurrentCell.ColumnIndex, Rw As Integer = DGV.CurrentCell.RowIndex
            If C = ODebit.Index Then
                DGV.CurrentCell = DGV.Rows(Rw).Cells(OCredit.Name)
            ElseIf Rw < DGV.Rows.Count - 1 Then
                DGV.CurrentCell = DGV.Rows(Rw + 1).Cells(ODebit.Name)
            End If
        End If
    End Sub

    Private Sub BTNSave_Click(sender As Object, e As EventArgs) Handles BTNSave.Click
        ' Commits a cell still in edit, so CellEndEdit formats it and tags its row before the loop
        ' reads Tag.
        DGV.EndEdit()
        Dim N As Integer = 0
        For Each R As DataGridViewRow In DGV.Rows
            If CStr(R.Tag) = "EDITED" Then
                ' A failed update leaves the row tagged EDITED, so the next save retries it, and
                ' it is not counted. For example, three edited rows with one failure report 2.
                If Sql_Execute("Update Master_Account Set Debit_OLD=@P0,Credit_OLD=@P1 Where ID=@P2",
                              CDec(Val(R.Cells(ODebit.Name).Value)), CDec(Val(R.Cells(OCredit.Name).Value)), CInt(R.Cells(AccID.Name).Value)) Then
                    R.Tag = "" : N += 1
                End If
            End If
        Next
        Status.Text = N & " Opening Balances Saved"
    End Sub

    Private Sub TType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TType.SelectedIndexChanged
        LoadAccounts()
    End Sub

    Private Sub TSearch_EditValueChanged(sender As Object, e As EventArgs) Handles TSearch.EditValueChanged
        LoadAccounts()
    End Sub

    Private Sub BTNRefresh_Click(sender As Object, e As EventArgs) Handles BTNRefresh.Click
        LoadAccounts()
    End Sub
End Class
