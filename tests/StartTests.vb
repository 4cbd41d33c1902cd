Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Ribbon

' J01: the program starts to its main window, which before login shows only what LOGOUTDETAILS shows.
Public Class StartTests
    <Fact>
    Public Sub MainFormBeforeLoginShowsOnlyLoginConnectionAndNewCompany()
        Dim F = Program.MainForm()
        If F.Menu_Logout.Visibility = BarItemVisibility.Always Then Session.Logout()
        Assert.Same(F, LanvaTec.My.MyProject.Forms.MAINFORM)
        Assert.Equal(BarItemVisibility.Always, F.Menu_Login.Visibility)
        Assert.Equal(BarItemVisibility.Always, F.Menu_Connection.Visibility)
        Assert.Equal(BarItemVisibility.Always, F.Menu_NewCompany.Visibility)
        Assert.Equal(BarItemVisibility.Never, F.Menu_Logout.Visibility)
        Assert.Equal(BarItemVisibility.Never, F.Menu_Company.Visibility)
        For Each Page In {F.RBN_ACCOUNT, F.RBN_PRODUCT, F.RBN_SALES, F.RBN_PURCHASE, F.RBN_BACKUP, F.RBN_PAYROLL, F.RBN_FRONTOFFICE, F.RBN_RESTAURENT}
            Assert.False(Page.Visible, Page.Name)
        Next
    End Sub

    ' After login each ribbon page lays out the items LoadRights shows, also a page whose items changed while it was hidden.
    <Fact>
    Public Sub EveryRibbonPageLaysOutItsShownItemsAfterLogin()
        Session.Login("ADMIN", "admin")
        Dim F = Program.MainForm()
        Dim Ribbon = F.Controls.OfType(Of RibbonControl).Single
        For Each Page In {F.RBN_PRODUCT, F.RBN_PURCHASE, F.RBN_PAYROLL, F.RBN_FRONTOFFICE, F.RBN_RESTAURENT}
            Ribbon.Controls.OfType(Of ToolStrip).Single.Items(Page.Name).PerformClick()
            Dim Shown = Page.Groups.SelectMany(Function(G) G.ItemLinks.Cast(Of BarItemLink)).Where(Function(L) L.Item.Visibility = BarItemVisibility.Always).Select(Function(L) L.Item.Name).ToList
            Dim Buttons = Program.Controls(Ribbon).OfType(Of Button).Where(Function(B) Shown.Contains(B.Name)).ToList
            Assert.NotEmpty(Buttons)
            Assert.All(Buttons, Sub(B) Assert.InRange(B.Parent.Right, 1, B.Parent.Parent.Width))
        Next
    End Sub

    ' A screen opened as a tab leaves the main window's client area as it was: no window menu bar moves it, which left
    ' the status bar drawn twice.
    <Fact>
    Public Sub AScreenOpenedAsATabKeepsTheMainWindowsClientArea()
        Session.Login("ADMIN", "admin")
        Dim F = Program.MainForm()
        Dim Before = F.ClientSize
        Session.Click(F.PR_PRODUCT_MASTER)
        Dim Child = F.MdiChildren.Last()
        Application.DoEvents()
        Assert.Equal(FormWindowState.Maximized, Child.WindowState)
        Assert.Equal(Before, F.ClientSize)
        Child.Close()
    End Sub
End Class
