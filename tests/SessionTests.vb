Imports DevExpress.XtraBars

' Connection, new company, login with the trial question, logout with its backup.
Public Class SessionTests
    <Fact>
    Public Sub NewCompanyCreatesTheDatabaseAndLoginShowsTheRibbon()
        ' Login hands back the text of what the login showed, and the assertion looks in it for
        ' the trial question.
        Dim Shown = Session.Login("ADMIN", "admin")
        Dim F = Program.MainForm()
        Assert.Contains("Will You Continue Trial Version?", Shown)
        Assert.Equal("ADMIN", F.Username.Caption)
        ' The status bar must name the same database that Session uses as the company, so a login
        ' that connected elsewhere fails here.
        Assert.Equal(Session.CompanyDatabase, F.Databasename.Caption)
        ' After a login the two menu items swap: Logout becomes visible and Login is hidden, the
        ' reverse of the state StartTests checks.
        Assert.Equal(BarItemVisibility.Always, F.Menu_Logout.Visibility)
        Assert.Equal(BarItemVisibility.Never, F.Menu_Login.Visibility)
        Assert.True(F.RBN_SALES.Visible)
        Assert.True(F.RBN_PURCHASE.Visible)
    End Sub

    <Fact>
    Public Sub AWrongPasswordIsRefused()
        Session.EnsureCompany()
        ' All the tests share one main form and xUnit does not fix their order, so a user left
        ' logged in by an earlier test is logged out first; otherwise Login would stay hidden.
        If Program.MainForm().Menu_Logout.Visibility = BarItemVisibility.Always Then Session.Logout()
        Assert.Contains("Wrong Password", Session.Login("ADMIN", "wrong"))
        ' A refused login leaves the form in its logged-out state, with Login still offered.
        Assert.Equal(BarItemVisibility.Always, Program.MainForm().Menu_Login.Visibility)
    End Sub

    <Fact>
    Public Sub AnEmptyCompanyNameIsRefused()
        Program.MainForm()
        If Program.MainForm().Menu_Logout.Visibility = BarItemVisibility.Always Then Session.Logout()
        ' The company name is empty while the second argument is not, so the refusal comes from
        ' the name.
        Assert.Contains("Invalid Company Name", Session.NewCompany("", "EMPTYNAME"))
    End Sub

    <Fact>
    Public Sub LogoutWritesTheBackupAndLoginWorksAgain()
        Session.Login("ADMIN", "admin")
        Dim Folder = IO.Path.Combine(Application.StartupPath, "BACKUP")
        ' Start is set one second early, so a backup written within the same second still passes
        ' the time check when file times are stored more coarsely than Now.
        Dim Start = Now.AddSeconds(-1)
        Session.Logout()
        Assert.Equal(BarItemVisibility.Always, Program.MainForm().Menu_Login.Visibility)
        ' Backups are named after the company database followed by an underscore. Files left by
        ' earlier runs fail the write-time check, so the assertion passes only when a file written
        ' by this logout is present.
        Assert.Contains(IO.Directory.GetFiles(Folder, Session.CompanyDatabase & "_*.bak"), Function(B) IO.File.GetLastWriteTime(B) >= Start)
        Session.Login("ADMIN", "admin")
        Assert.Equal("ADMIN", Program.MainForm().Username.Caption)
    End Sub

    <Fact>
    Public Sub ConnectionListsTheCompaniesAndPointsTheProgramAtOne()
        Session.EnsureCompany()
        If Program.MainForm().Menu_Logout.Visibility = BarItemVisibility.Always Then Session.Logout()
        Dim Listed As New List(Of String)
        ' The handler is called for each dialog the action opens, and it acts only on the
        ' Connection form. Server, user and password are typed before Load, because Load fills the
        ' database list from them.
        Program.Answering(Sub(D)
                              Dim C = TryCast(D, LanvaTec.Connection)
                              If C Is Nothing Then Exit Sub
                              C.TServer.Text = "127.0.0.1,14330"
                              C.TUser.Text = "sa"
                              C.TPassword.Text = "LanvaTec#1"
                              C.BTN_LOAD.PerformClick()
                              ' The list is copied out right after Load and before OK closes the
                              ' form, while the combo box still holds what the server returned.
                              Listed.AddRange(C.CDatabase.Properties.Items.Cast(Of Object).Select(Function(I) I.ToString))
                              C.CDatabase.Text = Session.CompanyDatabase
                              C.BTN_OK.PerformClick()
                          End Sub, Sub() Session.Click(Program.MainForm().Menu_Connection))
        Assert.Contains(Session.CompanyDatabase, Listed)
        Assert.Contains("Initial Catalog=" & Session.CompanyDatabase, LanvaTec.My.MySettings.Default.ConnectionString)
    End Sub

    ' The settings saved (New Company, the exit) and read at the next start: the connection set is kept, and those never
    ' set keep their defaults (the addresses of the e-invoice API and the update, the scale's port); a grid a report
    ' keeps in the settings does not stop the save.
    <Fact>
    Public Sub SettingsSavedAndReadAtTheNextStartKeepTheDefaultsOfThoseNeverSet()
        Session.EnsureCompany()
        ' A grid object is stored in a setting so that Save has to cope with a value that is not
        ' plain text.
        LanvaTec.My.MySettings.Default.Super_DGV = New Windows.Forms.DataGridView
        LanvaTec.My.MySettings.Default.Save()
        ' A new MySettings instance reads back what Save wrote, just as the program reads its
        ' settings when it starts again.
        Dim NextStart As New LanvaTec.My.MySettings
        Assert.Equal(LanvaTec.My.MySettings.Default.ConnectionString, NextStart.ConnectionString)
        ' The three settings are compared as one array, so a single failure shows all three
        ' values. The expected port name is the two-character text made of two quote marks, not an
        ' empty string.
        Assert.Equal({"http://127.0.0.1:5050", "http://127.0.0.1:18080/exe/LanvaTec_New.exe", """"""}, {NextStart.EInvoiceApiBase, NextStart.UpdateDownloadUrl, NextStart.PortName})
    End Sub
End Class
