Partial Public Class frmdaybooksentry
    Implements IAccountEntryDialog

    ''' <summary>The day book has no bill-wise allocation; kept empty for the entry screen.</summary>
    Public BillQuery As String = ""

    ''' <summary>
    ''' Shows the balances of the entry's account and of the chosen cash/bank account. Bal is the
    ''' amount negated, so Save goes on for any amount; the entry screen refuses a zero amount.
    ''' </summary>
    Public Sub LoadCal()
        ' Any exception in the lookups below is swallowed, so the labels and Bal keep whatever
        ' values they held before the failure.
        Try
            LAccountbalance.Text = DrCr(AccountBalance(Account))
            ' The bank is found by the name shown in the combo, and an ID of 0 means no match, so
            ' the contra label is blanked. EntryBank reads the combo's Tag instead, not this
            ' lookup.
            Dim BankID As Integer = AccountID(TBankName.Text)
            LContaBalance.Text = If(BankID = 0, "", DrCr(AccountBalance(BankID)))
            ' Val reads the leading number of the text, e.g. "150.50" gives Bal = -150.50, and
            ' text with no number gives 0.
            Bal = -CDec(Val(TAmount.Text))
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>Delete: the caller removes the entry when the dialog closes with Abort.</summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' The dialog closes with Abort only when the exact string "YES" comes back. Any other
        ' answer leaves it open.
        If Cus_Msg_Box("Delete", "Delete This Entry ?", False, "", "YESNO") = "YES" Then
            Me.DialogResult = System.Windows.Forms.DialogResult.Abort
        End If
    End Sub

    ''' <summary>
    ''' Balances are refreshed whenever the bank or the amount changes, so the labels follow the
    ''' user's edits.
    ''' </summary>
    Private Sub TBankName_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TBankName.SelectedIndexChanged
        LoadCal()
    End Sub

    Private Sub TAmount_EditValueChanged(sender As Object, e As EventArgs) Handles TAmount.EditValueChanged
        LoadCal()
    End Sub

    ''' <summary>
    ''' Enter works like Tab here. e.Handled stops the key from also reaching the focused control.
    ''' </summary>
    Private Sub Entry_KeyDown(sender As Object, e As KeyEventArgs) Handles TAmount.KeyDown, TBankName.KeyDown, TCardType.KeyDown, TChequedate.KeyDown, TChequeno.KeyDown, TMode.KeyDown, TRemarks.KeyDown, TUPIService.KeyDown
        If e.KeyCode = Keys.Enter Then
            If sender Is TRemarks Then
                Ok_btn.Focus()
            Else
                ' The arguments move forward through tab stops only, include nested controls and
                ' wrap around.
                Me.SelectNextControl(CType(sender, Control), True, True, True, True)
            End If
            e.Handled = True
        End If
    End Sub

    ''' <summary>Chooses the account of the entry.</summary>
    Private Sub TAccount_Click(sender As Object, e As EventArgs) Handles TAccount.Click
        ' Using disposes the search dialog once it has closed.
        Using SIC As New frmSearchdialog
            SIC.Tag = "ACCOUNT"
            ' This holds a SQL condition that keeps non-group accounts with AccountType below 100.
            SIC.AccessibleDescription = " And IsNull(IsGroup,0)=0 And IsNull(AccountType,0)<100"
            ' A tag of 0 means nothing was picked, so the previous account stays.
            If SIC.ShowDialog = DialogResult.OK AndAlso Val(SIC.SEARCHTXT.Tag) <> 0 Then
                Account = CInt(Val(SIC.SEARCHTXT.Tag))
                ' If() turns a missing name into "" instead of Nothing.
                TAccount.Text = CStr(If(Sql_Scalar("Select Name From Master_Account Where ID=@P0", Account), ""))
                LoadCal()
            End If
        End Using
    End Sub
    ''' <summary>
    ''' Fills the controls and fields from the caller's values. It must run before ShowDialog,
    ''' because the Entry properties below read those same controls back.
    ''' </summary>
    Public Sub Prepare(ByVal Kind As String, ByVal VNo As String, ByVal Party As Integer, ByVal PartyName As String, ByVal Mode As String,
                       ByVal Bank_Name As String, ByVal Amount As Decimal, ByVal Remarks As String, ByVal Cheque_No As String, ByVal ChequeDate As Object) Implements IAccountEntryDialog.Prepare
        Type = Kind
        LType.Text = Kind
        Text = Kind
        LVNo.Text = VNo
        Account = Party
        TAccount.Text = If(Party = 0, "Select Account", PartyName)
        Term = Mode
        BankName = Bank_Name
        ChequeNo = Cheque_No
        ' An amount of 0 leaves the box as it is. Otherwise 1234.5 shows as "1234.50".
        If Amount <> 0 Then TAmount.Text = Format(Amount, "0.00")
        TRemarks.Text = Remarks
        TChequeno.Text = Cheque_No
        ' Nothing or DBNull leaves the date editor's current value in place.
        If ChequeDate IsNot Nothing AndAlso Not IsDBNull(ChequeDate) Then TChequedate.EditValue = ChequeDate
    End Sub
    Public ReadOnly Property EntryVNo As String Implements IAccountEntryDialog.EntryVNo
        Get
            Return LVNo.Text
        End Get
    End Property
    Public ReadOnly Property EntryAccount As Integer Implements IAccountEntryDialog.EntryAccount
        Get
            Return Account
        End Get
    End Property
    Public ReadOnly Property EntryMode As String Implements IAccountEntryDialog.EntryMode
        Get
            Return TMode.Text
        End Get
    End Property
    Public ReadOnly Property EntryBank As Integer Implements IAccountEntryDialog.EntryBank
        Get
            ' A Tag that is Nothing or not numeric gives 0, since Val("") is 0.
            Return CInt(Val(CStr(TBankName.Tag)))
        End Get
    End Property
    Public ReadOnly Property EntryBankName As String Implements IAccountEntryDialog.EntryBankName
        Get
            Return TBankName.Text
        End Get
    End Property
    Public ReadOnly Property EntryAmount As Decimal Implements IAccountEntryDialog.EntryAmount
        Get
            ' Val stops at the first non-numeric character, e.g. "12a" gives 12.
            Return CDec(Val(TAmount.Text))
        End Get
    End Property
    Public ReadOnly Property EntryRemarks As String Implements IAccountEntryDialog.EntryRemarks
        Get
            Return TRemarks.Text
        End Get
    End Property
    Public ReadOnly Property EntryChequeNo As String Implements IAccountEntryDialog.EntryChequeNo
        Get
            Return TChequeno.Text
        End Get
    End Property
    Public ReadOnly Property EntryChequeDate As Object Implements IAccountEntryDialog.EntryChequeDate
        Get
            Return TChequedate.EditValue
        End Get
    End Property
    Public ReadOnly Property EntryBills As String Implements IAccountEntryDialog.EntryBills
        Get
            Return BillQuery
        End Get
    End Property
    Public ReadOnly Property EntryPrint As Boolean Implements IAccountEntryDialog.EntryPrint
        Get
            ' True only for an exact, case-sensitive "Print".
            Return PrintStatus = "Print"
        End Get
    End Property
End Class
