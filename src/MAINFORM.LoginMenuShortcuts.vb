' Handles the main form's ribbon menu items that toggle the embedded panel, open the login and
' connection dialogs, and run a backup. The help and shortcut buttons flip MainPanel's visibility,
' minimizing the ribbon and loading content only when the panel is being shown. Login shows a
' logon dialog, then runs a licence check that may end at a licence dialog, and calls LOGINDETAILS
' only when the logon and those checks succeed. The automatic backup runs only when the server
' part of the displayed server name matches this computer's name.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Ribbon
Partial Public Class MAINFORM
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm


    Public Sub Shortcuts()
        ' Stepping backward keeps the remaining indexes valid as each disposed control leaves the
        ' collection, so at most one new frmShortcut ends up in the panel.
        For i As Integer = MainPanel.Controls.Count - 1 To 0 Step -1
            If TypeOf MainPanel.Controls(i) Is frmShortcut Then MainPanel.Controls(i).Dispose()
        Next
        Dim INCOME_SHORTCUT As New frmShortcut
        INCOME_SHORTCUT.TopLevel = False 'prevent the form from being a window
        MainPanel.Controls.Add(INCOME_SHORTCUT)
        INCOME_SHORTCUT.Show()
    End Sub


    Private Sub iHelp_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles HP_HELP.ItemClick
        ' A first click shows and fills the panel, and a second click only hides it without
        ' reloading.
        If MainPanel.Visible = False Then
            MainPanel.Visible = True
            RibbonMinMize()
            LoadAdmin()
        Else
            MainPanel.Visible = False
        End If
    End Sub

    Private Sub BTNShortcut_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BTNShortcut.ItemClick

        If MainPanel.Visible = False Then
            MainPanel.Visible = True
            RibbonMinMize()
            Shortcuts()
        Else
            MainPanel.Visible = False
        End If
    End Sub

    Public Sub RibbonMinMize()
        ribbonControl.Minimized = True
    End Sub

    Private Sub Menu_Login_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles Menu_Login.ItemClick
        RibbonMinMize()
        LOGIN_MENU_CLICK(sender, e)
    End Sub

    Private Sub Menu_Connection_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles Menu_Connection.ItemClick
        RibbonMinMize()
        Using Connect As New Connection
            If Connect.ShowDialog = Windows.Forms.DialogResult.OK Then

            End If
        End Using
    End Sub
    ''' <summary>
    ''' Licence is "Trial" during the checks and becomes "Enterprice" only when they pass. Declining
    ''' activation exits with it still "Trial" and skips LOGINDETAILS, and Finally disposes LogOn on
    ''' every path.
    ''' </summary>
    Public Sub LOGIN_MENU_CLICK(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim LogOn As New Logon

        Try
            Dim FieldName As String = "Servername"

            If LogOn.ShowDialog = Windows.Forms.DialogResult.OK Then
                Licence = "Trial"
                ' When the security check returns False, a False result from Find_TrialExpired
                ' goes straight to the licence dialog. A True result asks about the trial instead.
                If Not General_Class.CheckSecurity() Then
                    'Check If Trial Version Expired

                    If Not General_Class.Find_TrialExpired() Then
                        Dim LIC As New LICENSE
                        LIC.LabelName.Text = "Trial Version Expired,Please Activate"
                        If LIC.ShowDialog = Windows.Forms.DialogResult.OK Then
                            MsgBox("Enjoy Enterprise Version")
                        Else
                            Exit Sub

                        End If
                    Else
                        ' Answering Yes skips the licence dialog and falls through to the code
                        ' after the checks.
                        If MsgBox("Will You Continue Trial Version?", vbYesNo) = vbNo Then
                            Dim LIC As New LICENSE
                            LIC.LabelName.Text = "Trial Version Expired,Please Activate"
                            If LIC.ShowDialog = Windows.Forms.DialogResult.OK Then
                                MsgBox("Enjoy Enterprise Version")
                            Else
                                Exit Sub

                            End If
                        End If

                    End If
                End If
                Licence = "Enterprice"
            Else
                Exit Sub
            End If
            LOGINDETAILS()
        Finally

            If Not LogOn Is Nothing Then
                LogOn.Dispose()
            End If
        End Try

    End Sub
    Public Sub AUTOBACK()
        ' Splitting on the backslash keeps the machine part, so "PC1\SQLEXPRESS" gives "PC1". A
        ' caption without a backslash is compared whole.
        Dim SL() As String = SERVERNAME.Caption.Split("\"c)
        Dim SERVER As String = SL(0)
        Dim MECOM As String = My.Computer.Name
        If MECOM <> SERVER Then
            Exit Sub
        Else

            ' The server, company and file location fields are disabled, so the dialog backs up
            ' the server and database shown on the main form.
            Using BCKFORM As New BACKUP_DB
                BCKFORM.SERVER_NAME.Text = SERVERNAME.Caption
                BCKFORM.ProcessMode = "Save"
                BCKFORM.Text = "BACKUP"
                BCKFORM.AUTOBACK = True
                BCKFORM.COMPANY_NAME.Text = Databasename.Caption
                BCKFORM.COMPANY_NAME.Enabled = False
                BCKFORM.SERVER_NAME.Enabled = False
                BCKFORM.FILELOCATION2.Enabled = False
                If BCKFORM.ShowDialog = Windows.Forms.DialogResult.OK Then

                End If
            End Using
        End If
    End Sub

End Class
