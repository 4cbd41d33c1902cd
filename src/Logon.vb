Imports System.Data.SqlClient

''' <summary>
''' Login: picks the company (Master_Company) and the user (Master_User) of the database the
''' connection points at, checks the password, then fills MAINFORM's status items that the rest of
''' the program reads (Username.Tag is the user ID, CompanyName.Tag the company ID).
''' </summary>
Public Class Logon

    Private Sub Logon_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The module's shared connection is rebuilt from the saved setting at its next use.
        General_Class.ConClosed()
        Try
            ' The title shows the server and database parsed from the saved setting; a malformed
            ' connection string throws here, leaving the title unchanged without stopping the
            ' load.
            Dim CB As New SqlConnectionStringBuilder(My.Settings.ConnectionString)
            TITLELabel.Text = CB.DataSource & " / " & CB.InitialCatalog
        Catch ex As Exception
        End Try
        ' Both lists are cleared first, so loading the same form again does not append the names a
        ' second time.
        CCompany.Properties.Items.Clear()
        CUser.Properties.Items.Clear()
        Try
            Using Con As New SqlConnection(My.Settings.ConnectionString)
                Con.Open()
                FillNames(Con, "Select Name from Master_Company Order By ID", CCompany)
                FillNames(Con, "Select Name from Master_User Order By ID", CUser)
            End Using
        Catch ex As Exception
            ' On a connection or query error the message is shown and loading continues with
            ' whatever names were read before the failure.
            MsgBox(ex.Message)
        End Try
        ' Both queries order by ID, so the preselected entry is the lowest-ID company and user.
        If CCompany.Properties.Items.Count > 0 Then CCompany.SelectedIndex = 0
        If CUser.Properties.Items.Count > 0 Then CUser.SelectedIndex = 0
    End Sub

    Private Sub FillNames(ByVal Con As SqlConnection, ByVal Qry As String, ByVal Box As DevExpress.XtraEditors.ComboBoxEdit)
        Using Cmd As New SqlCommand(Qry, Con)
            Using Rd As SqlDataReader = Cmd.ExecuteReader()
                While Rd.Read()
                    ' Null names are skipped; any other value is added as its text, duplicates
                    ' included.
                    If Not Rd.IsDBNull(0) Then Box.Properties.Items.Add(Rd.GetValue(0).ToString)
                End While
            End Using
        End Using
    End Sub

    Private Sub Logon_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        TPassword.Focus()
    End Sub

    ''' <summary>
    ''' Runs a one-parameter query on an already open connection and returns the first column of the
    ''' first row, or Nothing when no row matches; callers turn Nothing or DBNull into 0 through
    ''' Convert.ToString and Val.
    ''' </summary>
    Private Function ScalarOf(ByVal Con As SqlConnection, ByVal Qry As String, ByVal Value As String) As Object
        Using Cmd As New SqlCommand(Qry, Con)
            Cmd.Parameters.Add("@Value", SqlDbType.NVarChar, 200).Value = Value
            Return Cmd.ExecuteScalar()
        End Using
    End Function

    Private Sub BTN_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_OK.Click
        If CCompany.Text.Trim = "" Then
            MsgBox("Invalid Company")
            CCompany.Focus()
            Exit Sub
        End If
        If CUser.Text.Trim = "" Then
            MsgBox("Invalid User")
            CUser.Focus()
            Exit Sub
        End If

        Dim UserID As Long = 0
        Dim UserType As String = ""
        Dim CompanyID As Long = 0
        Dim UserTypeID As Long = 0
        Dim ServerName As String = ""
        Try
            Using Con As New SqlConnection(My.Settings.ConnectionString)
                Con.Open()
                ' Name and password go in as parameters; the user name is trimmed but the password
                ' is compared exactly as typed.
                Using Cmd As New SqlCommand("Select ID,UserType from Master_User Where Name=@Name And Password=@Password", Con)
                    Cmd.Parameters.Add("@Name", SqlDbType.NVarChar, 200).Value = CUser.Text.Trim
                    Cmd.Parameters.Add("@Password", SqlDbType.NVarChar, 50).Value = TPassword.Text
                    Using Rd As SqlDataReader = Cmd.ExecuteReader()
                        ' Only the first matching row is read, and a match whose ID is 0 is
                        ' treated the same as no match below.
                        If Rd.Read() Then
                            UserID = Convert.ToInt64(Rd.GetValue(0))
                            UserType = If(Rd.IsDBNull(1), "", Rd.GetValue(1).ToString)
                        End If
                    End Using
                End Using
                If UserID = 0 Then
                    MsgBox("Wrong Password")
                    TPassword.Text = ""
                    TPassword.Focus()
                    Exit Sub
                End If
                ' A company name with no row gives CompanyID 0, and the login still goes ahead
                ' with it.
                CompanyID = Val(Convert.ToString(ScalarOf(Con, "Select ID from Master_Company Where Name=@Value", CCompany.Text.Trim)))
                ' The user type's ID in Master_UserRights, the key LoadRights grants rights by.
                UserTypeID = Val(Convert.ToString(ScalarOf(Con, "Select ID from Master_UserRights Where Name=@Value", UserType)))
                ' The server's own name, e.g. "PC1\SQLEXPRESS": AUTOBACK compares its machine part
                ' with this computer's name.
                Try
                    ' An empty result or an error leaves ServerName empty, and it is then replaced
                    ' by the Data Source of the saved connection string.
                    Using Cmd As New SqlCommand("SELECT @@SERVERNAME", Con)
                        ServerName = Convert.ToString(Cmd.ExecuteScalar())
                    End Using
                Catch ex As Exception
                    ServerName = ""
                End Try
            End Using
        Catch ex As Exception
            ' Any database error aborts the login with MAINFORM left untouched, and the dialog
            ' stays open for another try.
            MsgBox(ex.Message)
            Exit Sub
        End Try

        Dim CB As New SqlConnectionStringBuilder(My.Settings.ConnectionString)
        If ServerName = "" Then ServerName = CB.DataSource

        ' These captions and tags are the session state the rest of the program reads;
        ' SERVERNAME's caption is the server's reported name, while its Tag is always the Data
        ' Source written in the setting.
        MAINFORM.Username.Caption = CUser.Text.Trim
        MAINFORM.Username.Tag = UserID
        MAINFORM.CompanyName.Caption = CCompany.Text.Trim
        MAINFORM.CompanyName.Tag = CompanyID
        MAINFORM.Usertype.Caption = UserType
        MAINFORM.Usertype.Tag = UserTypeID
        MAINFORM.SERVERNAME.Caption = ServerName
        MAINFORM.SERVERNAME.Tag = CB.DataSource
        MAINFORM.Databasename.Caption = CB.InitialCatalog
        MAINFORM.Databasename.Tag = CB.InitialCatalog
        MAINFORM.Systemname.Caption = My.Computer.Name
        MAINFORM.Systemname.Tag = My.Computer.Name
        ' The other users, for the change-user key of the sales screen.
        MAINFORM.LoadUser()

        ' OK tells the caller the login succeeded; Cancel is the only other result this form sets.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BTN_CANCEL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_CANCEL.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
