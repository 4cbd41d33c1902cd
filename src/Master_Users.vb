''' <summary>
''' Users: the rows of Master_User the login reads (Name and Password), with the user type that
''' rights and options go by, the system name that picks the sales screen (MAINFORM.SalesGroup) and
''' the prefix InvoiceID puts in voucher numbers.
''' </summary>
Public Class Master_Users

    Private Sub Master_Users_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CUserType.Properties.Items.Clear()
        For Each T As String In AdminUserTypes()
            CUserType.Properties.Items.Add(T)
        Next
        LoadUsers()
        ClearForm()
    End Sub

    Private Sub LoadUsers()
        DGV.DataSource = Sql_Table("SELECT ID,Name,UserType,ISNULL(Systemname,'') AS Systemname,ISNULL(Userprefix,'') AS Userprefix FROM Master_User ORDER BY ID")
        If DGV.Columns.Contains("ID") Then DGV.Columns("ID").Visible = False
    End Sub

    Private Sub ClearForm()
        IDTxt.Text = "0"
        TName.Text = ""
        TPassword.Text = ""
        CUserType.EditValue = Nothing
        CSystemname.Text = ""
        TUserprefix.Text = ""
        TName.Focus()
    End Sub

    Private Sub BTN_NEW_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_NEW.Click
        ClearForm()
    End Sub

    ''' <summary>
    ''' Shows the picked user for editing.
    ''' </summary>
    Private Sub DGV_CellClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles DGV.CellClick
        If e.RowIndex < 0 Then Exit Sub
        Dim Id As Long = CLng(Val(Convert.ToString(DGV.Rows(e.RowIndex).Cells("ID").Value)))
        Dim Dt As DataTable = Sql_Table("SELECT ID,Name,Password,UserType,ISNULL(Systemname,'') AS Systemname,ISNULL(Userprefix,'') AS Userprefix FROM Master_User WHERE ID=@P0", Id)
        If Dt.Rows.Count = 0 Then Exit Sub
        Dim R As DataRow = Dt.Rows(0)
        IDTxt.Text = Convert.ToString(R("ID"))
        TName.Text = Convert.ToString(R("Name"))
        TPassword.Text = Convert.ToString(R("Password"))
        CUserType.EditValue = Convert.ToString(R("UserType"))
        CSystemname.Text = Convert.ToString(R("Systemname"))
        TUserprefix.Text = Convert.ToString(R("Userprefix"))
    End Sub

    ''' <summary>
    ''' Adds the user (ID 0) or updates the shown one. A name must be unique, and a user needs a
    ''' password and a user type to log in.
    ''' </summary>
    Private Sub BTN_SAVE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_SAVE.Click
        Dim Id As Long = CLng(Val(IDTxt.Text))
        Dim Name As String = TName.Text.Trim
        If Name = "" Then
            MsgBox("Enter the user name")
            TName.Focus()
            Exit Sub
        End If
        If TPassword.Text = "" Then
            MsgBox("Enter the password")
            TPassword.Focus()
            Exit Sub
        End If
        If CUserType.Text = "" Then
            MsgBox("Select the user type")
            CUserType.Focus()
            Exit Sub
        End If
        If Val(Convert.ToString(Sql_Scalar("SELECT COUNT(*) FROM Master_User WHERE Name=@P0 AND ID<>@P1", Name, Id))) > 0 Then
            MsgBox("The user name already exists")
            TName.Focus()
            Exit Sub
        End If
        Dim Ok As Boolean
        If Id = 0 Then
            Ok = Sql_Execute("INSERT INTO Master_User (Name,Password,UserType,Systemname,Userprefix) VALUES (@P0,@P1,@P2,@P3,@P4)", Name, TPassword.Text, CUserType.Text, CSystemname.Text.Trim, TUserprefix.Text.Trim)
        Else
            Ok = Sql_Execute("UPDATE Master_User SET Name=@P0,Password=@P1,UserType=@P2,Systemname=@P3,Userprefix=@P4 WHERE ID=@P5", Name, TPassword.Text, CUserType.Text, CSystemname.Text.Trim, TUserprefix.Text.Trim, Id)
        End If
        If Ok Then
            MsgBox("Stored Successfully")
            LoadUsers()
            ClearForm()
        End If
    End Sub

    ''' <summary>
    ''' Deletes the shown user, never the one logged in.
    ''' </summary>
    Private Sub BTN_DELETE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_DELETE.Click
        Dim Id As Long = CLng(Val(IDTxt.Text))
        If Id = 0 Then Exit Sub
        If Convert.ToString(Id) = Convert.ToString(MAINFORM.Username.Tag) Then
            MsgBox("The logged-in user cannot be deleted")
            Exit Sub
        End If
        If MsgBox("Delete the user " & TName.Text & "?", MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then Exit Sub
        If Sql_Execute("DELETE FROM Master_User WHERE ID=@P0", Id) Then
            LoadUsers()
            ClearForm()
        End If
    End Sub

    Private Sub BTN_CLOSE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_CLOSE.Click
        Me.Close()
    End Sub
End Class
