Imports DevExpress.XtraBars

' The program starts to its main window, which before login shows only what LOGOUTDETAILS shows.
Public Class StartTests
    <Fact>
    Public Sub MainFormBeforeLoginShowsOnlyLoginConnectionAndNewCompany()
        Dim F = Program.MainForm()
        ' An earlier test may have left a user logged in. Logging out first puts the form in the
        ' state this test describes.
        If F.Menu_Logout.Visibility = BarItemVisibility.Always Then Session.Logout()
        ' Program.MainForm must be the application's default MAINFORM instance, so the ribbon
        ' checked here is the one the program shows.
        Assert.Same(F, LanvaTec.My.MyProject.Forms.MAINFORM)
        Assert.Equal(BarItemVisibility.Always, F.Menu_Login.Visibility)
        Assert.Equal(BarItemVisibility.Always, F.Menu_Connection.Visibility)
        Assert.Equal(BarItemVisibility.Always, F.Menu_NewCompany.Visibility)
        Assert.Equal(BarItemVisibility.Never, F.Menu_Logout.Visibility)
        Assert.Equal(BarItemVisibility.Never, F.Menu_Company.Visibility)
        For Each Page In {F.RBN_ACCOUNT, F.RBN_PRODUCT, F.RBN_SALES, F.RBN_PURCHASE, F.RBN_BACKUP, F.RBN_PAYROLL, F.RBN_FRONTOFFICE, F.RBN_RESTAURENT}
            ' The page's name is passed as the failure message, so a failure tells which ribbon
            ' page is visible.
            Assert.False(Page.Visible, Page.Name)
        Next
    End Sub
End Class
