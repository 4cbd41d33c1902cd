''' <summary>
''' Lists the accounts of one Accounttype in the DGV grid, grouped under green header rows, and
''' opens the add and edit forms for them. The caller must set Accounttype and Root before the form
''' loads, because every query pastes them into its text. Load adds a company clause (CWStr) when
''' the company-wise options apply, shows the 50 newest active accounts and puts blocked and active
''' counts on two button captions. The group, category, blocked and active buttons each build a new
''' QUERY and pass it through LoadGroup into GridSettings. After an add or edit ends with OK, the
''' grid is reloaded.
''' </summary>
Public Class frmMastercustomer

#Region "Public Varriables"
    Private GridSearch As Boolean = False
    ''' <summary>
    ''' Holds the last list query. The new-account handler runs it again after replacing any
    ''' #Values# token with MPName.Text.
    ''' </summary>
    Private QUERY As String = ""
    Private LastQry As String = ""
    Public Root As String
    Public Accounttype As String
    Private S_txt_count As Integer = 0
    Dim ID As Integer = 0
    ''' <summary>
    ''' Company filter added to most queries. It stays empty unless Load finds the company-wise
    ''' options set for this account type.
    ''' </summary>
    Dim CWStr As String = ""
#End Region
#Region "Public Sub"
    ''' <summary>
    ''' Expects rows sorted by Parent, because a header row is added only when Parent differs from
    ''' the previous row's. For Parents A, A, B the grid gets header A, row, row, header B, row. E
    ''' ends at 5, while SNo runs 1 to 3 and Lcount shows 3, so header rows are not counted. Header
    ''' rows get no row Tag, which is how the Edit click tells them apart from accounts.
    ''' </summary>
    Sub GridSettings(ByVal dt As DataTable)
        DGV.Rows.Clear()
        Dim E As Integer = 0
        Dim ST As String = ""
        For i As Integer = 0 To dt.Rows.Count - 1

            If dt.Rows(i).Item("Parent") <> ST Then
                DGV.Rows.Add()
                DGV.Rows(E).Cells(AName.Name).Value = dt.Rows(i).Item("Parent")
                DGV.Rows(E).DefaultCellStyle.BackColor = Color.Green
                DGV.Rows(E).DefaultCellStyle.ForeColor = Color.White
                DGV.Rows(E).Cells(AName.Name).Tag = dt.Rows(i).Item("Parent")
                ST = dt.Rows(i).Item("Parent")
                E += 1
            End If

            DGV.Rows.Add()
            DGV.Rows(E).Tag = Val(dt.Rows(i).Item("ID"))
            DGV.Rows(E).Cells(AName.Name).Value = dt.Rows(i).Item("Name")
            DGV.Rows(E).Cells(AName.Name).Tag = dt.Rows(i).Item("Parent")
            DGV.Rows(E).Cells(Shortname.Name).Value = dt.Rows(i).Item("Code")
            DGV.Rows(E).Cells(Phone.Name).Value = dt.Rows(i).Item("Phone1")
            DGV.Rows(E).Cells(City.Name).Value = dt.Rows(i).Item("City")
            DGV.Rows(E).Cells(Creditlimit.Name).Value = dt.Rows(i).Item("Creditlimit")
            DGV.Rows(E).Cells(EditItem.Name).Value = "Edit"
            DGV.Rows(E).Cells(SNo.Name).Value = i + 1
            E = E + 1
        Next
        Lcount.Text = dt.Rows.Count
    End Sub
#End Region

    Dim COMPANY_WISE_ACCOUNT_TYPE As String = ""
    Dim CompanyWise As Integer = 0
    ''' <summary>
    ''' Detaches any bound data source when the form closes.
    ''' </summary>
    Private Sub MASTER_PRODUCT_II_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        DGV.DataSource = Nothing
    End Sub
    Private Sub MASTER_PRODUCT_II_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' If either option cannot be read, the form falls back to no company filter.
        Try
            CompanyWise = MAINFORM.GENERAL_OPTIONS_1("Companywise")
            COMPANY_WISE_ACCOUNT_TYPE = MAINFORM.GENERAL_OPTIONS_1("COMPANY_WISE_ACCOUNT_TYPE")

        Catch ex As Exception
            COMPANY_WISE_ACCOUNT_TYPE = ""
            CompanyWise = 0
        End Try
        Try
            If CompanyWise = 1 Then
                If COMPANY_WISE_ACCOUNT_TYPE <> "" Then
                    ' The option is tested with Contains. For example, an option of "1,2" with
                    ' Accounttype "2" adds " And Company= " plus the main form's company tag.
                    If COMPANY_WISE_ACCOUNT_TYPE.Contains(Accounttype) Then
                        CWStr = "  And Company= " & MAINFORM.CompanyName.Tag & "  "
                    End If
                End If
            End If
        Catch ex As Exception

        End Try

        ' Every row is labelled 'Recent Account', so GridSettings shows one header above the 50
        ' most recent active accounts, newest ID first. Unlike the count queries below, this one
        ' has no Root filter.
        QUERY = "Select Top(50) ID,Name,ShortName as Code,'Recent Account' as Parent,AccountType,City,Creditlimit," + _
                "Fullname,Address1 ,City ,IsNull(Phone1,'') as Phone1 ,IsNull(BankAccountNo,'') as Bank,IsNull(EmailID1,'') as EmailID ," + _
                " IsNull(RegisterNo,'') as RegisterNo ,IsNull(Phone2,'') as Phone2   from Master_Account m Where Accounttype=" & _
                Accounttype & CWStr & " And IsNull(IsGroup,0)=0 And IsNull(Status,0)=1  Order By Id Desc"
        LoadGroup(QUERY)
        'Blocked
        Try
            ' Status 0 is counted as blocked and status 1 as active. An error leaves both captions
            ' as they were.
            Dim CT As Integer = SingleInteger("Select count(*)  from Master_Account m Where Accounttype=" &
            Accounttype & CWStr & " And Root='" & Root & "' And IsNull(IsGroup,0)=0 And IsNull(Status,0)=0", False)
            BTNBlocked.Text = "Blocked(" & CT & ")"
            CT = SingleInteger("Select count(*)  from Master_Account m Where Accounttype=" &
                Accounttype & CWStr & " And Root='" & Root & "' And IsNull(IsGroup,0)=0 And IsNull(Status,0)=1", False)
            BTNActive.Text = "Active(" & CT & ")"
        Catch ex As Exception

        End Try
    End Sub
    Sub LoadGroup(ByVal qry As String)
        GridSettings(Get_Datatable(qry))

    End Sub

    ''' <summary>
    ''' An ID of 0 means a new account. The user picks a group first, and if that dialog is
    ''' cancelled, G stays empty and no parent is preset.
    ''' </summary>
    Sub EDITPRODUCT(ByVal ID As Integer)
        Dim G As String = ""
        If ID = 0 Then
            Using ag As New ACCOUNTGROUP
                If ag.ShowDialog = Windows.Forms.DialogResult.OK Then
                    G = ag.AccessibleName
                End If
            End Using
        End If

        Using Add As New frmAddCustomer
            Add.AccountType = Accounttype
            Add.Root = Root
            Add.ID = ID
            ' The group picked above becomes the parent once the form's Load has filled its list.
            If G <> "" Then AddHandler Add.Load, Sub() Add.Parenttxt.Text = G
            ' Employee accounts also show the Salary page.
            If Root = "EMPLOYEE" Then
                Add.Salary.PageVisible = True
                Add.TabPane1.SelectedPage = Add.Account
            End If
            Dim D As DialogResult = Add.ShowDialog()
            If D = DialogResult.OK Then
                ' Reloading through Load resets the grid to the recent list and refreshes both
                ' counts.
                MASTER_PRODUCT_II_Load(Nothing, Nothing)
            End If
        End Using

    End Sub

    Private Sub DGV_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DGV.MouseClick
        ' Stops before CurrentCell is read on an empty grid.
        If DGV.RowCount = 0 Then Exit Sub

        If DGV.Columns(DGV.CurrentCell.ColumnIndex).Name = EditItem.Name Then
            ' Header rows carry no Tag and so give 0 here, so clicking Edit on them does nothing.
            ID = Val(DGV.CurrentRow.Tag)
            If ID = 0 Then Exit Sub
            EDITPRODUCT(ID)
        End If


    End Sub
    Private Sub DGV_RowsAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsAddedEventArgs) Handles DGV.RowsAdded

    End Sub

    Private Sub BTN_Newproduct_Click(sender As Object, e As EventArgs) Handles BTN_Newaccount.Click
        Using Add As New frmAddCustomer
            Add.AccountType = Accounttype
            ' The group name now shown in MPName is passed as the new account's group.
            Add.Groupinfo = MPName.Text
            ' Both branches open the Account page; employees also get the Salary page.
            If Root = "EMPLOYEE" Then
                Add.Salary.PageVisible = True
                Add.TabPane1.SelectedPage = Add.Account
            Else
                Add.TabPane1.SelectedPage = Add.Account
            End If

            Add.Root = Root
            If Add.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' The list is rebuilt, then the row whose Tag equals the form's Tag is selected.
                ' If no row matches, the current cell is left alone.
                LastQry = QUERY.Replace("#Values#", MPName.Text)
                GridSettings(Get_Datatable(LastQry))
                For I = 0 To DGV.Rows.Count - 1
                    Try
                        If Add.Tag = DGV.Rows(I).Tag Then
                            DGV.CurrentCell = DGV.Rows(I).Cells(AName.Name)
                            Exit For
                        End If
                    Catch ex As Exception

                    End Try
                Next
            End If
        End Using


    End Sub

    Private Sub BTN_Searchproduct_Click(sender As Object, e As EventArgs) Handles BTN_Searchproduct.Click
        Using SIC As New frmSearchdialog
        SIC.Tag = "ACCOUNT"
        ' Limits the search to this account type and to non-group accounts.
        SIC.AccessibleDescription = " and Accounttype='" & Accounttype & "' And Isgroup=0"
        If SIC.ShowDialog = DialogResult.OK Then
            ' A blank or non-numeric tag gives 0, which EDITPRODUCT treats as a new account.
            EDITPRODUCT(Val(SIC.SEARCHTXT.Tag))
        End If
        End Using


    End Sub

    Private Sub MPGroup_Click(sender As Object, e As EventArgs) Handles MPGroup.Click
        Using ag As New frmGeneralGroup
            ag.Root = Root
            ag.Tag = Accounttype
            If ag.ShowDialog = Windows.Forms.DialogResult.OK Then
                MPName.Text = ag.AccessibleName
                ' Apostrophes in the chosen group are doubled, so O'Brien becomes O''Brien inside
                ' the literal. Only accounts under that one parent are listed.
                QUERY = "Select ID,Name,ShortName as Code,Parent,AccountType,City,Creditlimit," + _
                "Fullname,Address1 ,City ,IsNull(Phone1,'') as Phone1 ,IsNull(BankAccountNo,'') as Bank,IsNull(EmailID1,'') as EmailID ," + _
                " IsNull(RegisterNo,'') as RegisterNo ,IsNull(Phone2,'') as Phone2   from Master_Account m Where Accounttype=" & Accounttype & CWStr & " And Root='" & Root & "' And (Parent='" & ag.AccessibleName.Replace("'", "''") & "'  ) " + _
                " And IsNull(IsGroup,0)=0 And IsNull(Status,0)=1 Order By Name,Parent"
                LoadGroup(QUERY)
            End If
        End Using
    End Sub

    Private Sub BTN_Refresh_Click(sender As Object, e As EventArgs) Handles BTN_Refresh.Click
        MASTER_PRODUCT_II_Load(sender, e)
    End Sub

    Private Sub BTN_AutoCorrectPendingBill_Click(sender As Object, e As EventArgs) Handles BTN_AutoCorrectPendingBill.Click
        ' Continues only if the entered password matches a user of type ADMIN. A wrong password
        ' ends silently.
        If PASSWORDFORM.ShowDialog = Windows.Forms.DialogResult.OK Then
            If 0 <> SingleInteger("select Count(*) from Master_User Where UserType IN ('ADMIN') And Password='" & PASSWORDFORM.TextBox1.Text.Replace("'", "''") & "'", False) Then
                Dim DT As New DataTable
                ' Deletes every Bill_Clear row before the table loops below.
                General_Class.Cmd_Execute("Delete from Bill_Clear")
                Dim UPQUERY As Boolean = False
                DT = Get_Datatable("select ID from Cash_Body order by id ")
                For i As Integer = 0 To DT.Rows.Count - 1
                    ' Each row is updated on its own. Cash_Body rows get Comment3 = 'BC', and the
                    ' header tables below set TowardsVNo to its own value, so that column is
                    ' unchanged.
                    Dim s As Boolean = Cmd_Execute("update Cash_Body set Comment3 ='BC' Where ID=" & DT.Rows(i).Item(0) & " ")
                    If s = True Then UPQUERY = True
                Next

                DT = Get_Datatable("select ID from Purchase_Header order by id ")
                For i As Integer = 0 To DT.Rows.Count - 1
                    Dim s As Boolean = Cmd_Execute("update Purchase_Header set TowardsVNo  =TowardsVNo  Where ID=" & DT.Rows(i).Item(0) & " ")
                    If s = True Then UPQUERY = True
                Next

                DT = Get_Datatable("select ID from Purchasereturn_Header order by id ")
                For i As Integer = 0 To DT.Rows.Count - 1
                    Dim s As Boolean = Cmd_Execute("update Purchasereturn_Header set TowardsVNo  =TowardsVNo  Where ID=" & DT.Rows(i).Item(0) & " ")
                    If s = True Then UPQUERY = True
                Next

                DT = Get_Datatable("select ID from Sales_Header order by id ")
                For i As Integer = 0 To DT.Rows.Count - 1
                    Dim s As Boolean = Cmd_Execute("update Sales_Header set TowardsVNo  =TowardsVNo  Where ID=" & DT.Rows(i).Item(0) & " ")
                    If s = True Then UPQUERY = True
                Next


                DT = Get_Datatable("select ID from Salesreturn_Header order by id ")
                For i As Integer = 0 To DT.Rows.Count - 1
                    Dim s As Boolean = Cmd_Execute("update Salesreturn_Header set TowardsVNo  =TowardsVNo  Where ID=" & DT.Rows(i).Item(0) & " ")
                    If s = True Then UPQUERY = True
                Next

                ' Success is reported if even one update returned True. For example, 1 success out
                ' of 1000 updates still shows "Update Successfully".
                If UPQUERY = True Then
                    Cus_Msg_Box("Updated", "Update Successfully", False, "", "OK")
                Else
                    Cus_Msg_Box("Updated", "Update Failed", False, "", "OK")
                End If

            End If
        End If

    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Using ag As New frmGeneralcATEGORY
            ag.Root = Root
            ' Account type 500 is fixed here, both in the dialog tag and in the query, and the
            ' company filter is not applied.
            ag.Tag = 500
            If ag.ShowDialog = Windows.Forms.DialogResult.OK Then
                MPName.Text = ag.AccessibleName
                QUERY = "Select ID,Name,ShortName as Code,Parent,AccountType,City,Creditlimit," + _
                "Fullname,Address1 ,City ,IsNull(Phone1,'') as Phone1 ,IsNull(BankAccountNo,'') as Bank,IsNull(EmailID1,'') as EmailID ," + _
                " IsNull(RegisterNo,'') as RegisterNo ,IsNull(Phone2,'') as Phone2   from Master_Account m Where Accounttype=500 And Root='" & Root & "' And (Parent='" & ag.AccessibleName.Replace("'", "''") & "'  ) " + _
                " And IsNull(IsGroup,0)=0 And IsNull(Status,0)=1  Order By Parent,Name"
                LoadGroup(QUERY)
            End If
        End Using
    End Sub

    Private Sub BTNBlocked_Click(sender As Object, e As EventArgs) Handles BTNBlocked.Click
        Try
            ' Blocked means status 0 across all parents. Sorting by Parent lets GridSettings add
            ' one header per parent. Errors are swallowed.
            QUERY = "Select ID,Name,ShortName as Code,Parent,AccountType,City,Creditlimit," + _
                "Fullname,Address1 ,City ,IsNull(Phone1,'') as Phone1 ,IsNull(BankAccountNo,'') as Bank,IsNull(EmailID1,'') as EmailID , IsNull(RegisterNo,'') as RegisterNo ,IsNull(Phone2,'') as Phone2   from Master_Account m Where Accounttype=" _
                & Accounttype & CWStr & " And Root='" & Root & "' And IsNull(IsGroup,0)=0 And IsNull(Status,0)=0 Order By Parent,Name"
            LoadGroup(QUERY)
        Catch ex As Exception

        End Try

    End Sub

    Private Sub BTNActive_Click(sender As Object, e As EventArgs) Handles BTNActive.Click
        Try
            ' Same as the blocked list but with status 1, the active accounts.
            QUERY = "Select ID,Name,ShortName as Code,Parent,AccountType,City,Creditlimit," + _
                "Fullname,Address1 ,City ,IsNull(Phone1,'') as Phone1 ,IsNull(BankAccountNo,'') as Bank,IsNull(EmailID1,'') as EmailID , IsNull(RegisterNo,'') as RegisterNo ,IsNull(Phone2,'') as Phone2   from Master_Account m Where Accounttype=" _
                & Accounttype & CWStr & " And Root='" & Root & "' And IsNull(IsGroup,0)=0 And IsNull(Status,0)=1 Order By Parent,Name"
            LoadGroup(QUERY)
        Catch ex As Exception

        End Try
    End Sub
End Class
