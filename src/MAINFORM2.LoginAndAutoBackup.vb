' Hosts the ribbon handlers for help, login and connection, plus the automatic backup routine.
' Login shows a logon dialog, runs the licence checks, and calls LOGINDETAILS only if neither the
' logon nor a licence prompt was cancelled. AUTOBACK reads the server and database captions from
' the status bar and opens the backup form pre-filled and locked.
Imports System.ComponentModel
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports DevExpress.XtraCharts.Wizard
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Runtime.InteropServices.Marshal


Partial Public Class MAINFORM2
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    Private Sub iHelp_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles HP_HELP.ItemClick
        ' Each click toggles MainPanel: hidden becomes shown with a new home form inside it, and
        ' shown becomes hidden.
        If MainPanel.Visible = False Then
            MainPanel.Visible = True
            RibbonMinMize()
            Dim frm As New frmHome
            ' A form must be non-top-level before it can be added to another control's Controls
            ' collection.
            frm.TopLevel = False
            MainPanel.Controls.Add(frm)
            frm.Show()
        Else
            MainPanel.Visible = False
        End If

    End Sub

    Public Sub RibbonMinMize()
        ribbonControl.Minimized = True

    End Sub


    Private Sub Menu_Login_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles Menu_Login.ItemClick
        RibbonMinMize()
        LOGIN_MENU_CLICK(sender, e)
    End Sub

    Private Sub Menu_Connection_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles Menu_Connection.ItemClick
        RibbonMinMize()

        Dim frm As New Connection
        If frm.ShowDialog() = DialogResult.OK Then

        End If

    End Sub

    ''' <summary>
    ''' Cancelling the logon dialog, or any licence dialog, leaves through Exit Sub, so LOGINDETAILS
    ''' never runs.
    ''' </summary>
    Public Sub LOGIN_MENU_CLICK(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Using frm As New Logon
            Dim serverLabel As String = "Servername"
            If frm.ShowDialog() = DialogResult.OK Then
                Licence = "Trial"
                ' When CheckSecurity returns False, Find_TrialExpired chooses the path. False goes
                ' straight to the activation dialog. True asks whether to continue the trial, and
                ' answering No opens the same dialog.
                If General_Class.CheckSecurity() = False Then

                    If General_Class.Find_TrialExpired() = False Then
                        Dim x As New LICENSE
                        x.LabelName.Text = "Trial Version Expired,Please Activate"
                        If x.ShowDialog() = Windows.Forms.DialogResult.OK Then
                            MsgBox("Enjoy Enterprise Version")
                        Else
                            Exit Sub
                        End If
                    Else
                        If MsgBox("Will You Continue Trial Version?", vbYesNo) = vbNo Then
                            Dim x As New LICENSE
                            x.LabelName.Text = "Trial Version Expired,Please Activate"
                            If x.ShowDialog() = Windows.Forms.DialogResult.OK Then
                                MsgBox("Enjoy Enterprise Version")
                            Else
                                Exit Sub
                            End If
                        End If
                    End If

                End If
                ' Every path that was not exited above reaches this line, so Licence always holds
                ' "Enterprice" when LOGINDETAILS is called.
                Licence = "Enterprice"
            Else
                Exit Sub
            End If
            LOGINDETAILS()
        End Using
    End Sub

    Public Sub AUTOBACK()
        Dim serverText As String = SERVERNAME.Caption
        ' The machine part comes before the first backslash, e.g. "PC1\SQLEXPRESS" gives "PC1",
        ' and a caption with no backslash is used whole.
        Dim serList As String = serverText.Split("\"c)(0)
        Dim systemName As String = My.Computer.Name

        ' The backup only runs when this computer's name equals that machine part.
        If systemName <> serList Then
            Exit Sub
        End If


        Dim frm As New BACKUP_DB
        Try
            frm.SERVER_NAME.Text = SERVERNAME.Caption
            frm.ProcessMode = "Save"
            frm.Text = "BACKUP"
            ' The server, company and file-location fields are disabled, so the pre-filled values
            ' cannot be edited.
            frm.AUTOBACK = True
            frm.COMPANY_NAME.Text = Databasename.Caption
            frm.COMPANY_NAME.Enabled = False
            frm.SERVER_NAME.Enabled = False
            frm.FILELOCATION2.Enabled = False
            If frm.ShowDialog = DialogResult.OK Then

            End If
        Finally
            ' The Finally block disposes the form even if filling its fields throws.
            If frm Is Nothing = False Then
                frm.Dispose()
            End If
        End Try

    End Sub


End Class
