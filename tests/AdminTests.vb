Imports System.Data.SqlClient
Imports DevExpress.XtraBars

' The administration screens, each opened from the ribbon or the application menu after login, and
' what each saves read back by the program afterwards (login, rights, voucher numbers, option switches).
Public Module AdminScreens
    ' Clicks Item and answers what opens: the admin password dialog gets Password, the screen T is handed to
    ' Fill and closed after it, a form of type D to Other, message boxes (the program's Message_Box too) are
    ' pressed Yes or OK. Returns the messages shown; a failure inside Fill is raised here.
    Public Function Open(Of T As Form)(ByVal Item As BarItem, ByVal Fill As Action(Of T), Optional ByVal Password As String = "admin") As List(Of String)
        Return Open(Of T, T)(Item, Fill, Nothing, Password)
    End Function

    Public Function Open(Of T As Form, D As Form)(ByVal Item As BarItem, ByVal Fill As Action(Of T), ByVal Other As Action(Of D), Optional ByVal Password As String = "admin") As List(Of String)
        Dim Shown As New List(Of String)
        Dim Failed As Exception = Nothing
        Program.Answering(Sub(F)
                              If TypeOf F Is LanvaTec.PASSWORDFORM Then
                                  Dim P = CType(F, LanvaTec.PASSWORDFORM)
                                  P.TextBox1.Text = Password
                                  P.OK_Button.PerformClick()
                              ElseIf TypeOf F Is T Then
                                  Try
                                      Fill(CType(F, T))
                                  Catch ex As Exception
                                      Failed = ex
                                  End Try
                                  If F.Visible Then F.Close()
                              ElseIf TypeOf F Is D Then
                                  Other(CType(F, D))
                              Else
                                  Shown.Add(Answer(F, "Yes"))
                              End If
                          End Sub, Sub() Session.Click(Item))
        If Failed IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(Failed).Throw()
        Return Shown
    End Function

    ' Presses Button (or OK when the box has none) on a message box or Message_Box; returns its text.
    Public Function Answer(ByVal F As Form, ByVal Button As String) As String
        Dim Box = TryCast(F, LanvaTec.Message_Box)
        If Box IsNot Nothing Then
            Dim B = {Box.Yes, Box.No, Box.OK, Box.Cancel}.FirstOrDefault(Function(X) X.Visible AndAlso X.Name = Button)
            If B Is Nothing Then B = {Box.OK, Box.Yes, Box.Cancel}.First(Function(X) X.Visible)
            Dim Text = Box.Label1.Text
            B.PerformClick()
            Return Text
        End If
        Dim Message = Session.MessageText(F)
        If Message Is Nothing Then F.Close() : Return F.Text
        If Program.Controls(F).OfType(Of Button).Any(Function(X) X.Text.Replace("&", "") = Button) Then Program.Press(F, Button) Else Program.Press(F, "OK")
        Return Message
    End Function

    ' Runs Action, answering each message box with OK; returns the messages.
    Public Function Messages(ByVal Action As Action) As List(Of String)
        Dim Shown As New List(Of String)
        Program.Answering(Sub(F) Shown.Add(Answer(F, "OK")), Action)
        Return Shown
    End Function

    Public Function Scalar(ByVal Query As String, ByVal ParamArray Values() As Object) As Object
        Using Con As New SqlConnection(LanvaTec.My.MySettings.Default.ConnectionString)
            Con.Open()
            Using Cmd As New SqlCommand(Query, Con)
                For I As Integer = 0 To Values.Length - 1
                    Cmd.Parameters.AddWithValue("@P" & I, Values(I))
                Next
                Return Cmd.ExecuteScalar()
            End Using
        End Using
    End Function

    ' Presses a key in a control as the keyboard does (KeyDown, then KeyUp).
    Public Sub Key(ByVal C As Control, ByVal K As Keys)
        Dim Flags = Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic
        GetType(Control).GetMethod("OnKeyDown", Flags).Invoke(C, {New KeyEventArgs(K)})
        GetType(Control).GetMethod("OnKeyUp", Flags).Invoke(C, {New KeyEventArgs(K)})
        Application.DoEvents()
    End Sub

    ' A ribbon item MAINFORM keeps private (its WithEvents property), or a stand-in's inner member.
    Public Function Hidden(Of T)(ByVal Owner As Object, ByVal Name As String) As T
        Dim Flags = Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public
        Dim P = Owner.GetType().GetProperty(Name, Flags)
        Return CType(If(P IsNot Nothing, P.GetValue(Owner), Owner.GetType().GetField(Name, Flags).GetValue(Owner)), T)
    End Function

    ' Brings the tab pages holding C to the front, as a user does before using it (a hidden button takes no click).
    Public Sub Reveal(ByVal C As Control)
        Dim P = C
        While P IsNot Nothing
            If TypeOf P Is TabPage AndAlso TypeOf P.Parent Is TabControl Then CType(P.Parent, TabControl).SelectedTab = CType(P, TabPage)
            P = P.Parent
        End While
        Application.DoEvents()
    End Sub

    ' General Option's shortcut switch: on or off, for the user types and tiles given.
    Public Function SetShortcutMenu(ByVal OnOff As Boolean, ByVal UserTypes As String, ByVal Tiles As String) As List(Of String)
        Return Open(Of LanvaTec.Agency_GENERALOPTION)(Program.MainForm().Menu_GeneralOption,
            Sub(G)
                Reveal(G.BTN_SHORTCUT_MENU)
                G.CHK_SHORTCUT_MENU.Checked = OnOff
                G.CMB_SHORTCUT_MENU1.Text = UserTypes
                G.CMB_SHORTCUT_MENU2.Text = Tiles
                G.BTN_SHORTCUT_MENU.PerformClick()
            End Sub)
    End Function

    ' A product with stock at one location (test data; the product and stock screens are tested in StockTests).
    Public Function AddStockedProduct(ByVal Name As String, ByVal Location As String, ByVal Qty As Decimal) As Long
        Scalar("INSERT INTO Master_Location (Name, Company) VALUES (@P0, 1)", Location)
        Scalar("INSERT INTO Master_Product (Name, Shortname, IsGroup, Company) VALUES (@P0, @P0, 0, 1)", Name)
        Dim Id = CLng(Scalar("SELECT ID FROM Master_Product WHERE Name=@P0", Name))
        Scalar("INSERT INTO OPENINGSTOCK_Body (VNo, Product, Location, Company, UnitQty) VALUES ('ADMOS', @P0, (SELECT ID FROM Master_Location WHERE Name=@P1), 1, @P2)", Id, Location, Qty)
        Scalar("INSERT INTO Master_BatchList (Product, BatchNo, Mrp) VALUES (@P0, @P1, 25)", Id, Name)
        Return Id
    End Function
