''' <summary>
''' Dashboard drill-down of the Receivable (Tag 0), Payable (Tag 1) and Incentives tiles of frmHome:
''' the accounts behind the tile's figure with their balances; the Ledger button opens frmLedger.
''' </summary>
Public Class TELVIRIX_Balance_Dashboard
    Private CompanyStr1 As String = ""
    Private Company As Integer = 0
    Private Accounts As New DataTable

    ''' <summary>
    ''' The incentives view is chosen from the title's text, case-insensitively, not from Tag.
    ''' </summary>
    Private Function IsIncentives() As Boolean
        Return Title.Text.ToLower.Contains("incentive")
    End Function

    Private Sub TELVIRIX_Balance_Dashboard_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Text = Title.Text
        Company = CInt(Val(MAINFORM.CompanyName.Tag))
        ' The company filter applies only when the Companywise option reads 1, so with any other
        ' value every company's rows are listed.
        If Val(MAINFORM.GENERAL_OPTIONS_1("Companywise")) = 1 Then
            CompanyStr1 = "  Company=@P0 And  "
        End If
        If IsIncentives() Then
            ' The points customers whose sales carry no point discount yet, as the tile counts
            ' them, with their points balance.
            Balance.HeaderText = "Points"
            Accounts = Sql_Table("Select M.Name,IsNull(M.Phone1,'') as Phone1,IsNull(M.City,'') as City," &
                "IsNull((Select Sum(IsNull(Debit,0)-IsNull(Credit,0)) From S_PointsLedger Where AccountID=M.ID),0) as Balance " &
                "From Master_Account M Where M.ID In (Select PointsCustomer From Sales_Header Where " & CompanyStr1 & " IsNull(Pointdiscount,0)=0 And IsNull(PointsCustomer,0)<>0 Group By PointsCustomer) Order By M.Name", Company)
        Else
            ' The same accounts and balances the Receivable/Payable tile adds up.
            Dim Sign As String = If(Val(Tag) = 1, "<0", ">0")
            Accounts = Sql_Table("Select M.Name,IsNull(M.Phone1,'') as Phone1,IsNull(M.City,'') as City,T.Balance From (Select Account," &
                "Convert(Decimal(15,2),Sum(Debit)-Sum(Credit)) as Balance From S_B_AccountLedger Where " & CompanyStr1 &
                " Account In (Select ID From Master_Account Where AccountType In (3,4)) Group By Account Having IsNull((Sum(Debit)-Sum(Credit)),0)" & Sign & ")T " &
                " Join Master_Account M On M.ID=T.Account Order By M.Name", Company)
        End If
        ' The rows are loaded once here, and the search only filters them afterwards.
        ShowRows()
    End Sub

    ''' <summary>
    ''' Rebuilds the grid from the loaded Accounts. A row is kept when the lowercased search text is
    ''' empty or appears in the lowercased name or in the phone. Balances are shown as absolute
    ''' values, so payables read positive: balances -120.50 and -30 show as 120.50 and 30.00, with a
    ''' total of 150.50.
    ''' </summary>
    Private Sub ShowRows()
        DGV.Rows.Clear()
        Dim Total As Decimal = 0
        Dim F As String = TSearch.Text.Trim.ToLower
        ' Checked after the grid is cleared, so a failed load leaves an empty grid.
        If Accounts Is Nothing Then Exit Sub
        For Each R As DataRow In Accounts.Rows
            If F <> "" AndAlso Not R("Name").ToString.ToLower.Contains(F) AndAlso Not R("Phone1").ToString.Contains(F) Then Continue For
            ' A null balance counts as 0.
            Dim B As Decimal = If(IsDBNull(R("Balance")), 0D, CDec(R("Balance")))
            Dim i As Integer = DGV.Rows.Add()
            DGV.Rows(i).Cells(CustomerName.Name).Value = R("Name")
            DGV.Rows(i).Cells(Contact.Name).Value = R("Phone1")
            DGV.Rows(i).Cells(City.Name).Value = R("City")
            DGV.Rows(i).Cells(Balance.Name).Value = Format(Math.Abs(B), "0.00")
            DGV.Rows(i).Cells(View.Name).Value = "View"
            Total += Math.Abs(B)
        Next
        LTotal.Text = Format(Total, "0.00")
        ' Counts only the rows that passed the search.
        LCount.Text = DGV.Rows.Count & " Accounts"
    End Sub

    ''' <summary>
    ''' Each edit filters in memory; the database is not queried again.
    ''' </summary>
    Private Sub TSearch_EditValueChanged(sender As Object, e As EventArgs) Handles TSearch.EditValueChanged
        ShowRows()
    End Sub

    Private Sub DGV_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DGV.CellClick
        ' Header clicks (row -1) and clicks outside the View column are ignored.
        If e.RowIndex < 0 OrElse DGV.Columns(e.ColumnIndex).Name <> View.Name Then Exit Sub
        Using ledger As New frmLedger
            ' Opens the points ledger for the incentives view and the account ledger otherwise,
            ' keyed by the row's account name.
            ledger.Types = If(IsIncentives(), "Points", "Ledger")
            ledger.RefName = CStr(DGV.Rows(e.RowIndex).Cells(CustomerName.Name).Value)
            ledger.ShowDialog()
        End Using
    End Sub
End Class
