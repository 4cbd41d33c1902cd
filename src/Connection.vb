Imports System.Data.SqlClient

''' <summary>
''' Sets the SQL Server the program works on: the server, the SQL login and the company database.
''' Saved as My.Settings SERVER, DATATBASE and ConnectionString, which every General_Class helper
''' reads.
''' </summary>
Public Class Connection

    ''' <summary>
    ''' The saved connection with another database, same server and login. Server-level work
    ''' (database list, CREATE DATABASE, BACKUP) runs on "master".
    ''' </summary>
    Public Shared Function ConnectionFor(ByVal Database As String) As String
        Dim CB As New SqlConnectionStringBuilder(My.Settings.ConnectionString)
        CB.InitialCatalog = Database
        Return CB.ConnectionString
    End Function

    ''' <summary>
    ''' Built from what is typed. An empty User ID means Windows authentication.
    ''' </summary>
    Private Function BuildString(ByVal Database As String) As String
        Dim CB As New SqlConnectionStringBuilder
        CB.DataSource = TServer.Text.Trim
        CB.InitialCatalog = Database
        If TUser.Text.Trim = "" Then
            CB.IntegratedSecurity = True
        Else
            CB.IntegratedSecurity = False
            CB.UserID = TUser.Text.Trim
            CB.Password = TPassword.Text
        End If
        Return CB.ConnectionString
    End Function

    ''' <summary>
    ''' Fills the boxes from the saved connection. Nothing connects here, so opening the dialog
    ''' never reaches a server that has not been confirmed.
    ''' </summary>
    Private Sub Connection_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim CB As New SqlConnectionStringBuilder(My.Settings.ConnectionString)
            TServer.Text = CB.DataSource
            TUser.Text = CB.UserID
            TPassword.Text = CB.Password
            CDatabase.Text = CB.InitialCatalog
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Connection_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        TServer.Focus()
    End Sub

    ''' <summary>
    ''' Lists the company databases of the server, leaving out SQL Server's own.
    ''' </summary>
    Private Sub BTN_LOAD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_LOAD.Click
        If TServer.Text.Trim = "" Then
            MsgBox("Invalid Server")
            TServer.Focus()
            Exit Sub
        End If
        Dim Current As String = CDatabase.Text
        CDatabase.Properties.Items.Clear()
        Try
            Using Con As New SqlConnection(BuildString("master"))
                Con.Open()
                Using Cmd As New SqlCommand("SELECT name FROM sys.databases WHERE name NOT IN ('master','tempdb','model','msdb') ORDER BY name", Con)
                    Using Rd As SqlDataReader = Cmd.ExecuteReader()
                        While Rd.Read()
                            CDatabase.Properties.Items.Add(Rd.GetString(0))
                        End While
                    End Using
                End Using
            End Using
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        If Current = "" And CDatabase.Properties.Items.Count > 0 Then
            CDatabase.SelectedIndex = 0
        Else
            CDatabase.Text = Current
        End If
    End Sub

    ''' <summary>
    ''' Saves only a connection that opens. The company may stay empty until New Company makes
    ''' one, which then points the connection at it.
    ''' </summary>
    Private Sub BTN_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_OK.Click
        If TServer.Text.Trim = "" Then
            MsgBox("Invalid Server")
            TServer.Focus()
            Exit Sub
        End If
        Dim ConStr As String = BuildString(CDatabase.Text.Trim)
        Try
            Using Con As New SqlConnection(ConStr)
                Con.Open()
            End Using
        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Sub
        End Try
        My.Settings.SERVER = TServer.Text.Trim
        My.Settings.DATATBASE = CDatabase.Text.Trim
        My.Settings.ConnectionString = ConStr
        My.Settings.Save()
        ' The module keeps one open connection; closing it makes the next query use the new one.
        General_Class.ConClosed()
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BTN_CANCEL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_CANCEL.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
