Imports System.Reflection
Imports LanvaTec

' The home tiles LoadAdmin shows after login, their figures and their drill-downs.
Public Class DashboardTests
    <Fact>
    Public Sub LoginPutsTheDashboardInTheMainPanelAndHelpShowsIt()
        ' Earlier pages are closed and a fresh login made, so the main panel must hold exactly one
        ' frmHome; Single fails on none or several.
        AccCloseAll()
        Session.Login("ADMIN", "admin")
        Dim F = Program.MainForm()
        Dim H = F.MainPanel.Controls.OfType(Of frmHome).Single()
        ' The date tile's second element shows today in day/month/year form.
        Assert.Equal(Format(Date.Today, "dd/MM/yyyy"), H.TL_Date.Elements(1).Text)
        ' Help toggles the panel; when it is already shown, one click hides it, so the next click
        ' always shows it.
        If F.MainPanel.Visible Then
            Session.Click(DashHelp())
            Assert.False(F.MainPanel.Visible)
        End If
        Session.Click(DashHelp())
        Assert.True(F.MainPanel.Visible)
        Assert.True(DashHome().Visible)
    End Sub

    <Fact>
    Public Sub ReceiptsAndPaymentsShowInTheirTilesAndDrillDowns()
        Dim H = DashHome()
        ' Figures are read before the entries, and each assert checks only the change, so earlier
        ' data leaves the test unaffected.
        Dim Receipt = DashFigure(H.TI_Receipt), Payment = DashFigure(H.TI_Payment), Cash = DashFigure(H.TI_Cash), Expense = DashFigure(H.TI_Expense)
        ' The dashboard account (CASH) tile: "Dr.75" or "Cr.75".
        Dim Account = Function(T As DevExpress.XtraEditors.TileItem) CDec(Val(T.Elements(1).Text.Substring(3))) * If(T.Elements(1).Text.StartsWith("Cr"), -1, 1)
        Dim CashAccount = Account(H.TI_Dash_Board_Account)
        AccNewParty(AccOpen(Of frmMastercustomer)(Program.MainForm().AC_CUSTOMER), "DASH RECEIPT CUSTOMER", "9100000001")
        AccNewGeneral(AccOpen(Of frmMasteraccount)(Program.MainForm().AC_GENERALACCOUNT), "DASH TEA", "EXPENSES")
        Dim E = AccOpen(Of Master_Accountsentry)(Program.MainForm().AC_ACCOUNTSENTRY)
        ' Index 0 gives the entry counted in Receipt and index 1 the one counted in Payment, as
        ' the tile asserts show: 120 and 45.
        E.TType.SelectedIndex = 0
        ' R keeps the receipt's voucher number, later sought in the Receipt drill-down.
        Dim R = AccEntry(E.BTNNew, "DASH RECEIPT CUSTOMER", "Cash", "CASH", "120", "", "")
        E.TType.SelectedIndex = 1
        AccEntry(E.BTNNew, "DASH TEA", "Cash", "CASH", "45", "", "")
        H = DashHome()
        Assert.Equal(Receipt + 120, DashFigure(H.TI_Receipt))
        Assert.Equal(Payment + 45, DashFigure(H.TI_Payment))
        ' Cash in adds and cash out subtracts: 120 - 45 = 75 more on the Cash tile.
        Assert.Equal(Cash + 120 - 45, DashFigure(H.TI_Cash))
        ' The 45 paid to DASH TEA, an account made under EXPENSES, also counts on the Expense
        ' tile.
        Assert.Equal(Expense + 45, DashFigure(H.TI_Expense))
        Assert.Equal(CashAccount + 120 - 45, Account(H.TI_Dash_Board_Account))
        Dim Listed As New List(Of String)
        AccAnswering(Sub(D)
                              Dim S = TryCast(D, TELVIRIX_Short_Report)
                              ' The drill-down list is read and then closed so the tap can return.
                              If S IsNot Nothing Then Listed.AddRange(S.DGV.Rows.Cast(Of DataGridViewRow).Select(Function(W) CStr(W.Cells(S.VNo.Name).Value))) : S.Close()
                          End Sub, Sub() DashTap(H.TI_Receipt))
        Assert.Contains(R, Listed)
    End Sub

    <Fact>
    Public Sub ClearingAPostDatedChequeTakesItOffThePdcTile()
        ' The supplier is made on the customer master form, opened through the Supplier menu item.
        AccNewParty(AccOpen(Of frmMastercustomer)(Program.MainForm().AC_SUPPLIER), "DASH CHEQUE SUPPLIER", "9100000002")
        AccNewGeneral(AccOpen(Of frmMasteraccount)(Program.MainForm().AC_GENERALACCOUNT), "DASH BANK", "BANK")
        Dim Before = DashFigure(DashHome().TI_PDCPayment)
        Dim E = AccOpen(Of Master_Accountsentry)(Program.MainForm().AC_ACCOUNTSENTRY)
        E.TType.SelectedIndex = 1
        ' A cheque payment of 150 through DASH BANK with cheque number DASHCHQ1; it sits on the
        ' PDC payment tile until cleared.
        Dim V = AccEntry(E.BTNNew, "DASH CHEQUE SUPPLIER", "Cheque", "DASH BANK", "150", "", "", "DASHCHQ1")
        Dim H = DashHome()
        Assert.Equal(Before + 150, DashFigure(H.TI_PDCPayment))
        Assert.Equal("DASHCHQ1", DashClearPdcCheque(H, V))
        ' Clearing writes CLEARED to the voucher's ChequeStatus in Cash_Header, and the tile falls
        ' back to its earlier figure.
        Assert.Equal("CLEARED", CStr(Sql_Scalar("Select ChequeStatus From Cash_Header Where VNo=@P0", V)))
        Assert.Equal(Before, DashFigure(DashHome().TI_PDCPayment))
    End Sub

    ' A post-dated cheque whose voucher has no remarks opens in the cheque form all the same.
    <Fact>
    Public Sub APostDatedChequeWithoutRemarksOpensInTheChequeForm()
        AccNewParty(AccOpen(Of frmMastercustomer)(Program.MainForm().AC_SUPPLIER), "DASH PLAIN SUPPLIER", "9100000009")
        AccNewGeneral(AccOpen(Of frmMasteraccount)(Program.MainForm().AC_GENERALACCOUNT), "DASH PLAIN BANK", "BANK")
        Dim E = AccOpen(Of Master_Accountsentry)(Program.MainForm().AC_ACCOUNTSENTRY)
        E.TType.SelectedIndex = 1
        Dim V = AccEntry(E.BTNNew, "DASH PLAIN SUPPLIER", "Cheque", "DASH PLAIN BANK", "70", "", "", "DASHCHQ3")
        ' Remarks is nulled straight in the table, so the drill-down must open a voucher that has
        ' none.
        Sql_Execute("Update Cash_Header Set Remarks=Null Where VNo=@P0", V)
        Dim H = DashHome()
        Assert.Equal("DASHCHQ3", DashClearPdcCheque(H, V))
        Assert.Equal("CLEARED", CStr(Sql_Scalar("Select ChequeStatus From Cash_Header Where VNo=@P0", V)))
    End Sub

    <Fact>
    Public Sub ASaleShowsInTheSalesTilesAndVerifyingItsUpiPaymentTakesItOffTheUpiTile()
        Dim H = DashHome()
        Dim Before = DashFigure(H.UPI_Verify), Sales = DashFigure(H.TI_Sales), Bank = DashFigure(H.TI_Bank)
        ' A sale for account 37 and company 1: 400 invoiced, 100 in cash and 90 by bank with GPAY
        ' in Remarks1, expected to add 400 to Sales and 90 to both Bank and UPI Verify.
        Sql_Execute("Insert Into Sales_Header(VNo,Date,Billingtime,Account,InvoiceValue,CashReceipt,BankReceipt,Remarks1,Company) Values('DASHUPI1',@P0,@P0,37,400,100,90,'GPAY',1)", Date.Today)
        H = DashHome()
        Assert.Equal(Sales + 400, DashFigure(H.TI_Sales))
        Assert.Equal(Bank + 90, DashFigure(H.TI_Bank))
        Assert.Equal(Before + 90, DashFigure(H.UPI_Verify))
        AccAnswering(Sub(D)
                              If TypeOf D Is TELVIRIX_Short_UPI Then
                                  Dim S = CType(D, TELVIRIX_Short_UPI)
                                  ' Clicking the View cell on the DASHUPI1 row opens the UPI
                                  ' clearing form handled below.
                                  DashClickCell(S.DGV, S.DGV.Rows.Cast(Of DataGridViewRow).First(Function(W) CStr(W.Cells(S.VNo.Name).Value) = "DASHUPI1").Index, S.View.Index)
                                  If S.DialogResult = DialogResult.None Then S.Close()
                              ElseIf TypeOf D Is frmUPIClear Then
                                  Dim U = CType(D, frmUPIClear)
                                  U.Lstatus.Text = "CLEARED"
                                  U.BTNOk.PerformClick()
                              End If
                          End Sub, Sub() DashTap(H.UPI_Verify))
        ' Clearing takes the 90 back off the UPI Verify tile.
        Assert.Equal(Before, DashFigure(DashHome().UPI_Verify))
    End Sub

    ' Clear all on the UPI list marks its receipts up to the day CLEARED; a cancelled one and a cash sale keep their status.
    <Fact>
    Public Sub ClearingAllUpiReceiptsLeavesCancelledAndCashSalesAsTheyAre()
        DashHome()
        ' An open GPAY receipt of 80, wholly by bank.
        Sql_Execute("Insert Into Sales_Header(VNo,Date,Billingtime,Account,InvoiceValue,CashReceipt,BankReceipt,Remarks1,Company) Values('DASHUPI2',@P0,@P0,37,80,0,80,'GPAY',1)", Date.Today)
        ' The same kind of receipt already marked CANCELLED, which Clear all must leave alone.
        Sql_Execute("Insert Into Sales_Header(VNo,Date,Billingtime,Account,InvoiceValue,CashReceipt,BankReceipt,Remarks1,Company,UPIStatus) Values('DASHUPI3',@P0,@P0,37,60,0,60,'GPAY',1,'CANCELLED')", Date.Today)
        ' A cash sale with no bank receipt and no UPIStatus.
        Sql_Execute("Insert Into Sales_Header(VNo,Date,Billingtime,Account,InvoiceValue,CashReceipt,Company) Values('DASHUPI4',@P0,@P0,37,50,50,1)", Date.Today)
        Dim H = DashHome()
        AccAnswering(Sub(D)
                         If TypeOf D Is TELVIRIX_Short_UPI Then
                             ' Clear all acts on the whole list; other dialogs it raises go to
                             ' AccReply.
                             CType(D, TELVIRIX_Short_UPI).clearall.PerformClick()
                             If D.DialogResult = DialogResult.None Then D.Close()
                         Else
                             AccReply(D)
                         End If
                     End Sub, Sub() DashTap(H.UPI_Verify))
        Assert.Equal("CLEARED", CStr(Sql_Scalar("Select UPIStatus From Sales_Header Where VNo='DASHUPI2'")))
        Assert.Equal("CANCELLED", CStr(Sql_Scalar("Select UPIStatus From Sales_Header Where VNo='DASHUPI3'")))
        ' The cash sale's UPIStatus stays null rather than becoming CLEARED.
        Assert.Null(Sql_Scalar("Select UPIStatus From Sales_Header Where VNo='DASHUPI4'"))
    End Sub

    <Fact>
    Public Sub AcceptingAnInternalTransferTakesItOffTheTransferTile()
        Dim Before = DashFigure(DashHome().TI_Internaltransfer)
        ' One InternalTransfer header for company 1 adds exactly one to the transfer tile.
        Sql_Execute("Insert Into Production_Header(VNo,Type,Date,NetAmount,Company) Values('DASHIT1','InternalTransfer',@P0,60,1)", Date.Today)
        Dim H = DashHome()
        Assert.Equal(Before + 1, DashFigure(H.TI_Internaltransfer))
        AccAnswering(Sub(D)
                              If TypeOf D Is TELVIRIX_Short_Report Then
                                  Dim S = CType(D, TELVIRIX_Short_Report)
                                  DashClickCell(S.DGV, S.DGV.Rows.Cast(Of DataGridViewRow).First(Function(W) CStr(W.Cells(S.VNo.Name).Value) = "DASHIT1").Index, S.View.Index)
                                  If S.DialogResult = DialogResult.None Then S.Close()
                              ElseIf TypeOf D Is frmInternaltransfer_status Then
                                  Dim T = CType(D, frmInternaltransfer_status)
                                  T.Lstatus.Text = "CLEARED"
                                  T.BTNOk.PerformClick()
                              End If
                          End Sub, Sub() DashTap(H.TI_Internaltransfer))
        Assert.Equal(Before, DashFigure(DashHome().TI_Internaltransfer))
    End Sub

    <Fact>
    Public Sub ReceivableListsTheCustomerAndOpensItsLedger()
        Dim C = AccNewParty(AccOpen(Of frmMastercustomer)(Program.MainForm().AC_CUSTOMER), "DASH CREDIT CUSTOMER", "9100000003")
        ' The stored name is read back because the balance list is matched by name.
        Dim Name = CStr(Sql_Scalar("Select Name From Master_Account Where ID=@P0", C))
        Dim Before = DashFigure(DashHome().TI_Receivable)
        ' A credit sale of 500 with no cash received raises the Receivable tile by 500.
        Sql_Execute("Insert Into Sales_Header(VNo,Date,Billingtime,Account,InvoiceValue,CashReceipt,Company) Values('DASHINV1',@P0,@P0,@P1,500,0,1)", Date.Today, C)
        Dim H = DashHome()
        Assert.Equal(Before + 500, DashFigure(H.TI_Receivable))
        Dim Listed As String = "", Ledger As New List(Of String)
        AccAnswering(Sub(D)
                              If TypeOf D Is TELVIRIX_Balance_Dashboard Then
                                  Dim B = CType(D, TELVIRIX_Balance_Dashboard)
                                  ' The customer's row gives its balance, and clicking its View
                                  ' cell opens the ledger, whose voucher numbers are gathered
                                  ' below.
                                  Dim Row = B.DGV.Rows.Cast(Of DataGridViewRow).First(Function(W) CStr(W.Cells(B.CustomerName.Name).Value) = Name)
                                  Listed = CStr(Row.Cells(B.Balance.Name).Value)
                                  DashClickCell(B.DGV, Row.Index, B.View.Index)
                                  B.Close()
                              ElseIf TypeOf D Is frmLedger Then
                                  Dim L = CType(D, frmLedger)
                                  Ledger.AddRange(L.DGV.Rows.Cast(Of DataGridViewRow).Select(Function(W) CStr(W.Cells(L.LVNo.Name).Value)))
                                  L.Close()
                              End If
                          End Sub, Sub() DashTap(H.TI_Receivable))
        ' The balance is shown with two decimals.
        Assert.Equal("500.00", Listed)
        Assert.Contains("DASHINV1", Ledger)
    End Sub

    ' The dashboard account (CASH) tile's ledger lists the entries that make the tile's figure, a cash sale's among them.
    <Fact>
    Public Sub TheDashboardAccountsLedgerAddsUpToItsTile()
        Sql_Execute("Insert Into Sales_Header(VNo,Date,Billingtime,Account,InvoiceValue,CashReceipt,Company) Values('DASHCASH1',@P0,@P0,37,70,70,1)", Date.Today)
        ' A second cash sale dated tomorrow; DashHome set the date tile to today, and the ledger
        ' must list today's sale and not tomorrow's.
        Sql_Execute("Insert Into Sales_Header(VNo,Date,Billingtime,Account,InvoiceValue,CashReceipt,Company) Values('DASHCASH2',@P0,@P0,37,90,90,1)", Date.Today.AddDays(1))
        Dim H = DashHome()
        Dim Total = "", Listed As New List(Of String)
        AccAnswering(Sub(D)
                         Dim L = TryCast(D, frmLedger)
                         ' Only the ledger dialog is handled; any other is left as it is.
                         If L Is Nothing Then Exit Sub
                         Total = L.LTotal.Text
                         Listed.AddRange(L.DGV.Rows.Cast(Of DataGridViewRow).Select(Function(W) CStr(W.Cells(L.LVNo.Name).Value)))
                         L.Close()
                     End Sub, Sub() DashTap(H.TI_Dash_Board_Account))
        Assert.Contains("DASHCASH1", Listed)
        Assert.DoesNotContain("DASHCASH2", Listed)
        Dim Tile = H.TI_Dash_Board_Account.Elements(1).Text
        ' The tile carries a "Dr."/"Cr." prefix while the ledger total ends in "Cr" when in
        ' credit; both become signed numbers that must agree.
        Assert.Equal(CDec(Val(Tile.Substring(3))) * If(Tile.StartsWith("Cr"), -1, 1), CDec(Val(Total)) * If(Total.EndsWith("Cr"), -1, 1))
    End Sub

    ' A post-dated cheque from the customer counts only once cleared, in the tile as in its drill-down.
    <Fact>
    Public Sub ACustomerUnpaidForFifteenDaysShowsInTheAgeBalance()
        Dim C = AccNewParty(AccOpen(Of frmMastercustomer)(Program.MainForm().AC_CUSTOMER), "DASH OLD CUSTOMER", "9100000004")
        AccNewGeneral(AccOpen(Of frmMasteraccount)(Program.MainForm().AC_GENERALACCOUNT), "DASH AGE BANK", "BANK")
        Dim Before = DashFigure(DashHome().TI_Agebalance)
        ' A credit sale of 300 dated twenty days back, older than fifteen days.
        Sql_Execute("Insert Into Sales_Header(VNo,Date,Billingtime,Account,InvoiceValue,CashReceipt,Company) Values('DASHOLD1',@P0,@P0,@P1,300,0,1)", Date.Today.AddDays(-20), C)
        Dim Name = CStr(Sql_Scalar("Select Name From Master_Account Where ID=@P0", C))
        Dim E = AccOpen(Of Master_Accountsentry)(Program.MainForm().AC_ACCOUNTSENTRY)
        E.TType.SelectedIndex = 0
        ' A receipt of 100 by uncleared cheque DASHCHQ2; the tile still rises by the full 300, so
        ' the cheque does not reduce it.
        AccEntry(E.BTNNew, Name, "Cheque", "DASH AGE BANK", "100", "", "", "DASHCHQ2")
        Dim H = DashHome()
        Assert.Equal(Before + 300, DashFigure(H.TI_Agebalance))
        Dim Listed As New List(Of String)
        AccAnswering(Sub(D)
                              Dim S = TryCast(D, TELVIRIX_Short_Report)
                              If S IsNot Nothing Then Listed.AddRange(S.DGV.Rows.Cast(Of DataGridViewRow).Select(Function(W) CStr(W.Cells(S.CustomerName.Name).Value) & "/" & CStr(W.Cells(S.VNo.Name).Value) & "/" & CStr(W.Cells(S.Balance.Name).Value))) : S.Close()
                          End Sub, Sub() DashTap(H.TI_Agebalance))
        ' Rows are joined as name/VNo/balance; the expected entry shows 20 in the VNo column and a
        ' balance of 300.Cr.
        Assert.Contains(Name & "/20/300.Cr", Listed)
    End Sub

    ' Order Alert counts the company's pending sales orders by their order location, tile and drill-down alike.
    <Fact>
    Public Sub PendingOrdersAtTheCompanysLocationShowInTheOrderAlert()
        StockSteps.StkLocation("DASH SHOP")
        Dim Before = DashFigure(DashHome().TI_Order_Alert)
        For Each V In {"DASHSO1", "DASHSO2"}
            ' Each order is tied to DASH SHOP by a subquery on Master_Location, for company 1; the
            ' two orders add 2 to the tile.
            Sql_Execute("Insert Into Salesorder_Header(VNo,Date,Account,NetAmount,InvoiceValue,Company,OrderLocation) Values(@P0,@P1,37,50,50,1,(Select ID From Master_Location Where Name='DASH SHOP'))", V, Date.Today)
        Next
        Dim H = DashHome()
        Assert.Equal(Before + 2, DashFigure(H.TI_Order_Alert))
        Dim Listed As New List(Of String)
        AccAnswering(Sub(D)
                              Dim S = TryCast(D, TELVIRIX_Short_Report)
                              If S IsNot Nothing Then Listed.AddRange(S.DGV.Rows.Cast(Of DataGridViewRow).Select(Function(W) CStr(W.Cells(S.VNo.Name).Value))) : S.Close()
                          End Sub, Sub() DashTap(H.TI_Order_Alert))
        Assert.Contains("DASHSO1", Listed)
        Assert.Contains("DASHSO2", Listed)
    End Sub

    <Fact>
    Public Sub TheChartTileOpensTheChartPage()
        DashTap(DashHome().TI_Chart)
        ' The chart opens as an MDI child and the dashboard panel is hidden; AccCloseAll then
        ' closes it for later tests.
        Assert.Single(Program.MainForm().MdiChildren.OfType(Of frmChart)())
        Assert.False(Program.MainForm().MainPanel.Visible)
        AccCloseAll()
    End Sub
