Imports System.Data.SqlClient
Imports System.IO
Imports System.Text.RegularExpressions

''' <summary>
''' The company master. BTN_COMPANY's caption, set by the caller, chooses the job:
''' "NEW COMPANY" creates the company's database on the server, applies the schema and seed
''' scripts shipped beside the program (Database\Schema.sql, Database\Seed.sql) and points the
''' connection at it, or, given the name of the database the program is connected to, adds the
''' company to it; "SAVE COMPANY" edits the Master_Company row whose ID is in IDTxt.
''' </summary>
Public Class frmCOMPANY

    ' Set once the database box is typed in, so the name no longer follows the company name.
    Private DatabaseTyped As Boolean = False

    Private ReadOnly Property IsNewCompany As Boolean
        Get
            Return BTN_COMPANY.Text = "NEW COMPANY"
        End Get
    End Property

    Private Sub frmCOMPANY_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LDatabase.Visible = IsNewCompany
        TDatabase.Visible = IsNewCompany
        If IsNewCompany Then
            ' A financial year from April to March.
            Dim Y As Integer = If(Today.Month >= 4, Today.Year, Today.Year - 1)
            DStart.DateTime = New Date(Y, 4, 1)
            DEnd.DateTime = New Date(Y + 1, 3, 31)
        Else
            LoadCompany(Val(IDTxt.Text))
        End If
    End Sub

    Private Sub frmCOMPANY_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        TName.Focus()
    End Sub

    Private Sub LoadCompany(ByVal ID As Long)
        Try
            Using Con As New SqlConnection(My.Settings.ConnectionString)
                Con.Open()
                Using Cmd As New SqlCommand("Select Name,Prefix,Register,Startdate,Enddate from Master_Company Where ID=@ID", Con)
                    Cmd.Parameters.Add("@ID", SqlDbType.BigInt).Value = ID
                    Using Rd As SqlDataReader = Cmd.ExecuteReader()
                        If Rd.Read() Then
                            TName.Text = If(Rd.IsDBNull(0), "", Rd.GetValue(0).ToString)
                            TPrefix.Text = If(Rd.IsDBNull(1), "", Rd.GetValue(1).ToString)
                            TRegister.Text = If(Rd.IsDBNull(2), "", Rd.GetValue(2).ToString)
                            If Not Rd.IsDBNull(3) Then DStart.DateTime = Convert.ToDateTime(Rd.GetValue(3))
                            If Not Rd.IsDBNull(4) Then DEnd.DateTime = Convert.ToDateTime(Rd.GetValue(4))
                        End If
                    End Using
                End Using
            End Using
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The database name follows the company name and years, e.g. "MYSHOP2526", until typed in.
    ''' </summary>
    Private Sub SuggestDatabase(ByVal sender As Object, ByVal e As System.EventArgs) Handles TName.EditValueChanged, DStart.EditValueChanged, DEnd.EditValueChanged
        If Not IsNewCompany Or DatabaseTyped Then Exit Sub
        Dim Str As String = General_Class.Set_removechar(TName.Text).ToUpper
        If Str = "" Then
            TDatabase.Text = ""
        Else
            TDatabase.Text = Str & DStart.DateTime.ToString("yy") & DEnd.DateTime.ToString("yy")
        End If
    End Sub

    Private Sub TDatabase_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TDatabase.KeyPress
        DatabaseTyped = True
    End Sub

    Private Sub BTN_COMPANY_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_COMPANY.Click
        If TName.Text.Trim = "" Then
            MsgBox("Invalid Company Name")
            TName.Focus()
            Exit Sub
        End If
        If DEnd.DateTime < DStart.DateTime Then
            MsgBox("Invalid Date")
            DEnd.Focus()
            Exit Sub
        End If
        Dim Done As Boolean
        Me.Cursor = Cursors.WaitCursor
        Try
            If IsNewCompany Then
                Done = NewCompany()
            Else
                Done = SaveCompany()
            End If
        Finally
            Me.Cursor = Cursors.Default
        End Try
        If Not Done Then Exit Sub
        MsgBox("Stored Successfully")
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Function NewCompany() As Boolean
        Dim DBName As String = TDatabase.Text.Trim
        ' Used as an identifier in CREATE DATABASE, which takes no parameter, so only plain names.
        If Not Regex.IsMatch(DBName, "^[A-Za-z_][A-Za-z0-9_]{0,99}$") Then
            MsgBox("Invalid Database Name")
            TDatabase.Focus()
            Return False
        End If
        Dim SchemaFile As String = Path.Combine(Application.StartupPath, "Database", "Schema.sql")
        Dim SeedFile As String = Path.Combine(Application.StartupPath, "Database", "Seed.sql")
        For Each F As String In New String() {SchemaFile, SeedFile}
            If Not File.Exists(F) Then
                MsgBox("File Not Found: " & F)
                Return False
            End If
        Next
        Try
            Using Con As New SqlConnection(Connection.ConnectionFor("master"))
                Con.Open()
                Using Cmd As New SqlCommand("Select Count(*) from sys.databases Where name=@Name", Con)
                    Cmd.Parameters.Add("@Name", SqlDbType.NVarChar, 128).Value = DBName
                    If Convert.ToInt32(Cmd.ExecuteScalar()) > 0 Then
                        ' The database the program is connected to (the one picked in Connection)
                        ' takes the company as one more of its companies.
                        If String.Equals(DBName, New SqlConnectionStringBuilder(My.Settings.ConnectionString).InitialCatalog, StringComparison.OrdinalIgnoreCase) Then Return AddCompany()
                        MsgBox("Already Exist,Change Name")
                        TDatabase.Focus()
                        Return False
                    End If
                End Using
                Using Cmd As New SqlCommand("CREATE DATABASE [" & DBName & "]", Con)
                    Cmd.CommandTimeout = 0
                    Cmd.ExecuteNonQuery()
                End Using
            End Using
            Using Con As New SqlConnection(Connection.ConnectionFor(DBName))
                Con.Open()
                RunScript(Con, File.ReadAllText(SchemaFile))
                RunScript(Con, File.ReadAllText(SeedFile))
                ' The seed holds company 1; it takes the name and year typed here.
                If WriteCompany(Con, 1) = 0 Then
                    Using Cmd As New SqlCommand("Insert Into Master_Company (Name,Prefix,Register,Startdate,Enddate) Values (@Name,@Prefix,@Register,@Startdate,@Enddate)", Con)
                        AddCompanyValues(Cmd)
                        Cmd.ExecuteNonQuery()
                    End Using
                End If
            End Using
        Catch ex As Exception
            MsgBox(ex.Message)
            Return False
        End Try

        ' The program now works on the new company.
        My.Settings.DATATBASE = DBName
        My.Settings.ConnectionString = Connection.ConnectionFor(DBName)
        My.Settings.Save()
        General_Class.ConClosed()
        Return True
    End Function

    ''' <summary>
    ''' Adds the company to the database the program is connected to: a Master_Company row with the
    ''' name, prefix and year typed here, and the user rights the first company's user types hold, so
    ''' its ribbon shows at login. Login finds a company by its name, so a name the database holds is
    ''' refused.
    ''' </summary>
    Private Function AddCompany() As Boolean
        Try
            Using Con As New SqlConnection(My.Settings.ConnectionString)
                Con.Open()
                Using Cmd As New SqlCommand("Select Count(*) from Master_Company Where Name=@Name", Con)
                    Cmd.Parameters.Add("@Name", SqlDbType.NVarChar, 200).Value = TName.Text.Trim
                    If Convert.ToInt32(Cmd.ExecuteScalar()) > 0 Then
                        MsgBox("Already Exist,Change Name")
                        TName.Focus()
                        Return False
                    End If
                End Using
                Using Cmd As New SqlCommand("Insert Into Master_Company (Name,Prefix,Register,Startdate,Enddate,IsGroup) Values (@Name,@Prefix,@Register,@Startdate,@Enddate,0)", Con)
                    AddCompanyValues(Cmd)
                    Cmd.ExecuteNonQuery()
                End Using
                ' REPORT_ID, which the ribbon reads, is added to User_Rights at the first login.
                Dim WithReportID As Boolean
                Using Cmd As New SqlCommand("Select Count(*) from INFORMATION_SCHEMA.COLUMNS Where TABLE_NAME='User_Rights' And COLUMN_NAME='REPORT_ID'", Con)
                    WithReportID = Convert.ToInt32(Cmd.ExecuteScalar()) > 0
                End Using
                Using Cmd As New SqlCommand(If(WithReportID,
                        "Insert Into User_Rights (USERTYPE,REPORTID,REPORT_ID,Company) Select USERTYPE,REPORTID,REPORT_ID,(Select Max(ID) from Master_Company) from User_Rights Where Company=(Select Min(ID) from Master_Company)",
                        "Insert Into User_Rights (USERTYPE,REPORTID,Company) Select USERTYPE,REPORTID,(Select Max(ID) from Master_Company) from User_Rights Where Company=(Select Min(ID) from Master_Company)"), Con)
                    Cmd.ExecuteNonQuery()
                End Using
            End Using
        Catch ex As Exception
            MsgBox(ex.Message)
            Return False
        End Try
        Return True
    End Function

    Private Function SaveCompany() As Boolean
        Dim ID As Long = Val(IDTxt.Text)
        Try
            Using Con As New SqlConnection(My.Settings.ConnectionString)
                Con.Open()
                If WriteCompany(Con, ID) = 0 Then
                    MsgBox("Invalid Company")
                    Return False
                End If
            End Using
        Catch ex As Exception
            MsgBox(ex.Message)
            Return False
        End Try
        ' The status bar shows the new name of the company logged in.
        If Val(MAINFORM.CompanyName.Tag) = ID Then MAINFORM.CompanyName.Caption = TName.Text.Trim
        Return True
    End Function

    Private Function WriteCompany(ByVal Con As SqlConnection, ByVal ID As Long) As Integer
        Using Cmd As New SqlCommand("Update Master_Company Set Name=@Name,Prefix=@Prefix,Register=@Register,Startdate=@Startdate,Enddate=@Enddate Where ID=@ID", Con)
            AddCompanyValues(Cmd)
            Cmd.Parameters.Add("@ID", SqlDbType.BigInt).Value = ID
            Return Cmd.ExecuteNonQuery()
        End Using
    End Function

    Private Sub AddCompanyValues(ByVal Cmd As SqlCommand)
        Cmd.Parameters.Add("@Name", SqlDbType.NVarChar, 200).Value = TName.Text.Trim
        Cmd.Parameters.Add("@Prefix", SqlDbType.NVarChar, 100).Value = TPrefix.Text.Trim
        Cmd.Parameters.Add("@Register", SqlDbType.NVarChar, 50).Value = TRegister.Text.Trim
        Cmd.Parameters.Add("@Startdate", SqlDbType.DateTime).Value = DStart.DateTime.Date
        Cmd.Parameters.Add("@Enddate", SqlDbType.DateTime).Value = DEnd.DateTime.Date
    End Sub

    ''' <summary>
    ''' Sends a script batch by batch: a line holding only GO ends a batch, as in SQL Server's own
    ''' tools, since the server does not take GO itself.
    ''' </summary>
    Private Sub RunScript(ByVal Con As SqlConnection, ByVal Script As String)
        Dim Batch As New System.Text.StringBuilder
        For Each Line As String In Script.Replace(vbCrLf, vbLf).Split(ChrW(10))
            If Regex.IsMatch(Line, "^\s*GO\s*(--.*)?$", RegexOptions.IgnoreCase) Then
                RunBatch(Con, Batch.ToString)
                Batch.Clear()
            Else
                Batch.Append(Line).Append(vbCrLf)
            End If
        Next
        RunBatch(Con, Batch.ToString)
    End Sub

    Private Sub RunBatch(ByVal Con As SqlConnection, ByVal Text As String)
        If Text.Trim = "" Then Exit Sub
        Using Cmd As New SqlCommand(Text, Con)
            Cmd.CommandTimeout = 0
            Cmd.ExecuteNonQuery()
        End Using
    End Sub

    Private Sub BTN_CANCEL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_CANCEL.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
