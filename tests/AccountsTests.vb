Imports System.Reflection
Imports LanvaTec

' Parties, general accounts, opening balances, accounts entry and day book entry,
' each opened from its ribbon item after login and filled in as a user fills it.
Public Class AccountsTests
    ''' <summary>
    ''' Checks that a new customer gets account type 3 and the root SUNDRY DEBTORS, and appears in
    ''' the list. It then checks that the search button opens its card filled in and that a changed
    ''' city is saved to the row.
    ''' </summary>
    <Fact>
    Public Sub ACustomerIsCreatedFoundAndEdited()
        Dim F = AccOpen(Of frmMastercustomer)(Program.MainForm().AC_CUSTOMER)
        Dim ID = AccNewParty(F, "ACC CUSTOMER ONE", "9000000001")
        Assert.Equal(3D, Sql_Decimal("Select AccountType From Master_Account Where ID=@P0", ID))
        Assert.Equal("SUNDRY DEBTORS", CStr(Sql_Scalar("Select Root From Master_Account Where ID=@P0", ID)))
        ' Each party row in the screen's grid carries its account ID in Tag, so the ID that
        ' AccNewParty returns is matched against Val(Tag).
        Assert.Contains(CType(AccPart(F, "DGV"), DataGridView).Rows.Cast(Of DataGridViewRow), Function(R) Val(R.Tag) = ID)
        ' Search finds it and its card opens filled; the changed city is saved.
        Dim Shown As String = ""
        ' One answer serves both dialogs, which open one after the other: the search dialog first,
        ' where the party is picked, then frmAddCustomer with the picked party's card.
        AccAnswering(Sub(D)
                              If TypeOf D Is frmSearchdialog Then
                                  AccPick(D, "ACC CUSTOMER ONE")
                              ElseIf TypeOf D Is frmAddCustomer Then
                                  Dim A = CType(D, frmAddCustomer)
                                  Shown = A.Fullnametxt.Text
                                  A.CityTxt.Text = "ACC CITY"
                                  A.OK_Button.PerformClick()
                              End If
                          End Sub, Sub() Session.ClickOn(F.BTN_Searchproduct))
        Assert.Equal("ACC CUSTOMER ONE", Shown)
        Assert.Equal("ACC CITY", CStr(Sql_Scalar("Select City From Master_Account Where ID=@P0", ID)))
        AccCloseAll()
    End Sub

    ' A party stored with no city opens with its card filled, and saving it keeps its name.
    <Fact>
    Public Sub APartyWithNoCityOpensFilledAndKeepsItsNameWhenSaved()
        Dim F = AccOpen(Of frmMastercustomer)(Program.MainForm().AC_CUSTOMER)
        Dim ID = AccNewParty(F, "ACC CUSTOMER NOCITY", "9000000031")
        ' The city is cleared directly in the table, so the card opens from a stored row that the
        ' dialog itself could not have made.
        Sql_Execute("Update Master_Account Set City=Null Where ID=@P0", ID)
        Dim Shown As String = ""
        AccAnswering(Sub(D)
                              If TypeOf D Is frmSearchdialog Then
                                  AccPick(D, "ACC CUSTOMER NOCITY")
                              ElseIf TypeOf D Is frmAddCustomer Then
                                  Shown = CType(D, frmAddCustomer).Fullnametxt.Text
                                  CType(D, frmAddCustomer).OK_Button.PerformClick()
                              End If
                          End Sub, Sub() Session.ClickOn(F.BTN_Searchproduct))
        Assert.Equal("ACC CUSTOMER NOCITY", Shown)
        Assert.Equal("ACC CUSTOMER NOCITY", CStr(Sql_Scalar("Select Fullname From Master_Account Where ID=@P0", ID)))
        AccCloseAll()
    End Sub

    ''' <summary>
    ''' Checks that suppliers get type 4 and a ShortName starting with S, and that staff get type 6.
    ''' A second point-of-sale customer with an already used phone is refused: AccNewParty returns 0
    ''' because no row with that name exists, and the refusal message names the phone.
    ''' </summary>
    <Fact>
    Public Sub SuppliersAndStaffGetTheirOwnTypeAndAPosCustomerPhoneMustBeNew()
        Dim S = AccNewParty(AccOpen(Of frmMastercustomer)(Program.MainForm().AC_SUPPLIER), "ACC SUPPLIER", "9000000002")
        Assert.Equal(4D, Sql_Decimal("Select AccountType From Master_Account Where ID=@P0", S))
        Assert.StartsWith("S", CStr(Sql_Scalar("Select ShortName From Master_Account Where ID=@P0", S)))
        Dim T = AccNewParty(AccOpen(Of frmMastercustomer)(Program.MainForm().AC_STAFF), "ACC STAFF", "9000000003")
        Assert.Equal(6D, Sql_Decimal("Select AccountType From Master_Account Where ID=@P0", T))
        Dim P = AccOpen(Of frmMastercustomer)(Program.MainForm().AC_POINTOFCUSTOMER)
        AccNewParty(P, "ACC POS ONE", "9000000004")
        ' Cleared here so that the next assertion sees only messages raised by the duplicate
        ' attempt.
        AccMessages.Clear()
        Assert.Equal(0, AccNewParty(P, "ACC POS TWO", "9000000004"))
        Assert.Contains(AccMessages, Function(M) M.Contains("9000000004"))
        AccCloseAll()
    End Sub

    ''' <summary>
    ''' Checks that a group made in the picker is stored once with Value 3 and that choosing it
    ''' filters the grid to its one member. The Blocked and Active buttons show or hide a party
    ''' saved with its status switched off.
    ''' </summary>
    <Fact>
    Public Sub ANewGroupIsMadeInTheGroupPickerAndTheGroupAndBlockedViewsListTheirCustomers()
        Dim F = AccOpen(Of frmMastercustomer)(Program.MainForm().AC_CUSTOMER)
        AccChooseGroup(F, "ACC WHOLESALE", True)
        Assert.Equal(1D, Sql_Decimal("Select Count(*) From Master_Group Where Name='ACC WHOLESALE' And Value=3"))
        Dim W = AccNewParty(F, "ACC WHOLESALE BUYER", "9000000006", "ACC WHOLESALE")
        Dim B = AccNewParty(F, "ACC BLOCKED BUYER", "9000000007", "", True)
        Dim Grid = CType(AccPart(F, "DGV"), DataGridView)
        AccChooseGroup(F, "ACC WHOLESALE", False)
        Assert.Equal("ACC WHOLESALE", F.MPName.Text)
        ' Rows whose Tag reads as 0 are left out, so only party rows are compared, and the
        ' filtered grid must hold exactly the wholesale buyer.
        Assert.Equal({W}, Grid.Rows.Cast(Of DataGridViewRow).Where(Function(R) Val(R.Tag) <> 0).Select(Function(R) CInt(Val(R.Tag))).ToArray())
        F.BTNBlocked.PerformClick()
        Assert.Contains(Grid.Rows.Cast(Of DataGridViewRow), Function(R) Val(R.Tag) = B)
        F.BTNActive.PerformClick()
        Assert.DoesNotContain(Grid.Rows.Cast(Of DataGridViewRow), Function(R) Val(R.Tag) = B)
        AccCloseAll()
    End Sub

    ' Search with no account picked makes a new party in the group picked next.
    <Fact>
    Public Sub APartyMadeFromSearchJoinsTheGroupPicked()
        Dim F = AccOpen(Of frmMastercustomer)(Program.MainForm().AC_CUSTOMER)
        AccChooseGroup(F, "ACC TRADE", True)
        AccChooseGroup(F, "ACC RETAIL", True)
        ' Pressing OK in search with nothing picked leads to the group picker, where ACC RETAIL is
        ' chosen, and then to a blank frmAddCustomer. Any message box in between is answered by
        ' AccReply.
        AccAnswering(Sub(D)
                              If TypeOf D Is frmSearchdialog Then
                                  Session.ClickOn(CType(D, frmSearchdialog).BTN_OK)
                              ElseIf TypeOf D Is ACCOUNTGROUP Then
                                  CType(D, ACCOUNTGROUP).TSearch.Text = "ACC RETAIL"
                                  CType(D, ACCOUNTGROUP).BTNOk.PerformClick()
                              ElseIf TypeOf D Is frmAddCustomer Then
                                  CType(D, frmAddCustomer).Fullnametxt.Text = "ACC RETAIL BUYER"
                                  CType(D, frmAddCustomer).Phone1txt.Text = "9000000021"
                                  CType(D, frmAddCustomer).OK_Button.PerformClick()
                              Else
                                  AccReply(D)
                              End If
                          End Sub, Sub() Session.ClickOn(F.BTN_Searchproduct))
        Assert.Equal("ACC RETAIL", CStr(Sql_Scalar("Select Parent From Master_Account Where Fullname='ACC RETAIL BUYER'")))
        AccCloseAll()
    End Sub

    ''' <summary>
    ''' The auto-correct button is pressed twice, once with each password. The wrong one must end
    ''' with no message at all, and the right one with only the success message, so a refused
    ''' password does nothing that reports back.
    ''' </summary>
    <Fact>
    Public Sub AutoCorrectingPendingBillsAsksForTheAdminPassword()
        Dim F = AccOpen(Of frmMastercustomer)(Program.MainForm().AC_CUSTOMER)
        For Each Password In {"wrong", "admin"}
            AccMessages.Clear()
            AccAnswering(Sub(D)
                                  If TypeOf D Is PASSWORDFORM Then
                                      CType(D, PASSWORDFORM).TextBox1.Text = Password
                                      CType(D, PASSWORDFORM).OK_Button.PerformClick()
                                  Else
                                      AccReply(D)
                                  End If
                              End Sub, Sub() F.BTN_AutoCorrectPendingBill.PerformClick())
            If Password = "wrong" Then Assert.Empty(AccMessages) Else Assert.Equal({"Update Successfully"}, AccMessages)
        Next
        AccCloseAll()
    End Sub

    ''' <summary>
    ''' Checks that an account under BANK gets type 5 and shows in the grid. A second account with
    ''' the same name, even under another group, is refused with a message, and the table still
    ''' holds one row.
    ''' </summary>
    <Fact>
    Public Sub AGeneralAccountTakesTheTypeOfItsGroupAndANameOnlyOnce()
        Dim F = AccOpen(Of frmMasteraccount)(Program.MainForm().AC_GENERALACCOUNT)
        AccNewGeneral(F, "ACC BANK", "BANK")
        Assert.Equal(5D, Sql_Decimal("Select AccountType From Master_Account Where Name='ACC BANK'"))
        Assert.Contains(F.DGV.Rows.Cast(Of DataGridViewRow), Function(R) CStr(R.Cells(F.AName.Name).Value) = "ACC BANK")
        AccMessages.Clear()
        AccNewGeneral(F, "ACC BANK", "EXPENSES")
        Assert.Contains("Account Name Already Exists", AccMessages)
        Assert.Equal(1D, Sql_Decimal("Select Count(*) From Master_Account Where Name='ACC BANK'"))
        AccCloseAll()
    End Sub

    ''' <summary>
    ''' Checks that an opening credit typed into the grid is stored as Credit_OLD and counts in the
    ''' balance. A credit of 750 gives a balance of -750, because AccountBalance reads credits as
    ''' negative.
    ''' </summary>
    <Fact>
    Public Sub AnOpeningBalanceIsSavedAndOpensTheLedger()
        Dim G = AccOpen(Of frmMasteraccount)(Program.MainForm().AC_GENERALACCOUNT)
        AccNewGeneral(G, "ACC CAPITAL", "CAPITAL ACCOUNT")
        Dim F = AccOpen(Of Account_OpeningBalance)(Program.MainForm().AC_OPENING_BALANCE)
        F.TSearch.Text = "ACC CAPITAL"
        ' Typing into TSearch filters the grid, and Single throws unless exactly one row shows the
        ' new account.
        Dim Row = F.DGV.Rows.Cast(Of DataGridViewRow).Single(Function(R) CStr(R.Cells(F.AName.Name).Value) = "ACC CAPITAL")
        F.DGV.CurrentCell = Row.Cells(F.OCredit.Name)
        ' The value goes in through the grid's editing control, as typing does, so the save path
        ' commits a real cell edit.
        F.DGV.BeginEdit(True)
        F.DGV.EditingControl.Text = "750"
        F.BTNSave.PerformClick()
        Dim ID = AccountID("ACC CAPITAL")
        Assert.Equal(750D, Sql_Decimal("Select Credit_OLD From Master_Account Where ID=@P0", ID))
        Assert.Equal(-750D, AccountBalance(ID))
        AccCloseAll()
    End Sub

    ''' <summary>
    ''' A bill of 1000 is inserted directly. A receipt of 300 is entered, and 200 of it is allocated
    ''' to that bill. Traced: the bill's open balance is 1000 - 200 = 800, and the customer's
    ''' balance is 1000 - 300 = 700, since the full 300 is credited to the customer whatever the
    ''' allocation.
    ''' </summary>
    <Fact>
    Public Sub AReceiptIsSavedAndAllocatedToTheCustomersBill()
        Dim C = AccNewParty(AccOpen(Of frmMastercustomer)(Program.MainForm().AC_CUSTOMER), "ACC BILLED CUSTOMER", "9000000005")
        ' The bill is written straight into Sales_Header with CashReceipt 0, so all 1000 is
        ' outstanding before the receipt.
        Sql_Execute("Insert Into Sales_Header(VNo,Date,Billingtime,Account,InvoiceValue,CashReceipt,Company) Values('ACCINV1',@P0,@P0,@P1,1000,0,1)", Date.Today, C)
        Dim F = AccOpen(Of Master_Accountsentry)(Program.MainForm().AC_ACCOUNTSENTRY)
        F.TType.SelectedIndex = 0
        Dim VNo = AccEntry(F.BTNNew, "ACC BILLED CUSTOMER", "Cash", "CASH", "300", "ACCINV1", "200")
        Assert.Equal(300D, Sql_Decimal("Select Debit From Cash_Header Where VNo=@P0", VNo))
        Assert.Equal(300D, Sql_Decimal("Select Sum(Credit) From Cash_Body Where VNo=@P0 And Account=@P1", VNo, C))
        Assert.Equal(800D, Sql_Decimal("Select Sum(Balance) From Balancevoucher Where VNo='ACCINV1'"))
        Assert.Equal(700D, AccountBalance(C))
        Assert.Contains(F.DGV.Rows.Cast(Of DataGridViewRow), Function(R) CStr(R.Cells(F.VNo.Name).Value) = VNo)
        AccCloseAll()
    End Sub

    ''' <summary>
    ''' Checks that a saved receipt of 200, reopened by its number through MainForm.AccountsEntry,
    ''' shows its party and the amount formatted as 200.00. Saving 260 updates that voucher: the sum
    ''' becomes 260, and there is still one header row rather than a second voucher.
    ''' </summary>
    <Fact>
    Public Sub AVoucherOpenedByItsNumberIsChangedInPlace()
        AccNewParty(AccOpen(Of frmMastercustomer)(Program.MainForm().AC_CUSTOMER), "ACC EDITED CUSTOMER", "9000000008")
        Dim F = AccOpen(Of Master_Accountsentry)(Program.MainForm().AC_ACCOUNTSENTRY)
        F.TType.SelectedIndex = 0
        Dim V = AccEntry(F.BTNNew, "ACC EDITED CUSTOMER", "Cash", "CASH", "200", "", "")
        AccCloseAll()
        Dim Shown As String = ""
        AccAnswering(Sub(D)
                              If Not TypeOf D Is frmAccountsentry Then AccReply(D) : Exit Sub
                              Dim E = CType(D, frmAccountsentry)
                              Shown = E.TAccount.Text & "/" & E.TAmount.Text
                              E.TAmount.Text = "260"
                              E.Ok_btn.PerformClick()
                          End Sub, Sub()
                                       Program.MainForm().AccountsEntry(V)
                                       ' Pumps the message loop a few times so that anything the
                                       ' call queued runs while the answers are still in place.
                                       For i = 1 To 5 : Application.DoEvents() : Next
                                   End Sub)
        Assert.StartsWith("ACC EDITED CUSTOMER", Shown)
        Assert.EndsWith("/200.00", Shown)
        Assert.Equal(260D, Sql_Decimal("Select Sum(Debit) From Cash_Header Where VNo=@P0", V))
        Assert.Equal(1D, Sql_Decimal("Select Count(*) From Cash_Header Where VNo=@P0", V))
        AccCloseAll()
    End Sub

    ''' <summary>
    ''' Checks that the dialog opened by Edit on a listed voucher can delete it. After the confirm
    ''' prompt, the header row is gone, the customer's -80 from the receipt returns to 0, and the
    ''' grid no longer lists the number.
    ''' </summary>
    <Fact>
    Public Sub AVoucherDeletedFromItsDialogLeavesTheBooks()
        Dim C = AccNewParty(AccOpen(Of frmMastercustomer)(Program.MainForm().AC_CUSTOMER), "ACC DELETED CUSTOMER", "9000000009")
        Dim F = AccOpen(Of Master_Accountsentry)(Program.MainForm().AC_ACCOUNTSENTRY)
        F.TType.SelectedIndex = 0
        Dim V = AccEntry(F.BTNNew, "ACC DELETED CUSTOMER", "Cash", "CASH", "80", "", "")
        Assert.Equal(-80D, AccountBalance(C))
        ' The grid's current cell picks the voucher that Edit and Print then act on, found by its
        ' number in the VNo column.
        F.DGV.CurrentCell = F.DGV.Rows.Cast(Of DataGridViewRow).First(Function(R) CStr(R.Cells(F.VNo.Name).Value) = V).Cells(F.VNo.Name)
        AccMessages.Clear()
        AccAnswering(Sub(D)
                              If TypeOf D Is frmAccountsentry Then CType(D, frmAccountsentry).Button1.PerformClick() Else AccReply(D)
                          End Sub, Sub() F.BTNEdit.PerformClick())
        Assert.Contains("Delete This Entry ?", AccMessages)
        Assert.Equal(0D, Sql_Decimal("Select Count(*) From Cash_Header Where VNo=@P0", V))
        Assert.Equal(0D, AccountBalance(C))
        Assert.DoesNotContain(F.DGV.Rows.Cast(Of DataGridViewRow), Function(R) CStr(R.Cells(F.VNo.Name).Value) = V)
        AccCloseAll()
    End Sub

    ' Print of a listed voucher goes through the program's print path: no printer here, so its page is a PNG in Prints.
    <Fact>
    Public Sub AListedVoucherPrintsItsPage()
        AccNewParty(AccOpen(Of frmMastercustomer)(Program.MainForm().AC_CUSTOMER), "ACC PRINTED CUSTOMER", "9000000010")
        Dim F = AccOpen(Of Master_Accountsentry)(Program.MainForm().AC_ACCOUNTSENTRY)
        F.TType.SelectedIndex = 0
        Dim V = AccEntry(F.BTNNew, "ACC PRINTED CUSTOMER", "Cash", "CASH", "120", "", "")
        F.DGV.CurrentCell = F.DGV.Rows.Cast(Of DataGridViewRow).First(Function(R) CStr(R.Cells(F.VNo.Name).Value) = V).Cells(F.VNo.Name)
        ' Program.Prints collects the names of the pages printed while the action runs; here that
        ' is exactly one page, named after the voucher.
        Assert.Equal({"Receipt_" & V}, Program.Prints(Sub() F.BTNPrint.PerformClick()))
        ' An empty status line after printing shows that no error was reported on the screen.
        Assert.Equal("", F.Status.Text)
        AccCloseAll()
    End Sub

    ''' <summary>
    ''' With no party given, AccEntry never clicks the account field, so no search runs. Saving is
    ''' refused with Invalid Account, and the header count must not change.
    ''' </summary>
    <Fact>
    Public Sub AnEntryWithoutAnAccountIsRefused()
        Dim F = AccOpen(Of Master_Accountsentry)(Program.MainForm().AC_ACCOUNTSENTRY)
        F.TType.SelectedIndex = 1
        Dim Before = Sql_Decimal("Select Count(*) From Cash_Header")
        AccMessages.Clear()
        AccEntry(F.BTNNew, "", "Cash", "CASH", "50", "", "")
        Assert.Contains("Invalid Account", AccMessages)
        Assert.Equal(Before, Sql_Decimal("Select Count(*) From Cash_Header"))
        AccCloseAll()
    End Sub

    ''' <summary>
    ''' In the third entry type, the two search dialogs open in turn and take names from the Names
    ''' queue in that order. Prompts asking for input take the amount and then the narration from
    ''' the Inputs queue. The debited account ends at +40 and the credited one at -40.
    ''' </summary>
    <Fact>
    Public Sub AJournalDebitsOneAccountAndCreditsTheOther()
        Dim G = AccOpen(Of frmMasteraccount)(Program.MainForm().AC_GENERALACCOUNT)
        AccNewGeneral(G, "ACC RENT", "EXPENSES")
        AccNewGeneral(G, "ACC OWNER", "CAPITAL ACCOUNT")
        Dim F = AccOpen(Of Master_Accountsentry)(Program.MainForm().AC_ACCOUNTSENTRY)
        F.TType.SelectedIndex = 2
        Dim Names As New Queue(Of String)({"ACC RENT", "ACC OWNER"})
        Dim Inputs As New Queue(Of String)({"40", "ACC RENT JOURNAL"})
        AccAnswering(Sub(D)
                              If TypeOf D Is frmSearchdialog Then AccPick(D, Names.Dequeue()) Else AccReply(D, Inputs)
                          End Sub, Sub() F.BTNNew.PerformClick())
        Assert.Equal(40D, AccountBalance(AccountID("ACC RENT")))
        Assert.Equal(-40D, AccountBalance(AccountID("ACC OWNER")))
        AccCloseAll()
    End Sub

    ''' <summary>
    ''' The day book item opens a DAYBOOKENTRY, which AccOpen finds as a Master_Accountsentry. A
    ''' payment of 25 is stored as a header credit, leaves a net debit of 25 in Dailybook, and
    ''' raises the expense account to 25.
    ''' </summary>
    <Fact>
    Public Sub ADayBookPaymentEntersTheDayBook()
        Dim G = AccOpen(Of frmMasteraccount)(Program.MainForm().AC_GENERALACCOUNT)
        AccNewGeneral(G, "ACC POWER", "EXPENSES")
        Dim F = AccOpen(Of Master_Accountsentry)(Program.MainForm().AC_DAYBAYBOOK_ENTRY)
        Assert.IsType(Of DAYBOOKENTRY)(F)
        F.TType.SelectedIndex = 1
        Dim VNo = AccEntry(F.BTNNew, "ACC POWER", "Cash", "CASH", "25", "", "")
        Assert.Equal(25D, Sql_Decimal("Select Credit From Cash_Header Where VNo=@P0", VNo))
        Assert.Equal(-25D, Sql_Decimal("Select Sum(IsNull(Credit,0)-IsNull(Debit,0)) From Dailybook Where VNo=@P0", VNo))
        Assert.Equal(25D, AccountBalance(AccountID("ACC POWER")))
        AccCloseAll()
    End Sub

    ''' <summary>
    ''' Checks that Enter in the cheque number box moves the focus to the amount. The dialog is then
    ''' cancelled, so nothing is saved.
    ''' </summary>
    <Fact>
    Public Sub EnterInTheEntryDialogMovesToTheNextField()
        Dim F = AccOpen(Of Master_Accountsentry)(Program.MainForm().AC_ACCOUNTSENTRY)
        F.TType.SelectedIndex = 0
        Dim Moved As Boolean
        AccAnswering(Sub(D)
                         If Not TypeOf D Is frmAccountsentry Then AccReply(D) : Exit Sub
                         Dim E = CType(D, frmAccountsentry)
                         E.TMode.Text = "Cheque"
                         E.TChequeno.Focus()
                         ' The key is sent to MaskBox, the inner edit box of the editor, which is
                         ' the control whose key handling runs when the user types there.
                         AccKey(E.TChequeno.MaskBox, Keys.Return)
                         Moved = E.TAmount.ContainsFocus
                         E.DialogResult = DialogResult.Cancel
                     End Sub, Sub() F.BTNNew.PerformClick())
        Assert.True(Moved)
        AccCloseAll()
    End Sub

    ' Mode picked from its list with the keys: F4 opens the list, Down moves to Bank, Enter takes it and closes the
    ' list; the voucher is saved as a Bank receipt.
    <Fact>
    Public Sub AModePickedFromItsListWithF4DownAndEnterIsSaved()
        AccNewParty(AccOpen(Of frmMastercustomer)(Program.MainForm().AC_CUSTOMER), "ACC MODE CUSTOMER", "9000000012")
        AccNewGeneral(AccOpen(Of frmMasteraccount)(Program.MainForm().AC_GENERALACCOUNT), "ACC MODE BANK", "BANK")
        Dim F = AccOpen(Of Master_Accountsentry)(Program.MainForm().AC_ACCOUNTSENTRY)
        F.TType.SelectedIndex = 0
        Dim VNo As String = ""
        Dim Shown As String = ""
        AccAnswering(Sub(D)
                         If TypeOf D Is frmSearchdialog Then AccPick(D, "ACC MODE CUSTOMER") : Exit Sub
                         If Not TypeOf D Is frmAccountsentry Then AccReply(D) : Exit Sub
                         Dim E = CType(D, frmAccountsentry)
                         Session.ClickOn(E.TAccount)
                         VNo = E.LVNo.Text
                         E.TMode.Focus()
                         ' F4 opens a drop-down, which must get its keys through the message loop,
                         ' so AccPress is used rather than AccKey. The rest of the entry runs in
                         ' Done, after the last key has been handled.
                         AccPress(New Queue(Of Keys)({Keys.F4, Keys.Down, Keys.Return}), Sub()
                                                                                          Shown = E.TMode.Text
                                                                                          E.TBankName.Text = "ACC MODE BANK"
                                                                                          E.TAmount.Text = "70"
                                                                                          E.Ok_btn.PerformClick()
                                                                                          ' If OK is refused, the dialog is closed so that its
                                                                                          ' modal loop ends and the test can fail on its
                                                                                          ' asserts instead of hanging.
                                                                                          If E.DialogResult = DialogResult.None Then E.DialogResult = DialogResult.Cancel
                                                                                      End Sub)
                     End Sub, Sub() F.BTNNew.PerformClick())
        Assert.Equal("Bank", Shown)
        Assert.Equal("Bank", CStr(Sql_Scalar("Select Type From Cash_Header Where VNo=@P0", VNo)))
        Assert.Equal(70D, Sql_Decimal("Select Debit From Cash_Header Where VNo=@P0", VNo))
        AccCloseAll()
    End Sub

    ' Mode left as the entry opens it, then Enter where the focus is: Mode, Bank (CASH), Amount (typed), Remarks, then on Save.
    <Fact>
    Public Sub AVoucherIsEnteredWithEnterAloneFromModeToSave()
        Dim C = AccNewParty(AccOpen(Of frmMastercustomer)(Program.MainForm().AC_CUSTOMER), "ACC ENTER CUSTOMER", "9000000011")
        Dim F = AccOpen(Of Master_Accountsentry)(Program.MainForm().AC_ACCOUNTSENTRY)
        F.TType.SelectedIndex = 0
        Dim VNo As String = ""
        AccAnswering(Sub(D)
                         If TypeOf D Is frmSearchdialog Then AccPick(D, "ACC ENTER CUSTOMER") : Exit Sub
                         If Not TypeOf D Is frmAccountsentry Then AccReply(D) : Exit Sub
                         Dim E = CType(D, frmAccountsentry)
                         Session.ClickOn(E.TAccount)
                         VNo = E.LVNo.Text
                         E.TMode.Focus()
                         ' Five steps walk the focus from Mode to Save. At each step the focused
                         ' control is found again. The amount is typed only when it holds the
                         ' focus, a button is clicked, and any other control gets Enter.
                         For i = 1 To 5
                             If E.TAmount.ContainsFocus Then E.TAmount.MaskBox.Text = "90"
                             ' First throws if no control in the dialog has the focus;
                             ' AccAnswering records that as a fault and cancels the dialog.
                             Dim At = Program.Controls(E).First(Function(X) X.Focused)
                             If TypeOf At Is Button Then CType(At, Button).PerformClick() Else AccKey(At, Keys.Return)
                         Next
                     End Sub, Sub() F.BTNNew.PerformClick())
        Assert.Equal(90D, Sql_Decimal("Select Debit From Cash_Header Where VNo=@P0", VNo))
        Assert.Equal(90D, Sql_Decimal("Select Sum(Credit) From Cash_Body Where VNo=@P0 And Account=@P1", VNo, C))
        AccCloseAll()
    End Sub
