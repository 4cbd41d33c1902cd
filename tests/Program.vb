Imports System.Windows.Forms

' Runs the program's own code the way its start does, and answers the dialogs it opens as a user would.
Public Module Program

    ' The default MAINFORM instance that the program's start shows (My.Forms.MAINFORM), shown and loaded.
    Public Function MainForm() As LanvaTec.MAINFORM
        Dim F As LanvaTec.MAINFORM = LanvaTec.My.MyProject.Forms.MAINFORM
        If Not F.Visible Then
            F.Show()
            Application.DoEvents()
        End If
        Return F
    End Function

    ' Runs Action; each modal dialog that opens meanwhile is handed to Answer, which fills it in and closes it.
    Public Sub Answering(ByVal Answer As Action(Of Form), ByVal Action As Action)
        Dim Seen As New HashSet(Of Form)
        Dim Clock As New Timer With {.Interval = 150}
        AddHandler Clock.Tick, Sub()
                                   For Each F As Form In Application.OpenForms.Cast(Of Form).ToList()
                                       If F.Modal AndAlso F.Visible AndAlso Seen.Add(F) Then Dim D = F : F.BeginInvoke(Sub() Answer(D))
                                   Next
                               End Sub
        Clock.Start()
        Try
            Action()
        Finally
            Clock.Stop()
            Clock.Dispose()
        End Try
    End Sub

    ' Presses the button of a message box or dialog that shows the given text.
    Public Sub Press(ByVal F As Form, ByVal Caption As String)
        For Each B As Button In Controls(F).OfType(Of Button)()
            If B.Text.Replace("&", "") = Caption Then B.PerformClick() : Exit Sub
        Next
        Throw New InvalidOperationException("No button " & Caption & " on " & F.Text)
    End Sub

    Public Function Controls(ByVal Parent As Control) As IEnumerable(Of Control)
        Return Parent.Controls.Cast(Of Control).SelectMany(Function(C) {C}.Concat(Controls(C)))
    End Function

    ' The documents printed while Action ran, one per print in order, as the program's file printer (no printer is
    ' installed here) names their PNG pages in its Prints folder: the document's name with "_" for spaces, the time
    ' (yyyyMMdd_HHmmss_fff) and the page (_p1.png).
    Public Function Prints(ByVal Action As Action) As List(Of String)
        Dim Before As New HashSet(Of String)(IO.Directory.GetFiles(LanvaTec.PrintSupport.PrintsFolder(), "*.png"))
        Action()
        Return IO.Directory.GetFiles(LanvaTec.PrintSupport.PrintsFolder(), "*_p1.png").Where(Function(F) Not Before.Contains(F)).OrderBy(Function(F) F.Substring(F.Length - 26)) _
            .Select(Function(F) IO.Path.GetFileName(F).Substring(0, IO.Path.GetFileName(F).Length - 27)).ToList
    End Function
End Module

' The session as a user runs it: a company made by New Company, login and logout from the application menu.
Public Module Session
    ' Each test process of tests/run.sh makes a company database of its own.
    Public ReadOnly CompanyDatabase As String = If(Environment.GetEnvironmentVariable("LANVATEC_TEST_DATABASE"), "TESTTRADERS")
    Private Created As Boolean

    ' Clicks a ribbon or menu item: the item raises ItemClick to the program's handlers as a user's click does.
    Public Sub Click(ByVal Item As DevExpress.XtraBars.BarItem)
        Item.GetType().GetMethod("OnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(Item, {Nothing})
        Application.DoEvents()
    End Sub

    ' A click on a control as the mouse gives it (labels the screens use as buttons have no PerformClick).
    Public Sub ClickOn(ByVal C As Control)
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(C, {EventArgs.Empty})
        Application.DoEvents()
    End Sub

    ' The text of a message box that Mono shows.
    Public Function MessageText(ByVal F As Form) As String
        Dim Field = F.GetType().GetField("msgbox_text", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
        Return If(Field Is Nothing, Nothing, CStr(Field.GetValue(F)))
    End Function

    ' New Company with the given name; the messages the program showed are returned.
    Public Function NewCompany(ByVal Name As String, ByVal Database As String) As List(Of String)
        Dim Shown As New List(Of String)
        Program.Answering(Sub(F)
                              If TypeOf F Is LanvaTec.frmCOMPANY Then
                                  Dim C = CType(F, LanvaTec.frmCOMPANY)
                                  C.TName.Text = Name
                                  C.TDatabase.Text = Database
                                  C.BTN_COMPANY.PerformClick()
                                  If C.Visible Then C.BTN_CANCEL.PerformClick()
                              ElseIf MessageText(F) IsNot Nothing Then
                                  Shown.Add(MessageText(F))
                                  Program.Press(F, "OK")
                              End If
                          End Sub, Sub() Click(Program.MainForm().Menu_NewCompany))
        Return Shown
    End Function

    Public Sub EnsureCompany()
        If Created Then Exit Sub
        Program.MainForm()
        Assert.Contains("Stored Successfully", NewCompany("Test Traders", CompanyDatabase))
        Created = True
    End Sub

    ' Login from the application menu to the company listed at Company (0: the first); a trial-version question is
    ' answered Yes. The messages shown are returned.
    Public Function Login(ByVal User As String, ByVal Password As String, Optional ByVal Company As Integer = 0) As List(Of String)
        EnsureCompany()
        Dim F = Program.MainForm()
        If F.Menu_Logout.Visibility = DevExpress.XtraBars.BarItemVisibility.Always Then Logout()
        Dim Shown As New List(Of String)
        Program.Answering(Sub(D)
                              If TypeOf D Is LanvaTec.Logon Then
                                  Dim L = CType(D, LanvaTec.Logon)
                                  L.CCompany.SelectedIndex = Company
                                  L.CUser.Text = User
                                  L.TPassword.Text = Password
                                  L.BTN_OK.PerformClick()
                                  If L.Visible Then L.BTN_CANCEL.PerformClick()
                              ElseIf MessageText(D) IsNot Nothing Then
                                  Shown.Add(MessageText(D))
                                  Program.Press(D, If(MessageText(D).Contains("Trial"), "Yes", "OK"))
                              End If
                          End Sub, Sub() Click(F.Menu_Login))
        Return Shown
    End Function

    Public Sub Logout()
        Dim F = Program.MainForm()
        For Each Child In F.MdiChildren
            Child.Close()
        Next
        Program.Answering(Sub(D) If MessageText(D) IsNot Nothing Then Program.Press(D, "OK"),
                          Sub() Click(F.Menu_Logout))
    End Sub
End Module
