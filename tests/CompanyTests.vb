Imports System.Windows.Forms
Imports LanvaTec
Imports LanvaTec.General_Class

' Several companies in one database: New Company with the name of the database the program is connected to adds a
' second company to it; goods move to it by Internal Transfer and are accepted on its dashboard; a purchase is
' copied to its performa.
Public Class CompanyTests
    ''' <summary>
    ''' The branch name that EnsureBranch and BranchID look up in Master_Company, and that the
    ''' transfer and performa tests pick by name.
    ''' </summary>
    Private Const Branch As String = "CT BRANCH"

    ' The second company, made by New Company in the database of the first (logged out, as the menu offers it).
    Private Shared Sub EnsureBranch()
        ' The first company is ensured before counting, so the branch is only ever added beside
        ' it.
        Session.EnsureCompany()
        ' A count of exactly one means the branch already exists and nothing is done, so repeated
        ' calls from several tests add it once; a count of zero goes on to create it.
        If SingleInteger("Select Count(*) From Master_Company Where Name='" & Branch & "'", False) = 1 Then Exit Sub
        ' A fully visible logout item means someone is logged in, so the session is logged out
        ' first to reach New Company from the logged-out menu.
        If Program.MainForm().Menu_Logout.Visibility = DevExpress.XtraBars.BarItemVisibility.Always Then Session.Logout()
        ' The branch is made in Session.CompanyDatabase, the first company's database, so both
        ' companies share its tables; the returned message must report "Stored Successfully".
        Assert.Contains("Stored Successfully", Session.NewCompany(Branch, Session.CompanyDatabase))
    End Sub

    Private Shared ReadOnly Property BranchID As Integer
        Get
            ' Looked up by name each time; the tests use it to filter StockLedger, the dashboard
            ' and PURCHASEPERFORMA_Header by Company.
            Return SingleInteger("Select ID From Master_Company Where Name='" & Branch & "'", False)
        End Get
    End Property

    <Fact>
    Public Sub ASecondCompanyIsMadeInTheSameDatabaseAndBothShowAtLogon()
        EnsureBranch()
        ' Exactly two rows are expected, the first company and the branch; any further company in
        ' the database fails this.
        Assert.Equal(2, SingleInteger("Select Count(*) From Master_Company", False))
        ' The third argument selects a company at logon; the asserts below show that 1 lands on
        ' the branch, whose name and ID the main form shows.
        Session.Login("ADMIN", "admin", 1)
        Dim F = Program.MainForm()
        Assert.Equal(Branch, F.CompanyName.Caption)
        Assert.Equal(BranchID, CInt(F.CompanyName.Tag))
        Assert.Equal(Session.CompanyDatabase, F.Databasename.Caption)
        Assert.True(F.RBN_PURCHASE.Visible)
    End Sub

    <Fact>
    Public Sub AnInternalTransferToTheSecondCompanyIsAcceptedOnItsDashboard()
        EnsureBranch()
        Session.Login("ADMIN", "admin", 1)
        ' The branch store is made while logged into the branch; the plain login that follows
        ' returns to the first company, which holds the stock.
        StockSteps.StkLocation("CT BRANCH STORE")
        Session.Login("ADMIN", "admin")
        ' Eight of CT SOAP at CT MAIN STORE; moving 3 leaves the main store's ledger at 8 - 3 = 5,
        ' as checked below.
        Dim Id = StockSteps.StkStockAt("CT SOAP", "CT MAIN STORE", 8)
        Dim F = Program.MainForm()
        Session.Click(F.PR_INTERNALTRANSFER)
        Dim T = F.MdiChildren.OfType(Of frmInternaltransfer)().Last()
        T.SCompany.Text = Branch
        T.SLocation.Text = "CT BRANCH STORE"
        T.TCode.Text = "CTSOAP"
        T.BTN_Add.PerformClick()
        T.Pgrid.Rows(0).Cells(T.MQty.Name).Value = 3
        ' Setting the cell's value does not raise the grid's end-edit handler, so it is raised by
        ' name for the form to take in the quantity.
        StockSteps.StkRaise(T.Pgrid, "OnCellEndEdit", New DataGridViewCellEventArgs(T.MQty.Index, 0))
        Dim Shown As New List(Of String)
        ' Every dialog message raised while Save runs is gathered in Shown.
        StockSteps.StkAnswering(Sub(D) StockSteps.StkMessage(D, Shown), Sub() StockSteps.StkPress(T.BTNSave))
        T.Close()
        ' The message holding "Job IT-" gives the voucher number as its second space-separated
        ' word; Single fails if no message, or more than one, holds it.
        Dim VNo = Shown.Single(Function(S) S.Contains("Job IT-")).Split(" "c)(1)
        Assert.Equal("5", StockSteps.StkLedger(Id, "CT MAIN STORE"))
        ' Receipt minus Issued summed under the branch's Company ID: 3 received and nothing issued
        ' gives 3.
        Assert.Equal("3", StockSteps.StkValue("Select Convert(Int,Sum(Receipt-Issued)) From StockLedger Where Product=" & Id & " And Company=" & BranchID))

        ' The transfer is accepted on the branch's own dashboard, so the test logs into it again.
        Session.Login("ADMIN", "admin", 1)
        Dim H = DashHome()
        Dim Before = DashFigure(H.TI_Internaltransfer)
        AccAnswering(Sub(D)
                         If TypeOf D Is TELVIRIX_Short_Report Then
                             Dim S = CType(D, TELVIRIX_Short_Report)
                             ' The row with the transfer's voucher number is found and its View
                             ' cell clicked, which opens the status form handled below; the list
                             ' is closed only if the click left it open.
                             DashClickCell(S.DGV, S.DGV.Rows.Cast(Of DataGridViewRow).First(Function(W) CStr(W.Cells(S.VNo.Name).Value) = VNo).Index, S.View.Index)
                             If S.DialogResult = DialogResult.None Then S.Close()
                         ElseIf TypeOf D Is frmInternaltransfer_status Then
                             Dim A = CType(D, frmInternaltransfer_status)
                             A.Lstatus.Text = "CLEARED"
                             A.BTNOk.PerformClick()
                         End If
                     End Sub, Sub() DashTap(H.TI_Internaltransfer))
        ' The status chosen on the acceptance form is stored in Production_Header.Remarks6 for
        ' that voucher.
        Assert.Equal("CLEARED", StockSteps.StkValue("Select Remarks6 From Production_Header Where VNo='" & VNo & "'"))
        ' A fresh dashboard counts one pending transfer fewer than before acceptance.
        Assert.Equal(Before - 1, DashFigure(DashHome().TI_Internaltransfer))
    End Sub

    ' ErrorCheck refuses a transfer with no lines; nothing is stored.
    <Fact>
    Public Sub AnInternalTransferWithNoLinesIsRefused()
        ' No login or branch is set up here; the transfer targets the current company, read from
        ' the main form's caption.
        StockSteps.StkLocation("CT EMPTY STORE")
        Dim F = Program.MainForm()
        Session.Click(F.PR_INTERNALTRANSFER)
        Dim T = F.MdiChildren.OfType(Of frmInternaltransfer)().Last()
        T.SCompany.Text = F.CompanyName.Caption
        T.SLocation.Text = "CT EMPTY STORE"
        ' The header count is taken before Save so the last assert shows no row was stored.
        Dim Before = StockSteps.StkValue("Select Count(*) From Production_Header")
        Dim Shown As New List(Of String)
        StockSteps.StkAnswering(Sub(D) StockSteps.StkMessage(D, Shown), Sub() StockSteps.StkPress(T.BTNSave))
        ' The refusal appears only in the form's status label, with no dialog, so Shown must stay
        ' empty.
        Assert.Equal(" No Rows Found", T.lstatus.Text)
        T.Close()
        Assert.Empty(Shown)
        Assert.Equal(Before, StockSteps.StkValue("Select Count(*) From Production_Header"))
    End Sub

    ' Copy to Performa lists the other company; the copy is found on that company's purchase performa.
    <Fact>
    Public Sub APurchaseCopiedToTheSecondCompanysPerformaIsFoundThere()
        EnsureBranch()
        Dim M = AgOpen("PURCHASE")
        Dim Copy As String
        Try
            ' A new purchase is saved and then reloaded by its voucher number so Copy to Performa
            ' acts on it.
            Dim VNo = AgSavePurchase(M, PurNewBatchNo())
            PurFind(M, VNo)
            Program.Answering(Sub(D)
                                  ' The search dialog raised by Copy to Performa is answered with
                                  ' the branch; any other dialog goes to PurAnswer.
                                  If TypeOf D Is frmSearchdialog Then StockSteps.StkPick(CType(D, frmSearchdialog), Branch) Else PurAnswer(D)
                              End Sub, Sub() CType(PurCtl(M, "BTNCopytoperforma"), ToolStripMenuItem).PerformClick())
            ' The copy is sought under the branch's ID by its reference voucher; the next assert
            ' rejects an empty result.
            Copy = SingleString("Select VNo From PURCHASEPERFORMA_Header Where Company=" & BranchID & " And RefVNo='" & PurRefVNo & "'")
            Assert.NotEqual("", Copy)
        Finally
            PurClose(M)
        End Try
        ' The performa page is opened while logged into the branch, where the copy belongs.
        Session.Login("ADMIN", "admin", 1)
        M = AgOpen("PURCHASEPERFORMA", False)
        Try
            Assert.Contains(Copy, AgFind(M, Copy))
            ' The copy keeps the purchase's supplier in its account field.
            Assert.Equal(PurSupplier, PurCtl(M, "TAccount").Text)
        Finally
            PurClose(M)
        End Try
    End Sub
End Class
