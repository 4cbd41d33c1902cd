' Shows a tile dashboard of daily and outstanding figures for one chosen date, and opens
' drill-down forms when a tile is clicked. The load handler sets the date tile to today. The
' tile's second element holds the display form of the date, and its Tag holds the yyyy-MM-dd form.
' LoadInformation then runs one scalar SQL query per tile, using that Tag date and, when the
' company-wise option is on, the current company. Clicking the date tile picks a new date and
' reruns LoadInformation. Each click handler builds a SQL string from the same Tag and company
' fragments and shows a report form modally.
Imports System.Windows.Forms
Imports DevExpress.XtraEditors
Public Class frmHome
    ''' <summary>
    ''' The date must be stored in Tag before LoadInformation runs, because every query inside it
    ''' compares CONVERT(DATE,DATE) against the Tag string rather than the displayed dd/MM/yyyy
    ''' text.
    ''' </summary>
    Private Sub frmHome_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.TL_Date.Elements(1).Text = Format(Now.Date, "dd/MM/yyyy")
        Me.TL_Date.Tag = Format(Now.Date, "yyyy-MM-dd")
        Call LoadInformation()
    End Sub
    ''' <summary>
    ''' CompanyWise holds the numeric company-wise option. The two fragments below stay empty unless
    ''' it is 1. They are shared with the click handlers, which rely on LoadInformation having
    ''' filled them first.
    ''' </summary>
    Dim CompanyWise As Integer = 0
    ''' <summary>
    ''' CompanyStr goes after an existing WHERE condition, so it starts with And.
    ''' </summary>
    Dim CompanyStr As String = ""
    ''' <summary>
    ''' CompanyStr1 goes directly after WHERE, so it ends with And and the next condition follows
    ''' it.
    ''' </summary>
    Dim CompanyStr1 As String = ""
    Public Sub LoadInformation()
        ' Val turns a missing or non-numeric option into 0, which leaves both fragments empty, so
        ' the queries cover every company.
        CompanyWise = Val(MAINFORM.GENERAL_OPTIONS_1("Companywise"))
        If CompanyWise = 1 Then
            ' Val makes the company id always a number inside the quotes. For example, a Tag of
            ' "7" gives "  And Company='7' ".
            CompanyStr = "  And Company='" & Val(MAINFORM.CompanyName.Tag) & "' "
            CompanyStr1 = "  Company='" & Val(MAINFORM.CompanyName.Tag) & "' And  "
        End If
        Dim Str As String = Nothing
        ' The dashboard account tile appears only when the Dash_Board_Account setting yields a
        ' non-zero Value1. Its name, balance and day credit are all looked up through that same
        ' setting.
        If SingleInteger("Select Value1 From General_Settings WHERE DESCRIPTION='Dash_Board_Account'", False) <> 0 Then
            TI_Dash_Board_Account.Visible = True
            TI_Dash_Board_Account.Text = SingleString("Select Name from Master_Account Where Id=(Select Value1 From General_Settings WHERE DESCRIPTION='Dash_Board_Account')")
            ' This is the closing balance up to and including the chosen date: the account's
            ' debits minus its credits, with a <= date comparison.
            Dim Dec As Decimal = SingleDecimal("Select Convert(Decimal(15,2),SUM(Debit )-Sum(Credit)) from  S_AccountLedger  Where AccountId=(Select Value1 From General_Settings WHERE DESCRIPTION='Dash_Board_Account') and CONVERT(DATE,DATE)<='" & TL_Date.Tag & "' " & CompanyStr & "")
            Str = ""
            ' The sign picks the side. A balance of 1500 shows as Dr.1500, and -200.5 shows as
            ' Cr.200.5 through Math.Abs. Exactly zero takes the Else branch and shows Cr. followed
            ' by zero.
            If Dec > 0 Then
                Str = "Dr." & Dec
            Else
                Str = "Cr." & Math.Abs(Dec)
            End If
            TI_Dash_Board_Account.Elements(1).Text = Str

            ' Unlike the balance, this uses = on the date, so it shows only the credits posted on
            ' the chosen day.
            TI_Dash_Board_Account.Elements(2).Text = SingleDecimal("Select Convert(Decimal(15,2),Sum(Credit)) from  S_AccountLedger  Where AccountId=(Select Value1 From General_Settings WHERE DESCRIPTION='Dash_Board_Account') and CONVERT(DATE,DATE)='" & TL_Date.Tag & "' " & CompanyStr & "")
        Else
            TI_Dash_Board_Account.Visible = False
        End If

        ' Element 1 is the day's total invoice value. Element 2 is the cash received minus cash
        ' refunded. IsNull keeps one empty sum from turning the whole difference into null.
        TI_Sales.Elements(1).Text = SingleDecimal("select Convert(Decimal(15,2),SUM(invoicevalue )) as Sales from Sales_Header  Where  CONVERT(DATE,DATE)='" & TL_Date.Tag & "' " & CompanyStr & "")
        TI_Sales.Elements(2).Text = SingleDecimal("select Convert(Decimal(15,2),IsNull(SUM(Cashreceipt ),0)-IsNull(Sum(Cashrefund),0) )  as Sales from Sales_Header  Where  CONVERT(DATE,DATE)='" & TL_Date.Tag & "' " & CompanyStr & "")
        ' The cash tile is the day's net Dailybook movement, credit minus debit, with null sides
        ' counted as zero.
        TI_Cash.Elements(1).Text = SingleDecimal("Select Sum(isnull(Credit,0)-isnull(Debit,0)) as Amount From Dailybook Where  CONVERT(DATE,DATE)='" & TL_Date.Tag & "' " & CompanyStr & "")
        ' The unsettled part of the day's sales is the invoice value minus cash net of refunds,
        ' bank receipts and vouchers. For example, invoice 1000, cash 300, refund 50, bank 200 and
        ' voucher 100 give 1000 - (300 - 50 + 200 + 100) = 450.
        TI_Credit.Elements(1).Text = SingleDecimal("select Convert(Decimal(15,2),SUM(invoicevalue )-(IsNull(SUM(Cashreceipt ),0)-IsNull(Sum(Cashrefund),0)+isnull(sum(bankreceipt),0)+isnull(sum(voucher),0)))  as Sales from Sales_Header  Where  CONVERT(DATE,DATE)='" & TL_Date.Tag & "' " & CompanyStr & "")
        TI_Bank.Elements(1).Text = SingleDecimal("select Convert(Decimal(15,2),IsNull(SUM(BankReceipt ),0) )  as Sales from Sales_Header  Where  CONVERT(DATE,DATE)='" & TL_Date.Tag & "' " & CompanyStr & "")

        ' No date filter applies here. The inner query nets each account's ledger and keeps
        ' accounts with a debit excess, and the outer query sums their absolute values. For
        ' example, accounts at +500, +300 and -200 give a receivable of 800.
        TI_Receivable.Elements(1).Text = SingleDecimal("Select Sum(Sales) from (select Convert(Decimal(15,2),abs(SUM(Debit-Credit ))) as Sales from S_B_AccountLedger  p  Where " & CompanyStr1 & " Account in (Select ID from Master_Account Where AccountType in (3,4)) group by ACCOUNT  having IsNull((SUM(Debit)-SUM(Credit)),0)>0 )T  ")
        ' This mirrors the receivable query but keeps the negative balances. With the same three
        ' accounts, the payable is 200.
        TI_Payable.Elements(1).Text = SingleDecimal("Select Sum(Sales) from (select Convert(Decimal(15,2),abs(SUM(Debit-Credit ))) as Sales from S_B_AccountLedger  p  Where " & CompanyStr1 & "Account in (Select ID from Master_Account Where AccountType in (3,4)) group by ACCOUNT  having IsNull((SUM(Debit)-SUM(Credit)),0)<0 )T ")


        ' Receipts and payments are the debit and credit sides of the day's Cash_Header rows, with
        ' zero-valued rows excluded.
        TI_Receipt.Elements(1).Text = SingleDecimal("Select Convert(Decimal(15,2),SUM(Debit )) from Cash_Header  Where Debit<>0   And CONVERT(DATE,DATE)='" & TL_Date.Tag & "'" & CompanyStr & "")
        TI_Payment.Elements(1).Text = SingleDecimal("Select Convert(Decimal(15,2),SUM(Credit )) from Cash_Header  Where Credit<>0  And CONVERT(DATE,DATE)='" & TL_Date.Tag & "'" & CompanyStr & "")

        ' Expense and income lines come from Cash_Body. A line counts when its voucher's header
        ' falls on the chosen date and its account has type 9 or 10. The debit side is summed here
        ' and the credit side for income.
        TI_Expense.Elements(1).Text = SingleDecimal("Select Convert(Decimal(15,2),SUM(Debit )) from Cash_Body   Where Debit<>0  And  VNo In (Select VNo from Cash_Header Where CONVERT(DATE,DATE) ='" & TL_Date.Tag & "') and Account  In (select ID from Master_Account where AccountType in (10,9))" & CompanyStr & "")
        TI_Income.Elements(1).Text = SingleDecimal("Select Convert(Decimal(15,2),SUM(Credit )) from Cash_Body   Where Credit<>0  And VNo In (Select VNo from Cash_Header Where CONVERT(DATE,DATE) ='" & TL_Date.Tag & "') and Account  In (select ID from Master_Account where AccountType in (10,9))" & CompanyStr & "")

        ' This sums bank receipts up to the chosen date whose UPI status is neither CLEARED nor
        ' CANCELLED. A null status counts as not yet settled.
        UPI_Verify.Elements(1).Text = SingleDecimal("select sum(BankReceipt) as Amount from Sales_Header M Where  CONVERT(DATE,DATE)<='" & TL_Date.Tag & "' AND isnull(BankReceipt,0)<>0 And IsNull(UPIStatus,'') NOT IN('CLEARED','CANCELLED') " & CompanyStr & "")
        ' The two post-dated cheque tiles ignore the chosen date. They sum cheque lines whose
        ' header status is Pending or null, the credit side for receipts and the debit side for
        ' payments.
        TI_PDCReceipt.Elements(1).Text = SingleDecimal("Select Convert(Decimal(15,2),SUM(Credit )) from Cash_Body   Where Credit<>0  And Type='Cheque' and VNo in (Select VNo from Cash_header Where  IsNull(ChequeStatus,'Pending')='Pending') " & CompanyStr & "")
        TI_PDCPayment.Elements(1).Text = SingleDecimal("Select Convert(Decimal(15,2),SUM(Debit )) from Cash_Body   Where Debit<>0  And Type='Cheque' and VNo in (Select VNo from Cash_header Where  IsNull(ChequeStatus,'Pending')='Pending')" & CompanyStr & "")
        ' This counts pending sales orders (Remarks6 null or PENDING) owned by the current
        ' company, whatever the company-wise option says. An order belongs to the company of its
        ' location. An order with a null or 0 location falls back to the company's default
        ' location.
        TI_Order_Alert.Elements(1).Text = SingleDecimal("Select Count(*) from Salesorder_Header h where IsNull(Remarks6,'PENDING')='PENDING' and  " & Val(MAINFORM.CompanyName.Tag) & "=(Select max(company) from Master_location where id=(case when Isnull(h.OrderLocation,0)=0 then (Select max(defaultlocation) from Master_company where id=" & Val(MAINFORM.CompanyName.Tag) & ") else   Isnull(OrderLocation,0) end))")
        ' This counts pending internal transfers for the current company, again regardless of the
        ' company-wise option.
        TI_Internaltransfer.Elements(1).Text = SingleDecimal("Select count(*)  from Production_Header  sh Where SH.type='InternalTransfer' and IsNull(remarks6,'PENDING')='PENDING' and Sh.company=" & Val(MAINFORM.CompanyName.Tag))
        TI_Agebalance.Elements(0).Text = "15 Days AGE Balance"
        ' The union gives each type-3 account one row with the company start date and its ledger
        ' balance, plus one row with its latest sale date and a zero balance. Grouping by Name and
        ' Phone1 therefore yields the balance and the later of the two dates. Customers with a
        ' positive balance whose latest date is at least 15 days before the chosen date are
        ' summed. A last sale 20 days back counts; one 10 days back does not.
        TI_Agebalance.Elements(1).Text = SingleInteger("Select SUM(Balance) from (Select  Convert(Decimal(15,2),Sum(Balance)) as Balance from (  Select (Select Startdate from Master_Company Where ID=" & MAINFORM.CompanyName.Tag & ") as Date,Phone1,Name,(Select SUM(IsNull(Debit,0)-ISNULL(Credit,0)) from S_Accountledger  Where " & CompanyStr1 & " M.ID=AccountID) as Balance  from Master_Account M Where AccountType In (3)   Union All   Select Max(date) as Date,(Select Phone1  from Master_Account Where ID=M.Account ) as Phone1,(Select Name from Master_Account Where ID=M.Account ) as Name,0 as Balance from Sales_Header M Where " & CompanyStr1 & " Account In (Select ID from Master_Account Where   AccountType In (3))  Group By Account  )T  group by Name,Phone1 Having SUM(Balance)>0 And Datediff(Day,Max(Date),'" & TL_Date.Tag & "')>=15 )K ", False)


        Try
            ' The points tile shows only when the POINTS option equals POINTINCENTIVES. It counts
            ' distinct points customers on sales that have no point discount. Any error is
            ' swallowed, leaving the tile's visibility as it was.
            If MAINFORM.GENERAL_OPTIONS_4("POINTS") = "POINTINCENTIVES" Then
                TL_PointsIncentives.Visible = True
                TL_PointsIncentives.Elements(1).Text = SingleInteger("Select count(*) from (select pointscustomer from sales_header where " & CompanyStr1 & " isnull(Pointdiscount,0)=0 and isnull(PointsCustomer,0) <>0 group By PointsCustomer)T", False)
            Else
                TL_PointsIncentives.Visible = False
            End If
        Catch ex As Exception

        End Try

        Try

            ' The option key includes the user type caption, so each user type can have its own
            ' list. The value holds tile names joined by "+". For example, "TI_Sales+TI_Cash"
            ' hides those two tiles.
            Dim D_Key As String = MAINFORM.GENERAL_OPTIONS_1("DASHBOARD_HIDE_" & MAINFORM.Usertype.Caption)

            If D_Key IsNot Nothing Then
                Dim Arr() As String = D_Key.Split("+"c)
                For I As Integer = 0 To Arr.Count - 1
                    ' Each name is looked up group by group. The first group that holds an item by
                    ' that name has it hidden, and the loop then moves on to the next name.
                    For Each GR1 As TileGroup In TileControl1.Groups
                        Dim SHitem As TileItem = GR1.Items(Arr(I))
                        If SHitem IsNot Nothing Then
                            SHitem.Visible = False
                            Exit For
                        End If
                    Next
                Next
            End If
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' The receivable tile passes Tag 0 to the balance dashboard, and the payable tile passes Tag
    ''' 1, together with their titles. The dialog result is not used.
    ''' </summary>
    Private Sub TI_Receivable_ItemClick(sender As System.Object, e As DevExpress.XtraEditors.TileItemEventArgs) Handles TI_Receivable.ItemClick
        Dim FRM As New TELVIRIX_Balance_Dashboard
        FRM.Title.Text = "Receivable"
        FRM.Tag = 0
        If FRM.ShowDialog = Windows.Forms.DialogResult.OK Then
        End If
    End Sub
    Private Sub TI_Payable_ItemClick(sender As System.Object, e As DevExpress.XtraEditors.TileItemEventArgs) Handles TI_Payable.ItemClick
        Dim FRM As New TELVIRIX_Balance_Dashboard
        FRM.Title.Text = "Payable Balance"
        FRM.Tag = 1
        If FRM.ShowDialog = Windows.Forms.DialogResult.OK Then
        End If
    End Sub
    ''' <summary>
    ''' This lists the debit lines of Cash_Body whose voucher header is dated on the chosen day.
    ''' Each line shows the account name, phone and overall ledger balance. The column aliases
    ''' CName, Contact, VNo, Balance and NetAmount recur in every report query in this class.
    ''' </summary>
    Private Sub TI_Payment_ItemClick(sender As Object, e As DevExpress.XtraEditors.TileItemEventArgs) Handles TI_Payment.ItemClick
        Dim FRM As New TELVIRIX_Short_Report
        FRM.Text = "Payment"
        FRM.Query = "Select (Select Name from Master_Account where sh.Account =ID) as CName,(Select Phone1  from Master_Account where sh.Account =ID) as Contact,VNo,IsNull((Select SUM(Debit)-SUM(Credit) from   S_B_AccountLedger  Where " & CompanyStr1 & "  Sh.Account  =Account),0) as Balance,Debit as NetAmount   from Cash_Body  sh Where " & CompanyStr1 & " IsNull(Debit,0)<>0 And  VNo In (Select VNo from Cash_Header where date ='" & TL_Date.Tag & "') "
        If FRM.ShowDialog = Windows.Forms.DialogResult.OK Then
        End If
    End Sub
    ''' <summary>
    ''' The cheque date column is hidden for this list. The query lists the chosen day's invoices
    ''' whose unsettled amount, computed as in the credit tile, is non-zero.
    ''' </summary>
    Private Sub TI_Credit_ItemClick(sender As Object, e As DevExpress.XtraEditors.TileItemEventArgs) Handles TI_Credit.ItemClick
        Dim FRM As New TELVIRIX_Short_Report
        FRM.Text = "Credit"
        FRM.Chequedate.Visible = False
        FRM.Query = "Select (Select Name from Master_Account where sh.Account =ID) as CName,(Select Phone1  from Master_Account where " & CompanyStr1 & "  sh.Account =ID) as Contact,VNo,IsNull((Select SUM(Debit)-SUM(Credit) from   S_B_AccountLedger  Where " & CompanyStr1 & "  Sh.Account  =Account),0) as Balance, ISNULL(INVOICEVALUE,0)-((IsNull((Cashreceipt ),0)-IsNull((Cashrefund),0)+isnull((bankreceipt),0)+isnull((voucher),0))) as NetAmount   from Sales_Header sh Where  " & CompanyStr1 & "  (ISNULL(INVOICEVALUE,0)-((IsNull((Cashreceipt ),0)-IsNull((Cashrefund),0)+isnull((bankreceipt),0)+isnull((voucher),0))))<>0 And CONVERT(DATE,DATE)='" & TL_Date.Tag & "'"
        If FRM.ShowDialog = Windows.Forms.DialogResult.OK Then
        End If
    End Sub
    ''' <summary>
    ''' This lists the credit lines of Cash_Body whose voucher header falls on the chosen date, with
    ''' each account's ledger balance.
    ''' </summary>
    Private Sub TI_Receipt_ItemClick(sender As Object, e As DevExpress.XtraEditors.TileItemEventArgs) Handles TI_Receipt.ItemClick
        Dim FRM As New TELVIRIX_Short_Report
        FRM.Text = "Receipt"
        FRM.Query = "Select (Select Name from Master_Account where sh.Account =ID) as CName,(Select Phone1  from Master_Account where sh.Account =ID) as Contact,VNo,IsNull((Select SUM(Debit)-SUM(Credit) from   S_B_AccountLedger  Where " & CompanyStr1 & "  Sh.Account  =Account),0) as Balance,Credit as NetAmount   from Cash_Body  sh Where " & CompanyStr1 & "  IsNull(Credit,0)<>0  And  VNo In (Select VNo from Cash_Header where CONVERT(DATE,DATE) ='" & TL_Date.Tag & "') "
        If FRM.ShowDialog = Windows.Forms.DialogResult.OK Then
        End If
    End Sub
    ''' <summary>
    ''' This adds the cheque date (SQL Server style 3, dd/mm/yy), the cheque number and the header
    ''' status to the pending debit cheque lines. Rows are ordered by cheque date, with no filter on
    ''' the chosen date.
    ''' </summary>
    Private Sub TI_PDCPayment_ItemClick(sender As Object, e As DevExpress.XtraEditors.TileItemEventArgs) Handles TI_PDCPayment.ItemClick
        Dim FRM As New TELVIRIX_Short_Report
        FRM.Text = "PDC Payment"
        FRM.Query = "Select (Select Name from Master_Account where sh.Account =ID) as CName,(Select Phone1  from Master_Account where sh.Account =ID) as Contact,VNo,IsNull((Select SUM(Debit)-SUM(Credit) from   S_B_AccountLedger  Where  " & CompanyStr1 & " Sh.Account  =Account),0) as Balance,Convert(nvarchar(20),ChequeDate,3) as Cheque_date,Chequeno,Debit as NetAmount ,(Select IsNull(ChequeStatus,'PENDING') from CAsh_header where vno=sh.vno) as chequestatus  from Cash_Body  sh Where " & CompanyStr1 & "  Debit<>0  And Type='Cheque' and VNo in (Select VNo from Cash_header Where  IsNull(ChequeStatus,'Pending')='Pending') ORDER BY CHEQUEDATE  "
        If FRM.ShowDialog = Windows.Forms.DialogResult.OK Then
        End If
    End Sub
    ''' <summary>
    ''' The ownership rule for pending orders matches the order alert tile. CName joins the account
    ''' name with the first 10 characters of the company name. Constant columns fill the balance and
    ''' cheque slots.
    ''' </summary>
    Private Sub TI_Order_Alert_ItemClick(sender As Object, e As DevExpress.XtraEditors.TileItemEventArgs) Handles TI_Order_Alert.ItemClick
        Dim FRM As New TELVIRIX_Short_Report
        FRM.Text = "ORDER PENDING"
        FRM.Query = "Select (Select Name from Master_Account where sh.Account =ID)+'/'+(Select Left(Name,10) from Master_Company Where ID=Sh.company) as CName,(Select Phone1  from Master_Account where sh.Account =ID) as Contact,VNo,0 as Balance,'' as Cheque_date,'' as Chequeno,NetAmount ,Remarks6 as chequestatus  from Salesorder_Header  sh Where IsNull(Remarks6,'PENDING')='PENDING' and " & Val(MAINFORM.CompanyName.Tag) & "=(Select max(company) from Master_location where id=(case when Isnull(OrderLocation,0)=0 then (Select max(defaultlocation) from Master_company where id=" & Val(MAINFORM.CompanyName.Tag) & ") else   Isnull(OrderLocation,0) end))"
        If FRM.ShowDialog = Windows.Forms.DialogResult.OK Then
        End If
    End Sub
    ''' <summary>
    ''' This is the credit-side counterpart of the pending cheque payment list, with the same
    ''' columns and the same ordering by cheque date.
    ''' </summary>
    Private Sub TI_PDCReceipt_ItemClick(sender As Object, e As DevExpress.XtraEditors.TileItemEventArgs) Handles TI_PDCReceipt.ItemClick
        Dim FRM As New TELVIRIX_Short_Report
        FRM.Text = "PDC Receipt"
        FRM.Query = "Select (Select Name from Master_Account where sh.Account =ID) as CName,(Select Phone1  from Master_Account where sh.Account =ID) as Contact,VNo,IsNull((Select SUM(Debit)-SUM(Credit) from   S_B_AccountLedger  Where  " & CompanyStr1 & " Sh.Account  =Account),0) as Balance,Convert(nvarchar(20),ChequeDate,3) as Cheque_date,Chequeno,Credit as NetAmount,(Select IsNull(ChequeStatus,'PENDING') from CAsh_header where vno=sh.vno) as chequestatus   from Cash_Body  sh Where " & CompanyStr1 & " Credit<>0  And Type='Cheque' and VNo in (Select VNo from Cash_header Where  IsNull(ChequeStatus,'Pending')='Pending') ORDER BY CHEQUEDATE "
        If FRM.ShowDialog = Windows.Forms.DialogResult.OK Then
        End If
    End Sub
    ''' <summary>
    ''' The UPI form receives the yyyy-MM-dd Tag string as its date.
    ''' </summary>
    Private Sub UPI_Verify_ItemClick(sender As Object, e As DevExpress.XtraEditors.TileItemEventArgs) Handles UPI_Verify.ItemClick
        Dim FRM As New TELVIRIX_Short_UPI
        FRM.DATEVALUE = Me.TL_Date.Tag
        If FRM.ShowDialog = Windows.Forms.DialogResult.OK Then

        End If
    End Sub
    ''' <summary>
    ''' This lists the day's credit lines on type 9 or 10 accounts, matching the income tile.
    ''' </summary>
    Private Sub TI_Income_ItemClick(sender As Object, e As DevExpress.XtraEditors.TileItemEventArgs) Handles TI_Income.ItemClick
        Dim FRM As New TELVIRIX_Short_Report
        FRM.Text = "Incomes"
        FRM.Query = "Select (Select Name from Master_Account where sh.Account =ID) as CName,(Select Phone1  from Master_Account where sh.Account =ID) as Contact,VNo,IsNull((Select SUM(Debit)-SUM(Credit) from   S_B_AccountLedger  Where " & CompanyStr1 & "  Sh.Account  =Account),0) as Balance,Credit as NetAmount   from Cash_Body  sh Where " & CompanyStr1 & " IsNull(Credit,0)<>0  And  VNo In (Select VNo from Cash_Header where CONVERT(DATE,DATE) ='" & TL_Date.Tag & "') and Account  In (select ID from Master_Account where AccountType in (10,9))"
        If FRM.ShowDialog = Windows.Forms.DialogResult.OK Then
        End If
    End Sub
    ''' <summary>
    ''' This lists the day's debit lines on type 9 or 10 accounts, matching the expense tile.
    ''' </summary>
    Private Sub TI_Expense_ItemClick(sender As Object, e As DevExpress.XtraEditors.TileItemEventArgs) Handles TI_Expense.ItemClick
        Dim FRM As New TELVIRIX_Short_Report
        FRM.Text = "Expenses"
        FRM.Query = "Select (Select Name from Master_Account where sh.Account =ID) as CName,(Select Phone1  from Master_Account where sh.Account =ID) as Contact,VNo,IsNull((Select SUM(Debit)-SUM(Credit) from   S_B_AccountLedger  Where  " & CompanyStr1 & "  Sh.Account  =Account),0) as Balance,Debit as NETAmount   from Cash_Body  sh Where " & CompanyStr1 & "  IsNull(Debit,0)<>0 And  VNo In (Select VNo from Cash_Header where CONVERT(DATE,DATE) ='" & TL_Date.Tag & "') and Account  In (select ID from Master_Account where AccountType in (10,9))"
        If FRM.ShowDialog = Windows.Forms.DialogResult.OK Then
        End If
    End Sub
    Private Sub TI_Sales_ItemClick(sender As Object, e As DevExpress.XtraEditors.TileItemEventArgs) Handles TI_Sales.ItemClick

    End Sub

    ''' <summary>
    ''' This uses the same union and grouping as the age balance tile. The VNo column carries the
    ''' day count since the latest date, measured against today's date, while the 15-day cut uses
    ''' the chosen date. Rows are ordered by that day count, highest first.
    ''' </summary>
    Private Sub TI_Agebalance_ItemClick(sender As Object, e As DevExpress.XtraEditors.TileItemEventArgs) Handles TI_Agebalance.ItemClick
        Dim FRM As New TELVIRIX_Short_Report
        FRM.Text = "15 AGE Balance"
        FRM.Query = "Select  Name as CName,Phone1 as Contact,Datediff(Day,Max(Date),'" & Format(Date.Today, "yyyy-MM-dd") & "') as VNo ,0 as Netamount, Convert(Decimal(15,2),Sum(Balance)) as Balance from (  Select (Select Startdate from Master_Company Where ID=" & MAINFORM.CompanyName.Tag & ") as Date,Phone1,Name,(Select SUM(IsNull(Debit,0)-ISNULL(Credit,0)) from S_B_AccountLedger  Where " & CompanyStr1 & "  M.ID=Account) as Balance  from Master_Account M Where AccountType In (3)   Union All   Select Max(date) as Date,(Select Phone1  from Master_Account Where ID=M.Account ) as Phone1,(Select Name from Master_Account Where ID=M.Account ) as Name,0 as Balance from Sales_Header M Where " & CompanyStr1 & "  Account In (Select ID from Master_Account Where   AccountType In (3))  Group By Account  )T  group by Name,Phone1 Having SUM(Balance)>0 And Datediff(Day,Max(Date),'" & TL_Date.Tag & "')>=15 Order BY VNo Desc"
        If FRM.ShowDialog = Windows.Forms.DialogResult.OK Then
        End If
    End Sub
    ''' <summary>
    ''' This opens the balance dashboard with only the title set; no Tag is passed.
    ''' </summary>
    Private Sub TI_Pointsincentives_ItemClick(sender As Object, e As DevExpress.XtraEditors.TileItemEventArgs) Handles TL_PointsIncentives.ItemClick
        Dim FRM As New TELVIRIX_Balance_Dashboard
        FRM.Title.Text = "Incentives"
        If FRM.ShowDialog = Windows.Forms.DialogResult.OK Then
        End If
    End Sub
    ''' <summary>
    ''' The calendar opens on the current Tag date. On OK, both the text and the Tag are updated
    ''' before LoadInformation reruns, so every tile follows the new date. Any error is shown in a
    ''' message box, and Using disposes the calendar form.
    ''' </summary>
    Private Sub TL_Date_ItemClick(sender As Object, e As DevExpress.XtraEditors.TileItemEventArgs) Handles TL_Date.ItemClick
        Try
            Using FRM As New frmMonthCalender()
                FRM.MCalender.SetDate(TL_Date.Tag)
                If FRM.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Me.TL_Date.Elements(1).Text = Format(FRM.MCalender.SelectionStart.Date, "dd/MM/yyyy")
                    Me.TL_Date.Tag = Format(FRM.MCalender.SelectionStart.Date, "yyyy-MM-dd")
                    Call LoadInformation()
                End If
            End Using
        Catch ex As Exception
            MessageBox.Show(ex.Message)

        End Try
    End Sub
    ''' <summary>
    ''' CName shows the source company, taken as the highest company on the voucher's
    ''' rawmaterial_body lines, then "(To-&gt;)", then the destination company.
    ''' </summary>
    Private Sub BTN_Internaltransfer_ItemClick(sender As Object, e As DevExpress.XtraEditors.TileItemEventArgs) Handles TI_Internaltransfer.ItemClick
        Try

            Dim FRM As New TELVIRIX_Short_Report
            FRM.Text = "INTERNAL TRANSFER"
            FRM.Query = "Select (Select Name from Master_COMPANY where (select max(company) from rawmaterial_body where vno=sh.vno) =ID)+' (To->) '+(Select Left(Name,10) from Master_Company Where ID=Sh.company) as CName,(Select Phone1  from Master_Account where sh.Account =ID) as Contact,VNo,0 as Balance,'' as Cheque_date,'' as Chequeno,NetAmount ,Remarks6 as chequestatus  from Production_Header  sh Where SH.type='InternalTransfer' AND IsNull(remarks6,'PENDING')='PENDING' and Sh.company=" & Val(MAINFORM.CompanyName.Tag)
            If FRM.ShowDialog = Windows.Forms.DialogResult.OK Then
            End If

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' This scans the main form's open documents for one captioned "Chart" and brings it forward. A
    ''' new chart form is created as an MDI child, with the main panel hidden, only when none is
    ''' found. The caption set below must stay "Chart" for that lookup to match.
    ''' </summary>
    Private Sub TI_Chart_ItemClick(sender As Object, e As DevExpress.XtraEditors.TileItemEventArgs) Handles TI_Chart.ItemClick
        Try
            Dim i As Integer
            Dim Exist As Integer = 0
            For i = 0 To MAINFORM.DocumentManager1.View.Documents.Count - 1
                If MAINFORM.DocumentManager1.View.Documents(i).Caption = "Chart" Then
                    MAINFORM.DocumentManager1.View.Documents(i).Form.Select()
                    Exist = 1
                End If
            Next
            If Exist = 0 Then
                Dim FRM As New frmChart
                FRM.Text = "Chart"
                FRM.MdiParent = MAINFORM
                FRM.Show()
                MAINFORM.MainPanel.Visible = False
            End If
        Catch ex As Exception

        End Try
    End Sub
End Class
