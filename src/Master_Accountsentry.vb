''' <summary>
''' Accounts entry (receipts, payments, journal and contra vouchers) kept in Cash_Header and
''' Cash_Body. A receipt or payment is entered in the frmAccountsentry dialog (party in TAccount,
''' mode and cash/bank account, amount, cheque, bill-wise allocation); a journal or contra voucher
''' takes a debit account, a credit account and an amount. MAINFORM.AccountsEntry sets SendVno to
''' open a voucher straight away.
''' </summary>
Public Class Master_Accountsentry
    ''' <summary>
    ''' When this is non-empty at Shown, the form moves to that voucher's date and opens it for
    ''' editing.
    ''' </summary>
    Public SendVno As String = ""

    ''' <summary>The entry dialog of this screen; the day book screens use frmdaybooksentry.</summary>
    Protected Overridable Function NewEntryDialog() As Form
        ' EntryDialog casts the returned form to IAccountEntryDialog, so an override must return a
        ' form that implements it.
        Return New frmAccountsentry
    End Function

    Private Sub Master_Accountsentry_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        TDate.EditValue = Date.Today
        ' The first voucher kind is selected by default if none was chosen.
        If TType.SelectedIndex < 0 Then TType.SelectedIndex = 0
        LoadVouchers()
    End Sub

    Private Sub Master_Accountsentry_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        If SendVno <> "" Then
            Dim Dt As DataTable = Sql_Table("Select Date From Cash_Header Where VNo=@P0", SendVno)
            ' The date is changed only when the voucher exists and has a date; otherwise the
            ' current day stays.
            If Dt.Rows.Count > 0 AndAlso Not IsDBNull(Dt.Rows(0)(0)) Then TDate.EditValue = CDate(Dt.Rows(0)(0)).Date
            LoadVouchers()
            EditVoucher(SendVno)
        End If
    End Sub

    Protected Function EntryDate() As Date
        Try
            ' An empty or unreadable TDate falls back to today, so callers always get a date
            ' without its time part.
            Return CDate(TDate.EditValue).Date
        Catch ex As Exception
            Return Date.Today
        End Try
    End Function

    ''' <summary>Lists every voucher line of the chosen day.</summary>
    Public Sub LoadVouchers()
        DGV.Rows.Clear()
        Dim TD, TC As Decimal
        ' Header dates are cast to Date and compared with the "yyyy-MM-dd" text, so time parts are
        ' ignored. Lines keep insertion order through b.ID, and a missing account shows as an
        ' empty name.
        Dim Dt As DataTable = Sql_Table("Select b.VNo,b.Date,IsNull(b.Producttype,'') as VType,IsNull(b.Type,'') as Mode," &
            "IsNull((Select Name From Master_Account Where ID=b.Account),'') as AName,IsNull((Select Name From Master_Account Where ID=b.Contra),'') as CName," &
            "IsNull(b.Debit,0) as Debit,IsNull(b.Credit,0) as Credit,IsNull(b.Comment1,'') as Remarks From Cash_Body b " &
            "Where b.VNo In (Select VNo From Cash_Header Where Convert(Date,Date)=@P0) Order By b.ID", Format(EntryDate, "yyyy-MM-dd"))
        For Each R As DataRow In Dt.Rows
            Dim i As Integer = DGV.Rows.Add()
            DGV.Rows(i).Cells(VNo.Name).Value = R("VNo")
            DGV.Rows(i).Cells(VDate.Name).Value = If(IsDBNull(R("Date")), "", Format(CDate(R("Date")), "dd/MM/yyyy"))
            DGV.Rows(i).Cells(VType.Name).Value = R("VType")
            DGV.Rows(i).Cells(Mode.Name).Value = R("Mode")
            DGV.Rows(i).Cells(AccountName.Name).Value = R("AName")
            DGV.Rows(i).Cells(ContraName.Name).Value = R("CName")
            DGV.Rows(i).Cells(Debit.Name).Value = Format(CDec(R("Debit")), "0.00")
            DGV.Rows(i).Cells(Credit.Name).Value = Format(CDec(R("Credit")), "0.00")
            DGV.Rows(i).Cells(Remarks.Name).Value = R("Remarks")
            ' The day's debit and credit totals build up here for the two footer labels.
            TD += CDec(R("Debit")) : TC += CDec(R("Credit"))
        Next
        LDebit.Text = Format(TD, "0.00")
        LCredit.Text = Format(TC, "0.00")
    End Sub

    Private Sub TDate_EditValueChanged(sender As Object, e As EventArgs) Handles TDate.EditValueChanged
        LoadVouchers()
    End Sub

    Private Sub BTNRefresh_Click(sender As Object, e As EventArgs) Handles BTNRefresh.Click
        LoadVouchers()
    End Sub

    Private Sub BTNNew_Click(sender As Object, e As EventArgs) Handles BTNNew.Click
        Status.Text = ""
        ' Journal and Contra go through the account pickers. Any other kind goes to the entry
        ' dialog, where anything but Payment is treated as a Receipt.
        If TType.Text = "Journal" Or TType.Text = "Contra" Then
            JournalEntry("", TType.Text)
        Else
            EntryDialog("", TType.Text)
        End If
    End Sub

    Private Function CurrentVNo() As String
        If DGV.CurrentRow Is Nothing Then Return ""
        Return CStr(DGV.CurrentRow.Cells(VNo.Name).Value)
    End Function

    Private Sub BTNEdit_Click(sender As Object, e As EventArgs) Handles BTNEdit.Click
        If CurrentVNo() <> "" Then EditVoucher(CurrentVNo)
    End Sub

    Private Sub DGV_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DGV.CellDoubleClick
        If e.RowIndex >= 0 AndAlso CurrentVNo() <> "" Then EditVoucher(CurrentVNo)
    End Sub

    Private Sub BTNDelete_Click(sender As Object, e As EventArgs) Handles BTNDelete.Click
        Dim V As String = CurrentVNo()
        If V = "" Then Exit Sub
        ' Cus_Msg_Box returns "YES" when the user confirms.
        If Cus_Msg_Box("Delete", "Delete Voucher " & V & " ?", False, "", "YESNO") = "YES" Then
            DeleteVoucher(V)
            LoadVouchers()
        End If
    End Sub

    Private Sub BTNPrint_Click(sender As Object, e As EventArgs) Handles BTNPrint.Click
        If CurrentVNo() <> "" Then PrintVoucher(CurrentVNo)
    End Sub

    ''' <summary>Opens a saved voucher in the dialog that fits its kind.</summary>
    Public Sub EditVoucher(ByVal V As String)
        ' The kind comes first from the body lines' Producttype, then from the header's
        ' AccountType, and finally defaults to Receipt.
        Dim Kind As String = CStr(If(Sql_Scalar("Select Max(Producttype) From Cash_Body Where VNo=@P0", V), ""))
        If Kind = "" Then
            Kind = CStr(If(Sql_Scalar("Select Max(AccountType) From Cash_Header Where VNo=@P0", V), "Receipt"))
        End If
        If Kind = "Journal" Or Kind = "Contra" Then
            JournalEntry(V, Kind)
        Else
            EntryDialog(V, Kind)
        End If
    End Sub

    ''' <summary>
    ''' A receipt or payment through the entry dialog. A receipt credits the party and debits the
    ''' cash/bank account (Cash_Header.Debit); a payment the other way round (Cash_Header.Credit).
    ''' A cheque waits as Pending until the dashboard clears it.
    ''' </summary>
    Protected Sub EntryDialog(ByVal V As String, ByVal Kind As String)
        ' Normalises the kind, so every caller ends up with either Payment or Receipt.
        If Kind <> "Payment" Then Kind = "Receipt"
        Dim F As Form = NewEntryDialog()
        Dim D As IAccountEntryDialog = CType(F, IAccountEntryDialog)
        Try
            If V <> "" Then
                Dim H As DataTable = Sql_Table("Select Type,Account,Contra,NetAmount,IsNull(Remarks,'') as Remarks,IsNull(ChequeNo,'') as ChequeNo,ChequeDate From Cash_Header Where VNo=@P0", V)
                ' If the voucher no longer exists, the sub exits; Finally still disposes the
                ' dialog and reloads the list.
                If H.Rows.Count = 0 Then Exit Sub
                Dim R As DataRow = H.Rows(0)
                ' The stored voucher is passed in with Contra's ID and name, the mode in Type, and
                ' Account's name, in the same order a new voucher passes its blank values.
                D.Prepare(Kind, V, CInt(Val(R("Contra").ToString)), CStr(If(Sql_Scalar("Select Name From Master_Account Where ID=@P0", R("Contra")), "")), CStr(R("Type")),
                          CStr(If(Sql_Scalar("Select Name From Master_Account Where ID=@P0", R("Account")), "")), CDec(If(IsDBNull(R("NetAmount")), 0, R("NetAmount"))),
                          CStr(R("Remarks")), CStr(R("ChequeNo")), R("ChequeDate"))
            Else
                ' A new voucher draws its number before the dialog opens, so the number can be
                ' shown in the dialog.
                D.Prepare(Kind, NextVNo(Kind), 0, "", "", "", 0, "", "", Nothing)
            End If
            Dim Res As DialogResult = F.ShowDialog()
            ' Abort from the dialog deletes an existing voucher. For a new one nothing has been
            ' saved, so there is nothing to remove.
            If Res = DialogResult.Abort Then
                If V <> "" Then DeleteVoucher(V)
            ElseIf Res = DialogResult.OK Then
                If D.EntryAccount = 0 Then
                    Cus_Msg_Box("Accounts Entry", "Invalid Account", False, "", "OK")
                    Exit Sub
                End If
                If D.EntryAmount <= 0 Then
                    Cus_Msg_Box("Accounts Entry", "Invalid Amount", False, "", "OK")
                    Exit Sub
                End If
                ' An edit deletes the old voucher and saves it again under D.EntryVNo. The checks
                ' above run first, so a rejected edit leaves the old voucher in place.
                If V <> "" Then DeleteVoucher(V)
                SaveEntry(EntryDate, D.EntryVNo, Kind, D.EntryMode, D.EntryBank, D.EntryBankName, D.EntryAccount, D.EntryAmount,
                          D.EntryRemarks, D.EntryChequeNo, D.EntryChequeDate, D.EntryBills,
                          CInt(Val(MAINFORM.Username.Tag)), CInt(Val(MAINFORM.CompanyName.Tag)))
                If D.EntryPrint Then PrintVoucher(D.EntryVNo)
            End If
        Finally
            F.Dispose()
            ' The list reloads after every outcome, including the early exits above.
            LoadVouchers()
        End Try
    End Sub

    ''' <summary>Picks an account through the search dialog; returns its ID (0 when none).</summary>
    Protected Function PickAccount(ByVal Title As String, ByRef Name As String) As Integer
        Using SIC As New frmSearchdialog
            SIC.Tag = "ACCOUNT"
            SIC.Text = Title
            ' The filter is appended to the search, so only accounts that are not groups and have
            ' an AccountType below 100 can be chosen.
            SIC.AccessibleDescription = " And IsNull(IsGroup,0)=0 And IsNull(AccountType,0)<100"
            If SIC.ShowDialog = DialogResult.OK Then
                ' The search dialog leaves the chosen ID in SEARCHTXT.Tag, and the name is read
                ' again from Master_Account.
                Dim ID As Integer = CInt(Val(CStr(SIC.SEARCHTXT.Tag)))
                Name = CStr(If(Sql_Scalar("Select Name From Master_Account Where ID=@P0", ID), ""))
                Return ID
            End If
        End Using
        Return 0
    End Function

    ''' <summary>
    ''' A journal (or contra) voucher: the debit account is debited and the credit account credited
    ''' with the amount. The header has no debit/credit of its own, so it is no receipt or payment.
    ''' </summary>
    Protected Sub JournalEntry(ByVal V As String, ByVal Kind As String)
        Dim DrName As String = "", CrName As String = ""
        Dim DrID As Integer = PickAccount(Kind & ": Debit Account", DrName)
        If DrID = 0 Then
            Cus_Msg_Box(Kind, "Invalid Account", False, "", "OK")
            Exit Sub
        End If
        Dim CrID As Integer = PickAccount(Kind & ": Credit Account", CrName)
        ' Using the same account on both sides is rejected.
        If CrID = 0 OrElse CrID = DrID Then
            Cus_Msg_Box(Kind, "Invalid Account", False, "", "OK")
            Exit Sub
        End If
        ' Val reads only the leading number of the typed text, so text like "abc" gives 0 and
        ' fails the check below.
        Dim Amount As Decimal = CDec(Val(Cus_Msg_Box(Kind, "Amount (" & DrName & " Dr / " & CrName & " Cr)", True, "0", "OK")))
        If Amount <= 0 Then
            Cus_Msg_Box(Kind, "Invalid Amount", False, "", "OK")
            Exit Sub
        End If
        Dim Narration As String = Cus_Msg_Box(Kind, "Narration", True, "", "OK")
        ' An edited journal keeps its voucher number, and a new one draws the next number.
        Dim VN As String = If(V = "", NextVNo(Kind), V)
        ' The old voucher is deleted only after every prompt has been accepted, so stopping at any
        ' prompt leaves it unchanged.
        If V <> "" Then DeleteVoucher(V)
        SaveJournal(EntryDate, VN, Kind, DrID, CrID, Amount, Narration, CInt(Val(MAINFORM.Username.Tag)), CInt(Val(MAINFORM.CompanyName.Tag)))
        LoadVouchers()
    End Sub

    ''' <summary>Prints a voucher: its lines, amounts and narration, through the program's print path (PrintSupport).</summary>
    Protected Sub PrintVoucher(ByVal V As String)
        Dim Dt As DataTable = Sql_Table("Select IsNull((Select Name From Master_Account Where ID=b.Account),'') as AName,IsNull(b.Debit,0) as Debit,IsNull(b.Credit,0) as Credit," &
                                       "IsNull(b.Type,'') as Mode,IsNull(b.Producttype,'') as Kind,IsNull(b.Comment1,'') as Remarks,b.Date From Cash_Body b Where b.VNo=@P0", V)
        If Dt.Rows.Count = 0 Then Exit Sub
        Try
            Using PD As New PagedPrintDocument With {.DocumentName = Dt.Rows(0)("Kind").ToString & " " & V}
                ' The header line uses the first row's kind, date and mode. Each line then sits 20
                ' units lower, with name, debit and credit at fixed x positions 40, 360 and 480.
                AddHandler PD.PrintPage, Sub(s As Object, pe As Printing.PrintPageEventArgs)
                                             Dim F As New Font("Tahoma", 10)
                                             Dim Y As Single = 40
                                             pe.Graphics.DrawString(MAINFORM.CompanyName.Caption, New Font("Tahoma", 12, FontStyle.Bold), Brushes.Black, 40, Y) : Y += 26
                                             pe.Graphics.DrawString(Dt.Rows(0)("Kind").ToString & " Voucher  No: " & V & "   Date: " & Format(CDate(Dt.Rows(0)("Date")), "dd/MM/yyyy") & "   Mode: " & Dt.Rows(0)("Mode").ToString, F, Brushes.Black, 40, Y) : Y += 26
                                             For Each R As DataRow In Dt.Rows
                                                 pe.Graphics.DrawString(R("AName").ToString, F, Brushes.Black, 40, Y)
                                                 pe.Graphics.DrawString(Format(CDec(R("Debit")), "0.00"), F, Brushes.Black, 360, Y)
                                                 pe.Graphics.DrawString(Format(CDec(R("Credit")), "0.00"), F, Brushes.Black, 480, Y)
                                                 Y += 20
                                             Next
                                             ' The narration comes from the first line's Comment1.
                                             pe.Graphics.DrawString(Dt.Rows(0)("Remarks").ToString, F, Brushes.Black, 40, Y + 10)
                                         End Sub
                PrintSupport.Output(PD, "print")
            End Using
        Catch ex As Exception
            ' A print error goes to the status label instead of stopping the screen.
            Status.Text = ex.Message
        End Try
    End Sub
End Class
