Imports System.Net
Imports System.IO
Imports System.Data.SqlClient
Imports System.ComponentModel
Public Class frmUpdate
    Public Banknames As String = ""
    Public CardTypes As String = ""
    ''' <summary>
    ''' Created anew for each update run, with its handlers attached by AddHandler rather than
    ''' through a Handles clause.
    ''' </summary>
    Private WithEvents client As WebClient
    ''' <summary>
    ''' WebClient raises this as data arrives, and the 0–100 percentage goes straight to the bar.
    ''' </summary>
    Private Sub Download_ProgressChanged(sender As Object, e As DownloadProgressChangedEventArgs)
        ' Update progress bar based on percentage
        ProgressBar1.EditValue = e.ProgressPercentage
    End Sub

    Private Sub Download_Completed(sender As Object, e As AsyncCompletedEventArgs)
        ' A failed download hides the progress controls and shows the button again so the user can
        ' retry.
        If e.Error IsNot Nothing Then
            UpdateLabel.Visible = False
            ProgressBar1.Visible = False
            BTN_Update.Visible = True
            MessageBox.Show("Error: " & e.Error.Message)
        Else
            ' Sets the bar to full, since the last progress event may have reported less than 100.
            ProgressBar1.EditValue = 100

            Dim processInfo As New ProcessStartInfo()
            ' Expects update.bat beside the executable. The application exits right after starting
            ' it.
            processInfo.FileName = Application.StartupPath & "\update.bat"
            processInfo.WindowStyle = ProcessWindowStyle.Hidden
            Process.Start(processInfo)

            ' Close the application
            Application.Exit()
        End If
    End Sub

    Private Sub BTN_Update_Click(sender As System.Object, e As System.EventArgs) Handles BTN_Update.Click
        ' An update is only allowed when the main form has no open documents.
        If MAINFORM.DocumentManager1.View.Documents.Count = 0 Then
            Using Password = New PASSWORDFORM
                If Password.ShowDialog = Windows.Forms.DialogResult.OK Then
                    ' The typed password must match at least one ADMIN user. A count of zero ends
                    ' the click silently.
                    If SingleInteger("select Count(*) from Master_User Where UserType IN ('ADMIN') And Password='" & Password.TextBox1.Text.Replace("'", "''") & "'", False) <> 0 Then
                        UpdateLabel.Visible = True
                        ProgressBar1.Visible = True
                        MAINFORM.LOGOUTDETAILS()
                        BTN_Update.Visible = False
                        ' Sets TLS 1.2 for the whole process before any connection is opened.
                        System.Net.ServicePointManager.SecurityProtocol = System.Net.SecurityProtocolType.Tls12
                        Dim downloadUrl As String = My.Settings.UpdateDownloadUrl
                        Dim filePath As String = Application.StartupPath & "\LanvaTec_New.exe"
                        Dim filepath1 As String = Application.StartupPath & "\update.bat"
                        ' Deletes any earlier download so the new file starts from nothing.
                        If File.Exists(filePath) Then
                            File.Delete(filePath)
                        End If
                        Try
                            client = New WebClient()
                            ' Attach event handlers
                            AddHandler client.DownloadProgressChanged, AddressOf Download_ProgressChanged
                            AddHandler client.DownloadFileCompleted, AddressOf Download_Completed
                            ' Returns at once, and results arrive through Download_Completed. The
                            ' Catch only sees errors thrown before the download starts, such as an
                            ' empty or malformed URL.
                            client.DownloadFileAsync(New Uri(downloadUrl), filePath)
                        Catch ex As Exception
                            UpdateLabel.Visible = False
                            ProgressBar1.Visible = False
                            MessageBox.Show("Download failed: " & ex.Message)
                            Exit Sub
                        End Try
                    End If
                End If
            End Using
        Else
            Cus_Msg_Box("Close Pages", "Please close all pages", False, "", "OK")
        End If
    End Sub
End Class