End Module

Public Class AdminTests
    Implements IDisposable
    Private ReadOnly M As LanvaTec.MAINFORM = Program.MainForm()

    ' Each test leaves the program as its start shows it: logged out, no page open.
    Public Sub Dispose() Implements IDisposable.Dispose
        If M.Menu_Logout.Visibility = DevExpress.XtraBars.BarItemVisibility.Always Then Session.Logout()
    End Sub

    ' An option saved with its OK button is used at the next login (the shortcut button shows).
    <Fact>
    Public Sub GeneralOptionSwitchesTheShortcutButtonOnAtTheNextLogin()
        Session.Login("ADMIN", "admin")
        Try
            Assert.Contains("Stored Successfully", SetShortcutMenu(True, "ADMIN", "ORDER_ALERT"))
            Assert.Equal("1", CStr(Scalar("SELECT Value1 FROM General_Settings WHERE Description='SHORTCUT_MENU'")))
            Session.Login("ADMIN", "admin")
            Assert.Equal(BarItemVisibility.Always, M.BTNShortcut.Visibility)
            ' The screen shows the stored option when it is opened again.
            Open(Of LanvaTec.Agency_GENERALOPTION)(M.Menu_GeneralOption, Sub(G) Assert.True(G.CHK_SHORTCUT_MENU.Checked))
        Finally
            SetShortcutMenu(False, "", "")
        End Try
        Session.Login("ADMIN", "admin")
        Assert.Equal(BarItemVisibility.Never, M.BTNShortcut.Visibility)
        ' The sales-delete switch, whose OK button is named after its check box, is stored under its option's name.
        For Each OnOff In {True, False}
            Assert.Contains("Stored Successfully", Open(Of LanvaTec.Agency_GENERALOPTION)(M.Menu_GeneralOption,
                Sub(G)
                    Reveal(G.BTN_CHK_UNSET_SALES_DELETE)
                    G.CHK_UNSET_SALES_DELETE.Checked = OnOff
                    G.BTN_CHK_UNSET_SALES_DELETE.PerformClick()
                End Sub))
            Assert.Equal(If(OnOff, "1", "0"), CStr(Scalar("SELECT Value1 FROM General_Settings WHERE Description='UNSET_SALES_DELETE'")))
        Next
    End Sub

    ' A wrong admin password opens none of the guarded settings screens.
    <Fact>
    Public Sub AWrongAdminPasswordOpensNoSettingsScreen()
        Session.Login("ADMIN", "admin")
        Dim Opened As New List(Of String)
        Open(Of LanvaTec.Agency_GENERALOPTION)(M.Menu_GeneralOption, Sub(F) Opened.Add(F.Name), "wrong")
        Open(Of LanvaTec.USERRIGHTS)(M.Menu_Usersettings, Sub(F) Opened.Add(F.Name), "wrong")
        Open(Of LanvaTec.Master_Users)(M.Menu_Users, Sub(F) Opened.Add(F.Name), "wrong")
        Assert.Empty(Opened)
    End Sub

    ' A cashier given only Stock Ledger sees that item (with its page and group) and not its neighbours.
    <Fact>
    Public Sub UserSettingsGrantACashierOneRibbonItem()
        Session.Login("ADMIN", "admin")
        Dim Before As New List(Of Boolean)
        Dim Shown = Open(Of LanvaTec.USERRIGHTS)(M.Menu_Usersettings,
            Sub(R)
                R.CUserType.SelectedIndex = R.CUserType.Properties.Items.IndexOf("CASHIER")
                Before.AddRange(R.DGV.Rows.Cast(Of DataGridViewRow).Select(Function(X) CBool(X.Cells(R.Allow.Index).Value)))
                R.CHK_ALL.Checked = True
                R.CHK_ALL.Checked = False
                R.DGV.Rows.Cast(Of DataGridViewRow).First(Function(X) CStr(X.Cells(R.HeaderText.Index).Value) = "PR_STOCK_LEDGER").Cells(R.Allow.Index).Value = True
                R.BTN_SAVE.PerformClick()
            End Sub)
        Try
            Assert.Contains("Stored Successfully", Shown)
            Session.Login("CASHIER", "cashier")
            Assert.True(M.RBN_PRODUCT.Visible)
            Assert.Equal(BarItemVisibility.Always, M.PR_STOCK_LEDGER.Visibility)
            Assert.Equal(BarItemVisibility.Never, M.PR_STOCK_SUMMARY.Visibility)
            Assert.False(M.RBN_SALES.Visible)
        Finally
            Session.Login("ADMIN", "admin")
            Open(Of LanvaTec.USERRIGHTS)(M.Menu_Usersettings,
                Sub(R)
                    R.CUserType.SelectedIndex = R.CUserType.Properties.Items.IndexOf("CASHIER")
                    R.CHK_ALL.Checked = False
                    For I = 0 To Before.Count - 1
                        R.DGV.Rows(I).Cells(R.Allow.Index).Value = Before(I)
                    Next
                    R.BTN_SAVE.PerformClick()
                End Sub)
        End Try
    End Sub

    ' A user added in Users logs in; a second user of the same name is refused.
    <Fact>
    Public Sub UsersAddsAUserWhoCanLogIn()
        Session.Login("ADMIN", "admin")
        Dim Name = "ADMCLERK" & Now.ToString("HHmmssfff")
        Dim Add = Function() Open(Of LanvaTec.Master_Users)(M.Menu_Users,
            Sub(U)
                U.BTN_NEW.PerformClick()
                U.TName.Text = Name
                U.TPassword.Text = "clerkpw"
                U.CUserType.SelectedIndex = U.CUserType.Properties.Items.IndexOf("MANAGER")
                U.BTN_SAVE.PerformClick()
            End Sub)
        Assert.Contains("Stored Successfully", Add())
        Assert.Contains("The user name already exists", Add())
        Assert.Empty(Session.Login(Name, "clerkpw").Where(Function(S) S.Contains("Wrong")))
        Assert.Equal(Name, M.Username.Caption)
        Assert.Equal("MANAGER", M.Usertype.Caption)
        Session.Login("ADMIN", "admin")
    End Sub

    ' A prefix changed in Voucher is on the next voucher number the program gives.
    <Fact>
    Public Sub VoucherPrefixIsOnTheNextVoucherNumber()
        Session.Login("ADMIN", "admin")
        Dim SetPrefix = Sub(Prefix As String) Open(Of LanvaTec.VOUCHERPREFIX)(M.Menu_Voucher,
            Sub(V)
                V.DGV.Rows.Cast(Of DataGridViewRow).First(Function(R) CStr(R.Cells(V.Subform.Index).Value) = "DAMAGED_16").Cells(V.Defaultprefix.Index).Value = Prefix
                V.BTN_SAVE.PerformClick()
            End Sub)
        SetPrefix("ADMDM")
        Try
            Assert.StartsWith("ADMDM-", LanvaTec.General_Class.InvoiceID("DAMAGED_16", "DAMAGED_Header"))
        Finally
            SetPrefix("DM")
        End Try
    End Sub

    ' Send SMS queues a typed message for the sending service; a message with no number is refused.
    <Fact>
    Public Sub SendSmsQueuesTheMessage()
        Session.Login("ADMIN", "admin")
        Session.Click(M.Menu_SMS_Settings)
        Dim S = M.MdiChildren.OfType(Of LanvaTec.frmSENDSms).Single()
        Try
            S.TReceiver.Text = ""
            S.TMessage.Text = "ADM hello"
            Assert.Contains("Enter the mobile number", Messages(Sub() S.BTN_SEND.PerformClick()))
            S.TReceiver.Text = "9876500001"
            Assert.Contains("Message queued", Messages(Sub() S.BTN_SEND.PerformClick()))
            Assert.Equal(1, CInt(Scalar("SELECT COUNT(*) FROM Settings_Smsdetails WHERE Receiver=@P0 AND Message=@P1 AND Status=0", "9876500001", "ADM hello")))
            Assert.Contains(S.DGV.Rows.Cast(Of DataGridViewRow), Function(R) CStr(R.Cells("Receiver").Value) = "9876500001")
        Finally
            S.Close()
        End Try
    End Sub

    ' A gateway row added in SMS settings is offered in Send SMS, and the queued text is its URL with
    ' the number and message filled in, as Send_sms queues a voucher's message; the message is URL-encoded.
    <Fact>
    Public Sub SmsSettingsGatewayBuildsTheQueuedText()
        Session.Login("ADMIN", "admin")
        Session.Click(M.Menu_SMS_Settings)
        Dim S = M.MdiChildren.OfType(Of LanvaTec.frmSENDSms).Single()
        Try
            Dim Shown As New List(Of String)
            Program.Answering(Sub(F)
                                  Dim G = TryCast(F, LanvaTec.frmSMSSETTINGS)
                                  If G Is Nothing Then Shown.Add(Answer(F, "OK")) : Exit Sub
                                  G.DGV.Rows.Add("ADMGATEWAY", "SMS", "MANUAL", "SEND", "", "", "", "", "http://127.0.0.1/sms?to=#receiver#&text=#message#", 0)
                                  G.DGV.Rows.Add("ADMVOUCHER", "SMS", "ADMFORM", "INSERT", "ADM paid & thanks", "Select 1", "Select '9876500003'", "", "http://127.0.0.1/sms?to=#receiver#&text=#message#", 0)
                                  G.BTN_SAVE.PerformClick()
                                  G.Close()
                              End Sub, Sub() S.BTN_SETTINGS.PerformClick())
            Assert.Contains("Stored Successfully", Shown)
            S.CTemplate.SelectedIndex = S.CTemplate.Properties.Items.IndexOf("ADMGATEWAY")
            S.TReceiver.Text = "9876500002"
            S.TMessage.Text = "ADM hi & bye"
            Assert.Contains("Message queued", Messages(Sub() S.BTN_SEND.PerformClick()))
            Assert.Equal("http://127.0.0.1/sms?to=9876500002&text=ADM%20hi%20%26%20bye", CStr(Scalar("SELECT Message FROM Settings_Smsdetails WHERE Receiver=@P0 AND Name='ADMGATEWAY'", "9876500002")))
            Dim Sms = M.GENERAL_OPTIONS_1("SMS")
            M.GENERAL_OPTIONS_1("SMS") = "1"
            LanvaTec.General_Class.Send_sms("ADMFORM", "INSERT", "ADM1")
            M.GENERAL_OPTIONS_1("SMS") = Sms
            Assert.Equal("http://127.0.0.1/sms?to=9876500003&text=ADM%20paid%20%26%20thanks", CStr(Scalar("SELECT Message FROM Settings_Smsdetails WHERE Receiver=@P0 AND Name='ADMVOUCHER'", "9876500003")))
        Finally
            S.Close()
        End Try
    End Sub

    ' A skin picked from the Skins gallery is applied and kept in skin.telvirix for the next start.
    <Fact>
    Public Sub SkinPickedIsAppliedAndKept()
        Session.Login("ADMIN", "admin")
        Dim File = IO.Path.Combine(Application.StartupPath, "skin.telvirix")
        Dim Gallery = Hidden(Of RibbonGalleryBarItem)(M, "SK_SKINS")
        Dim Item = Hidden(Of List(Of DevExpress.XtraBars.Ribbon.GalleryItem))(Gallery.Gallery, "Items").Last()
        GetType(RibbonGalleryBarItem).GetMethod("OnGalleryItemClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(Gallery, {Item})
        Assert.Equal(Item.Caption, IO.File.ReadAllText(File))
        Assert.Equal(Item.Caption, DevExpress.LookAndFeel.UserLookAndFeel.Default.SkinName)
    End Sub

    ' About's update asks the admin password and needs every page closed before it logs out and downloads.
    <Fact>
    Public Sub UpdateNeedsClosedPagesAndTheAdminPassword()
        Session.Login("ADMIN", "admin")
        Session.Click(M.Menu_SMS_Settings)
        Dim Shown = Open(Of LanvaTec.frmUpdate)(Hidden(Of BarItem)(M, "HP_ABOUT"), Sub(U) U.BTN_Update.PerformClick())
        M.MdiChildren.OfType(Of LanvaTec.frmSENDSms).Single().Close()
        Assert.Contains("Please close all pages", Shown)
        Open(Of LanvaTec.frmUpdate)(Hidden(Of BarItem)(M, "HP_ABOUT"),
            Sub(U)
                U.BTN_Update.PerformClick()
                Assert.True(U.BTN_Update.Visible)
            End Sub, "wrong")
        Assert.Equal("ADMIN", M.Username.Caption)
    End Sub

    ' The shortcut button shows one tile per entry of the option, for the user types it names.
    <Fact>
    Public Sub ShortcutShowsTheTilesOfTheOption()
        Session.Login("ADMIN", "admin")
        Try
            SetShortcutMenu(True, "ADMIN", "PR_PRODUCT_AGE_PURCHASE+ORDER_ALERT")
            If M.MainPanel.Visible Then Session.Click(M.BTNShortcut)
            Session.Click(M.BTNShortcut)
            Dim S = M.MainPanel.Controls.OfType(Of LanvaTec.frmShortcut).Last()
            Dim Tiles = S.TG.Items.Cast(Of DevExpress.XtraEditors.TileItem).ToList()
            Assert.Equal({"PR_PRODUCT_AGE_PURCHASE", "ORDER_ALERT"}, Tiles.Select(Function(T) T.Name))
            Assert.StartsWith("ORDER_ALERT" & vbCrLf & "PENDINGS", Tiles(1).Text)
            Session.Click(M.BTNShortcut)
        Finally
            SetShortcutMenu(False, "", "")
        End Try
    End Sub

    ' Stock looks a product up by part of its name and shows its stock per location.
    <Fact>
    Public Sub StockShowsAProductsStockPerLocation()
        Session.Login("ADMIN", "admin")
        AddStockedProduct("ADMSTOCK WIDGET", "ADM SHELF", 12)
        Dim Shown As New List(Of String)
        Program.Answering(Sub(F)
                              Dim D = TryCast(F, LanvaTec.frmSearchdialog)
                              If D Is Nothing Then Shown.Add(Answer(F, "OK")) : Exit Sub
                              D.SEARCHTXT.Text = "ADMSTOCK W"
                              Key(D.SEARCHTXT, Keys.Enter)
                              If D.Visible Then D.Close()
                          End Sub, Sub() Session.Click(M.BTNStock))
        Assert.Contains(Shown, Function(S) S.StartsWith("ADMSTOCK WIDGET") AndAlso S.Contains("ADM SHELF: 12.00"))
    End Sub

    ' Enquiry Product adds a product looked up by name as a pending enquiry; a quantity typed is kept.
    <Fact>
    Public Sub EnquiryProductAddsAPendingEnquiry()
        Session.Login("ADMIN", "admin")
        ' A batch of no product first, so that the batch IDs do not run level with the product IDs.
        Scalar("INSERT INTO Master_BatchList (BatchNo, Mrp) VALUES ('ADMSPARE', 99)")
        AddStockedProduct("ADMENQ GADGET", "ADM ENQ SHELF", 1)
        Dim Results As New List(Of String)
        Program.Answering(Sub(F)
                              Dim D = TryCast(F, LanvaTec.frmSearchdialog)
                              If D IsNot Nothing Then
                                  D.SEARCHTXT.Text = "ADMENQ"
                                  Key(D.SEARCHTXT, Keys.Enter)
                                  Exit Sub
                              End If
                              Dim E = TryCast(F, LanvaTec.frmenquiryproduct)
                              If E Is Nothing Then Answer(F, "OK") : Exit Sub
                              E.SimpleButton1.PerformClick()
                              Dim Row = E.DG.Rows.Cast(Of DataGridViewRow).First(Function(R) CStr(R.Cells(E.Product.Index).Value) = "ADMENQ GADGET")
                              E.DG.CurrentCell = Row.Cells(E.Qty.Index)
                              E.DG.BeginEdit(True)
                              E.DG.EditingControl.Text = "3"
                              E.DG.EndEdit()
                              E.BTNOk.PerformClick()
                              Results.Add(E.DialogResult.ToString)
                          End Sub, Sub() Session.Click(M.BTNENQUIRY_PRODUCT))
        Dim Product = CLng(Scalar("SELECT ID FROM Master_Product WHERE Name='ADMENQ GADGET'"))
        Assert.Equal(3, CInt(Scalar("SELECT Qty FROM Enquiry_Product WHERE Status='PENDING' AND Product=@P0", Product)))
        Assert.Equal(25, CInt(Scalar("SELECT MRP FROM Enquiry_Product WHERE Product=@P0", Product)))
        Assert.Equal({"OK"}, Results)
    End Sub
End Class
