' The shared dialogs, each opened from a screen that uses it, returning what that screen reads back.
' (The product lookup through frmSearchdialog and Message_Box with OK are in AdminTests: Stock and Enquiry Product.)
Public Class DialogTests
    Implements IDisposable
    ''' <summary>
    ''' The main form is read once for each test instance; the tests click its menu items to open
    ''' screens, and Dispose checks its logout item.
    ''' </summary>
    Private ReadOnly M As LanvaTec.MAINFORM = Program.MainForm()

    ' Each test leaves the program as its start shows it: logged out, no page open.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Logout runs just when the logout item is showing, that is, while a user is logged in, so
        ' a test that stopped before logging in is not logged out a second time.
        If M.Menu_Logout.Visibility = DevExpress.XtraBars.BarItemVisibility.Always Then Session.Logout()
    End Sub

    ' frmSearchdialog: Customer's search lists the customers whose name starts with the typed text; Enter opens
    ' the picked one's card, Escape closes the list with nothing picked.
    <Fact>
    Public Sub CustomerSearchFindsAnAccountByPartOfItsName()
        Session.Login("ADMIN", "admin")
        ' The account is inserted straight into the table as a debtor (type 3 under SUNDRY
        ' DEBTORS), so the search has a known name: DLGACME starts with the typed DLGAC, and its
        ' full name DLGACME TRADERS is what its card shows.
        AdminScreens.Scalar("INSERT INTO Master_Account (Name, Shortname, FullName, Address1, City, Creditlimit, AccountType, IsGroup, Parent, Root, Status, Company) VALUES ('DLGACME', 'DLGACME', 'DLGACME TRADERS', 'MAIN ROAD', 'SALEM', 0, 3, 0, 'SUNDRY DEBTORS', 'SUNDRY DEBTORS', 1, 1)")
        Session.Click(M.AC_CUSTOMER)
        Dim C = M.MdiChildren.OfType(Of LanvaTec.frmMastercustomer).Single()
        Try
            Dim Listed As New List(Of String), Cards As New List(Of String)
            ' Search clicks the customer screen's search button and answers what that opens. The
            ' search dialog gets the text and the key, a customer card opened by Enter has its
            ' full name recorded, and other dialogs get OK. Listed and Cards keep growing across
            ' both calls.
            Dim Search = Sub(Typed As String, Pressed As Keys)
                             Program.Answering(Sub(F)
                                                   Dim D = TryCast(F, LanvaTec.frmSearchdialog)
                                                   If D IsNot Nothing Then
                                                       D.SEARCHTXT.Text = Typed
                                                       ' The listed names are copied before the key is
                                                       ' sent, because Enter or Escape takes the dialog,
                                                       ' and its grid, down.
                                                       Listed.AddRange(D.DGV.Rows.Cast(Of DataGridViewRow).Select(Function(R) CStr(R.Cells("Name").Value)))
                                                       AdminScreens.Key(D.SEARCHTXT, Pressed)
                                                       ' If the key left the dialog up, closing it lets the
                                                       ' button click that opened it return.
                                                       If D.Visible Then D.Close()
                                                   ElseIf TypeOf F Is LanvaTec.frmAddCustomer Then
                                                       ' The card is read and then closed here. The second
                                                       ' call relies on Cards still holding one entry to
                                                       ' show that Escape opened no card.
                                                       Cards.Add(CType(F, LanvaTec.frmAddCustomer).Fullnametxt.Text)
                                                       F.Close()
                                                   Else
                                                       AdminScreens.Answer(F, "OK")
                                                   End If
                                               End Sub, Sub() C.BTN_Searchproduct.PerformClick())
                         End Sub
            Search("DLGAC", Keys.Enter)
            ' At this point Listed holds just the first call's rows, so exactly one customer
            ' starting with DLGAC is expected.
            Assert.Equal({"DLGACME"}, Listed)
            Assert.Equal({"DLGACME TRADERS"}, Cards)
            ' The same text with Escape: the list is shown again, but nothing should be picked
            ' from it.
            Search("DLGAC", Keys.Escape)
            Assert.Single(Cards)
        Finally
            ' Closing in Finally keeps the customer screen from staying open in the main form when
            ' an assertion fails.
            C.Close()
        End Try
    End Sub

    ' SEARCHDIALOG: General Option's default unit is looked up with F5; Down picks the next unit listed and
    ' Enter puts its name and key in the box.
    <Fact>
    Public Sub DefaultUnitIsLookedUpWithF5()
        Session.Login("ADMIN", "admin")
        ' The two units share the prefix DLG. With DLGBOX listed first, Down moves the selection
        ' to DLGCASE, which is why the test expects DLGCASE and not the first match.
        AdminScreens.Scalar("INSERT INTO Master_Unit (Name, Qty) VALUES ('DLGBOX', 1)")
        AdminScreens.Scalar("INSERT INTO Master_Unit (Name, Qty) VALUES ('DLGCASE', 12)")
        ' Both are set inside the screen's handler while General Option is open, and checked after
        ' it has gone.
        Dim Picked As String = Nothing, Key As Object = Nothing
        AdminScreens.Open(Of LanvaTec.Agency_GENERALOPTION, LanvaTec.SEARCHDIALOG)(M.Menu_GeneralOption,
            Sub(G)
                AdminScreens.Reveal(G.TXT_DEFAULT_UNIT)
                ' F5 on the default unit box opens the search dialog that the second lambda
                ' handles. When the key returns, the box holds the unit's name as its text and its
                ' ID in Tag.
                AdminScreens.Key(G.TXT_DEFAULT_UNIT, Keys.F5)
                Picked = G.TXT_DEFAULT_UNIT.Text
                Key = G.TXT_DEFAULT_UNIT.Tag
            End Sub,
            Sub(S)
                S.SEARCHTXT.Text = "DLG"
                AdminScreens.Key(S.SEARCHTXT, Keys.Down)
                AdminScreens.Key(S.SEARCHTXT, Keys.Enter)
                ' Closes the dialog if Enter left it open, so the F5 press can return.
                If S.Visible Then S.Close()
            End Sub)
        Assert.Equal("DLGCASE", Picked)
        ' The Tag is compared as a Long with the ID read back from the table, so whatever numeric
        ' type the tag holds does not matter, as long as it converts.
        Assert.Equal(CLng(AdminScreens.Scalar("SELECT ID FROM Master_Unit WHERE Name='DLGCASE'")), CLng(Key))
    End Sub

    ' SEARCHDIALOG: Escape leaves the unit lookup with nothing picked; the default unit stays as it was.
    <Fact>
    Public Sub EscapeLeavesTheUnitLookupWithNothingPicked()
        Session.Login("ADMIN", "admin")
        AdminScreens.Scalar("INSERT INTO Master_Unit (Name, Qty) VALUES ('DLGESC', 6)")
        Dim Before As String = Nothing, After As String = Nothing
        AdminScreens.Open(Of LanvaTec.Agency_GENERALOPTION, LanvaTec.SEARCHDIALOG)(M.Menu_GeneralOption,
            Sub(G)
                AdminScreens.Reveal(G.TXT_DEFAULT_UNIT)
                Before = G.TXT_DEFAULT_UNIT.Text
                AdminScreens.Key(G.TXT_DEFAULT_UNIT, Keys.F5)
                After = G.TXT_DEFAULT_UNIT.Text
            End Sub,
            Sub(S)
                S.SEARCHTXT.Text = "DLGESC"
                ' Escape is sent through the form's protected ProcessDialogKey, found on Form and
                ' invoked by reflection. The call dispatches to the dialog's own override if it
                ' has one, which is the route Escape takes when it is pressed on a form.
                GetType(Form).GetMethod("ProcessDialogKey", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(S, {Keys.Escape})
                If S.Visible Then S.Close()
            End Sub)
        ' Checking that the box did not already show DLGESC gives the equality below its meaning:
        ' had DLGESC been there before, a pick could not be told from no pick.
        Assert.NotEqual("DLGESC", Before)
        Assert.Equal(Before, After)
    End Sub

    ' DATESEARCH: Room Summary's month is picked on the calendar; the chart then has a column for each day.
    <Fact>
    Public Sub RoomSummaryMonthIsPickedOnTheCalendar()
        Session.Login("ADMIN", "admin")
        Session.Click(M.FO_ROOMSUMMARY)
        Dim S = M.MdiChildren.OfType(Of LanvaTec.frmBOOKING_ROOM_Statistical).Single()
        Try
            Program.Answering(Sub(F)
                                  Dim D = TryCast(F, LanvaTec.DATESEARCH)
                                  If D Is Nothing Then AdminScreens.Answer(F, "OK") : Exit Sub
                                  ' Any day of the month may be picked; the screen shows the month
                                  ' the day falls in, as the first-of-month format below checks.
                                  ' The month picked here is a leap-year February.
                                  D.MCalender.SetDate(New Date(2028, 2, 10))
                                  D.OK_Button.PerformClick()
                              End Sub, Sub() GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(S.Fromdate, {EventArgs.Empty}))
            Assert.Equal(Format(New Date(2028, 2, 1), "MMMM yyyy"), S.Fromdate.Text)
            ' The grid has one leading column plus one column per day, so a leap-year February
            ' gives 1 + 29 = 30 columns.
            Assert.Equal(1 + 29, S.DGV.Columns.Count)
        Finally
            S.Close()
        End Try
    End Sub

    ' frmOneDatesearch: Front Office's room block takes the date and time picked as the end of the block.
    <Fact>
    Public Sub RoomIsBlockedUntilThePickedDate()
        Session.Login("ADMIN", "admin")
        AdminScreens.Scalar("INSERT INTO Master_Room (RoomNo, RoomType, FloorNo) VALUES ('DLG101', 'ROOM', '1')")
        ' Three days from today at 10:30. The minutes mean the stored FinishTime has to keep the
        ' time of day, not just the date.
        Dim Until = Date.Today.AddDays(3).AddHours(10).AddMinutes(30)
        Session.Click(M.FO_FRONTOFFICE)
        Dim Office = M.MdiChildren.OfType(Of LanvaTec.frmFrontoffice).Single()
        Try
            Office.BTN_Block.PerformClick()
            ' The block screen sits inside the front office's panel, not in a child window of its
            ' own, so it is found among the panel's controls.
            Dim B = Office.CPanel.Controls.OfType(Of LanvaTec.frmRoomBLOCK).Single()
            Dim Asked As New List(Of String)
            Program.Answering(Sub(F)
                                  Dim D = TryCast(F, LanvaTec.frmOneDatesearch)
                                  If D IsNot Nothing Then
                                      D.MCalender.Value = Until
                                      D.OK_Button.PerformClick()
                                  ElseIf Session.MessageText(F) Is Nothing Then
                                      Program.Controls(F).OfType(Of TextBox).First().Text = "DLG101"
                                      Program.Press(F, "OK")
                                  Else
                                      ' Message boxes are answered Yes and their text is kept, so
                                      ' the confirmation can be checked for the room and the date.
                                      Asked.Add(AdminScreens.Answer(F, "Yes"))
                                  End If
                              End Sub, Sub() B.BTN_Addroom.PerformClick())
            Assert.Contains(Asked, Function(S) S.Contains("DLG101") AndAlso S.Contains(Format(Until, "dd/MM/yyyy")))
            ' The block row stores the room's ID, so the room number is resolved through
            ' Master_Room. Equality with Until checks that the 10:30 time was kept.
            Assert.Equal(Until, CDate(AdminScreens.Scalar("SELECT FinishTime FROM HotelroomBlock_body WHERE RoomNo=(SELECT ID FROM Master_Room WHERE RoomNo='DLG101')")))
        Finally
            Office.Close()
        End Try
    End Sub

    ' MyDataGridView: in the grid adjust list Enter moves to the next cell of the row, not down a row.
    <Fact>
    Public Sub EnterInTheGridAdjustListMovesToTheNextCell()
        Session.Login("ADMIN", "admin")
        Session.Click(M.PR_PHYSICAL_STOCK)
        Dim P = M.MdiChildren.OfType(Of LanvaTec.Master_Physicalstock2).Single()
        Dim MovedRow As Integer = -1, MovedColumn As String = Nothing
        Program.Answering(Sub(F)
                              Dim G = TryCast(F, LanvaTec.Rep_Gridadjust)
                              If G Is Nothing Then AdminScreens.Answer(F, "OK") : Exit Sub
                              G.DGV.Focus()
                              ' Starts on row 0's LabelName cell. After Enter, the row should be
                              ' unchanged and the current cell should be FieldWidth.
                              G.DGV.CurrentCell = G.DGV.Rows(0).Cells(G.LabelName.Index)
                              AdminScreens.Key(G.DGV, Keys.Enter)
                              ' Read while the dialog is open: it is disposed once it closes.
                              MovedRow = G.DGV.CurrentCell.RowIndex : MovedColumn = G.DGV.CurrentCell.OwningColumn.Name
                              ' Cancel closes the adjust list without saving the layout.
                              G.Cancel_Button.PerformClick()
                          End Sub, Sub() P.GridAdjustToolStripMenuItem.PerformClick())
        ' Closing Physical Stock asks a question; it is answered Yes so the close completes.
        Program.Answering(Sub(F) AdminScreens.Answer(F, "Yes"), Sub() P.Close())
        Assert.Equal(0, MovedRow)
        Assert.Equal("FieldWidth", MovedColumn)
    End Sub

    ' Message_Box (Cus_Msg_Box YESNO): deleting a general account asks first; No keeps it, Yes deletes it.
    <Fact>
    Public Sub DeletingAnAccountAsksYesOrNo()
        Session.Login("ADMIN", "admin")
        ' A plain expense account (type 9 under INDIRECT EXPENSES) with a distinctive name, so the
        ' search filter leaves it as row 0.
        AdminScreens.Scalar("INSERT INTO Master_Account (Name, Shortname, AccountType, IsGroup, Parent, Root, Status, Company) VALUES ('DLGDEL EXPENSE', 'DLGDEL', 9, 0, 'INDIRECT EXPENSES', 'INDIRECT EXPENSES', 1, 1)")
        Session.Click(M.AC_GENERALACCOUNT)
        Dim A = M.MdiChildren.OfType(Of LanvaTec.frmMasteraccount).Single()
        Try
            Dim Asked As New List(Of String)
            Dim Delete = Sub(Answer As String)
                             ' The search text filters the list down to the test account, and row
                             ' 0's name cell is made current so the button acts on that row.
                             A.TSearch.Text = "DLGDEL"
                             A.DGV.CurrentCell = A.DGV.Rows(0).Cells(A.AName.Index)
                             ' The frmAccount window opened by the edit button is cancelled. Other
                             ' dialogs, here the delete question, are answered with Answer and
                             ' their text is recorded.
                             Program.Answering(Sub(F)
                                                   If TypeOf F Is LanvaTec.frmAccount Then
                                                       CType(F, LanvaTec.frmAccount).Cancel_Button.PerformClick()
                                                   Else
                                                       Asked.Add(AdminScreens.Answer(F, Answer))
                                                   End If
                                               End Sub, Sub() A.BTNEdit.PerformClick())
                         End Sub
            Delete("No")
            ' After No there is one question recorded, and the row is still present.
            Assert.Equal({"Delete DLGDEL EXPENSE ?"}, Asked)
            Assert.Equal(1, CInt(AdminScreens.Scalar("SELECT COUNT(*) FROM Master_Account WHERE Name='DLGDEL EXPENSE'")))
            Delete("Yes")
            ' Asked is not checked again after Yes; the count dropping to zero shows that Yes
            ' reached the delete.
            Assert.Equal(0, CInt(AdminScreens.Scalar("SELECT COUNT(*) FROM Master_Account WHERE Name='DLGDEL EXPENSE'")))
        Finally
            A.Close()
        End Try
    End Sub

    ' Rep_Gridadjust: a caption changed in Physical Stock's grid adjust is kept when the screen is opened again.
    <Fact>
    Public Sub GridAdjustIsKeptAfterReopening()
        Session.Login("ADMIN", "admin")
        ' Adjust opens Physical Stock and its grid adjust list, hands the row whose Field is
        ' Product to Change, saves, and closes the screen answering Yes. The test uses it twice:
        ' to change the caption and to put it back.
        Dim Adjust = Sub(Change As Action(Of DataGridViewRow, LanvaTec.Rep_Gridadjust))
                         Session.Click(M.PR_PHYSICAL_STOCK)
                         Dim P = M.MdiChildren.OfType(Of LanvaTec.Master_Physicalstock2).Single()
                         Program.Answering(Sub(F)
                                               Dim G = TryCast(F, LanvaTec.Rep_Gridadjust)
                                               If G Is Nothing Then AdminScreens.Answer(F, "OK") : Exit Sub
                                               ' The row is found by its Field value, not by its
                                               ' position, so the order of the list rows does not
                                               ' matter.
                                               Change(G.DGV.Rows.Cast(Of DataGridViewRow).First(Function(R) CStr(R.Cells(G.Field.Index).Value) = "Product"), G)
                                               G.BTN_SAVE.PerformClick()
                                           End Sub, Sub() P.GridAdjustToolStripMenuItem.PerformClick())
                         Program.Answering(Sub(F) AdminScreens.Answer(F, "Yes"), Sub() P.Close())
                     End Sub
        Dim Before As String = Nothing
        Adjust(Sub(R, G)
                   ' Before keeps the original caption so Finally can restore it and leave
                   ' Physical Stock as the later tests expect.
                   Before = CStr(R.Cells(G.LabelName.Index).Value)
                   R.Cells(G.LabelName.Index).Value = "DLG ITEM"
               End Sub)
        Try
            Session.Click(M.PR_PHYSICAL_STOCK)
            Dim P = M.MdiChildren.OfType(Of LanvaTec.Master_Physicalstock2).Single()
            ' The screen is opened fresh, so the caption and visibility come from what was saved,
            ' not from the adjust list's own copy.
            Dim Caption = P.PGrid.Columns("Product").HeaderText, Shown = P.PGrid.Columns("Product").Visible
            Program.Answering(Sub(F) AdminScreens.Answer(F, "Yes"), Sub() P.Close())
            Assert.Equal("DLG ITEM", Caption)
            Assert.True(Shown)
        Finally
            ' Restores the caption through the same save path, even when an assertion above
            ' failed.
            Adjust(Sub(R, G) R.Cells(G.LabelName.Index).Value = Before)
        End Try
    End Sub
End Class
