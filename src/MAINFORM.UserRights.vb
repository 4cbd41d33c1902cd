' Sets up the ribbon for the logged-in user from permission rows in MENU_SETTINGS and User_Rights,
' and embeds the home form in the main panel. LoadRights first calls HideRights, then runs three
' queries that show ribbon pages, groups and bar items in turn. It then sets the settings menus
' from the user type and an option, and fills AYear. LoadAdmin decides from the CASHIER_HIDE
' option whether frmHome is placed in MainPanel.
#Region "Imports"
Imports DevExpress.XtraBars
#End Region
Partial Public Class MAINFORM
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    Public Sub LoadRights()
        HideRights()
        ' Rights are matched on the company number in CompanyName.Tag and on the user type looked
        ' up from Master_User by Username.Tag; only visible, clickable HEAD rows are taken, and
        ' their HEADERTEXT names ribbon pages.
        Dim TDt As DataTable = Get_Datatable("SELECT REPORTID,REPORTNAME,HEADERTEXT,CLICK FROM MENU_SETTINGS mp WHERE  VISIBLITY='True'  AND REPORTID IN(SELECT REPORT_ID FROM User_Rights WHERE Company='" & Val(CompanyName.Tag) & "' And USERTYPE=(Select Id From Master_UserRights Where Name=(select UserType   from Master_User Where ID='" & Username.Tag & "'))) and REPORTNAME ='HEAD'and click=1 ORDER BY REPORTID")
        For I As Integer = 0 To TDt.Rows.Count - 1
            Dim head As String = TDt.Rows(I).Item(2)
            ' HEAD rows whose HEADERTEXT names no ribbon page are skipped.
            Dim page As DevExpress.XtraBars.Ribbon.RibbonPage = ribbonControl.Pages.GetPageByName(head)
            If page IsNot Nothing Then page.Visible = True
        Next

        ' Second pass: rows whose HEADERTEXT starts with RPG_ name ribbon groups; a name that
        ' fails the lookup throws, and the empty Catch skips that row.
        TDt = Get_Datatable("SELECT REPORTID,REPORTNAME,HEADERTEXT,CLICK FROM MENU_SETTINGS mp WHERE  VISIBLITY='True'  AND REPORTID IN(SELECT REPORT_ID FROM User_Rights WHERE  Company='" & Val(CompanyName.Tag) & "' And USERTYPE=(Select Id From Master_UserRights Where Name=(select UserType   from Master_User Where ID='" & Username.Tag & "'))) and   HEADERTEXT  LIKE 'RPG_%' And click=1 ORDER BY REPORTID")
        For I As Integer = 0 To TDt.Rows.Count - 1
            Try
                Dim GroupName As String = TDt.Rows(I).Item(2)

                ribbonControl.GetGroupByName(GroupName).Visible = True
            Catch ex As Exception

            End Try
        Next

        ' Third pass covers every permitted clickable row whose REPORTID has at least five
        ' characters; the third column of SELECT * is used as the bar item name, and names not
        ' found in ribbonControl.Items are skipped by the Catch.
        TDt = Get_Datatable("SELECT *  FROM MENU_SETTINGS mp WHERE  VISIBLITY='True'  AND REPORTID IN(SELECT REPORT_ID FROM User_Rights WHERE Company='" & Val(CompanyName.Tag) & "' And USERTYPE=(Select Id From Master_UserRights Where   Name=(select UserType   from Master_User Where ID='" & Username.Tag & "'))) and click=1 and LEN (reportid)>=5 ")
        For I As Integer = 0 To TDt.Rows.Count - 1
            Try
                Dim MItemName As String = TDt.Rows(I).Item(2)
                ribbonControl.Items.Item(MItemName).Visibility = BarItemVisibility.Always

            Catch ex As Exception

            End Try
        Next

        Dim HideDashboard As Integer = 0
        Try
            ' If the option is missing or not numeric, HideDashboard stays 0, so the settings
            ' menus below are shown to every user.
            HideDashboard = GENERAL_OPTIONS_1.Item("START_MENU_OPTION_ADMIN_ONLY")
        Catch ex As Exception

        End Try

        HP_HELP.Visibility = BarItemVisibility.Always

        If Usertype.Caption = "ADMIN" Or HideDashboard = 0 Then
            Menu_Company.Visibility = BarItemVisibility.Always
            Menu_SMS_Settings.Visibility = BarItemVisibility.Always
            Menu_PrintSettings.Visibility = BarItemVisibility.Always
            Menu_Settings.Visibility = BarItemVisibility.Always

        Else
            Menu_Company.Visibility = BarItemVisibility.Never
            Menu_SMS_Settings.Visibility = BarItemVisibility.Never
            Menu_PrintSettings.Visibility = BarItemVisibility.Never
            Menu_Settings.Visibility = BarItemVisibility.Never

        End If
        Try
            ' AYear joins the last two digits of company 1's start and end years, e.g. years
            ' ending 23 and 24 give 2324; on failure AYear keeps its previous value.
            AYear = SingleString("Select right(Convert(nvarchar(20),year(startdate)),2)+right(Convert(nvarchar(20),year(enddate)),2) from master_company where id=1")
        Catch ex As Exception

        End Try


    End Sub

    Public Sub LoadAdmin()
        Dim UserDefaults As String = ""
        ' Only cashiers can be kept from the dashboard: a Nothing option exits, a failed lookup
        ' leaves the empty default so the dashboard loads, and any value containing DASHBOARD
        ' exits.
        If Usertype.Caption = "CASHIER" Then
            Try
                UserDefaults = GENERAL_OPTIONS_1.Item("CASHIER_HIDE")
                If UserDefaults Is Nothing Then Exit Sub
            Catch ex As Exception

            End Try

            If UserDefaults.Contains("DASHBOARD") Then Exit Sub
        End If

        MainPanel.Visible = True
        Dim frmHome As New frmHome
        ' TopLevel must be False before the form is added to MainPanel.Controls, since WinForms
        ' refuses a top-level form as a child control.
        frmHome.TopLevel = False
        MainPanel.Controls.Add(frmHome)
        frmHome.Show()

    End Sub

End Class
