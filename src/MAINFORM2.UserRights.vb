' Shows only the ribbon pages, groups and items that the current user's type may use in the
' current company, after HideRights has hidden them. It then decides whether the admin menus show
' and stores a two-digit-per-year code. The rights come from MENU_SETTINGS rows whose REPORTID is
' listed in User_Rights for the company in CompanyName.Tag and for the type of the user whose ID
' is in Username.Tag. LoadAdmin hosts a home form inside the main panel.
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.XtraBars

Partial Public Class MAINFORM2
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    Public Sub LoadRights()
        HideRights()
        ' Page rows are those with REPORTNAME 'HEAD'. Their HEADERTEXT, at column index 2, names
        ' the ribbon page.
        Dim DT As DataTable = Get_Datatable("SELECT REPORTID,REPORTNAME,HEADERTEXT,CLICK FROM MENU_SETTINGS mp WHERE  VISIBLITY='True'  AND REPORTID IN(SELECT REPORT_ID FROM User_Rights WHERE Company='" & Val(CompanyName.Tag) & "' And USERTYPE=(Select Id From Master_UserRights Where Name=(select UserType   from Master_User Where ID='" & Replace(CStr(Username.Tag), "'", "''") & "'))) and REPORTNAME ='HEAD'and click=1 ORDER BY REPORTID")
        For i = 0 To DT.Rows.Count - 1
            Dim Page As String = DT.Rows(i)(2)
            ' A page name with no matching page is skipped.
            Dim PG As RibbonPage = ribbonControl.Pages.GetPageByName(Page)
            If PG IsNot Nothing Then PG.Visible = True
        Next
        ' Group rows are those whose HEADERTEXT starts with 'RPG_'.
        DT = Get_Datatable("SELECT REPORTID,REPORTNAME,HEADERTEXT,CLICK FROM MENU_SETTINGS mp WHERE  VISIBLITY='True'  AND REPORTID IN(SELECT REPORT_ID FROM User_Rights WHERE  Company='" & Val(CompanyName.Tag) & "' And USERTYPE=(Select Id From Master_UserRights Where Name=(select UserType   from Master_User Where ID='" & Replace(CStr(Username.Tag), "'", "''") & "'))) and   HEADERTEXT  LIKE 'RPG_%' And click=1 ORDER BY REPORTID")
        For i = 0 To DT.Rows.Count - 1
            Try
                Dim GRP_NME As String = DT.Rows(i)(2)
                ' If no group has this name, the lookup yields Nothing and the empty Catch skips
                ' that row.
                ribbonControl.GetGroupByName(GRP_NME).Visible = True
            Catch ex As Exception
            End Try
        Next
        ' Item rows are those whose REPORTID has five or more characters. Because this query
        ' selects every column, column index 2 is whatever the table's third column is.
        DT = Get_Datatable("SELECT *  FROM MENU_SETTINGS mp WHERE  VISIBLITY='True'  AND REPORTID IN(SELECT REPORT_ID FROM User_Rights WHERE Company='" & Val(CompanyName.Tag) & "' And USERTYPE=(Select Id From Master_UserRights Where   Name=(select UserType   from Master_User Where ID='" & Replace(CStr(Username.Tag), "'", "''") & "'))) and click=1 and LEN (reportid)>=5 ")
        For i = 0 To DT.Rows.Count - 1
            Try
                Dim MNU_NME As String = DT.Rows(i)(2)
                ribbonControl.Items(MNU_NME).Visibility = BarItemVisibility.Always
            Catch ex As Exception
            End Try
        Next

        ' Stays 0 when the option can't be read. 0 compares equal to False, so the admin menus are
        ' then shown to every user.
        Dim StartMenuOPtionAdminOnly As Integer = 0
        Try
            StartMenuOPtionAdminOnly = GENERAL_OPTIONS_1("START_MENU_OPTION_ADMIN_ONLY")
        Catch ex As Exception
        End Try
        HP_HELP.Visibility = BarItemVisibility.Always

        ' A user who isn't ADMIN, with the option set to 1, gets the four menus hidden.
        If Me.Usertype.Caption = "ADMIN" Or StartMenuOPtionAdminOnly = False Then
            Me.Menu_Company.Visibility = BarItemVisibility.Always
            Me.Menu_SMS_Settings.Visibility = BarItemVisibility.Always
            Me.Menu_PrintSettings.Visibility = BarItemVisibility.Always

            Me.Menu_Settings.Visibility = BarItemVisibility.Always

        Else
            Me.Menu_Company.Visibility = BarItemVisibility.Never


            Me.Menu_SMS_Settings.Visibility = BarItemVisibility.Never
            Me.Menu_PrintSettings.Visibility = BarItemVisibility.Never

            Me.Menu_Settings.Visibility = BarItemVisibility.Never
        End If

        Try
            ' Joins the last two digits of the start year and of the end year, so years ending 23
            ' and 24 give "2324". It always reads company 1, whatever CompanyName.Tag holds.
            AYear = SingleString("Select right(Convert(nvarchar(20),year(startdate)),2)+right(Convert(nvarchar(20),year(enddate)),2) from master_company where id=1")
        Catch ex As Exception
        End Try

    End Sub

    Public Sub LoadAdmin()
        Dim frm As New frmHome
        ' WinForms refuses to add a top-level form to a control collection, so TopLevel must be
        ' False before the Add.
        frm.TopLevel = False

        Me.MainPanel.Controls.Add(frm)
        frm.Show()
    End Sub

End Class
