Imports System.Data.SqlClient
Imports System.IO

''' <summary>
''' Backs the company database (COMPANY_NAME) up to the file in FILELOCATION2 with SQL Server's
''' BACKUP DATABASE. ProcessMode "Save" is the backup; with AUTOBACK set (at logout) it runs as
''' soon as the dialog shows and closes by itself.
''' </summary>
Public Class BACKUP_DB

    Public ProcessMode As String = ""
    Public AUTOBACK As Boolean = False

    Private Sub BACKUP_DB_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        BTN_PROCESS.Enabled = (ProcessMode = "Save")
        If FILELOCATION2.Text.Trim = "" Then
            ' One file per backup, named by company and time, in the BACKUP folder of the program.
            FILELOCATION2.Text = Path.Combine(Application.StartupPath, "BACKUP", COMPANY_NAME.Text.Trim & "_" & Now.ToString("yyyyMMdd_HHmmss") & ".bak")
        End If
    End Sub

    Private Sub BACKUP_DB_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        If AUTOBACK And ProcessMode = "Save" Then
            Application.DoEvents()
            If RunBackup() Then
                Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Else
                Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
            End If
            Me.Close()
        End If
    End Sub

    Private Sub BTN_PROCESS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_PROCESS.Click
        If Not RunBackup() Then Exit Sub
        MsgBox("Backup Stored Successfully" & vbCrLf & FILELOCATION2.Text.Trim)
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Function RunBackup() As Boolean
        Dim DBName As String = COMPANY_NAME.Text.Trim
        Dim FileName As String = FILELOCATION2.Text.Trim
        If DBName = "" Then
            MsgBox("Invalid Company")
            Return False
        End If
        If FileName = "" Then
            MsgBox("Invalid File")
            Return False
        End If
        Me.Cursor = Cursors.WaitCursor
        Try
            Directory.CreateDirectory(Path.GetDirectoryName(FileName))
            Using Con As New SqlConnection(Connection.ConnectionFor("master"))
                Con.Open()
                ' The database name is an identifier and cannot be a parameter: it is quoted.
                Using Cmd As New SqlCommand("BACKUP DATABASE [" & DBName.Replace("]", "]]") & "] TO DISK = @File", Con)
                    Cmd.CommandTimeout = 0
                    Cmd.Parameters.Add("@File", SqlDbType.NVarChar, 260).Value = FileName
                    Cmd.ExecuteNonQuery()
                End Using
            End Using
            Return True
        Catch ex As Exception
            General_Class.Error_Update("Backup: " & ex.Message)
            MsgBox(ex.Message)
            Return False
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Function

    Private Sub BTN_CANCEL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_CANCEL.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