End Class

' Drives the home page as a user does: Help shows it (LoadAdmin), tiles are clicked, drill-down cells pressed.
Public Module DashboardDrive
    ' Taps the PDC payment tile, views voucher V from its list and clears the cheque; gives the cheque number shown.
    Public Function DashClearPdcCheque(ByVal H As frmHome, ByVal V As String) As String
        ' Set from the cheque form; stays empty if that form never opens.
        Dim Cheque As String = ""
        AccAnswering(Sub(D)
                              If TypeOf D Is TELVIRIX_Short_Report Then
                                  Dim S = CType(D, TELVIRIX_Short_Report)
                                  ' First throws when voucher V is not listed, failing the
                                  ' caller's test.
                                  DashClickCell(S.DGV, S.DGV.Rows.Cast(Of DataGridViewRow).First(Function(W) CStr(W.Cells(S.VNo.Name).Value) = V).Index, S.View.Index)
                                  ' The list is closed only if clicking View left it open.
                                  If S.DialogResult = DialogResult.None Then S.Close()
                              ElseIf TypeOf D Is frmCheque Then
                                  Dim C = CType(D, frmCheque)
                                  ' The cheque number is read before clearing and returned for the
                                  ' caller to check.
                                  Cheque = C.ChequeNo.Text
                                  C.Lstatus.Text = "CLEARED"
                                  C.BTNOk.PerformClick()
                              End If
                          End Sub, Sub() DashTap(H.TI_PDCPayment))
        Return Cheque
    End Function

    ' Closes the open pages, shows the dashboard (Help, which runs LoadAdmin and puts a new page on top)
    ' and returns that page after picking today on its date tile as a user does.
    Public Function DashHome() As frmHome
        ' A logout item that is not fully visible means no one is logged in, so ADMIN logs in
        ' first.
        If Program.MainForm().Menu_Logout.Visibility <> DevExpress.XtraBars.BarItemVisibility.Always Then Session.Login("ADMIN", "admin")
        AccCloseAll()
        Dim F = Program.MainForm()
        ' Help toggles the panel, so it is clicked only while the panel is hidden.
        If Not F.MainPanel.Visible Then Session.Click(DashHelp())
        ' Last takes the newest frmHome, the one Help has just put on top.
        Dim H = F.MainPanel.Controls.OfType(Of frmHome).Last()
        ' Tapping the date tile opens a month calendar, where today is set and confirmed; other
        ' dialogs are ignored.
        AccAnswering(Sub(D)
                              Dim C = TryCast(D, frmMonthCalender)
                              If C Is Nothing Then Exit Sub
                              C.MCalender.SetDate(Date.Today)
                              C.OK_Button.PerformClick()
                          End Sub, Sub() DashTap(H.TL_Date))
        Return H
    End Function

    ' The toolbar's Help item (HP_HELP), which shows or hides the dashboard.
    Public Function DashHelp() As DevExpress.XtraBars.BarItem
        Dim F = Program.MainForm()
        ' HP_HELP is a non-public instance property of the main form, so it is read by reflection.
        Return CType(F.GetType().GetProperty("HP_HELP", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(F), DevExpress.XtraBars.BarItem)
    End Function

    Public Function DashFigure(ByVal T As DevExpress.XtraEditors.TileItem) As Decimal
        ' The figure is the tile's second element read by Val, which stops at the first character
        ' it cannot read: "Dr.75" gives 0, so the account tile is parsed by the tests themselves.
        Return CDec(Val(T.Elements(1).Text))
    End Function

    Public Sub DashTap(ByVal T As DevExpress.XtraEditors.TileItem)
        ' PerformItemClick is non-public and invoked by reflection; DoEvents then lets queued
        ' window messages run before the caller checks results.
        T.GetType().GetMethod("PerformItemClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(T, Nothing)
        Application.DoEvents()
    End Sub

    Public Sub DashClickCell(ByVal G As DataGridView, ByVal Row As Integer, ByVal Col As Integer)
        ' The cell is made current first, then OnCellClick is invoked by reflection with the
        ' column before the row, as DataGridViewCellEventArgs takes them.
        G.CurrentCell = G.Rows(Row).Cells(Col)
        GetType(DataGridView).GetMethod("OnCellClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(G, {New DataGridViewCellEventArgs(Col, Row)})
    End Sub
End Module
