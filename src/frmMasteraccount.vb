''' <summary>
''' General ledger accounts (cash, bank, income, expenses, assets, liabilities, capital, brands):
''' the list of Master_Account rows that are no party and no voucher type. New and Edit go
''' through the frmAccount dialog (name, short name, group); its Delete button (Abort) removes an
''' account that has no entries.
''' </summary>
Public Class frmMasteraccount

    ''' <summary>The account type each group of the frmAccount list stands for (a Master_Group group: its Value).</summary>
    Public Shared Function GroupType(ByVal Group As String) As Integer
        ' Fixed group names map straight to account types, so "Bank" gives 5. Any other name is
        ' looked up in Master_Group among values 9 and 10 and gives 0 when not found, meaning no
        ' type filter.
        Select Case Group.ToUpper
            Case "CASH" : Return 1
            Case "BANK" : Return 5
            Case "ASSET" : Return 7
            Case "LIABILITIES" : Return 8
            Case "EXPENSES" : Return 9
            Case "INCOME" : Return 10
            Case "CAPITAL ACCOUNT" : Return 11
            Case "BRAND" : Return 19
            Case Else : Return CInt(Sql_Decimal("Select IsNull(Max(Value),0) From Master_Group Where Name=@P0 And Value In (9,10)", Group))
        End Select
    End Function

    Private Sub frmMasteraccount_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Selects the first group before the first load.
        TGroup.SelectedIndex = 0
        LoadAccounts()
    End Sub

    Public Sub LoadAccounts()
        DGV.Rows.Clear()
        ' Excludes group accounts, types 3, 4, 6 and 14, and types of 100 or more. Names match
        ' anywhere through the "%text%" pattern. @P1 is passed even when no type filter is added.
        Dim Qry As String = "Select ID,Name,IsNull(Shortname,'') as Shortname,IsNull(Parent,'') as Parent,AccountType From Master_Account " &
            "Where IsNull(IsGroup,0)=0 And IsNull(AccountType,0) Not In (3,4,6,14) And IsNull(AccountType,0)<100 And Name Like @P0"
        Dim T As Integer = GroupType(TGroup.Text)
        If T <> 0 Then Qry &= " And AccountType=@P1"
        Qry &= " Order By Parent,Name"
        For Each R As DataRow In Sql_Table(Qry, "%" & TSearch.Text.Trim & "%", T).Rows
            Dim i As Integer = DGV.Rows.Add()
            DGV.Rows(i).Cells(AccID.Name).Value = R("ID")
            DGV.Rows(i).Cells(AName.Name).Value = R("Name")
            DGV.Rows(i).Cells(Shortname.Name).Value = R("Shortname")
            DGV.Rows(i).Cells(GName.Name).Value = R("Parent")
            DGV.Rows(i).Cells(AType.Name).Value = R("AccountType")
            ' Each balance comes from AccountBalance and is shown through DrCr.
            DGV.Rows(i).Cells(ABalance.Name).Value = DrCr(AccountBalance(CInt(R("ID"))))
        Next
        LCount.Text = DGV.Rows.Count & " Accounts"
    End Sub

    Private Sub TGroup_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TGroup.SelectedIndexChanged
        LoadAccounts()
    End Sub

    Private Sub TSearch_EditValueChanged(sender As Object, e As EventArgs) Handles TSearch.EditValueChanged
        LoadAccounts()
    End Sub

    Private Sub BTNRefresh_Click(sender As Object, e As EventArgs) Handles BTNRefresh.Click
        LoadAccounts()
    End Sub

    Private Sub BTNNew_Click(sender As Object, e As EventArgs) Handles BTNNew.Click
        EditAccount(0)
    End Sub

    Private Sub BTNEdit_Click(sender As Object, e As EventArgs) Handles BTNEdit.Click
        If DGV.CurrentRow IsNot Nothing Then EditAccount(CInt(DGV.CurrentRow.Cells(AccID.Name).Value))
    End Sub

    Private Sub DGV_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DGV.CellDoubleClick
        If e.RowIndex >= 0 Then EditAccount(CInt(DGV.Rows(e.RowIndex).Cells(AccID.Name).Value))
    End Sub

    ''' <summary>Adds (ID 0) or edits an account through frmAccount.</summary>
    Public Sub EditAccount(ByVal ID As Integer)
        Status.Text = ""
        Using F As New frmAccount
            ' The parent list offers only Master_Group entries of type GROUP with value 9 or 10.
            ' The existing or filtered group name is passed through Parenttxt.AccessibleName.
            F.Tag = 0
            ' The groups of expense and income accounts (the net charges groups among them) follow the fixed list.
            For Each R As DataRow In Sql_Table("Select Name From Master_Group Where Value In (9,10) And Type='GROUP'").Rows : F.Parenttxt.Items.Add(R("Name")) : Next
            If ID <> 0 Then
                Dim Dt As DataTable = Sql_Table("Select Name,IsNull(Shortname,'') as Shortname,IsNull(Parent,'') as Parent From Master_Account Where ID=@P0", ID)
                ' A vanished account exits without reloading the list.
                If Dt.Rows.Count = 0 Then Exit Sub
                F.Nametxt.Text = Dt.Rows(0)("Name").ToString
                F.Shortnametxt.Text = Dt.Rows(0)("Shortname").ToString
                F.Parenttxt.AccessibleName = Dt.Rows(0)("Parent").ToString
            ElseIf TGroup.SelectedIndex > 0 Then
                F.Parenttxt.AccessibleName = TGroup.Text
            End If
            Dim Res As DialogResult = F.ShowDialog()
            ' Abort deletes, but only an existing account with no S_B_AccountLedger entries, and
            ' only after a YES.
            If Res = DialogResult.Abort Then
                If ID = 0 Then Exit Sub
                If Sql_Decimal("Select Count(*) From S_B_AccountLedger Where Account=@P0", ID) <> 0 Then
                    Status.Text = "Account has entries: not deleted"
                ElseIf Cus_Msg_Box("Delete", "Delete " & F.Nametxt.Text & " ?", False, "", "YESNO") = "YES" Then
                    Sql_Execute("Delete From Master_Account Where ID=@P0", ID)
                End If
            ElseIf Res = DialogResult.OK Then
                ' The name is required and must be unused by any other ID; for a new account, ID 0
                ' excludes nothing. An empty short name falls back to the name.
                Dim N As String = F.Nametxt.Text.Trim
                Dim G As String = F.Parenttxt.Text
                If N = "" Then
                    Status.Text = "Invalid Name"
                    Exit Sub
                End If
                If Sql_Decimal("Select Count(*) From Master_Account Where Name=@P0 And ID<>@P1", N, ID) <> 0 Then
                    Cus_Msg_Box("Account", "Account Name Already Exists", False, "", "OK")
                    Exit Sub
                End If
                Dim S As String = If(F.Shortnametxt.Text.Trim = "", N, F.Shortnametxt.Text.Trim)
                If ID = 0 Then
                    ' The name fills Name, Child and FullName, and the group fills Parent, Root
                    ' and Partytype. The type comes from GroupType, Status is 1 and the company is
                    ' the current one.
                    Sql_Execute("Insert Into Master_Account(Name,Child,Shortname,FullName,Parent,Root,Partytype,AccountType,IsGroup,Status,Company) Values(@P0,@P0,@P1,@P0,@P2,@P2,@P2,@P3,0,1,@P4)",
                               N, S, G, GroupType(G), CInt(Val(MAINFORM.CompanyName.Tag)))
                Else
                    Sql_Execute("Update Master_Account Set Name=@P0,Child=@P0,Shortname=@P1,FullName=@P0,Parent=@P2,Root=@P2,Partytype=@P2,AccountType=@P3 Where ID=@P4",
                               N, S, G, GroupType(G), ID)
                End If
            End If
        End Using
        ' Reloads after every outcome that reaches the end, including a cancelled dialog.
        LoadAccounts()
    End Sub
End Class
