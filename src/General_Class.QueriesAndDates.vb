' Shared database and licensing helpers: most queries run on the module-level connection `Con`,
' opened with ConOpen and closed with ConClosed in a Finally block, while the SearchDB functions
' open their own connection from a given connection string. Failures are logged through
' Error_Update together with the query text, and the caller gets Nothing, False or a marker value.
' The Canvas functions build and read a date string with letter separators and a letter code for
' each digit, and Sys_amc_Security hashes machine details with the current year. View_Updates
' rebuilds two reporting views, using a version table so each view is rebuilt only once.
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Security.Cryptography

Partial Module General_Class
    ''' <summary>
    ''' Saves each grid column's width, caption, visibility and position under GridName, after first
    ''' deleting that grid's rows. After the delete, the count check is zero unless an earlier
    ''' column in this loop used the same FieldName; a second column with that name then only
    ''' overwrites the width and caption. Sucess is combined with And, so one failed statement makes
    ''' the whole save report failure, and nothing is shown for a grid with no columns.
    ''' </summary>
    Public Sub Grid_Template_Update_Dev(ByVal PGrid As GridView, ByVal GridName As String)
        Dim Ret As Integer
            Dim Sucess As Boolean = True
            Cmd_Execute("Delete From GridAdjustment Where  GridName='" & Replace(GridName, "'", "''") & "'")
            For Cnt As Integer = 0 To PGrid.Columns.Count - 1
                If SingleInteger("Select Count(*) From GridAdjustment Where Field='" & Replace(PGrid.Columns(Cnt).FieldName, "'", "''") & "' And GridName='" & Replace(GridName, "'", "''") & "'", False) = 0 Then
                    Sucess = Cmd_Execute("Insert Into GridAdjustment(GridName,Field,Width,LabelName,Visiblity,Display_at)" & _
                                                            "Values('" & Replace(GridName, "'", "''") & "','" & Replace(PGrid.Columns(Cnt).FieldName, "'", "''") & "','" & PGrid.Columns(Cnt).Width & "','" & Replace(PGrid.Columns(Cnt).Caption, "'", "''") & "','" & PGrid.Columns(Cnt).Visible & "','" & PGrid.Columns(Cnt).VisibleIndex & "')") And Sucess
                Else
                    Sucess = Cmd_Execute("Update GridAdjustment Set Width='" & PGrid.Columns(Cnt).Width & "',LabelName='" & Replace(PGrid.Columns(Cnt).Caption, "'", "''") & "' " & _
                                             "Where Field='" & Replace(PGrid.Columns(Cnt).FieldName, "'", "''") & "' And GridName='" & Replace(GridName, "'", "''") & "'") And Sucess
                End If
            Next
            Ret = 0
            ' Sucess is False when any column's statement failed.
            If PGrid.Columns.Count > 0 Then
                If Sucess = True Then
                    MsgBox("Template Saved")

                Else
                    MsgBox("Try Again! Failed")
                End If
            End If
    End Sub
    ''' <summary>
    ''' Loads the whole result of Qry, using the adapter's default command timeout. Nothing means
    ''' either that the connection could not be opened or that the query failed, so callers cannot
    ''' tell an error from a missing table; an empty result gives a DataTable with no rows. The
    ''' Finally block runs even on the early Return, so ConClosed is always called.
    ''' </summary>
    Public Function Get_Datatable(ByVal Qry As String) As DataTable
        Dim Dt As New DataTable
        Try
            If ConOpen() = False Then Return Nothing
            Using DA As New SqlDataAdapter(Qry, Con)

                DA.Fill(Dt)
            End Using
            Return Dt
        Catch ex As SqlException When ex.Message.Contains("Timeout expired")
            Error_Update("Timeout: " & ex.Message & vbCrLf & Qry)
            Return Nothing
        Catch ex As Exception
            Error_Update(ex.Message & vbCrLf & Qry)
            Return Nothing
        Finally
            ConClosed()
        End Try
    End Function
    ''' <summary>
    ''' Joins the first column of each row with line breaks; rows "A" and "B" give "A" &amp; vbCrLf
    ''' &amp; "B". A timeout returns the literal "TIMEOUT" rather than Nothing, so callers can tell
    ''' it apart from other errors, and no rows give "".
    ''' </summary>
    Public Function Get_Datatable_String(ByVal Qry As String) As String
        Dim Dt As New DataTable
        Dim Str As String = ""
        Dim Bol As Boolean = False
        Try
            If ConOpen() = False Then Return Nothing
            Using DA As New SqlDataAdapter(Qry, Con)
                ' Allows 120 seconds, longer than the default that Get_Datatable uses.
                DA.SelectCommand.CommandTimeout = 120
                DA.Fill(Dt)
            End Using
            For Each ROW As DataRow In Dt.Rows
                Str = Str & ROW(0).ToString & vbCrLf
            Next
            ' Trim removes the last line break and also any whitespace at the start of the first
            ' value or the end of the last one.
            Return Str.Trim
        Catch ex As SqlException When ex.Message.Contains("Timeout expired")
            Bol = True
            Error_Update("Timeout: " & ex.Message & vbCrLf & Qry)
            Return "TIMEOUT"
        Catch ex As Exception
            Error_Update(ex.Message & vbCrLf & Qry)
            Return Nothing
        Finally
            ConClosed()
        End Try
    End Function
    ''' <summary>
    ''' Runs one statement on its own connection built from ConStr, leaving the shared `Con`
    ''' untouched; True means the statement completed.
    ''' </summary>
    Function Cmd_SearchDB_Execute(ByVal Qry As String, ByVal ConStr As String) As Boolean
        Dim Con1 As SqlConnection = Nothing
        Try
            Con1 = New SqlConnection()
            With Con1
                .ConnectionString = ConStr
                .Open()
                Using Cmd1 As SqlCommand = New SqlCommand(Qry, Con1)
                    Cmd1.ExecuteNonQuery()
                End Using
                .Close()
            End With
            Return True
        Catch ex As Exception
            Error_Update(ex.Message + Qry)
            Return False
        Finally
            ' Dispose also runs when Open or the command throws before Close is reached.
            If Con1 IsNot Nothing Then Con1.Dispose()
        End Try
    End Function
    ''' <summary>
    ''' Splits on the seven separator letters after turning each into "+". The pieces of a
    ''' Get_Date_Canvas string are 0 day of week, 1 day, 2 minute, 3 hour, 4 year, 5 second, 6
    ''' month, 7 millisecond, so this returns day/month/year. The digit letters are not decoded, and
    ''' input with too few pieces gives "".
    ''' </summary>
    Public Function Get_Canvas_Convert_Date(ByVal Str As String) As String
    Try
        Str = Str.Replace("T", "+").Replace("Z", "+").Replace("X", "+").Replace("M", "+").Replace("L", "+").Replace("F", "+").Replace("I", "+")
        Dim SpltStr() As String = Str.Split("+")
        Return SpltStr(1) & "/" & SpltStr(6) & "/" & SpltStr(4)
    Catch ex As Exception
        Return ""
    End Try
    End Function
    ''' <summary>
    ''' Reads a coded date and builds a new one with the year field raised by one. Separators become
    ''' "+" first, then the digit letters turn back into digits so that Val can add to the year.
    ''' Piece 6 is passed as dd and piece 1 as MM; for example day 5, month 3, year 24 gives
    ''' Get_Date_Canvas(3, 5, 25), and the result is coded again. There is no Try, so bad input
    ''' throws to the caller.
    ''' </summary>
    Function Get_Canvas_UPDate(ByVal Str As String) As String
        Str = Str.Replace("T", "+").Replace("Z", "+").Replace("X", "+").Replace("M", "+").Replace("L", "+").Replace("F", "+").Replace("I", "+")
        Str = Set_Date_Canvas_Reverse(Str)
        Dim SpltStr() As String = Str.Split("+")
        Return Set_Date_Canvas(Get_Date_Canvas(SpltStr(6), SpltStr(1), Val(SpltStr(4)) + 1))
    End Function
    ''' <summary>
    ''' Takes the date parts from the arguments and fills the other slots from the current clock.
    ''' The order is day of week, T, dd, Z, minute, X, hour, M, yyyy, L, second, F, MM, I,
    ''' millisecond, which sets the piece numbers the readers above depend on.
    ''' </summary>
    Public Function Get_Date_Canvas(ByVal dd As Integer, ByVal MM As Integer, ByVal yyyy As Integer) As String
        Return Now.DayOfWeek & "T" & dd & "Z" & Now.Minute & "X" & Now.Hour & "M" & yyyy & "L" & Now.Second & "F" & MM & "I" & Now.Millisecond
    End Function
    ''' <summary>
    ''' Gives month/day/year from pieces 6, 1 and 4, coded with Set_Date_Canvas; the "/" characters
    ''' pass through unchanged.
    ''' </summary>
    Function Get_Canvas_Date(ByVal Str As String) As String
        Try
            Str = Str.Replace("T", "+").Replace("Z", "+").Replace("X", "+").Replace("M", "+").Replace("L", "+").Replace("F", "+").Replace("I", "+")
            Dim SpltStr() As String = Str.Split("+")
            Return Set_Date_Canvas(SpltStr(6) & "/" & SpltStr(1) & "/" & SpltStr(4))
        Catch ex As Exception
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Returns True only when opening the connection and the Master_Company scalar query finish
    ''' without an exception; the value read does not change the result.
    ''' </summary>
    Public Function ConStatus() As Boolean
        Dim Ret As String
        Try
            ConOpen()

            Cmd = New SqlCommand("Select Id from Master_Company", Con)
            If IsDBNull(Cmd.ExecuteScalar) Then Ret = 0 Else If Cmd.ExecuteScalar Is Nothing Then Ret = 0 Else Ret = Cmd.ExecuteScalar.ToString
            If Ret.ToLower = "true" Then
                Ret = 1
            ElseIf Ret.ToLower = "false" Then
                Ret = 0
            End If

            ConStatus = True
        Catch ex As Exception
            ConStatus = False
        Finally
            ConClosed()
        End Try
    End Function
    ''' <summary>
    ''' Hashes the year, host name, drive number, computer name and OS name, with the year three
    ''' times, into 32 lowercase hex characters. The result changes with the machine and with each
    ''' calendar year.
    ''' </summary>
    Public Function Sys_amc_Security() As String
        Dim CryptoServiceProvider As New MD5CryptoServiceProvider, HashString As String
        Dim HashByteArray As Byte(), HashStringBuilder As Text.StringBuilder, OneByte As Byte
        HashString = Now.Year & Sys_HostName() & Now.Year & Sys_HardDriveNo() & Sys_ComputerName() & Sys_OSName() & Now.Year
        HashByteArray = CryptoServiceProvider.ComputeHash(System.Text.Encoding.ASCII.GetBytes(HashString))
        HashStringBuilder = New Text.StringBuilder
        For Each OneByte In HashByteArray
            HashStringBuilder.Append(OneByte.ToString("x2"))
        Next OneByte
        Return HashStringBuilder.ToString
    End Function
    ''' <summary>
    ''' Replaces each digit with its own letter. None of the letters is a digit or one of the
    ''' separator letters T, Z, X, M, L, F, I, so the order of replacements does not matter and the
    ''' separators survive.
    ''' </summary>
    Public Function Set_Date_Canvas(ByVal Str As String) As String
        Try
            Str = Str.Replace("0", "R").Replace("1", "G").Replace("2", "U").Replace("3", "D").Replace("4", "A").Replace("5", "K").Replace("6", "C").Replace("7", "B").Replace("8", "O").Replace("9", "N")
        Catch ex As Exception
        End Try
        Return Str
    End Function

    ''' <summary>
    ''' Inverse of Set_Date_Canvas; no letter maps back to a digit that a later replacement would
    ''' change.
    ''' </summary>
    Public Function Set_Date_Canvas_Reverse(ByVal Str As String) As String
        Try
            Str = Str.Replace("R", "0").Replace("G", "1").Replace("U", "2").Replace("D", "3").Replace("A", "4").Replace("K", "5").Replace("C", "6").Replace("B", "7").Replace("O", "8").Replace("N", "9")
        Catch ex As Exception
        End Try
        Return Str
    End Function



    ''' <summary>
    ''' Fills the module-level `Dt`, not a local table, so each call replaces the table earlier
    ''' callers may still hold. Every failure, timeout or not, returns Nothing.
    ''' </summary>
    Function Get_SearchDB_Datatable(ByVal Qry As String, ByVal ConStr As String) As DataTable
        Dim Status As Boolean = False
        Dim Con1 As SqlConnection = Nothing
        Try
            Con1 = New SqlConnection()
            With Con1
                .ConnectionString = ConStr
                .Open()
                Using DA As New SqlDataAdapter(Qry, Con1)
                    Dt = New DataTable
                    DA.Fill(Dt)
                End Using

            End With
            Return Dt
        Catch ex As Exception
            If ex.Message.Contains("Timeout expired.  The timeout period elapsed prior to completion of the operation or the server is not responding") Then Status = True Else Return Nothing
        Finally
            If Con1 IsNot Nothing Then Con1.Dispose()
        End Try
        Return Nothing
    End Function
    ''' <summary>
    ''' Creates the View_Updates version table if it is missing, then rebuilds each view whose
    ''' stored Value1 is 1 or lower. Value1 is set to 2 only after a successful CREATE VIEW, so a
    ''' failed create is tried again on the next call.
    ''' </summary>
    Public Sub View_Updates()
        If SingleInteger("SELECT COUNT(*) FROM [INFORMATION_SCHEMA].[COLUMNS] WHERE TABLE_NAME ='View_Updates' AND COLUMN_NAME = 'Name'", False) = 0 Then
            Cmd_Execute("Create Table View_Updates(Name Nvarchar(50)Primary Key,Value1 Int)")
        End If
        If SingleInteger("SELECT Value1  From View_Updates where Name='S_B_AccountLedger'", False) <= 1 Then
            Cmd_Execute("Drop View S_B_AccountLedger")
            Dim Str As String = " CREATE View [dbo].[S_B_AccountLedger] as "
            ' In a UNION ALL the first SELECT names the columns, and later SELECTs fill them by
            ' position; for example the opening-balance row puts 'OPENING BALANCE' in Contra and
            ' DEBIT_OLD in Debit, whatever their own aliases say.
            Str += " Select VNo as VNo,Billingtime as Date,company ,Account,(Select Name From Master_Account Where sh.Account=id)   As Particular,IsNull((Select root  From Master_Account Where sh.Contra=id),'')+' '+IsNull([Message],'') as Contra,IsNull(InvoiceValue,0)-IsNull(CashReceipt,0)-IsNull(BankReceipt,0)-IsNull(Voucher  ,0)+IsNull(CashRefund,0) As Debit,0 as Credit,[Message]  as Narrations from Sales_Header sh Where (Select Accounttype From Master_Account Where ID=Sh.Account )<>1 " & vbCrLf
            Str += " Union All " & vbCrLf
            Str += " Select VNo as VNo,DATE,company ,Account,(Select Name From Master_Account Where sh.Account=id)  As Particular,IsNull((Select root From Master_Account Where sh.Contra=id),'')+' '+IsNull([Message],'')  as Contra,0 As Debit,IsNull(InvoiceValue,0)-IsNull(CashReceipt,0)+IsNull(CashRefund,0) as Credit,[Message] as Narrations from Purchase_Header sh  Where (Select Accounttype From Master_Account Where ID=Sh.Account )<>1" & vbCrLf
            Str += " Union All " & vbCrLf
            Str += " Select VNo as VNo,DATE AS Date,company ,Account,(Select Name From Master_Account Where sh.Account=id)  As Particular,IsNull((Select root From Master_Account Where sh.Contra=id),'')+' '+IsNull([Message],'')  as Contra,IsNull(InvoiceValue,0)-IsNull(CashReceipt,0)+IsNull(CashRefund,0) As Debit,0 as Credit,[Message] as Narrations from Purchasereturn_Header sh  Where (Select Accounttype From Master_Account Where ID=Sh.Account )<>1  " & vbCrLf
            Str += " Union All " & vbCrLf
            Str += " Select VNo as VNo ,BILLINGTIME AS Date,company,Account,(Select Name From Master_Account Where sh.Account=id)  As Particular,IsNull((Select root From Master_Account Where sh.Contra=id),'')+' '+IsNull([Message],'')  as Contra,0 As Debit,IsNull(InvoiceValue,0)-IsNull(CashReceipt,0)+IsNull(CashRefund,0) as Credit,[Message] as Narrations from Salesreturn_Header sh   Where (Select Accounttype From Master_Account Where ID=Sh.Account )<>1 " & vbCrLf
            Str += " Union All" & vbCrLf
            ' Opening balances use the earliest company start date and the lowest company Id, and
            ' only for accounts with a nonzero old debit or credit.
            Str += " Select '' as VNo,(Select min(Startdate) from Master_Company ) as Date,(Select min(Id) from Master_Company ) as company ,  ID AS Account,NAME,'OPENING BALANCE' as Narrations  ,DEBIT_OLD, CREDIT_OLD,'' as Comment1 from Master_Account   sh Where IsNull(Credit_OLD ,0)<>0 OR IsNull(Debit_OLD  ,0)<>0 " & vbCrLf
            Str += " Union All" & vbCrLf
            Str += " Select VNo, Date,company , Account,(Select Name From Master_Account Where sh.Account=id),IsNull((Select Name From Master_Account Where sh.Contra=id),'') as Narrations  ,Debit, Credit,'' as Comment1 from Cash_Header  sh Where IsNull(Account,0)<>0  AND (TYPE  IN ('Cash','Bank','Card','UPI','Voucher','Openingbalance') OR ( TYPE='Cheque' AND  IsNull(Chequestatus,'')='CLEARED'))" & vbCrLf
            Str += " Union All" & vbCrLf
            ' Body lines are kept only when their VNo appears in a Cash_Header matching the same
            ' type and cleared-cheque filter as the header SELECT above.
            Str += " Select VNo , Date,company ,Account,(Select Name From Master_Account Where sh.Account=id),Type+' '+Producttype+' ('+IsNull((Select Name From Master_Account Where sh.Contra=id),'')+') '+IsNull(Comment1,'') as Narrations  ,Debit, Credit,'' as Comment1  from Cash_Body sh Where IsNull(Account,0)<>0 AND VNO iN (SELECT VNO FROM CASH_HEADER WHERE   TYPE  IN ('Cash','Bank','Card','UPI','Voucher','Openingbalance') OR ( TYPE='Cheque' AND  IsNull(Chequestatus,'')='CLEARED')) " & vbCrLf
            If Cmd_Execute(Str) = True Then
                Cmd_Execute("Delete From View_Updates Where Name='S_B_AccountLedger'")
                Cmd_Execute("Insert Into View_Updates Values('S_B_AccountLedger',2)")
            End If
        End If
        ' Each part takes CashReceipt minus CashRefund and keeps only rows where that net amount
        ' is above zero.
        If SingleInteger("SELECT Value1  From View_Updates where Name='DailyBook'", False) <= 1 Then
            Cmd_Execute("Drop View DailyBook")
            Dim Str As String = " CREATE view [dbo].[DailyBook]  as "
            Str += " select company,VNo,Date,account,'Sales' as Particular,'SALES ACCOUNT' as mode ,0 as Debit,(IsNull(CashReceipt,0)-IsNull(CashRefund,0)) as Credit,Username from Sales_Header sh WHERE (IsNull(CashReceipt,0)-IsNull(CashRefund,0))>0 "
            Str += " Union All"
            Str += " select company,NULL AS VNo,Date,account,'Sales Return' as Particular,'SALESRETURN ACCOUNT'  ,(IsNull(CashReceipt,0)-IsNull(CashRefund,0)) as Debit,0 as Credit,Username from SalesReturn_Header  sh WHERE (IsNull(CashReceipt,0)-IsNull(CashRefund,0))>0 "
            Str += " Union All "
            Str += " select company,NULL AS VNo,Date,account,'Purchase' as Particular,'PURCHASE ACCOUNT' ,(IsNull(CashReceipt,0)-IsNull(CashRefund,0)) as Debit, 0 as Credit,Username from Purchase_Header sh WHERE (IsNull(CashReceipt,0)-IsNull(CashRefund,0))>0"
            Str += " Union All "
            Str += " select company,NULL AS VNo,Date,account,'Purchase Return' as Particular,'PURCHASERETURN ACCOUNT' ,0 as Debit,(IsNull(CashReceipt,0)-IsNull(CashRefund,0)) as Credit,Username from Purchasereturn_Header sh where (IsNull(CashReceipt,0)-IsNull(CashRefund,0))>0 "
            Str += " Union All"
            Str += " SELECT company,VNO, DATE,sh.account,Producttype as Particular,(SELECT NAME  FROM Master_Account WHERE ID=SH.Contra ) +' '+Comment1+' '+isnull(TowardsVNo,'') ,debit ,credit ,Username  FROM Cash_Body SH WHERE  tYPE in ('CASH','TRANSFERCASH') or (AccountType =1 and Type='Openingbalance') OR  tYPE in ('CASH','TRANSFERCASH') "
            Str += " Union All"
            ' Debit and credit are listed in reverse order here, so for these BANK rows the
            ' amounts land in the opposite columns of the view.
            Str += " SELECT company,VNO, DATE,sh.account,Producttype as Particular,(SELECT NAME  FROM Master_Account WHERE ID=SH.Contra ) +' '+Comment1+' '+isnull(TowardsVNo,'') ,credit,debit  ,Username  FROM Cash_Body SH WHERE  tYPE in ('BANK') AND ACCOUNT=37"
            Str += " Union All"
            Str += " SELECT company,VNO, DATE,sh.account,Type as Particular,(SELECT NAME  FROM Master_Account WHERE ID=SH.Contra ) +' '+(select comment1 from cash_body where vno=sh.vno) ,debit ,credit ,Username  FROM Cash_header SH WHERE  tYPE in ('TRANSFERCASH')"
            If Cmd_Execute(Str) = True Then
                Cmd_Execute("Delete From View_Updates Where Name='DailyBook'")
                Cmd_Execute("Insert Into View_Updates Values('DailyBook',2)")
            End If
        End If
    End Sub
    ''' <summary>
    ''' Runs Querystr through an SMO ServerConnection on My.Settings.ConnectionString, which, unlike
    ''' SqlCommand, accepts scripts split into batches with GO.
    ''' </summary>
    Public Function Update_Information(ByVal Querystr As String) As Boolean
        Try
            Dim Sc_Con As New Microsoft.SqlServer.Management.Common.ServerConnection(New SqlConnection(My.Settings.ConnectionString))
            Dim Server As New Microsoft.SqlServer.Management.Smo.Server(Sc_Con)
            Server.ConnectionContext.ExecuteNonQuery(Querystr)
            Return True
        Catch ex As Exception
            ConClosed()
            Error_Update(ex.Message & Querystr)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Finds the page-settings Id for BillName, prints VNo through a temporary GUI_Voucher in
    ''' "PRINT" mode and then closes it; the result is "" whether or not printing succeeded.
    ''' </summary>
    Function Set_BillPrintInfo(ByVal BillName As String, ByVal VNo As String, Optional ByVal reprint As Boolean = False) As String
        Try
            Dim GUIVOCHER As New GUI_Voucher
            Dim Id As Integer = SingleInteger("SELECT ID FROM gUI_Page_Settings  where  BillName='" & Replace(BillName, "'", "''") & "'", False)
            GUIVOCHER.PRINT(VNo, Id, "PRINT", "", "")
            GUIVOCHER.Close()
            Return ""
        Catch ex As Exception
            Return ""
        End Try
    End Function
End Module
