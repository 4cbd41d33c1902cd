Imports System.Data.SqlClient
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraBars
Imports System.ComponentModel
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Repository
Imports System.Text.RegularExpressions
Imports DevExpress.XtraPivotGrid
Imports MySql.Data.MySqlClient
Imports CarlosAg.ExcelXmlWriter
Imports DevExpress.Charts.Native
Imports DevExpress.XtraCharts
Imports System.Math
Imports Newtonsoft.Json
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraGrid.Views.Base
Partial Public Class MASTER_REPORT2
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Show_Data drills down from the focused GridView1 row into a deeper report. Each branch
    ''' rewrites Reportbutton's Tag (the query), AccessibleDescription, Description, AccessibleName
    ''' and Name, then opens the new report through Report_Click and OptionDialog. Because Name is
    ''' changed to the next level's name, Reportbutton.Name acts as the state that chooses the
    ''' branch on the next call. The sales follow-up report is different: it edits the focused row
    ''' in place.
    ''' </summary>
    Public Sub Show_Data(sender As Object, e As System.EventArgs, Optional Str As String = "")
        ' AC_ACCOUNTLEDGER is where the debtor and creditor drill-down ends. A call at that level
        ' does nothing at all.
        If Reportbutton.Name = "AC_ACCOUNTLEDGER" Then
        Else
            Dim Companyname As String
            Dim Checkcompanywise As Integer
            ' Val turns a missing or non-numeric option into 0, which leaves the company condition
            ' out.
            Checkcompanywise = Val(MAINFORM.GENERAL_OPTIONS_1("Companywise"))
            ''''Group Report
            Companyname = ""
            If Checkcompanywise = 1 Then
                ' The fragment ends in "And " so it can sit in front of each "M.id=Accountid" or
                ' "Product =S.ID" condition in the queries below. When it is empty, those
                ' conditions are left as they are.
                Companyname = "  Company='" & MAINFORM.CompanyName.Tag & "' And "
            End If
            Dim GroupTitle = ""
            Try
                ' The focused cell's value names the group, account or category to drill into. If
                ' it cannot be read or turned into a string, the queries below get an empty title
                ' instead.
                GroupTitle = GridView1.GetFocusedValue
            Catch ex As Exception
                GroupTitle = ""
            End Try
            ' For the follow-up report, the focused column decides the action: edit the phone,
            ' edit the enquiry status, or send the follow-up message. Each action uses the row's
            ' VNo as the key.
            If Reportbutton.Name = "SI_SALES_FOLLOW_UP" Then
                Try
                    Dim Columnname As String
                    Dim Focusedgridrow As Integer
                    Dim Vno As String
                    Dim MSGStatus As String
                    ' The column's Name, such as colPhone, decides the action, not its caption or
                    ' field name.
                    Columnname = GridView1.FocusedColumn.Name
                    Focusedgridrow = GridView1.FocusedRowHandle
                    Vno = GridView1.GetRowCellValue(Focusedgridrow, GridView1.Columns("VNo"))
                    MSGStatus = GridView1.GetRowCellValue(Focusedgridrow, GridView1.Columns("MsgStatus"))
                    If Columnname = "colPhone" Then
                        Dim setString As String
                        setString = Cus_Msg_Box("Enter Phone", "Phone", True, "", "OK")
                        Dim ValueofSTR As Double
                        ValueofSTR = Val(setString)
                        ' The input must be exactly ten digits and nothing else. For example,
                        ' 9876543210 passes, while "98765 43210" or an 11-digit number is
                        ' rejected. Appending "" keeps a Nothing reply from failing the match.
                        If Regex.IsMatch(setString & "", "^[0-9]{10}\z") Then
                            ' The database row is changed first, and then the grid cell is set
                            ' directly, so the grid shows the new phone without reloading the
                            ' report.
                            Cmd_Execute("Update Sales_Header Set SPhone='" & Replace(setString, "'", "''") & "' Where VNo='" & Replace(Vno, "'", "''") & "'")
                            GridView1.SetRowCellValue(Focusedgridrow, GridView1.Columns("Phone"), setString)
                        Else
                            Cus_Msg_Box("Invalid Phone", "Invalid " & setString, False, "", "OK")
                        End If
                    ElseIf Columnname = "colStatus" Then
                        Dim setenqstatus As String
                        setenqstatus = Cus_Msg_Box("Enter Enquirystatus", "Enquirystatus", True, "", "OK")
                        ' An empty reply is treated as invalid and leaves the status unchanged.
                        If Not setenqstatus.ToString.Length = 0 Then
                            Cmd_Execute("Update Sales_Header Set Enquirystatus='" & Replace(setenqstatus, "'", "''") & "' Where VNo='" & Replace(Vno, "'", "''") & "'")
                            GridView1.SetRowCellValue(Focusedgridrow, GridView1.Columns("Status"), setenqstatus)
                        Else
                            Cus_Msg_Box("Invalid Enquirystatus", "Enquirystatus " & setenqstatus, False, "", "OK")
                        End If
                    ElseIf Columnname = "colMsgStatus" Then
                        ' A row already marked "Sent Success" asks for confirmation first.
                        ' Answering NO leaves the method without touching anything.
                        If MSGStatus = "Sent Success" Then
                            If Cus_Msg_Box("Already Sent", "Already Sent Want you Continue to send?", False, "", "YESNO") = "NO" Then
                                Exit Sub
                            End If
                        End If
                        Dim MessageWriten As String
                        Dim SenderMail As String
                        Dim SenderMobile As String
                        Dim SenderFullname As String
                        MessageWriten = ""
                        SenderMail = ""
                        ' The phone and name come from the grid row, so a phone just edited
                        ' through colPhone is the one used here.
                        SenderMobile = GridView1.GetRowCellValue(Focusedgridrow, GridView1.Columns("Phone"))
                        SenderFullname = GridView1.GetRowCellValue(Focusedgridrow, GridView1.Columns("Name"))
                        ' The template's #receiver# and #name# become the row's phone and name,
                        ' and each #vbn# becomes a CR LF line break.
                        MessageWriten = APIMessage.Replace("#receiver#", SenderMobile).Replace("#name#", SenderFullname).Replace("#vbn#", Chr(13) & Chr(10))
                        Dim internetAvailable As Boolean
                        Try
                            ' A failed or throwing ping counts as offline. In that case no SMS row
                            ' is written and the row stays unmarked.
                            internetAvailable = My.Computer.Network.Ping("www.google.com")
                        Catch ex As Exception
                            internetAvailable = False
                        End Try
                        If internetAvailable = True Then
                            Try
                                Dim Sentsuccess As Boolean
                                ' The message is stored as a row in the SMS table, with the report
                                ' name as DESCRIPTION. The N prefix keeps non-ASCII text intact,
                                ' and quotes are doubled so the text fits inside the SQL literal.
                                Sentsuccess = Cmd_Execute("INSERT INTO SMS(DESCRIPTION,PHONE,MESSAGE)VALUES('" & Reportbutton.Name & "','" & Replace(SenderMobile, "'", "''") & "',N'" & Replace(MessageWriten, "'", "''") & "')")
                                ' Sales_Header and the grid are marked "Sent Success" only when
                                ' the SMS insert reports success.
                                If Sentsuccess = True Then
                                    Cmd_Execute("Update Sales_Header Set Followupmsg='" & "Sent Success" & "' Where VNo='" & Replace(Vno, "'", "''") & "'")
                                    GridView1.SetRowCellValue(Focusedgridrow, GridView1.Columns("MsgStatus"), "Sent Success")
                                End If
                            Catch ex As Exception
                                Error_Update(ex.Message)
                            End Try
                        Else
                            Cus_Msg_Box("No Internet", "Please connect internet", False, "", "OK")
                        End If
                    End If
                Catch ex As Exception
                    Error_Update(ex.Message)
                    Cus_Msg_Box("Error", ex.Message, False, "", "OK")
                End Try
            End If
            ' The debtor and creditor summaries both open the per-account summary for the focused
            ' group. V is 1 after a drill-down from either of them has finished, and in this
            ' method only these two branches test V.
            If Reportbutton.Name = "AC_DEBTOR_SUMMARY" Then
                If V = 1 Then
                    Exit Sub
                End If
                Try
                    Dim colName As String = GroupTitle & " " & Reportbutton.Description
                    Report_Dialog.Visible = False
                    ' The query lists type 3 and 4 accounts under the focused group whose balance
                    ' up to #todate# is above zero. For each one it shows the current balance, the
                    ' opening balance before #fromdate#, the debit and credit within the range,
                    ' and the closing balance. Placeholders such as #fromdate# and #textname2#
                    ' stay in the text given to Report_Click. An empty #textname2# matches every
                    ' name.
                    Reportbutton.Tag = "Select Name ,(Select Convert(Decimal(15,2),Sum(debit)-sum(Credit)) from S_AccountLedger where  " + Companyname + "   M.id=Accountid) as [Current Balance] ,Phone1 as Phone,(Select Convert(Decimal(15,2),Sum(debit)-sum(Credit)) from S_AccountLedger where  " + Companyname + "  M.id=Accountid And Date<'#fromdate#') as [Opening Balance],(Select Convert(Decimal(15,2),Sum(debit)) from S_AccountLedger where   " + Companyname + " M.id=Accountid And Date Between '#fromdate#' And '#todate#') as [Debit],(Select Convert(Decimal(15,2),Sum(Credit )) from S_AccountLedger where  " + Companyname + "   M.id=Accountid And Date Between '#fromdate#' And '#todate#') as [Credit] ,(Select Convert(Decimal(15,2),Sum(debit)-Sum(Credit)) from S_AccountLedger where   " + Companyname + " M.id=Accountid And Date< ='#todate#') as [Closing Balance] from Master_Account M Where Accounttype in (3,4) and (Select Sum(debit)-Sum(Credit) from S_AccountLedger where  " + Companyname + "  M.id=Accountid And Date< ='#todate#')>0.0 And (Parent='" & Replace(GroupTitle, "'", "''") & "') And (Name='#textname2#' Or '#textname2#'='')"
                    ' The setting is tilde-separated and ends in the orientation and the Sort1 and
                    ' Filter1 markers. The other report branches give their own lists in the same
                    ' form.
                    Reportbutton.AccessibleDescription = ",1,3,4,5,6,7,~,1,3,4,5,6,7,~Portrait~Sort1~Filter1"
                    Reportbutton.Description = "#textname1# #textname2# #textname3# #textname4# Debtors Summary from #fromdate# To #todate#"
                    ' Each CR LF-separated line has the form placeholder$lookup$label$flag. For
                    ' example, #textname2# is tied to #Customer# with the label Customer.
                    Reportbutton.AccessibleName = "#quick#$none$Quick$1" & vbCrLf & "#fromdate#$none$Date$1" & vbCrLf & "#todate#$none$Date$1" & vbCrLf & "#textname1#$#CusGroup#$CusGroup$1" & vbCrLf & "#textname2#$#Customer#$Customer$1" & vbCrLf & "#textname3#$#Product#$Product$0" & vbCrLf & "#textname4#$#POSCustomer#$POS Customer$0" & vbCrLf & "#textname5#$$$0" & vbCrLf & "#textname6#$$$0" & vbCrLf & "#textname7#$$$0" & vbCrLf & "#textname8#$$$0" & vbCrLf & "#textname9#$$$0"
                    ' Renaming the report here sends the next call on a row of this summary into
                    ' the account ledger branch.
                    Reportbutton.Name = "AC_DEBTOR_SUMMARY_DETAILED"
                    Report_Click(sender, e, Reportbutton.Tag, Reportbutton.AccessibleDescription, Reportbutton.Description, Reportbutton.AccessibleName, Reportbutton.Name, "Option", Nothing)
                    OptionDialog(Reportname.AccessibleName, "Option")
                    ' V is set only after the report and the option dialog have opened. If
                    ' anything above throws, the empty Catch leaves V as it was.
                    V = 1
                Catch ex As Exception
                End Try
            ElseIf Reportbutton.Name = "AC_CREDITORSUMMARY" Then
                If V = 1 Then
                    Exit Sub
                End If
                Try
                    Report_Dialog.Visible = False
                    ' This is the same as the debtor summary, except that it keeps accounts whose
                    ' balance up to #todate# is below zero. Closing Balance is shown as an
                    ' absolute value, so a credit balance of -1500 appears as 1500.
                    Reportbutton.Tag = "Select Name,(Select Convert(Decimal(15,2),Sum(debit)-sum(Credit)) from S_AccountLedger where  " + Companyname + "   M.id=Accountid) as [Current Balance] ,Phone1 as Phone,(Select Convert(Decimal(15,2),Sum(debit)-sum(Credit)) from S_AccountLedger where  " + Companyname + "  M.id=Accountid And Date<'#fromdate#') as [Opening Balance],(Select Convert(Decimal(15,2),Sum(debit)) from S_AccountLedger where   " + Companyname + " M.id=Accountid And Date Between '#fromdate#' And '#todate#') as [Debit],(Select Convert(Decimal(15,2),Sum(Credit )) from S_AccountLedger where  " + Companyname + "   M.id=Accountid And Date Between '#fromdate#' And '#todate#') as [Credit] ,(Select Convert(Decimal(15,2),ABS(Sum(debit)-Sum(Credit))) from S_AccountLedger where   " + Companyname + " M.id=Accountid And Date< ='#todate#') as [Closing Balance] from Master_Account M Where Accounttype in (3,4) and (Select Sum(debit)-Sum(Credit) from S_AccountLedger where  " + Companyname + "  M.id=Accountid And Date< ='#todate#')<0.0 And (Parent='" & Replace(GroupTitle, "'", "''") & "') And (Name='#textname2#' Or '#textname2#'='')"

                    Reportbutton.AccessibleDescription = ",1,3,4,5,6,7,~,1,3,4,5,6,7,~Portrait~Sort1~Filter1"
                    Reportbutton.Description = "#textname1# #textname2# #textname3# #textname4# Creditors Summary from #fromdate# To #todate#"
                    Reportbutton.AccessibleName = "#quick#$none$Quick$1" & vbCrLf & "#fromdate#$none$Date$1" & vbCrLf & "#todate#$none$Date$1" & vbCrLf & "#textname1#$#CusGroup#$CusGroup$1" & vbCrLf & "#textname2#$#Customer#$Customer$1" & vbCrLf & "#textname3#$#Product#$Product$0" & vbCrLf & "#textname4#$#POSCustomer#$POS Customer$0" & vbCrLf & "#textname5#$$$0" & vbCrLf & "#textname6#$$$0" & vbCrLf & "#textname7#$$$0" & vbCrLf & "#textname8#$$$0" & vbCrLf & "#textname9#$$$0"
                    ' The next call on a row of this summary goes to the account ledger branch.
                    Reportbutton.Name = "AC_CREDITOR_SUMMARY_DETAILED"
                    Report_Click(sender, e, Reportbutton.Tag, Reportbutton.AccessibleDescription, Reportbutton.Description, Reportbutton.AccessibleName, Reportbutton.Name, "Option", Nothing)
                    OptionDialog(Reportname.AccessibleName, "Option")
                    V = 1
                Catch ex As Exception
                End Try
            ElseIf Reportbutton.Name = "AC_CREDITOR_SUMMARY_DETAILED" Or Reportbutton.Name = "AC_DEBTOR_SUMMARY_DETAILED" Or Reportbutton.Name = "AC_DEBTOR_DETAILED" Then
                ' Both summaries and AC_DEBTOR_DETAILED lead to the same ledger of the focused
                ' account.
                V = 1000
                ' The sorting, grouping, filter, selection and focus left from the summary view
                ' are cleared, so none of them carry over to the ledger rows.
                GridView1.ClearSorting()
                GridView1.ClearGrouping()
                GridView1.ActiveFilter.Clear()
                GridView1.ClearSelection()
                GridView1.FocusedRowHandle = Integer.MinValue
                ' The focused account name goes into Ttextname1, and the ledger query filters on
                ' Account='#textname1#'.
                Ttextname1.Text = GroupTitle
                ' The first row (BreakID 0) is the opening balance before #fromdate#. It is
                ' followed by one row for each VNo, Date and Contra in the range (BreakID 1).
                ' Ordering by BreakID, NDate and then VNo keeps the opening row on top. Balance is
                ' Debit minus Credit for that row only, not a running total. For example, a
                ' voucher with 500 debit and 200 credit shows 300.
                Reportbutton.Tag = "Select VNo,Convert(NVarchar(20),Date,103) as Date,Particulars, Convert(Decimal(15,2),Invoicevalue)  as [Invoice Value],Convert(Decimal(15,2),Debit) as Debit,Convert(Decimal(15,2),Credit) as Credit,Convert(nvarchar(20),Balance) as Balance from (Select '0' As BreakID,  Null as VNo,Null as NDate,Null as Date,'OPENING BALANCE' as Particulars,0 as Debit,0 AS Credit,Convert(Decimal(15,2),(Sum(debit)-Sum(Credit))) as Balance,Null as Invoicevalue From S_AccountLedger Where  " + Companyname + " Date <'#fromdate#' and  Account='#textname1#' union all Select '1' As BreakID,VNo,Date as NDate,Date,Contra,SUM(Debit),SUM(Credit),SUM(Debit)-SUM(Credit) as Balance,Sum(Invoicevalue) as Invoicevalue from S_AccountLedger al Where  " + Companyname + "  Date Between '#fromdate#' And '#todate#' and Account='#textname1#'  GROUP BY VNO,DATE,CONTRA)T Order By BreakID ,NDate ,VNo"
                Reportbutton.AccessibleDescription = ",4,5,~,4,5,~Portrait~Sort1~Filter1"
                Reportbutton.Description = " #textname1# #textname2# #textname3# #textname4# Ledger from #fromdate# To #todate#"
                ' After the rename, a further call on the ledger does nothing, because of the
                ' first test in this method.
                Reportbutton.Name = "AC_ACCOUNTLEDGER"
                Reportbutton.AccessibleName = "#quick#$none$Quick$1" & vbCrLf & "#fromdate#$none$Date$1" & vbCrLf & "#todate#$none$Date$1" & vbCrLf & "#textname1#$#LedgerAccount#$Account$1" & vbCrLf & "#textname2#$#ProductGroup#$Product Group$0" & vbCrLf & "#textname3#$#Product#$Product$0" & vbCrLf & "#textname4#$#POSCustomer#$POS Customer$0" & vbCrLf & "#textname5#$$$0" & vbCrLf & "#textname6#$$$0" & vbCrLf & "#textname7#$$$0" & vbCrLf & "#textname8#$$$0" & vbCrLf & "#textname9#$$$0"
                Report_Click(sender, e, Reportbutton.Tag, Reportbutton.AccessibleDescription, Reportbutton.Description, Reportbutton.AccessibleName, Reportbutton.Name, "Option", Nothing)
                OptionDialog(Reportbutton.AccessibleName, "Option")
            ElseIf Reportbutton.Name = "AC_CREDITORS_BILL_BALANCE" Then
                ' The creditors' bill balance opens an aging pivot for the accounts in the focused
                ' group.
                V = 1000
                Reportbutton.Tag = "   WITH K AS ( "
                ' The age in days is put into buckets: -200 to 15 becomes '15', 16 to 30 becomes
                ' '30', and so on up to 76 to 90 as '90', with 91 and over as '90ABOVE'. For
                ' example, a bill 40 days older than #fromdate# falls in '45'. An age below -200
                ' matches no bucket, so it has no pivot column.
                Reportbutton.Tag = Reportbutton.Tag & " Select (CASE WHEN (Days)>=-200 AND (Days)<=15 THEN '15' WHEN (Days)>=16 AND (Days)<=30 THEN '30' WHEN (Days)>=31 AND (Days)<=45 THEN '45' WHEN (Days)>=46 AND (Days)<=60 THEN '60' WHEN (Days)>=61 AND (Days)<=75 THEN '75' WHEN (Days)>=76 AND (Days)<=90 THEN '90' WHEN (Days)>=91 THEN '90ABOVE' END)  as Days,Name , Convert(Decimal(15,2),Sum(Balance)) as Balance from ("
                ' DATEDIFF counts the days from each bill date to #fromdate#. For creditors the
                ' summed balance is negated, so amounts owed show as positive.
                Reportbutton.Tag = Reportbutton.Tag & " Select DATEDIFF (Day,(date),'#fromdate#') as Days,Name,-Sum(Balance) as Balance  from ("
                ' Balance*Symbol gives each pending bill its signed amount. Only accounts under
                ' the focused group whose overall S_b_Accountledger balance is negative are
                ' included. The Name column here still holds the account ID.
                Reportbutton.Tag = Reportbutton.Tag & " Select Date, Account as Name,Balance*Symbol as Balance from Balancevoucher M Where Account in (Select ID from Master_Account M Where Parent='" + Replace(GroupTitle, "'", "''") + "') And Account In(Select Account from S_b_Accountledger m   group by Account having(Sum(debit)-Sum(Credit))<0 )  ) M Group By Name,Date  )N Group By Name,Days "
                ' The pivot totals the balance per account and bucket. The outer select turns the
                ' ID into the account name and parent. The row total adds all seven buckets, with
                ' isnull treating an empty bucket as 0.
                Reportbutton.Tag = Reportbutton.Tag & " )  SELECT (Select Name from Master_Account where ID=QTY.Name) as Name,(Select Parent from Master_Account where ID=QTY.Name) as Groupname,[15],[30],[45],[60],[75],[90],[90ABOVE],isnull([15],0)+isnull([30],0)+isnull([45],0)+isnull([60],0)+isnull([75],0)+isnull([90],0)+isnull([90ABOVE],0)  as Balance FROM K PIVOT(Sum(Balance) for Days In ([15],[30],[45],[60],[75],[90],[90ABOVE]  )"
                Reportbutton.Tag = Reportbutton.Tag & " ) AS QTY"

                ' The next call on this pivot goes to the pending-bill detail branch.
                Reportbutton.Name = "AC_CREDITORS_BILL_BALANCE_SUMMARY"
                Reportbutton.AccessibleDescription = "2,3,4,5,6,7,8,9,~2,3,4,5,6,7,8,9,~Landscape~Sort1~Filter1"
                Reportbutton.Description = " Sales Product Summary from #fromdate# And #todate#"
                Reportbutton.AccessibleName = "#quick#$none$Quick$0" & vbCrLf & "#fromdate#$From$Date$0" & vbCrLf & "#todate#$To$Date$0" & vbCrLf & "#textname1#$#AllGroup#$AllGroup$0" & vbCrLf & "#textname2#$#CusSup#$Account$0" & vbCrLf & "#textname3#$#Product#$Product$0" & vbCrLf & "#textname4#$#POSCustomer#$POS Customer$0" & vbCrLf & "#textname5#$$$0" & vbCrLf & "#textname6#$$$0" & vbCrLf & "#textname7#$$$0" & vbCrLf & "#textname8#$$$0" & vbCrLf & "#textname9#$$$0"
                Report_Click(sender, e, Reportbutton.Tag, Reportbutton.AccessibleDescription, Reportbutton.Description, Reportbutton.AccessibleName, Reportbutton.Name, "Option", Nothing)
                OptionDialog(Reportname.AccessibleName, "Option")
                V = 1
            ElseIf Reportbutton.Name = "AC_DEBTORS_BILL_BALANCE" Then
                ' The debtors' bill balance is the same aging pivot as the creditors' version,
                ' with the two differences noted below.
                V = 1000
                Reportbutton.Tag = "   WITH K AS ( "
                Reportbutton.Tag = Reportbutton.Tag & " Select (CASE WHEN (Days)>=-200 AND (Days)<=15 THEN '15' WHEN (Days)>=16 AND (Days)<=30 THEN '30' WHEN (Days)>=31 AND (Days)<=45 THEN '45' WHEN (Days)>=46 AND (Days)<=60 THEN '60' WHEN (Days)>=61 AND (Days)<=75 THEN '75' WHEN (Days)>=76 AND (Days)<=90 THEN '90' WHEN (Days)>=91 THEN '90ABOVE' END)  as Days,Name , Convert(Decimal(15,2),Sum(Balance)) as Balance from ("
                ' Unlike the creditors' version, the balance is not negated here.
                Reportbutton.Tag = Reportbutton.Tag & " Select DATEDIFF (Day,(date),'#fromdate#') as Days,Name,Sum(Balance) as Balance  from ("
                ' Only accounts whose overall ledger balance is positive are included.
                Reportbutton.Tag = Reportbutton.Tag & " Select Date, Account as Name,Balance*Symbol as Balance from Balancevoucher M Where Account in (Select ID from Master_Account M Where Parent='" + Replace(GroupTitle, "'", "''") + "') And Account In(Select Account from S_b_Accountledger m   group by Account having(Sum(debit)-Sum(Credit))>0 )  ) M Group By Name,Date  )N Group By Name,Days "
                Reportbutton.Tag = Reportbutton.Tag & " )  SELECT (Select Name from Master_Account where ID=QTY.Name) as Name,(Select Parent from Master_Account where ID=QTY.Name) as Groupname,[15],[30],[45],[60],[75],[90],[90ABOVE],isnull([15],0)+isnull([30],0)+isnull([45],0)+isnull([60],0)+isnull([75],0)+isnull([90],0)+isnull([90ABOVE],0)  as Balance FROM K PIVOT(Sum(Balance) for Days In ([15],[30],[45],[60],[75],[90],[90ABOVE]  )"
                Reportbutton.Tag = Reportbutton.Tag & " ) AS QTY"

                ' The next call on this pivot goes to the pending-bill detail branch.
                Reportbutton.Name = "AC_DEBTORS_BILL_BALANCE_SUMMARY"
                Reportbutton.AccessibleDescription = "2,3,4,5,6,7,8,9,~2,3,4,5,6,7,8,9,~Landscape~Sort1~Filter1"
                Reportbutton.Description = " Sales Product Summary from #fromdate# And #todate#"
                Reportbutton.AccessibleName = "#quick#$none$Quick$0" & vbCrLf & "#fromdate#$From$Date$0" & vbCrLf & "#todate#$To$Date$0" & vbCrLf & "#textname1#$#AllGroup#$AllGroup$0" & vbCrLf & "#textname2#$#CusSup#$Account$0" & vbCrLf & "#textname3#$#Product#$Product$0" & vbCrLf & "#textname4#$#POSCustomer#$POS Customer$0" & vbCrLf & "#textname5#$$$0" & vbCrLf & "#textname6#$$$0" & vbCrLf & "#textname7#$$$0" & vbCrLf & "#textname8#$$$0" & vbCrLf & "#textname9#$$$0"
                Report_Click(sender, e, Reportbutton.Tag, Reportbutton.AccessibleDescription, Reportbutton.Description, Reportbutton.AccessibleName, Reportbutton.Name, "Option", Nothing)
                OptionDialog(Reportname.AccessibleName, "Option")
                V = 1

            ElseIf Reportbutton.Name = "AC_DEBTORS_BILL_BALANCE_SUMMARY" Or Reportbutton.Name = "AC_CREDITORS_BILL_BALANCE_SUMMARY" Then
                ' Both aging pivots drill into the pending bills of the focused account.
                V = 1000
                ' Here the focused value is matched against the account Name, not the Parent, so
                ' it must be an account name from the pivot. Each bill row shows its mode, VNo,
                ' date, overdue days, invoice value, paid amount and signed balance.
                Reportbutton.Tag = "   Select Mode,(Select Name from Master_Account Where ID=M.Account) as Name,VNo,Convert(nvarchar(20),Date,103) as [Date_],OverDueDays as Days,Invoicevalue,Paid,Balance*Symbol as Balance from Balancevoucher M Where Account in (Select ID from Master_Account M Where Name='" + Replace(GroupTitle, "'", "''") + "')  "
                ' No branch in this method handles AC_AGE_BILL_BALANCE_DETAILED, so a further call
                ' does nothing.
                Reportbutton.Name = "AC_AGE_BILL_BALANCE_DETAILED"
                Reportbutton.AccessibleDescription = ",5,6,7,~,5,6,7~Landscape~Sort1~Filter1"
                Reportbutton.Description = " Pending Bill Detailed from #fromdate# And #todate#"
                Reportbutton.AccessibleName = "#quick#$none$Quick$0" & vbCrLf & "#fromdate#$From$Date$0" & vbCrLf & "#todate#$To$Date$0" & vbCrLf & "#textname1#$#AllGroup#$AllGroup$0" & vbCrLf & "#textname2#$#CusSup#$Account$0" & vbCrLf & "#textname3#$#Product#$Product$0" & vbCrLf & "#textname4#$#POSCustomer#$POS Customer$0" & vbCrLf & "#textname5#$$$0" & vbCrLf & "#textname6#$$$0" & vbCrLf & "#textname7#$$$0" & vbCrLf & "#textname8#$$$0" & vbCrLf & "#textname9#$$$0"
                Report_Click(sender, e, Reportbutton.Tag, Reportbutton.AccessibleDescription, Reportbutton.Description, Reportbutton.AccessibleName, Reportbutton.Name, "Option", Nothing)
                OptionDialog(Reportname.AccessibleName, "Option")
                V = 1
            ElseIf Reportbutton.Name = "PR_PRODUCT_CATEGORY_INFO" Then
                ' The category report drills into the product groups of the focused category.
                V = 1000
                ' Products are matched by their category name. IsNull turns a missing category
                ' into an empty name, so an empty title picks the products with no category. Each
                ' product's stock is receipts minus issues: a positive figure goes to Stock, a
                ' negative one to NegativeStock, and the other column gets 0. For example, 10
                ' received and 15 issued gives Stock 0 and NegativeStock -5. The totals are then
                ' grouped by parent group, with Items counting the products.
                Reportbutton.Tag = "   Select Groupname ,Count(*) as Items,Sum(Stock) as Stock,Sum(NegativeStock) as Negativestock from (Select Parent as Groupname, (Select Convert(Decimal(15,2),Case When Sum(IsNull(Receipt,0))-Sum(IsNull(Issued,0))>0 Then Sum(IsNull(Receipt,0))-Sum(IsNull(Issued,0)) else 0 end ) from Stockledger Where   Product =S.ID) as Stock,(Select Convert(Decimal(15,2),Case When Sum(IsNull(Receipt,0))-Sum(IsNull(Issued,0))<0 Then Sum(IsNull(Receipt,0))-Sum(IsNull(Issued,0)) else 0 end ) from Stockledger Where   Product =S.ID) as NegativeStock from Master_Product S Where IsGroup=0 And  IsNull((Select Name from Master_Benefit Where S.Benefitname=id ),'')='" & Replace(GroupTitle, "'", "''") & "'  )T Group By Groupname     "
                ' The next call on this summary goes to the product group branch.
                Reportbutton.Name = "PR_PRODUCT_GROUP_INFO"
                Reportbutton.AccessibleDescription = ",1,2,3,~,1,2,3,~Portrait~Sort1~Filter1"
                Reportbutton.Description = " Category Summary from #fromdate# And #todate#"
                Reportbutton.AccessibleName = "#quick#$none$Quick$0" & vbCrLf & "#fromdate#$From$Date$0" & vbCrLf & "#todate#$To$Date$0" & vbCrLf & "#textname1#$#Benefit#$Benefit$1" & vbCrLf & "#textname2#$#CusSup#$Account$0" & vbCrLf & "#textname3#$#Product#$Product$0" & vbCrLf & "#textname4#$#POSCustomer#$POS Customer$0" & vbCrLf & "#textname5#$$$0" & vbCrLf & "#textname6#$$$0" & vbCrLf & "#textname7#$$$0" & vbCrLf & "#textname8#$$$0" & vbCrLf & "#textname9#$$$0"
                Report_Click(sender, e, Reportbutton.Tag, Reportbutton.AccessibleDescription, Reportbutton.Description, Reportbutton.AccessibleName, Reportbutton.Name, "Option", Nothing)
                OptionDialog(Reportname.AccessibleName, "Option")
                V = 1
            ElseIf Reportbutton.Name = "PR_PRODUCT_GROUP_INFO" Then
                ' The product group report drills into the individual products of the focused
                ' group.
                V = 1000
                ' The focused group becomes #textname2#. The supplier and product filters are
                ' cleared, so the product list is narrowed by group only.
                Ttextname2.Text = GroupTitle
                Ttextname1.Text = ""
                Ttextname3.Text = ""
                ' Each optional filter has the form (field='#textnameN#' or ''='#textnameN#'), so
                ' an empty filter matches everything. Only active products (Status 0 or null) that
                ' are not groups are listed. Stock Status is Minimum when receipts minus issues is
                ' at or below MinQty. For example, a stock of 3 with a MinQty of 5 is Minimum.
                Reportbutton.Tag = "   Select Name ,Parent as Groupname,(Select Name from Master_Benefit Where S.Benefitname=iD) as Category,Package as HSN,Barcode AS Code,Description,Case When Batch=0 Then 'No' Else 'Yes' End as IsBatch,Case When Inclrate =0 Then 'No' Else 'Yes' End as IsInclRate,Case When ExpiryDate  =0 Then 'No' Else 'Yes' End as IsExpDate,(Select Name from Master_Account Where ID=S.Tax) as GST,(Select Convert(Decimal(15,2),Case When Sum(IsNull(Receipt,0))-Sum(IsNull(Issued,0))>0 Then Sum(IsNull(Receipt,0))-Sum(IsNull(Issued,0)) else 0 end ) from Stockledger Where  " + Companyname + " Product =S.ID) as Stock,(Select Convert(Decimal(15,2),Case When Sum(IsNull(Receipt,0))-Sum(IsNull(Issued,0))<0 Then Sum(IsNull(Receipt,0))-Sum(IsNull(Issued,0)) else 0 end ) from Stockledger Where  " + Companyname + " Product =S.ID) as NegativeStock,Convert(Decimal(15,2),MinQty) as MinQty,(Select Case When  IsNull((Sum(IsNull(Receipt,0))-Sum(IsNull(Issued,0))),0)<=S.Minqty then 'Minimum' else 'Normal' End  from Stockledger Where  " + Companyname + " Product =S.ID) as [Stock Status],'' as Hints from Master_Product S Where ISGroup=0 And  (isnull((Select Name from Master_Benefit Where S.BenefitName=ID),'')='#textname5#' or '#textname5#'='')   And IsNull(Status,0)=0 And (Parent='#textname2#'   or ''='#textname2#') and (Name='#textname3#'  or ''='#textname3#') And (Supplier in (Select ID from Master_Account Where  Name='#textname1#'    )or ''='#textname1#') And ((Select Case When  IsNull((Sum(IsNull(Receipt,0))-Sum(IsNull(Issued,0))),0)<=S.Minqty then 'Minimum' else 'Normal' End  from Stockledger Where Product =S.ID)='#textname4#' or ''='#textname4#') Order By Parent ,Name     "
                ' No branch in this method handles PR_PRODUCTINFO, so a further call on this list
                ' does nothing.
                Reportbutton.Name = "PR_PRODUCTINFO"
                Reportbutton.AccessibleDescription = ",10,11,~,10,11,~Landscape~Sort1~Filter1"
                Reportbutton.Description = "#textname1# #textname2# #textname3# #textname4# Product Information"
                Reportbutton.AccessibleName = "#quick#$none$Quick$0" & vbCrLf & "#fromdate#$none$Date$0" & vbCrLf & "#todate#$none$Date$0" & vbCrLf & "#textname1#$#Supplier#$Supplier$1" & vbCrLf & "#textname2#$#ProductGroup#$Product Group$1" & vbCrLf & "#textname3#$#Product#$Product$1" & vbCrLf & "#textname4#$#Stocklevel#$Stock Info$1" & vbCrLf & "#textname5#$#Benefit#$Category$1" & vbCrLf & "#textname6#$$$0" & vbCrLf & "#textname7#$$$0" & vbCrLf & "#textname8#$$$0" & vbCrLf & "#textname9#$$$0"
                Report_Click(sender, e, Reportbutton.Tag, Reportbutton.AccessibleDescription, Reportbutton.Description, Reportbutton.AccessibleName, Reportbutton.Name, "Option", Nothing)
                OptionDialog(Reportname.AccessibleName, "Option")
                V = 1
            End If
        End If
    End Sub
End Class
