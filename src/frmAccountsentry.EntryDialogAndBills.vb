Partial Public Class frmAccountsentry
    Implements IAccountEntryDialog

    ''' <summary>Bills chosen in frmBillClear as "VNo@amount,…"; empty when none.</summary>
    Public BillQuery As String = ""
    ''' <summary>
    ''' Total of the bills picked in frmBillClear. Bill_Click sets it, ManualClear resets it to 0,
    ''' and LoadCal subtracts the amount from it to get Bal.
    ''' </summary>
    Private BillValue As Decimal = 0

    ''' <summary>
    ''' Shows the balances of the party (Account) and of the chosen cash/bank account, and sets
    ''' Bal to what the bills allocated exceed the amount by (Save waits while Bal is above 0).
    ''' </summary>
    Public Sub LoadCal()
        ' Any exception is swallowed. If one occurs before the last step, the labels and Bal keep
        ' their earlier values.
        Try
            LAccountbalance.Text = DrCr(AccountBalance(Account))
            Dim BankID As Integer = AccountID(TBankName.Text)
            ' When AccountID gives 0 for the bank text, the label is blanked instead of showing a
            ' balance.
            LContaBalance.Text = If(BankID = 0, "", DrCr(AccountBalance(BankID)))
            ' For example, bills of 1500 and an amount of 1200 give Bal 300, so Save is blocked,
            ' while an amount of 2000 gives -500 and Save is allowed. Val turns non-numeric text
            ' into 0, so an empty amount makes Bal equal to BillValue.
            Bal = BillValue - CDec(Val(TAmount.Text))
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>Shows how many bills of the party are still open and their total, and drops any allocation.</summary>
    Public Sub ManualClear()
        Try
            BillQuery = ""
            BillValue = 0
            ' The inner query totals Balancevoucher per VNo for the party and keeps only vouchers
            ' whose total is not zero. The outer query counts and sums them. With no open bills,
            ' Count is 0 and Sum is NULL.
            Dim Dt As DataTable = Sql_Table("Select Count(*),Sum(B) From (Select VNo,Sum(Balance) as B From Balancevoucher Where Account=@P0 Group By VNo Having Sum(Balance)<>0) T", Account)
            BillCount.Text = Dt.Rows(0)(0).ToString
            ' A NULL sum, when there are no open bills, is shown as 0.00.
            lbillamount.Text = Format(If(IsDBNull(Dt.Rows(0)(1)), 0D, CDec(Dt.Rows(0)(1))), "0.00")
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Butt_Click(sender As Object, e As EventArgs) Handles Ok_btn.Click, BTNPrint.Click
        Status.Text = ""
        ' Bal is recalculated from the current amount and bills first, so the check below never
        ' uses a stale value.
        LoadCal()
        ' The dialog confirms only when Bal is zero or negative. Otherwise the click does nothing.
        If Val(Bal) <= 0 Then
            ' For these modes the bank or cash name must match an account. Its ID is stored in
            ' TBankName.Tag, which EntryBank returns. Any other mode skips the lookup, so the Tag
            ' keeps its earlier value.
            If TMode.Text = "Cash" Or TMode.Text = "TransferCash" Or TMode.Text = "Bank" Or TMode.Text = "TransferBank" Or TMode.Text = "UPI" Or TMode.Text = "Card" Or TMode.Text = "Cheque" Or TMode.Text = "Openingbalance" Then
                TBankName.Tag = General_Class.SingleInteger("Select ID from Master_Account Where Name='" & TBankName.Text.Replace("'", "''") & "'", False)
                ' 0 means no Master_Account row has exactly that name, and the dialog stays open.
                If Val(TBankName.Tag) = 0 Then
                    Status.Text = "Invalid Bank"
                    Return
                End If
            End If
            ' Stores the caption of the clicked button so the caller can tell Save from Print.
            PrintStatus = sender.Text
            ' Setting DialogResult on the modal dialog closes it and hands OK back to the caller.
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Else
            Status.Text = "Bills exceed the amount"
        End If
    End Sub

    Private Sub Cancel_btn_Click(sender As System.Object, e As System.EventArgs) Handles Cancel_btn.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
    End Sub

    ''' <summary>Delete: the caller removes the voucher when the dialog closes with Abort.</summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Only a YES answer closes the dialog. Any other answer leaves it open.
        If Cus_Msg_Box("Delete", "Delete This Entry ?", False, "", "YESNO") = "YES" Then
            Me.DialogResult = System.Windows.Forms.DialogResult.Abort
        End If
    End Sub

    Private Sub TMode_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TMode.SelectedIndexChanged
        ' ModeofPay sets the panels first, and LoadBank then refills the bank list for the new
        ' mode. LoadBank may switch a Transfer mode to plain Cash or Bank. LoadCal then shows the
        ' balance of the newly selected account.
        ModeofPay()
        LoadBank()
        LoadCal()
    End Sub

    Private Sub TBankName_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TBankName.SelectedIndexChanged
        LoadCal()
    End Sub

    Private Sub TAmount_EditValueChanged(sender As Object, e As EventArgs) Handles TAmount.EditValueChanged
        LoadCal()
    End Sub

    Private Sub Entry_KeyDown(sender As Object, e As KeyEventArgs) Handles TAmount.KeyDown, TBankName.KeyDown, TCardType.KeyDown, TChequedate.KeyDown, TChequeno.KeyDown, TMode.KeyDown, TRemarks.KeyDown, TUPIService.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' From remarks, Enter moves to the OK button instead of the next field.
            If sender Is TRemarks Then
                Ok_btn.Focus()
            Else
                ' Moves forward through tab stops, including nested controls, and wraps around at
                ' the end.
                Me.SelectNextControl(CType(sender, Control), True, True, True, True)
            End If
            ' Marks the key as handled so the Enter press does nothing more.
            e.Handled = True
        End If
    End Sub

    ''' <summary>Chooses the party account of the entry.</summary>
    Private Sub TAccount_Click(sender As Object, e As EventArgs) Handles TAccount.Click
        Using SIC As New frmSearchdialog
            SIC.Tag = "ACCOUNT"
            ' This condition is appended to the search query, leaving out group accounts and
            ' account types of 100 and above.
            SIC.AccessibleDescription = " And IsNull(IsGroup,0)=0 And IsNull(AccountType,0)<100"
            ' A zero Tag means nothing was picked, so the party stays the same.
            If SIC.ShowDialog = DialogResult.OK AndAlso Val(SIC.SEARCHTXT.Tag) <> 0 Then
                Account = CInt(Val(SIC.SEARCHTXT.Tag))
                ' The name is re-read by ID, and a NULL result becomes empty text.
                TAccount.Text = CStr(If(Sql_Scalar("Select Name From Master_Account Where ID=@P0", Account), ""))
                ' Bills allocated for the earlier party no longer apply, so they are dropped
                ' before LoadCal recomputes Bal with BillValue at 0.
                ManualClear()
                LoadCal()
            End If
        End Using
    End Sub

    ''' <summary>Allocates the entry to the party's open bills (frmBillClear).</summary>
    Private Sub Bill_Click(sender As Object, e As EventArgs) Handles lbill.Click, LBilldetails.Click
        ' Account 0 means no party has been chosen yet.
        If Account = 0 Then
            Status.Text = "Invalid Account"
            Return
        End If
        Using F As New frmBillClear
            F.AccId = Account
            F.TVNo = LVNo.Text
            If F.ShowDialog = DialogResult.OK Then
                BillQuery = F.Query
                BillValue = F.Value
                ' The bill total fills the amount only when it is empty or zero. A typed amount is
                ' kept, so Bal can come out positive.
                If Val(TAmount.Text) = 0 Then TAmount.Text = Format(F.Value, "0.00")
                lbillamount.Text = Format(F.Value, "0.00")
                ' The count is the number of comma-separated entries. For example, "V1@100,V2@50"
                ' gives 2.
                BillCount.Text = If(BillQuery = "", 0, BillQuery.Split(","c).Length)
                LoadCal()
            End If
        End Using
    End Sub
    ''' <summary>Damaged Items: how many damaged-goods returns the party has and their total.</summary>
    Private Sub LabelControl10_Click(sender As Object, e As EventArgs) Handles LabelControl10.Click
        If Account = 0 Then
            Status.Text = "Invalid Account"
            Return
        End If
        ' Counts every damaged-goods header of the party, with NULL invoice values counted as 0.
        Dim Dt As DataTable = Sql_Table("Select Count(*),Sum(IsNull(InvoiceValue,0)) From DAMAGED_Header Where Account=@P0", Account)
        LDamagedbills.Text = Dt.Rows(0)(0).ToString
        LDamagedamount.Text = Format(If(IsDBNull(Dt.Rows(0)(1)), 0D, CDec(Dt.Rows(0)(1))), "0.00")
    End Sub

    Public Sub Prepare(ByVal Kind As String, ByVal VNo As String, ByVal Party As Integer, ByVal PartyName As String, ByVal Mode As String,
                       ByVal Bank_Name As String, ByVal Amount As Decimal, ByVal Remarks As String, ByVal Cheque_No As String, ByVal ChequeDate As Object) Implements IAccountEntryDialog.Prepare
        Type = Kind
        LType.Text = Kind
        Text = Kind
        LVNo.Text = VNo
        Account = Party
        TAccount.Text = If(Party = 0, "Select Account", PartyName)
        ' Term and BankName are only stored here. The Load handler applies them to TMode and
        ' TBankName after the lists are built.
        Term = Mode
        BankName = Bank_Name
        ChequeNo = Cheque_No
        ' A zero amount leaves the amount field unchanged.
        If Amount <> 0 Then TAmount.Text = Format(Amount, "0.00")
        TRemarks.Text = Remarks
        TChequeno.Text = Cheque_No
        ' A Nothing or DBNull cheque date leaves the date editor as it was.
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
            ' Returns the ID that Butt_Click stored in the Tag, or 0 when the Tag is empty.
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
            ' Val reads only the leading numeric part of the text, and gives 0 when there is none.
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
            ' True only when the button that closed the dialog had the caption "Print".
            Return PrintStatus = "Print"
        End Get
    End Property
End Class
