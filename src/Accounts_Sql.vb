''' <summary>
''' Helpers of the accounts and dashboard screens on General_Class's parameterised SQL
''' (Sql_Execute, Sql_Table, Sql_Scalar, Sql_Decimal: values as @P0, @P1 …).
''' </summary>
Module Accounts_Sql

    ''' <summary>The ID of a ledger account (not a group) by its name; 0 when there is none.</summary>
    Public Function AccountID(ByVal Name As String) As Integer
        If Name Is Nothing OrElse Name.Trim = "" Then Return 0
        Return CInt(Sql_Decimal("Select Max(ID) From Master_Account Where Name=@P0 And IsNull(IsGroup,0)=0", Name.Trim))
    End Function

    ''' <summary>Balance of an account (debit minus credit) in the account ledger view.</summary>
    Public Function AccountBalance(ByVal ID As Integer) As Decimal
        Return Sql_Decimal("Select Sum(IsNull(Debit,0)-IsNull(Credit,0)) From S_B_AccountLedger Where Account=@P0", ID)
    End Function

    ''' <summary>Shows a balance as 150.00 Dr / 20.00 Cr.</summary>
    Public Function DrCr(ByVal Value As Decimal) As String
        If Value >= 0 Then Return Format(Value, "0.00") & " Dr"
        Return Format(Math.Abs(Value), "0.00") & " Cr"
    End Function

    ''' <summary>Fills a list with the names a query returns (first column).</summary>
    Public Sub FillNames(ByVal Items As IList, ByVal Qry As String, ByVal ParamArray Values() As Object)
        Items.Clear()
        For Each R As DataRow In Sql_Table(Qry, Values).Rows
            Items.Add(R(0).ToString)
        Next
    End Sub

    ''' <summary>Next free voucher number of a kind: RV1, PV1, JV1, CV1 …</summary>
    Public Function NextVNo(ByVal Kind As String) As String
        Dim Prefix As String = Select_Prefix(Kind)
        Dim N As Integer = CInt(Sql_Decimal("Select Count(*) From Cash_Header Where VNo Like @P0", Prefix & "%")) + 1
        Do While Sql_Decimal("Select Count(*) From Cash_Header Where VNo=@P0", Prefix & N) <> 0
            N += 1
        Loop
        Return Prefix & N
    End Function

    Private Function Select_Prefix(ByVal Kind As String) As String
        Select Case Kind
            Case "Payment" : Return "PV"
            Case "Journal" : Return "JV"
            Case "Contra" : Return "CV"
            Case Else : Return "RV"
        End Select
    End Function

    ''' <summary>Removes a voucher (header and lines).</summary>
    Public Sub DeleteVoucher(ByVal V As String)
        Sql_Execute("Delete From Cash_Body Where VNo=@P0", V)
        Sql_Execute("Delete From Cash_Header Where VNo=@P0", V)
    End Sub

    ''' <summary>
    ''' Saves a receipt (party credited, cash/bank account debited in Cash_Header.Debit) or a payment
    ''' (the other way round). Bills is "VNo@amount,…" from frmBillClear: one line per bill
    ''' (TowardsVNo), the rest on a line of its own. A cheque is saved Pending.
    ''' </summary>
    Public Sub SaveEntry(ByVal EntryDate As Date, ByVal VN As String, ByVal Kind As String, ByVal PayMode As String, ByVal Bank As Integer, ByVal BankName As String,
                            ByVal Party As Integer, ByVal Amount As Decimal, ByVal Narration As String, ByVal ChequeNo As String,
                            ByVal ChequeDate As Object, ByVal Bills As String, ByVal UserID As Integer, ByVal Company As Integer)
        Dim Dr As Decimal = If(Kind = "Payment", 0, Amount)
        Dim Cr As Decimal = If(Kind = "Payment", Amount, 0)
        Dim ChDate As Object = DBNull.Value
        If PayMode = "Cheque" AndAlso ChequeDate IsNot Nothing AndAlso Not IsDBNull(ChequeDate) Then ChDate = CDate(ChequeDate)
        Dim ChStatus As Object = If(PayMode = "Cheque", CObj("Pending"), DBNull.Value)
        Dim PartyType As Object = Sql_Scalar("Select AccountType From Master_Account Where ID=@P0", Party)
        Sql_Execute("Insert Into Cash_Header(VNo,Date,Type,Account,Contra,AccountType,Debit,Credit,NetAmount,Grossamount,InvoiceValue,Remarks,ChequeNo,ChequeDate,ChequeStatus,Username,Company) " &
                   "Values(@P0,@P1,@P2,@P3,@P4,@P5,@P6,@P7,@P8,@P8,@P8,@P9,@P10,@P11,@P12,@P13,@P14)",
                   VN, EntryDate, PayMode, Bank, Party, Kind, Dr, Cr, Amount, Narration, ChequeNo, ChDate, ChStatus, UserID, Company)
        ' One body line per bill the amount is allocated to (TowardsVNo), the rest on a line of its own.
        Dim Rest As Decimal = Amount
        If Bills IsNot Nothing AndAlso Bills <> "" Then
            For Each Part As String In Bills.Split(","c)
                Dim P() As String = Part.Split("@"c)
                If P.Length = 2 AndAlso Val(P(1)) > 0 AndAlso Rest > 0 Then
                    Dim A As Decimal = Math.Min(CDec(Val(P(1))), Rest)
                    SaveBody(EntryDate, VN, Kind, PayMode, Bank, BankName, Party, PartyType, A, Narration, ChequeNo, ChDate, P(0), UserID, Company)
                    Rest -= A
                End If
            Next
        End If
        If Rest > 0 Then SaveBody(EntryDate, VN, Kind, PayMode, Bank, BankName, Party, PartyType, Rest, Narration, ChequeNo, ChDate, "", UserID, Company)
    End Sub

    Private Sub SaveBody(ByVal EntryDate As Date, ByVal VN As String, ByVal Kind As String, ByVal PayMode As String, ByVal Bank As Integer, ByVal BankName As String,
                         ByVal Party As Integer, ByVal PartyType As Object, ByVal Amount As Decimal, ByVal Narration As String, ByVal ChequeNo As String,
                         ByVal ChequeDate As Object, ByVal Towards As String, ByVal UserID As Integer, ByVal Company As Integer)
        Dim Dr As Decimal = If(Kind = "Payment", Amount, 0)
        Dim Cr As Decimal = If(Kind = "Payment", 0, Amount)
        Sql_Execute("Insert Into Cash_Body(VNo,Date,Billingtime,Type,Account,Contra,AccountType,Debit,Credit,Amount,NetAmount,Producttype,Comment1,Comment2,Comment3,Bank,ChequeNo,ChequeDate,TowardsVNo,Username,Company) " &
                   "Values(@P0,@P1,@P2,@P3,@P4,@P5,@P6,@P7,@P8,@P9,@P9,@P10,@P11,'','',@P12,@P13,@P14,@P15,@P16,@P17)",
                   VN, EntryDate, Now, PayMode, Party, Bank, If(PartyType, DBNull.Value), Dr, Cr, Amount, Kind, Narration, BankName, ChequeNo, ChequeDate, Towards, UserID, Company)
    End Sub

    ''' <summary>Saves a journal or contra voucher: DrID debited, CrID credited with Amount.</summary>
    Public Sub SaveJournal(ByVal EntryDate As Date, ByVal VN As String, ByVal Kind As String, ByVal DrID As Integer, ByVal CrID As Integer, ByVal Amount As Decimal, ByVal Narration As String,
                           ByVal UserID As Integer, ByVal Company As Integer)
        Sql_Execute("Insert Into Cash_Header(VNo,Date,Type,Account,Contra,AccountType,Debit,Credit,NetAmount,Grossamount,InvoiceValue,Remarks,Username,Company) " &
                   "Values(@P0,@P1,'Voucher',@P2,@P3,@P4,0,0,@P5,@P5,@P5,@P6,@P7,@P8)", VN, EntryDate, CrID, DrID, Kind, Amount, Narration, UserID, Company)
        JournalLine(EntryDate, VN, Kind, DrID, CrID, Amount, 0, Narration, UserID, Company)
        JournalLine(EntryDate, VN, Kind, CrID, DrID, 0, Amount, Narration, UserID, Company)
    End Sub

    Private Sub JournalLine(ByVal EntryDate As Date, ByVal VN As String, ByVal Kind As String, ByVal Acc As Integer, ByVal Contra As Integer, ByVal Dr As Decimal, ByVal Cr As Decimal,
                            ByVal Narration As String, ByVal UserID As Integer, ByVal Company As Integer)
        ' A line against the cash account counts in the day book as cash paid or received.
        Dim LineType As String = "Voucher"
        If CInt(Sql_Decimal("Select AccountType From Master_Account Where ID=@P0", Contra)) = 1 Then LineType = "Cash"
        Sql_Execute("Insert Into Cash_Body(VNo,Date,Billingtime,Type,Account,Contra,AccountType,Debit,Credit,Amount,NetAmount,Producttype,Comment1,Comment2,Comment3,TowardsVNo,Username,Company) " &
                   "Values(@P0,@P1,@P2,@P3,@P4,@P5,(Select AccountType From Master_Account Where ID=@P4),@P6,@P7,@P8,@P8,@P9,@P10,'','','',@P11,@P12)",
                   VN, EntryDate, Now, LineType, Acc, Contra, Dr, Cr, Dr + Cr, Kind, Narration, UserID, Company)
    End Sub

End Module

''' <summary>
''' The entry dialogs of the accounts entry screens (frmAccountsentry, frmdaybooksentry): the
''' screen fills one entry in and reads back what the user chose.
''' </summary>
Public Interface IAccountEntryDialog
    Sub Prepare(ByVal Kind As String, ByVal VNo As String, ByVal Party As Integer, ByVal PartyName As String, ByVal Mode As String,
                ByVal BankName As String, ByVal Amount As Decimal, ByVal Remarks As String, ByVal ChequeNo As String, ByVal ChequeDate As Object)
    ReadOnly Property EntryVNo As String
    ReadOnly Property EntryAccount As Integer
    ReadOnly Property EntryMode As String
    ReadOnly Property EntryBank As Integer
    ReadOnly Property EntryBankName As String
    ReadOnly Property EntryAmount As Decimal
    ReadOnly Property EntryRemarks As String
    ReadOnly Property EntryChequeNo As String
    ReadOnly Property EntryChequeDate As Object
    ReadOnly Property EntryBills As String
    ReadOnly Property EntryPrint As Boolean
End Interface