End Class

' Drives the accounts screens as a user does: ribbon items, dialogs answered, search picks.
Public Module AccountsDrive
    ''' <summary>
    ''' Texts of the messages that AccReply answered, in order. Tests clear this list before the
    ''' step whose messages they check.
    ''' </summary>
    Public ReadOnly AccMessages As New List(Of String)

    ' Program.Answering whose answers cannot leave a dialog open: an answer that throws closes its dialog
    ' (Cancel) and the fault fails the test once the action is over.
    Public Sub AccAnswering(ByVal Answer As Action(Of Form), ByVal Action As Action)
        ' Faults are gathered here rather than thrown inside the answer, where an exception would
        ' leave the modal dialog waiting with the test stuck.
        Dim Faults As New List(Of String)
        Program.Answering(Sub(D)
                              Try
                                  Answer(D)
                              Catch ex As Exception
                                  Faults.Add(D.GetType().Name & ": " & ex.Message)
                                  ' Only a dialog still waiting for a result is closed, so an
                                  ' answer that had already ended the dialog keeps its own result.
                                  If D.DialogResult = DialogResult.None Then D.DialogResult = DialogResult.Cancel
                              End Try
                          End Sub, Action)
        ' Runs after Action has returned and every dialog it opened has closed, so one failing
        ' answer reports all its faults at once.
        Assert.Empty(Faults)
    End Sub

    ' Logs in (if needed), closes open pages, clicks the ribbon item and returns the page it opened.
    Public Function AccOpen(Of T As Form)(ByVal Item As DevExpress.XtraBars.BarItem) As T
        ' The logout item is fully visible only when someone is logged in, so a log-in happens
        ' only on the first use or after a log-out.
        If Program.MainForm().Menu_Logout.Visibility <> DevExpress.XtraBars.BarItemVisibility.Always Then Session.Login("ADMIN", "admin")
        AccCloseAll()
        Session.Click(Item)
        ' Pages are closed first, so the last child of type T is the one this click opened.
        Return Program.MainForm().MdiChildren.OfType(Of T).Last()
    End Function

    ''' <summary>
    ''' Closes every MDI page, then lets the message loop run so the closing is done before the next
    ''' step.
    ''' </summary>
    Public Sub AccCloseAll()
        For Each C In Program.MainForm().MdiChildren
            C.Close()
        Next
        Application.DoEvents()
    End Sub

    ' Answers a Message_Box: notes its text, types the next input where it asks for one and presses Yes or OK.
    Public Sub AccReply(ByVal D As Form, Optional ByVal Inputs As Queue(Of String) = Nothing)
        Dim M = TryCast(D, Message_Box)
        If M Is Nothing Then
            ' A dialog other than Message_Box is answered only if Session finds message text on
            ' it. Yes is pressed when a button reads Yes with the & mnemonic removed, otherwise
            ' OK. Dialogs without text are left alone.
            If Session.MessageText(D) IsNot Nothing Then AccMessages.Add(Session.MessageText(D)) : Program.Press(D, If(Program.Controls(D).OfType(Of Button).Any(Function(B) B.Text.Replace("&", "") = "Yes"), "Yes", "OK"))
            Exit Sub
        End If
        AccMessages.Add(M.Label1.Text)
        ' Input is typed only when the box shows its text field and a queued value is left, so
        ' prompts beyond the queue are answered with an empty field.
        If M.TxtBOX.Visible AndAlso Inputs IsNot Nothing AndAlso Inputs.Count > 0 Then M.TxtBOX.Text = Inputs.Dequeue()
        ' Yes takes priority, so confirm prompts are always accepted.
        If M.Yes.Visible Then M.Yes.PerformClick() Else M.OK.PerformClick()
    End Sub

    ' Types a name into the search dialog and presses Enter on the first match.
    Public Sub AccPick(ByVal D As Form, ByVal Name As String)
        Dim S = CType(D, frmSearchdialog)
        S.SEARCHTXT.Text = Name
        AccKey(S.SEARCHTXT, Keys.Return)
    End Sub

    ' A control of a dialog that is one of several sibling forms (frmAccountsentry, frmdaybooksentry).
    Public Function AccPart(ByVal F As Form, ByVal Name As String) As Control
        ' Looks the control up by property name, public or not; VB exposes WithEvents control
        ' fields as properties. An unknown name leaves GetProperty with Nothing and the call
        ' throws, which AccAnswering records as a fault.
        Return CType(F.GetType().GetProperty(Name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).GetValue(F), Control)
    End Function

    ''' <summary>
    ''' Calls the protected OnKeyDown directly, so only KeyDown handlers of that one control run;
    ''' nothing passes through the message loop, and focus does not decide where the key goes.
    ''' </summary>
    Public Sub AccKey(ByVal C As Control, ByVal K As Keys)
        GetType(Control).GetMethod("OnKeyDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(C, {New KeyEventArgs(K)})
    End Sub

    ' Presses the keys one after another as the keyboard gives them: each goes through the message loop of the open
    ' window to the control that has the focus when it comes; then Done runs.
    Public Sub AccPress(ByVal Pressed As Queue(Of Keys), ByVal Done As Action)
        ' An empty queue ends the chain: Done runs here, after every key has been handled.
        If Pressed.Count = 0 Then Done() : Exit Sub
        Dim Flags = BindingFlags.Static Or BindingFlags.NonPublic Or BindingFlags.Public
        Dim X = GetType(Control).Assembly.GetType("System.Windows.Forms.XplatUI")
        Dim Msg = GetType(Control).Assembly.GetType("System.Windows.Forms.Msg")
        Dim Post = X.GetMethod("PostMessage", Flags, Nothing, {GetType(IntPtr), Msg, GetType(IntPtr), GetType(IntPtr)}, Nothing)
        ' The focus is read anew for each key, so a key that moves the focus sends the next key to
        ' the new control.
        Dim Focus = X.GetMethod("GetFocus", Flags).Invoke(Nothing, Nothing)
        Dim K = Pressed.Dequeue()
        ' Two messages are posted for the key to the focused window and are handled by whichever
        ' message loop is running, including the open dialog's.
        Post.Invoke(Nothing, {Focus, [Enum].ToObject(Msg, &H100), New IntPtr(CInt(K)), IntPtr.Zero})
        Post.Invoke(Nothing, {Focus, [Enum].ToObject(Msg, &H101), New IntPtr(CInt(K)), IntPtr.Zero})
        ' The next key is posted only after the loop has handled this one, because the call is
        ' queued behind the posted messages.
        Program.MainForm().BeginInvoke(Sub() AccPress(Pressed, Done))
    End Sub

    ' New party through the screen's New button (frmAddCustomer); returns its ID (0 when not saved).
    Public Function AccNewParty(ByVal F As frmMastercustomer, ByVal Name As String, ByVal Phone As String, Optional ByVal Group As String = "", Optional ByVal Blocked As Boolean = False) As Integer
        AccAnswering(Sub(D)
                              Dim A = TryCast(D, frmAddCustomer)
                              If A Is Nothing Then AccReply(D) : Exit Sub
                              A.Fullnametxt.Text = Name
                              A.Phone1txt.Text = Phone
                              If Group <> "" Then A.Parenttxt.Text = Group
                              If Blocked Then A.Status.IsOn = False
                              A.OK_Button.PerformClick()
                              ' A refused save leaves the dialog open; closing it ends the modal
                              ' loop, and the ID then read is 0.
                              If A.DialogResult = DialogResult.None Then A.DialogResult = DialogResult.Cancel
                          End Sub, Sub() Session.ClickOn(F.BTN_Newaccount))
        ' The highest ID with that name, or 0 when none was saved. A name used before returns the
        ' newest party with it.
        Return CInt(Sql_Decimal("Select IsNull(Max(ID),0) From Master_Account Where Fullname=@P0", Name))
    End Function

    ' The screen's group button: picks Group in frmGeneralGroup, making it first through its New button when Make is set.
    Public Sub AccChooseGroup(ByVal F As frmMastercustomer, ByVal Group As String, ByVal Make As Boolean)
        AccAnswering(Sub(D)
                              If TypeOf D Is frmAccount Then
                                  CType(D, frmAccount).Nametxt.Text = Group
                                  CType(D, frmAccount).OK_Button.PerformClick()
                              ElseIf TypeOf D Is frmGeneralGroup Then
                                  Dim G = CType(D, frmGeneralGroup)
                                  ' New opens frmAccount, which the first branch answers with the
                                  ' group name; otherwise TSearch filters the list to the group
                                  ' before OK takes it.
                                  If Make Then G.BTNNew.PerformClick() Else G.TSearch.Text = Group
                                  G.BTNOk.PerformClick()
                              Else
                                  AccReply(D)
                              End If
                          End Sub, Sub() F.MPGroup.PerformClick())
    End Sub

    ' New general account through frmMasteraccount's New button and the frmAccount dialog.
    Public Sub AccNewGeneral(ByVal F As frmMasteraccount, ByVal Name As String, ByVal Group As String)
        AccAnswering(Sub(D)
                              Dim A = TryCast(D, frmAccount)
                              If A Is Nothing Then AccReply(D) : Exit Sub
                              A.Nametxt.Text = Name
                              ' IndexOf gives -1 for a group not in the list, which leaves no
                              ' group selected.
                              A.Parenttxt.SelectedIndex = A.Parenttxt.Items.IndexOf(Group)
                              A.OK_Button.PerformClick()
                          End Sub, Sub() F.BTNNew.PerformClick())
    End Sub

    ' A receipt or payment through the entry dialog: party picked by search, mode, cash/bank account,
    ' amount and, when Bill is given, that much of the bill allocated in frmBillClear. Returns the voucher number.
    Public Function AccEntry(ByVal NewButton As Control, ByVal Party As String, ByVal Mode As String, ByVal Bank As String,
                          ByVal Amount As String, ByVal Bill As String, ByVal BillAmount As String, Optional ByVal Cheque As String = "") As String
        Dim VNo As String = ""
        AccAnswering(Sub(D)
                              Select Case True
                                  Case TypeOf D Is frmSearchdialog
                                      AccPick(D, Party)
                                  Case TypeOf D Is frmBillClear
                                      Dim B = CType(D, frmBillClear)
                                      ' Single throws unless the bill list holds exactly one row
                                      ' with that voucher number.
                                      Dim Row = B.DG.Rows.Cast(Of DataGridViewRow).Single(Function(R) CStr(R.Cells(B.VNo.Name).Value) = Bill)
                                      B.DG.CurrentCell = Row.Cells(B.Receipt.Name)
                                      B.DG.BeginEdit(True)
                                      B.DG.EditingControl.Text = BillAmount
                                      ' EndEdit commits the typed amount to the cell before the
                                      ' clear button reads the grid.
                                      B.DG.EndEdit()
                                      B.SimpleButton1.PerformClick()
                                  Case TypeOf D Is IAccountEntryDialog
                                      ' Clicking the account field opens the search dialog
                                      ' answered above. With no party it is skipped, and the
                                      ' account stays empty.
                                      If Party <> "" Then Session.ClickOn(AccPart(D, "TAccount"))
                                      AccPart(D, "TMode").Text = Mode
                                      AccPart(D, "TBankName").Text = Bank
                                      AccPart(D, "TAmount").Text = Amount
                                      If Cheque <> "" Then
                                          AccPart(D, "TChequeno").Text = Cheque
                                          CType(AccPart(D, "TChequedate"), DevExpress.XtraEditors.DateEdit).EditValue = Date.Today.AddDays(3)
                                      End If
                                      ' Clicking lbill opens frmBillClear, answered above, before
                                      ' the voucher is saved.
                                      If Bill <> "" Then Session.ClickOn(AccPart(D, "lbill"))
                                      ' The number is read before OK, while the dialog still shows
                                      ' the one it is about to save.
                                      VNo = AccPart(D, "LVNo").Text
                                      CType(AccPart(D, "Ok_btn"), Button).PerformClick()
                                      If D.DialogResult = DialogResult.None Then D.DialogResult = DialogResult.Cancel
                                  Case Else
                                      AccReply(D)
                              End Select
                          End Sub, Sub() NewButton.GetType().GetMethod("PerformClick").Invoke(NewButton, Nothing))
        Return VNo
    End Function
End Module
