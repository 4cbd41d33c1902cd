Imports DevExpress.XtraBars

''' <summary>
''' The report catalogue: for every report item of the ribbon, the values MAINFORM.LoadReport
''' copies onto MASTER_REPORT2.Reportbutton:
''' Tag = the query (#fromdate#, #todate#, #textname1#…#textname9#, #company#, #BillToBill#, #Pivot…# are
''' filled by MASTER_REPORT2.OptionValue);
''' AccessibleName = the option fields, one line each "#field#$lookup$Label$visible";
''' AccessibleDescription = "right-aligned columns~summed columns~Portrait|Landscape~SortN~FilterN";
''' Description = the subtitle.
''' Column positions matter where MASTER_REPORT2.GridAdjust treats a report by name (running
''' balances, stock ledger, grouping, group footers) and where Show_Data drills down on the
''' focused first column.
''' </summary>
Public Module ReportCatalogue

    ''' <summary>
    ''' Holds one catalogue entry. Apply copies Query, Options, Layout and Subtitle onto the ribbon
    ''' item whose name equals Name, and Reports_Of filters on Area. Area holds the upper-case words
    ''' SALES, PURCHASE, PRODUCT, ACCOUNT, FINAL, PROFIT or PAYROLL, as the Add calls below pass
    ''' them.
    ''' </summary>
    Public Class ReportDef
        Public Name As String
        Public Area As String
        Public Query As String
        Public Options As String
        Public Layout As String
        Public Subtitle As String
    End Class

    ''' <summary>
    ''' Shared module state that Co and the stock-level subqueries of the product information
    ''' reports read while the query strings are built. Catalogue sets it at the start of every
    ''' call, so it only matters during that build. Each later call replaces it, including the call
    ''' Reports_Of makes with the default arguments, which leaves it False.
    ''' </summary>
    Private Company_Wise As Boolean = False

#Region "Builders"
    ''' <summary>
    ''' The option spec: quick-date and the two dates shown when Dates is True, then up to nine
    ''' text fields written "#Lookup#|Label".
    ''' </summary>
    Private Function Opt(ByVal Dates As Boolean, ByVal ParamArray Fields() As String) As String
        ' The same visibility flag is written to all three date slots. A report therefore shows
        ' the quick-date choice and both dates together, or none of them.
        Dim D As String = If(Dates, "1", "0")
        ' The three date lines always come first, each in the "#field#$lookup$Label$visible" form
        ' with lookup none. Opt(True) starts with "#quick#$none$Quick$1" and then has the From
        ' Date and To Date lines, both ending in $1.
        Dim S As String = "#quick#$none$Quick$" & D & vbCrLf & "#fromdate#$none$From Date$" & D & vbCrLf & "#todate#$none$To Date$" & D
        ' Exactly nine text slots are always written, so the spec has twelve lines whatever number
        ' of fields is passed. Fields after the ninth are ignored.
        For i As Integer = 1 To 9
            Dim Lookup As String = "", Label As String = "", Show As String = "0"
            ' A missing or empty field leaves its slot with an empty lookup, an empty label and
            ' visibility 0. So Opt(True, "", "#Product#|Product") hides slot 1 and shows slot 2.
            If i <= Fields.Length AndAlso Fields(i - 1) <> "" Then
                ' A non-empty field must contain a bar; without one, Split returns a single
                ' element and reading index 1 throws. The lookup part may be a #token# or a whole
                ' Select statement, as the cash, bank and entry type options use.
                Lookup = Fields(i - 1).Split("|"c)(0)
                Label = Fields(i - 1).Split("|"c)(1)
                Show = "1"
            End If
            ' With "#Customer#|Customer" in slot 1, this appends the line
            ' "#textname1#$#Customer#$Customer$1". An unused slot 2 gives "#textname2#$$$0".
            S &= vbCrLf & "#textname" & i & "#$" & Lookup & "$" & Label & "$" & Show
        Next
        Return S
    End Function

    ''' <summary>
    ''' Lay(",3,4,", ",3,", "Landscape") returns ",3,4,~,3,~Landscape~Sort1~Filter1". The filter
    ''' part is always Filter1, and only the running ledgers pass Sort0 instead of the default
    ''' Sort1. Column numbers in both lists count from zero: in the bill summary, 3 is Gross and 10
    ''' is Credit.
    ''' </summary>
    Private Function Lay(ByVal Cols As String, ByVal Sums As String, Optional ByVal Orient As String = "Portrait", Optional ByVal Sort As String = "Sort1") As String
        Return Cols & "~" & Sums & "~" & Orient & "~" & Sort & "~Filter1"
    End Function

    ''' <summary>Name of the account whose ID the expression gives.</summary>
    Private Function AN(ByVal Expr As String) As String
        ' Each of these name helpers returns a correlated subquery in parentheses, so Expr must
        ' name a column of the outer row. For example, AN("SH.Account") gives (Select Name from
        ' Master_Account Where ID=SH.Account). The result is the name shown in the column and also
        ' the value the option filters compare against.
        Return "(Select Name from Master_Account Where ID=" & Expr & ")"
    End Function
    Private Function PN(ByVal Expr As String) As String
        Return "(Select Name from Master_Product Where ID=" & Expr & ")"
    End Function
    Private Function UN(ByVal Expr As String) As String
        Return "(Select Name from Master_User Where ID=" & Expr & ")"
    End Function
    Private Function LN(ByVal Expr As String) As String
        Return "(Select Name from Master_Location Where ID=" & Expr & ")"
    End Function
    ''' <summary>
    ''' Style 103 of Convert gives dd/mm/yyyy text, which does not sort in date order. The ledgers
    ''' therefore also carry the raw date as NDate and sort on it, and the other reports sort on the
    ''' source date column.
    ''' </summary>
    Private Function DT(ByVal Expr As String) As String
        Return "Convert(nvarchar(20)," & Expr & ",103)"
    End Function
    ''' <summary>The date lies in the chosen period.</summary>
    Private Function Period(ByVal Expr As String) As String
        ' Both ends of the range are inclusive, and the Convert drops the time part, so a bill
        ' stamped late on #todate# still counts. The placeholders sit inside quotes, so the filled
        ' values must be date literals that SQL Server accepts.
        Return " Convert(Date," & Expr & ") Between '#fromdate#' And '#todate#' "
    End Function
    ''' <summary>Optional text filter: empty option text lets every row pass.</summary>
    Private Function F(ByVal N As Integer, ByVal Expr As String) As String
        ' F(1, "P.Parent") gives " And ('#textname1#'='' Or P.Parent='#textname1#') ". Because it
        ' starts with And, it must follow a Where that already has a condition. That is why
        ' callers put it after Period or after a fixed test such as IsNull(P.IsGroup,0)=0 or 1=1.
        Return " And ('#textname" & N & "#'='' Or " & Expr & "='#textname" & N & "#') "
    End Function
    ''' <summary>Company filter on company-wise books (General option Companywise): the signed-in company (#company#).</summary>
    Private Function Co(ByVal Alias_ As String) As String
        ' Returns empty text unless the current Catalogue call set Company_Wise. On books that are
        ' not company-wise, no query built here gains a company test.
        If Not Company_Wise Then Return ""
        ' With an alias the column is qualified: Co("SH") gives " And SH.Company=#company# ".
        ' Co("") gives the bare " And Company=#company# " for single-table queries. #company# is
        ' not quoted, so it must be filled with a number.
        Return " And " & If(Alias_ = "", "", Alias_ & ".") & "Company=#company# "
    End Function
    ''' <summary>
    ''' A product's rate (Purchaserate, SalesRate): the product screens keep it in the product's default price
    ''' list row (Master_Product.DefaultUnit); Master_Product's own where it has none.
    ''' </summary>
    Private Function PRate(ByVal Col As String, ByVal Expr As String) As String
        ' Takes the rate from the price-list row named by the product's DefaultUnit first, then
        ' from the product's own column, then falls back to 0. A product with no such price-list
        ' row and Purchaserate 40 gives 40; with neither, the result is 0. Expr appears twice in
        ' the text, so it is evaluated twice.
        Return "IsNull((Select PL." & Col & " from Master_Product MP Join Master_Pricelist PL On PL.ID=MP.DefaultUnit Where MP.ID=" & Expr & "),IsNull((Select " & Col & " from Master_Product Where ID=" & Expr & "),0))"
    End Function
    Private Function AccID(ByVal N As Integer) As String
        ' The option text names the account. Min(ID) picks one row when names repeat and yields
        ' NULL when none matches; then the AccountID tests match nothing and the ledgers built on
        ' it show only their opening line.
        Return "(Select Min(ID) from Master_Account Where Name='#textname" & N & "#')"
    End Function
#End Region

#Region "Catalogue"
    ''' <summary>
    ''' Entries are appended in call order. That order is what Reports_Of returns, REP_GENERATE
    ''' lists its buttons top to bottom in it, and the first entry of an area is the report the hub
    ''' opens when shown.
    ''' </summary>
    Private Sub Add(ByVal L As List(Of ReportDef), ByVal Area As String, ByVal Name As String, ByVal Query As String, ByVal Options As String, ByVal Layout As String, ByVal Subtitle As String)
        L.Add(New ReportDef With {.Area = Area, .Name = Name, .Query = Query, .Options = Options, .Layout = Layout, .Subtitle = Subtitle})
    End Sub

    ''' <summary>
    ''' The catalogue for the signed-in company (CompanyID) on company-wise books (Companywise).
    ''' </summary>
    Public Function Catalogue(Optional ByVal CompanyID As Long = 0, Optional ByVal Companywise As Boolean = False) As List(Of ReportDef)
        ' Company filtering needs both the flag and a positive company ID. With the defaults (0,
        ' False), Co adds nothing.
        Company_Wise = Companywise AndAlso CompanyID > 0
        ' The builders run in a fixed order (sales, purchase, stock, account, payroll) and fill
        ' one shared list. Every call rebuilds every query string from scratch.
        Dim L As New List(Of ReportDef)
        Sales_Reports(L)
        Purchase_Reports(L)
        Stock_Reports(L)
        Account_Reports(L)
        Payroll_Reports(L)
        Return L
    End Function

    ''' <summary>
    ''' Sales, order, points and profit reports. The profit entries are filed under PROFIT, which
    ''' Reports_Of also lists for the SALES area.
    ''' </summary>
    Private Sub Sales_Reports(ByVal L As List(Of ReportDef))
        ' A shared select list that ends in " from ", so the caller appends the table and its
        ' alias. Credit is what remains after cash, bank and voucher: InvoiceValue 1000 with
        ' CashReceipt 300, BankReceipt 200, Voucher 0 and CashRefund 0 gives Credit 500. Cash is
        ' receipt less refund, 300 here.
        Dim SHead As String = "Select SH.VNo," & DT("SH.Date") & " as Date," & AN("SH.Account") & " as Customer,Convert(Decimal(15,2),IsNull(SH.Gross,0)) as Gross,Convert(Decimal(15,2),IsNull(SH.Discount,0)) as Discount,Convert(Decimal(15,2),IsNull(SH.Taxable,0)) as Taxable,Convert(Decimal(15,2),IsNull(SH.Tax,0)) as Tax,Convert(Decimal(15,2),IsNull(SH.Netcharges,0)) as Netcharges,Convert(Decimal(15,2),IsNull(SH.InvoiceValue,0)) as [Invoice Value],Convert(Decimal(15,2),IsNull(SH.CashReceipt,0)-IsNull(SH.CashRefund,0)) as Cash,Convert(Decimal(15,2),IsNull(SH.InvoiceValue,0)-IsNull(SH.CashReceipt,0)-IsNull(SH.BankReceipt,0)-IsNull(SH.Voucher,0)+IsNull(SH.CashRefund,0)) as Credit," & UN("SH.Username") & " as Username from "
        ' Slot 1 filters on the customer name and slot 2 on the user name, both compared by name
        ' through the lookup subqueries rather than by ID.
        Dim SFilt As String = F(1, AN("SH.Account")) & F(2, UN("SH.Username"))
        ' Bills are ordered by date, then by ID, so the bills of one day appear in entry order.
        Add(L, "SALES", "SI_SALES_BILL_SUMMARY", SHead & "Sales_Header SH Where " & Period("SH.Date") & SFilt & Co("SH") & " Order By SH.Date,SH.ID",
            Opt(True, "#Customer#|Customer", "#User#|User"), Lay(",3,4,5,6,7,8,9,10,", ",3,4,5,6,7,8,9,10,", "Landscape"), "#textname1# #textname2# Sales Summary from #fromdate# To #todate#")

        ' Detailed rows come from Sales_Body joined to its header on VNo; the header supplies the
        ' date and customer, the line supplies the rest.
        Dim SBody As String = "Select SB.VNo," & DT("SH.Date") & " as Date," & AN("SH.Account") & " as Customer," & PN("SB.Product") & " as Product,Convert(Decimal(15,3),IsNull(SB.Quantity,0)) as Qty,Convert(Decimal(15,3),IsNull(SB.FreeProductQty,0)) as Free,Convert(Decimal(15,2),IsNull(SB.SalesRate,0)) as Rate,Convert(Decimal(15,2),IsNull(SB.Gross,0)) as Gross,Convert(Decimal(15,2),IsNull(SB.DiscountAmount,0)) as Discount,Convert(Decimal(15,2),IsNull(SB.TaxAmount,0)) as Tax,Convert(Decimal(15,2),IsNull(SB.NetAmount,0)) as Amount from "
        ' Slot 3 matches the product's Parent, the group name held on Master_Product, looked up
        ' per line.
        Dim BFilt As String = F(1, AN("SH.Account")) & F(2, PN("SB.Product")) & F(3, "(Select Parent from Master_Product Where ID=SB.Product)")
        ' Rate, column 6, is right-aligned but is not in the summed list, while quantity, free
        ' quantity and the amounts are.
        Add(L, "SALES", "SI_SALES_BILL_DETAILED", SBody & "Sales_Body SB Join Sales_Header SH On SH.VNo=SB.VNo Where " & Period("SH.Date") & BFilt & Co("SH") & " Order By SH.Date,SB.VNo,SB.ID",
            Opt(True, "#Customer#|Customer", "#Product#|Product", "#ProductGroup#|Product Group"), Lay(",4,5,6,7,8,9,10,", ",4,5,7,8,9,10,", "Landscape"), "#textname1# #textname2# #textname3# Sales Detailed from #fromdate# To #todate#")

        ' Gives one row per calendar day. Other/Credit subtracts only cash and adds refunds, so
        ' bank receipts stay in that column. Invoices of 1000 with cash 300 and bank 200 show 700
        ' here, where the bill summary's Credit shows 500.
        Add(L, "SALES", "SI_SALES_SHORTS_SUMMARY", "Select " & DT("Convert(Date,SH.Date)") & " as Date,Count(*) as Bills,Convert(Decimal(15,2),Sum(IsNull(SH.Gross,0))) as Gross,Convert(Decimal(15,2),Sum(IsNull(SH.Discount,0))) as Discount,Convert(Decimal(15,2),Sum(IsNull(SH.Tax,0))) as Tax,Convert(Decimal(15,2),Sum(IsNull(SH.InvoiceValue,0))) as [Invoice Value],Convert(Decimal(15,2),Sum(IsNull(SH.CashReceipt,0)-IsNull(SH.CashRefund,0))) as Cash,Convert(Decimal(15,2),Sum(IsNull(SH.InvoiceValue,0)-IsNull(SH.CashReceipt,0)+IsNull(SH.CashRefund,0))) as [Other/Credit] from Sales_Header SH Where " & Period("SH.Date") & Co("SH") & " Group By Convert(Date,SH.Date) Order By Convert(Date,SH.Date)",
            Opt(True), Lay(",1,2,3,4,5,6,7,", ",1,2,3,4,5,6,7,"), "Sales Short Summary from #fromdate# To #todate#")

        ' Groups by the stored user ID and shows the name; Order By 1 sorts on that name. Credit
        ' here leaves voucher amounts in, unlike the bill summary.
        Add(L, "SALES", "SI_SALES_USER_SUMMARY", "Select " & UN("SH.Username") & " as Username,Count(*) as Bills,Convert(Decimal(15,2),Sum(IsNull(SH.InvoiceValue,0))) as [Invoice Value],Convert(Decimal(15,2),Sum(IsNull(SH.CashReceipt,0)-IsNull(SH.CashRefund,0))) as Cash,Convert(Decimal(15,2),Sum(IsNull(SH.BankReceipt,0))) as Bank,Convert(Decimal(15,2),Sum(IsNull(SH.InvoiceValue,0)-IsNull(SH.CashReceipt,0)-IsNull(SH.BankReceipt,0)+IsNull(SH.CashRefund,0))) as Credit from Sales_Header SH Where " & Period("SH.Date") & F(1, UN("SH.Username")) & Co("SH") & " Group By SH.Username Order By 1",
            Opt(True, "#User#|User"), Lay(",1,2,3,4,5,", ",1,2,3,4,5,"), "#textname1# Sales User Summary from #fromdate# To #todate#")

        ' Takes the hour from Billingtime when it is set, otherwise from the bill date. Rows are
        ' ordered by day, then by hour (the third column), then by user name.
        Add(L, "SALES", "SI_SALES_USER_TIME_SUMMARY", "Select " & UN("SH.Username") & " as Username," & DT("Convert(Date,SH.Date)") & " as Date,DatePart(Hour,IsNull(SH.Billingtime,SH.Date)) as [Hour],Count(*) as Bills,Convert(Decimal(15,2),Sum(IsNull(SH.InvoiceValue,0))) as [Invoice Value] from Sales_Header SH Where " & Period("SH.Date") & F(1, UN("SH.Username")) & Co("SH") & " Group By SH.Username,Convert(Date,SH.Date),DatePart(Hour,IsNull(SH.Billingtime,SH.Date)) Order By Convert(Date,SH.Date),3,1",
            Opt(True, "#User#|User"), Lay(",3,4,", ",3,4,"), "#textname1# Sales User Time Summary from #fromdate# To #todate#")

        ' Gives one row per customer account. The Cash and Credit sums follow the same formulas as
        ' the bill summary, so they add up to its totals for the same filter.
        Add(L, "SALES", "SI_SALES_ACCOUNT_SUMMARY", "Select " & AN("SH.Account") & " as Customer,Count(*) as Bills,Convert(Decimal(15,2),Sum(IsNull(SH.Taxable,0))) as Taxable,Convert(Decimal(15,2),Sum(IsNull(SH.Tax,0))) as Tax,Convert(Decimal(15,2),Sum(IsNull(SH.InvoiceValue,0))) as [Invoice Value],Convert(Decimal(15,2),Sum(IsNull(SH.CashReceipt,0)-IsNull(SH.CashRefund,0))) as Cash,Convert(Decimal(15,2),Sum(IsNull(SH.InvoiceValue,0)-IsNull(SH.CashReceipt,0)-IsNull(SH.BankReceipt,0)-IsNull(SH.Voucher,0)+IsNull(SH.CashRefund,0))) as Credit from Sales_Header SH Where " & Period("SH.Date") & F(1, AN("SH.Account")) & Co("SH") & " Group By SH.Account Order By 1",
            Opt(True, "#Customer#|Customer"), Lay(",1,2,3,4,5,6,", ",1,2,3,4,5,6,"), "#textname1# Sales Account Summary from #fromdate# To #todate#")

        ' Sold Qty and Sales Value cover the period only; Last Sale and Stock cover all time. No
        ' quantity sold in the period gives Non Moving, fewer than five sale lines gives Slow
        ' Moving, and anything else gives Fast Moving. Three lines totalling 12 units is Slow
        ' Moving. Order By 3 Desc puts the highest sold quantity first.
        Add(L, "SALES", "SI_SALES_MOVEMENT_ANALYSIS", "Select P.Name as Product,P.Parent as Groupname,Convert(Decimal(15,3),IsNull((Select Sum(IsNull(SB.Quantity,0)) from Sales_Body SB Join Sales_Header SH On SH.VNo=SB.VNo Where SB.Product=P.ID And " & Period("SH.Date") & Co("SH") & "),0)) as [Sold Qty],Convert(Decimal(15,2),IsNull((Select Sum(IsNull(SB.NetAmount,0)) from Sales_Body SB Join Sales_Header SH On SH.VNo=SB.VNo Where SB.Product=P.ID And " & Period("SH.Date") & Co("SH") & "),0)) as [Sales Value],(Select " & DT("Max(SH.Date)") & " from Sales_Body SB Join Sales_Header SH On SH.VNo=SB.VNo Where SB.Product=P.ID) as [Last Sale],Convert(Decimal(15,3),IsNull((Select Sum(Receipt-Issued) from Report_StockLedger Where Product=P.ID),0)) as Stock,Case When IsNull((Select Sum(IsNull(SB.Quantity,0)) from Sales_Body SB Join Sales_Header SH On SH.VNo=SB.VNo Where SB.Product=P.ID And " & Period("SH.Date") & "),0)=0 Then 'Non Moving' When IsNull((Select Count(*) from Sales_Body SB Join Sales_Header SH On SH.VNo=SB.VNo Where SB.Product=P.ID And " & Period("SH.Date") & "),0)<5 Then 'Slow Moving' Else 'Fast Moving' End as Movement from Master_Product P Where IsNull(P.IsGroup,0)=0 " & F(1, "P.Parent") & F(2, "P.Name") & " Order By 3 Desc,1",
            Opt(True, "#ProductGroup#|Product Group", "#Product#|Product"), Lay(",2,3,5,", ",2,3,5,", "Landscape"), "#textname1# #textname2# Sales Movement Analysis from #fromdate# To #todate#")

        ' Products with no group fall under an empty group name, which sorts first. Only slot 1
        ' (group) is offered as a filter.
        Add(L, "SALES", "SI_SHORT_GROUPSUMMARY", "Select IsNull(P.Parent,'') as Groupname,Convert(Decimal(15,3),Sum(IsNull(SB.Quantity,0))) as Qty,Convert(Decimal(15,2),Sum(IsNull(SB.Taxable,0))) as Taxable,Convert(Decimal(15,2),Sum(IsNull(SB.TaxAmount,0))) as Tax,Convert(Decimal(15,2),Sum(IsNull(SB.NetAmount,0))) as Amount from Sales_Body SB Join Sales_Header SH On SH.VNo=SB.VNo Join Master_Product P On P.ID=SB.Product Where " & Period("SH.Date") & F(1, "P.Parent") & Co("SH") & " Group By P.Parent Order By 1",
            Opt(True, "#ProductGroup#|Product Group"), Lay(",1,2,3,4,", ",1,2,3,4,"), "#textname1# Sales Group Summary from #fromdate# To #todate#")

        ' Rows group by product name and group, so products sharing both merge into one row. Slot
        ' 3 narrows the lines to one customer.
        Add(L, "SALES", "SI_SALES_PRODUCT_SUMMARY", "Select P.Name as Product,P.Parent as Groupname,Convert(Decimal(15,3),Sum(IsNull(SB.Quantity,0))) as Qty,Convert(Decimal(15,3),Sum(IsNull(SB.FreeProductQty,0))) as Free,Convert(Decimal(15,2),Sum(IsNull(SB.Gross,0))) as Gross,Convert(Decimal(15,2),Sum(IsNull(SB.DiscountAmount,0))) as Discount,Convert(Decimal(15,2),Sum(IsNull(SB.TaxAmount,0))) as Tax,Convert(Decimal(15,2),Sum(IsNull(SB.NetAmount,0))) as Amount from Sales_Body SB Join Sales_Header SH On SH.VNo=SB.VNo Join Master_Product P On P.ID=SB.Product Where " & Period("SH.Date") & F(1, "P.Parent") & F(2, "P.Name") & F(3, AN("SH.Account")) & Co("SH") & " Group By P.Name,P.Parent Order By 2,1",
            Opt(True, "#ProductGroup#|Product Group", "#Product#|Product", "#Customer#|Customer"), Lay(",2,3,4,5,6,7,", ",2,3,4,5,6,7,"), "#textname1# #textname2# #textname3# Sales Product Summary from #fromdate# To #todate#")

        ' The salesman comes from the body line when set, else from the header. Incentive is sales
        ' value × Commission / 100, so 5000 at 2 gives 100. Grouping on Commission too keeps a
        ' single rate per row.
        Add(L, "SALES", "SI_INCENTIVE_SUMMARY", "Select M.Name as Salesman,Count(Distinct SH.VNo) as Bills,Convert(Decimal(15,2),Sum(IsNull(SB.NetAmount,0))) as [Sales Value],Convert(Decimal(15,2),IsNull(M.Commission,0)) as [Incentive %],Convert(Decimal(15,2),Sum(IsNull(SB.NetAmount,0))*IsNull(M.Commission,0)/100) as Incentive from Sales_Body SB Join Sales_Header SH On SH.VNo=SB.VNo Join Master_Account M On M.ID=IsNull(SB.Salesman,SH.Salesman) Where " & Period("SH.Date") & F(1, "M.Name") & Co("SH") & " Group By M.Name,M.Commission Order By 1",
            Opt(True, "#Salesman#|Salesman"), Lay(",1,2,3,4,", ",1,2,4,"), "#textname1# Incentive Summary from #fromdate# To #todate#")

        ' Unions a zero opening line, one credit line per bill of the salesman named in slot 1
        ' carrying the incentive earned on it, and that account's Cash_Body entries. BreakID 0
        ' keeps the opening line first, then rows follow by date and VNo. Balance holds each
        ' line's own Debit−Credit as text; the query does not carry it forward.
        Add(L, "SALES", "SI_INCENTIVE_LEDGER", "Select Date,VNo,Particulars,[Sales Value],Convert(Decimal(15,2),Debit) as Debit,Convert(Decimal(15,2),Credit) as Credit,Convert(nvarchar(20),Convert(Decimal(15,2),Debit-Credit)) as Balance from (Select 0 as BreakID,Null as NDate,Null as Date,Null as VNo,'OPENING BALANCE' as Particulars,Null as [Sales Value],0 as Debit,0 as Credit,0 as ID Union All Select 1," & _
            "SH.Date," & DT("SH.Date") & ",SH.VNo,'SALES '+IsNull(" & AN("SH.Account") & ",''),Convert(Decimal(15,2),Sum(IsNull(SB.NetAmount,0))),0,Convert(Decimal(15,2),Sum(IsNull(SB.NetAmount,0))*IsNull(Max(M.Commission),0)/100),0 from Sales_Body SB Join Sales_Header SH On SH.VNo=SB.VNo Join Master_Account M On M.ID=IsNull(SB.Salesman,SH.Salesman) Where M.Name='#textname1#' And " & Period("SH.Date") & Co("SH") & " Group By SH.Date,SH.VNo,SH.Account Union All " & _
            "Select 1,CB.Date," & DT("CB.Date") & ",CB.VNo,IsNull(CB.Type,'')+' '+IsNull(CB.Comment1,''),Null,IsNull(CB.Debit,0),IsNull(CB.Credit,0),CB.ID from Cash_Body CB Where CB.Account=" & AccID(1) & " And " & Period("CB.Date") & Co("CB") & ") T Order By BreakID,NDate,VNo",
            Opt(True, "#Salesman#|Salesman"), Lay(",3,4,5,", ",3,4,5,", "Portrait", "Sort0"), "#textname1# Incentive Ledger from #fromdate# To #todate#")

        ' Gives one row per net charge line, named by its charge account, which slot 1 filters on.
        Add(L, "SALES", "SI_SALES_NETCHARGES", "Select NB.VNo," & DT("SH.Date") & " as Date," & AN("SH.Account") & " as Customer," & AN("NB.Account") & " as Charges,Convert(Decimal(15,2),IsNull(NB.Amount,0)) as Amount from Netcharges_Body NB Join Sales_Header SH On SH.VNo=NB.VNo Where " & Period("SH.Date") & F(1, AN("NB.Account")) & Co("SH") & " Order By SH.Date,NB.VNo",
            Opt(True, "#Account#|Charges"), Lay(",4,", ",4,"), "#textname1# Sales Netcharges from #fromdate# To #todate#")

        ' The name and phone typed on the bill take precedence over those of the account; a
        ' missing status or message shows as empty text.
        Add(L, "SALES", "SI_SALES_FOLLOW_UP", "Select SH.VNo," & DT("SH.Date") & " as Date,IsNull(SH.SName," & AN("SH.Account") & ") as Name,IsNull(SH.SPhone,(Select Phone1 from Master_Account Where ID=SH.Account)) as Phone,Convert(Decimal(15,2),IsNull(SH.InvoiceValue,0)) as [Invoice Value],IsNull(SH.Enquirystatus,'') as Status,IsNull(SH.Followupmsg,'') as MsgStatus from Sales_Header SH Where " & Period("SH.Date") & F(1, AN("SH.Account")) & Co("SH") & " Order By SH.Date,SH.VNo",
            Opt(True, "#Customer#|Customer"), Lay(",4,", ",4,"), "#textname1# Sales Follow up from #fromdate# To #todate#")

        ' Takes each CREDIT entry of a customer account (type 3) and ages it from the earliest
        ' date of the same voucher and account to #todate#. A balance of 500 first dated 45 days
        ' before #todate# lands in 31-60. Balances carry their Symbol sign, and customers whose
        ' total nets to zero are left out.
        Add(L, "SALES", "SI_SALES_AGE_BALANCE", "Select Name,Phone,Convert(Decimal(15,2),Sum(Case When Days<=30 Then Balance Else 0 End)) as [0-30],Convert(Decimal(15,2),Sum(Case When Days Between 31 And 60 Then Balance Else 0 End)) as [31-60],Convert(Decimal(15,2),Sum(Case When Days Between 61 And 90 Then Balance Else 0 End)) as [61-90],Convert(Decimal(15,2),Sum(Case When Days>90 Then Balance Else 0 End)) as [Above 90],Convert(Decimal(15,2),Sum(Balance)) as Balance from (Select M.Name,M.Phone1 as Phone,DateDiff(Day,(Select Min(B2.Date) from Balancevoucher B2 Where B2.VNo=BV.VNo And B2.Account=BV.Account),'#todate#') as Days,BV.Balance*BV.Symbol as Balance from Balancevoucher BV Join Master_Account M On M.ID=BV.Account Where M.AccountType=3 And BV.Mode='CREDIT' And Convert(Date,BV.Date)<='#todate#' " & F(1, "M.Name") & ") T Group By Name,Phone Having Sum(Balance)<>0 Order By Name",
            Opt(True, "#Customer#|Customer"), Lay(",2,3,4,5,6,", ",2,3,4,5,6,", "Landscape"), "#textname1# Sales Age Balance as on #todate#")

        ' Style 23 gives yyyy-mm-dd, so the first seven characters are year and month and sort in
        ' date order. Profit sums the Profit values stored on the sale lines of each bill.
        Add(L, "SALES", "SI_LOAD_CHART", "Select Left(Convert(nvarchar(20),SH.Date,23),7) as [Month],Count(*) as Bills,Convert(Decimal(15,2),Sum(IsNull(SH.InvoiceValue,0))) as Sales,Convert(Decimal(15,2),Sum(IsNull((Select Sum(IsNull(Profit,0)) from Sales_Body SB Where SB.VNo=SH.VNo),0))) as Profit from Sales_Header SH Where " & Period("SH.Date") & Co("SH") & " Group By Left(Convert(nvarchar(20),SH.Date,23),7) Order By 1",
            Opt(True), Lay(",1,2,3,", ",1,2,3,"), "Monthly Sales from #fromdate# To #todate#")

        ' Qty sums every line of the order. An empty Remarks6 shows as PENDING.
        Add(L, "SALES", "SI_SALES_ORDER_SUMMARYS", "Select SH.VNo," & DT("SH.Date") & " as Date," & AN("SH.Account") & " as Customer,Convert(Decimal(15,3),IsNull((Select Sum(Quantity) from SALESORDER_Body Where VNo=SH.VNo),0)) as Qty,Convert(Decimal(15,2),IsNull(SH.InvoiceValue,0)) as [Order Value],IsNull(SH.Remarks6,'PENDING') as Status from SALESORDER_Header SH Where " & Period("SH.Date") & F(1, AN("SH.Account")) & Co("SH") & " Order By SH.Date,SH.ID",
            Opt(True, "#Customer#|Customer"), Lay(",3,4,", ",3,4,"), "#textname1# Sales Order Summary from #fromdate# To #todate#")

        ' Rate, column 5, is right-aligned but not summed; quantity and amount are.
        Add(L, "SALES", "SI_SALES_ORDER_DETAILED", "Select SB.VNo," & DT("SH.Date") & " as Date," & AN("SH.Account") & " as Customer," & PN("SB.Product") & " as Product,Convert(Decimal(15,3),IsNull(SB.Quantity,0)) as Qty,Convert(Decimal(15,2),IsNull(SB.SalesRate,0)) as Rate,Convert(Decimal(15,2),IsNull(SB.NetAmount,0)) as Amount from SALESORDER_Body SB Join SALESORDER_Header SH On SH.VNo=SB.VNo Where " & Period("SH.Date") & F(1, AN("SH.Account")) & F(2, PN("SB.Product")) & Co("SH") & " Order By SH.Date,SB.VNo,SB.ID",
            Opt(True, "#Customer#|Customer", "#Product#|Product"), Lay(",4,5,6,", ",4,6,"), "#textname1# #textname2# Sales Order Detailed from #fromdate# To #todate#")

        ' Ordered quantity less everything sold on bills whose OrderNo is this order and whose
        ' product matches. An order line of 10 with 6 sold against it leaves 4. The sales are
        ' counted whatever their date.
        Dim Pending As String = "Convert(Decimal(15,3),IsNull(SB.Quantity,0)-IsNull((Select Sum(S.Quantity) from Sales_Body S Where S.OrderNo=SB.VNo And S.Product=SB.Product),0))"
        ' Lines are summed per order, and orders whose pending total is zero or less are dropped.
        ' NDate is carried only for ordering and is not in the outer select.
        Add(L, "SALES", "SI_SALES_ORDER_PENDING", "Select VNo,Date,Customer,Convert(Decimal(15,3),Sum(Ordered)) as Ordered,Convert(Decimal(15,3),Sum(Pending)) as Pending from (Select SB.VNo," & DT("SH.Date") & " as Date,SH.Date as NDate," & AN("SH.Account") & " as Customer,IsNull(SB.Quantity,0) as Ordered," & Pending & " as Pending from SALESORDER_Body SB Join SALESORDER_Header SH On SH.VNo=SB.VNo Where " & Period("SH.Date") & F(1, AN("SH.Account")) & Co("SH") & ") T Group By VNo,Date,NDate,Customer Having Sum(Pending)>0 Order By NDate,VNo",
            Opt(True, "#Customer#|Customer"), Lay(",3,4,", ",3,4,"), "#textname1# Sales Order Pending from #fromdate# To #todate#")

        ' Uses the same pending expression in Where, so only lines still open appear.
        Add(L, "SALES", "SI_SALES_ORDER_PENDING_DETAILED", "Select SB.VNo," & DT("SH.Date") & " as Date," & AN("SH.Account") & " as Customer," & PN("SB.Product") & " as Product,Convert(Decimal(15,3),IsNull(SB.Quantity,0)) as Ordered," & Pending & " as Pending from SALESORDER_Body SB Join SALESORDER_Header SH On SH.VNo=SB.VNo Where " & Period("SH.Date") & " And " & Pending & ">0 " & F(1, AN("SH.Account")) & F(2, PN("SB.Product")) & Co("SH") & " Order By SH.Date,SB.VNo",
            Opt(True, "#Customer#|Customer", "#Product#|Product"), Lay(",4,5,", ",4,5,"), "#textname1# #textname2# Sales Order Pending Detailed from #fromdate# To #todate#")

        ' Only lines with free quantity appear. The claim prices the free quantity at the line's
        ' purchase rate, so 3 free at 20 claims 60.
        Add(L, "SALES", "SI_CLAIM_SALES", "Select SB.VNo," & DT("SH.Date") & " as Date," & AN("SH.Account") & " as Customer," & PN("SB.Product") & " as Product," & PN("SB.FreeProduct") & " as [Free Product],Convert(Decimal(15,3),IsNull(SB.FreeProductQty,0)) as [Free Qty],Convert(Decimal(15,2),IsNull(SB.FreeProductQty,0)*IsNull(SB.Purchaserate,0)) as [Claim Value] from Sales_Body SB Join Sales_Header SH On SH.VNo=SB.VNo Where IsNull(SB.FreeProductQty,0)<>0 And " & Period("SH.Date") & F(1, PN("SB.Product")) & Co("SH") & " Order By SH.Date,SB.VNo",
            Opt(True, "#Product#|Product"), Lay(",5,6,", ",5,6,"), "#textname1# Claim Sales from #fromdate# To #todate#")

        ' Same columns as the bill summary minus payments, read from the proforma table; the next
        ' entry reads the proforma return table.
        Add(L, "SALES", "SI_SALESPERFORMA_SUMMARY", "Select SH.VNo," & DT("SH.Date") & " as Date," & AN("SH.Account") & " as Customer,Convert(Decimal(15,2),IsNull(SH.Taxable,0)) as Taxable,Convert(Decimal(15,2),IsNull(SH.Tax,0)) as Tax,Convert(Decimal(15,2),IsNull(SH.InvoiceValue,0)) as [Invoice Value] from SALESPERFORMA_Header SH Where " & Period("SH.Date") & F(1, AN("SH.Account")) & Co("SH") & " Order By SH.Date,SH.ID",
            Opt(True, "#Customer#|Customer"), Lay(",3,4,5,", ",3,4,5,"), "#textname1# Sales Performa Summary from #fromdate# To #todate#")

        Add(L, "SALES", "SI_SALESRETURN_PERFORMA_SUMMARY", "Select SH.VNo," & DT("SH.Date") & " as Date," & AN("SH.Account") & " as Customer,Convert(Decimal(15,2),IsNull(SH.Taxable,0)) as Taxable,Convert(Decimal(15,2),IsNull(SH.Tax,0)) as Tax,Convert(Decimal(15,2),IsNull(SH.InvoiceValue,0)) as [Invoice Value] from SALESPERFORMARETURN_Header SH Where " & Period("SH.Date") & F(1, AN("SH.Account")) & Co("SH") & " Order By SH.Date,SH.ID",
            Opt(True, "#Customer#|Customer"), Lay(",3,4,5,", ",3,4,5,"), "#textname1# Salesreturn Performa Summary from #fromdate# To #todate#")

        ' The opening line sums the points entries before #fromdate#, so its Debit and Credit are
        ' totals and its Balance is the carried points. Each later line shows the bill's invoice
        ' value looked up from Sales_Header by VNo.
        Add(L, "SALES", "SI_POINTS_LEDGER", "Select Date,VNo,Particulars,[Sales Value],Convert(Decimal(15,2),Debit) as Debit,Convert(Decimal(15,2),Credit) as Credit,Convert(nvarchar(20),Convert(Decimal(15,2),Debit-Credit)) as Balance from (Select 0 as BreakID,Null as NDate,Null as Date,Null as VNo,'OPENING BALANCE' as Particulars,Null as [Sales Value],IsNull(Sum(PL.Debit),0) as Debit,IsNull(Sum(PL.Credit),0) as Credit from S_PointsLedger PL Where PL.AccountID=" & AccID(1) & " And Convert(Date,PL.Date)<'#fromdate#' Union All Select 1,PL.Date," & DT("PL.Date") & ",PL.VNo,'SALES',(Select InvoiceValue from Sales_Header Where VNo=PL.VNo),IsNull(PL.Debit,0),IsNull(PL.Credit,0) from S_PointsLedger PL Where PL.AccountID=" & AccID(1) & " And " & Period("PL.Date") & Co("PL") & ") T Order By BreakID,NDate,VNo",
            Opt(True, "#POSCustomer#|Points Customer"), Lay(",3,4,5,", ",3,4,5,", "Portrait", "Sort0"), "#textname1# Points Ledger from #fromdate# To #todate#")

        Add(L, "SALES", "SI_POINTS_DETAILS", "Select SH.VNo," & DT("SH.Date") & " as Date," & AN("SH.PointsCustomer") & " as [Points Customer],Convert(Decimal(15,2),IsNull(SH.InvoiceValue,0)) as [Invoice Value],Convert(Decimal(15,2),IsNull(SH.Points,0)) as Points,Convert(Decimal(15,2),IsNull(SH.PointDiscount,0)) as Redeemed from Sales_Header SH Where IsNull(SH.PointsCustomer,0)<>0 And " & Period("SH.Date") & F(1, AN("SH.PointsCustomer")) & Co("SH") & " Order By SH.Date,SH.ID",
            Opt(True, "#POSCustomer#|Points Customer"), Lay(",3,4,5,", ",3,4,5,"), "#textname1# Points Details from #fromdate# To #todate#")

        ' PSum leaves its subquery open. Each use appends its own date test and the closing
        ' parenthesis; the bare use gives the all-time balance.
        Dim PSum As String = "(Select Convert(Decimal(15,2),Sum(IsNull(Debit,0)-IsNull(Credit,0))) from S_PointsLedger Where AccountID=M.ID"
        ' Covers points accounts (type 14) only. Opening stops before #fromdate#, Closing at
        ' #todate#, and Current has no date limit, so Current differs from Closing when entries
        ' exist after #todate#.
        Add(L, "SALES", "SI_POINTS_SUMMARY", "Select M.Name,M.Phone1 as Phone,IsNull(M.Parent,'') as Groupname,IsNull(" & PSum & " And Convert(Date,Date)<'#fromdate#'),0) as [Opening Balance],IsNull((Select Convert(Decimal(15,2),Sum(IsNull(Debit,0))) from S_PointsLedger Where AccountID=M.ID And " & Period("Date") & "),0) as Debit,IsNull((Select Convert(Decimal(15,2),Sum(IsNull(Credit,0))) from S_PointsLedger Where AccountID=M.ID And " & Period("Date") & "),0) as Credit,IsNull(" & PSum & " And Convert(Date,Date)<='#todate#'),0) as [Closing Balance],IsNull(" & PSum & "),0) as [Current Balance],IsNull((Select Convert(Decimal(15,2),Sum(IsNull(InvoiceValue,0))) from Sales_Header Where PointsCustomer=M.ID And " & Period("Date") & "),0) as Salesvalue from Master_Account M Where M.AccountType=14 And IsNull(M.IsGroup,0)=0 " & F(1, "M.Name") & " Order By M.Parent,M.Name",
            Opt(True, "#POSCustomer#|Points Customer"), Lay(",3,4,5,6,7,8,", ",3,4,5,6,7,8,", "Landscape"), "#textname1# Points Summary from #fromdate# To #todate#")

        ' Cost counts free units at the purchase rate, so quantity 2 and free 1 at 50 cost 150.
        Dim Cost As String = "IsNull(SB.Purchaserate,0)*(IsNull(SB.Quantity,0)+IsNull(SB.FreeProductQty,0))"
        ' The sales value is Taxable, or NetAmount less TaxAmount when Taxable is NULL. Taxable
        ' 240 against the 150 cost gives profit 90.
        Dim Profit As String = "IsNull(SB.Taxable,IsNull(SB.NetAmount,0)-IsNull(SB.TaxAmount,0))-" & Cost
        ' Gives one row per day. Bills counts distinct VNo, because the join repeats a bill once
        ' per line.
        Add(L, "PROFIT", "SI_SALES_DAYPROFITSUMMARY", "Select " & DT("Convert(Date,SH.Date)") & " as Date,Count(Distinct SH.VNo) as Bills,Convert(Decimal(15,2),Sum(IsNull(SB.Taxable,IsNull(SB.NetAmount,0)-IsNull(SB.TaxAmount,0)))) as Sales,Convert(Decimal(15,2),Sum(" & Cost & ")) as Cost,Convert(Decimal(15,2),Sum(" & Profit & ")) as Profit from Sales_Body SB Join Sales_Header SH On SH.VNo=SB.VNo Where " & Period("SH.Date") & Co("SH") & " Group By Convert(Date,SH.Date) Order By Convert(Date,SH.Date)",
            Opt(True), Lay(",1,2,3,4,", ",1,2,3,4,"), "Sales Day Profit Summary from #fromdate# To #todate#")
        ' Gives one row per bill. SH.ID is in the Group By so that the Order By may use it.
        Add(L, "PROFIT", "SI_SALES_SUMMARY_PROFITS", "Select SH.VNo," & DT("SH.Date") & " as Date," & AN("SH.Account") & " as Customer,Convert(Decimal(15,2),Sum(IsNull(SB.Taxable,IsNull(SB.NetAmount,0)-IsNull(SB.TaxAmount,0)))) as Sales,Convert(Decimal(15,2),Sum(" & Cost & ")) as Cost,Convert(Decimal(15,2),Sum(" & Profit & ")) as Profit from Sales_Body SB Join Sales_Header SH On SH.VNo=SB.VNo Where " & Period("SH.Date") & F(1, AN("SH.Account")) & Co("SH") & " Group By SH.VNo,SH.Date,SH.Account,SH.ID Order By SH.Date,SH.ID",
            Opt(True, "#Customer#|Customer"), Lay(",3,4,5,", ",3,4,5,"), "#textname1# Sales Profit Summary from #fromdate# To #todate#")
        ' Gives one row per sale line. The summed list leaves out the sale and purchase rates
        ' (columns 4 and 5) but keeps quantity, sales, cost and profit.
        Add(L, "PROFIT", "SI_SALES_DETAILED_PROFIT", "Select SB.VNo," & DT("SH.Date") & " as Date," & PN("SB.Product") & " as Product,Convert(Decimal(15,3),IsNull(SB.Quantity,0)) as Qty,Convert(Decimal(15,2),IsNull(SB.SalesRate,0)) as Rate,Convert(Decimal(15,2),IsNull(SB.Purchaserate,0)) as [Purchase Rate],Convert(Decimal(15,2),IsNull(SB.Taxable,IsNull(SB.NetAmount,0)-IsNull(SB.TaxAmount,0))) as Sales,Convert(Decimal(15,2)," & Cost & ") as Cost,Convert(Decimal(15,2)," & Profit & ") as Profit from Sales_Body SB Join Sales_Header SH On SH.VNo=SB.VNo Where " & Period("SH.Date") & F(1, PN("SB.Product")) & Co("SH") & " Order By SH.Date,SB.VNo,SB.ID",
            Opt(True, "#Product#|Product"), Lay(",3,4,5,6,7,8,", ",3,6,7,8,", "Landscape"), "#textname1# Sales Profit Detailed from #fromdate# To #todate#")
        ' Gives one row per product and group over the period, with the same cost and profit
        ' formulas.
        Add(L, "PROFIT", "SI_SALES_PRODUCT_PROFIT", "Select P.Name as Product,P.Parent as Groupname,Convert(Decimal(15,3),Sum(IsNull(SB.Quantity,0))) as Qty,Convert(Decimal(15,2),Sum(IsNull(SB.Taxable,IsNull(SB.NetAmount,0)-IsNull(SB.TaxAmount,0)))) as Sales,Convert(Decimal(15,2),Sum(" & Cost & ")) as Cost,Convert(Decimal(15,2),Sum(" & Profit & ")) as Profit from Sales_Body SB Join Sales_Header SH On SH.VNo=SB.VNo Join Master_Product P On P.ID=SB.Product Where " & Period("SH.Date") & F(1, "P.Parent") & F(2, "P.Name") & Co("SH") & " Group By P.Name,P.Parent Order By 2,1",
            Opt(True, "#ProductGroup#|Product Group", "#Product#|Product"), Lay(",2,3,4,5,", ",2,3,4,5,"), "#textname1# #textname2# Sales Product Profit from #fromdate# To #todate#")

        ' Gives one row per customer and product pair, ordered by customer name, then by product
        ' name.
        Add(L, "SALES", "SI_PRODUCT_SALES", "Select " & AN("SH.Account") & " as Customer," & PN("SB.Product") & " as Product,Convert(Decimal(15,3),Sum(IsNull(SB.Quantity,0))) as Qty,Convert(Decimal(15,2),Sum(IsNull(SB.NetAmount,0))) as Amount from Sales_Body SB Join Sales_Header SH On SH.VNo=SB.VNo Where " & Period("SH.Date") & F(1, AN("SH.Account")) & F(2, PN("SB.Product")) & Co("SH") & " Group By SH.Account,SB.Product Order By 1,2",
            Opt(True, "#Customer#|Customer", "#Product#|Product"), Lay(",2,3,", ",2,3,"), "#textname1# #textname2# Product Sales from #fromdate# To #todate#")

        ' Keeps only bills with credit left after cash, bank and voucher. Balance is the open
        ' CREDIT balance of the bill in Balancevoucher, and Received is invoice less that: invoice
        ' 1000 with 400 open gives Received 600.
        Add(L, "SALES", "SI_CREDIT_SALES", "Select SH.VNo," & DT("SH.Date") & " as Date," & AN("SH.Account") & " as Customer,Convert(Decimal(15,2),IsNull(SH.InvoiceValue,0)) as [Invoice Value],Convert(Decimal(15,2),IsNull(SH.InvoiceValue,0)-IsNull((Select Sum(Balance) from Balancevoucher Where VNo=SH.VNo And Mode='CREDIT'),0)) as Received,Convert(Decimal(15,2),IsNull((Select Sum(Balance) from Balancevoucher Where VNo=SH.VNo And Mode='CREDIT'),0)) as Balance from Sales_Header SH Where " & Period("SH.Date") & " And IsNull(SH.InvoiceValue,0)-IsNull(SH.CashReceipt,0)-IsNull(SH.BankReceipt,0)-IsNull(SH.Voucher,0)+IsNull(SH.CashRefund,0)>0 " & F(1, AN("SH.Account")) & Co("SH") & " Order By SH.Date,SH.ID",
            Opt(True, "#Customer#|Customer"), Lay(",3,4,5,", ",3,4,5,"), "#textname1# Credit Sales from #fromdate# To #todate#")

        ' Gives one row per product per day with movement. Opening is all stock before that day,
        ' so opening 500, receipt 1000 and sales 700 give closing 800. That closing becomes the
        ' next day's opening when nothing else moved.
        Add(L, "SALES", "SI_TANK_SALES_STOCK_REPORT", "Select " & DT("D") & " as Date,Product,Convert(Decimal(15,3),Opening) as Opening,Convert(Decimal(15,3),Receipt) as Receipt,Convert(Decimal(15,3),Sales) as Sales,Convert(Decimal(15,3),Opening+Receipt-Sales) as Closing from (Select Convert(Date,S.Date) as D,P.Name as Product,IsNull((Select Sum(Receipt-Issued) from Report_StockLedger S2 Where S2.Product=S.Product And Convert(Date,S2.Date)<Convert(Date,S.Date)),0) as Opening,Sum(S.Receipt) as Receipt,Sum(S.Issued) as Sales from Report_StockLedger S Join Master_Product P On P.ID=S.Product Where " & Period("S.Date") & F(1, "P.Parent") & F(2, "P.Name") & Co("S") & " Group By Convert(Date,S.Date),P.Name,S.Product) T Order By Product,D",
            Opt(True, "#ProductGroup#|Product Group", "#Product#|Product"), Lay(",2,3,4,5,", ",3,4,"), "#textname1# #textname2# Tank Sales Stock from #fromdate# To #todate#")
    End Sub

    ''' <summary>
    ''' Builds the bill summaries and detailed lists for the four purchase-side document kinds, plus
    ''' the product purchase summary.
    ''' </summary>
    Private Sub Purchase_Reports(ByVal L As List(Of ReportDef))
        ' Each row holds the summary report name, the detailed report name, the header table, the
        ' body table and the words used in the subtitle.
        Dim Heads As String(,) = {{"PI_PURCHASE_BILL_SUMMARY", "PI_PURCHASE_BILL_DETAILED", "Purchase_Header", "Purchase_Body", "Purchase"},
                                  {"PI_PURCHASE_RET_BILL_SUMMARY", "PI_PURCHASE_RET_BILL_DETAILED", "PURCHASERETURN_Header", "PURCHASERETURN_Body", "Purchase Return"},
                                  {"PI_PURCHASEPERFORMA_BILL_SUMMARY", "PI_PURCHASEPERFORMA_BILL_DETAILED", "PURCHASEPERFORMA_Header", "PURCHASEPERFORMA_Body", "Purchase Performa"},
                                  {"PI_PURCHASERETURNPERFORMA_BILL_SUMMARY", "PI_PURCHASERETURNPERFORMA_BILL_DETAILED", "PURCHASEPERFORMARETURN_Header", "PURCHASEPERFORMARETURN_Body", "Purchase Return Performa"}}
        ' GetUpperBound(0) is 3, so the loop adds eight reports, summary then detailed for each
        ' kind.
        For i As Integer = 0 To Heads.GetUpperBound(0)
            Dim H As String = Heads(i, 2), B As String = Heads(i, 3), T As String = Heads(i, 4)
            ' Tax is summed from the body lines, not read from the header. Credit subtracts only
            ' cash less refund, so invoice 1000 with cash 300 shows 700.
            Add(L, "PURCHASE", Heads(i, 0), "Select PH.VNo," & DT("PH.Date") & " as Date,PH.RefVNo as [Bill No]," & AN("PH.Account") & " as Supplier,Convert(Decimal(15,2),IsNull(PH.Gross,0)) as Gross,Convert(Decimal(15,2),IsNull((Select Sum(IsNull(TaxAmount,0)) from " & B & " Where VNo=PH.VNo),0)) as Tax,Convert(Decimal(15,2),IsNull(PH.Netcharges,0)) as Netcharges,Convert(Decimal(15,2),IsNull(PH.InvoiceValue,0)) as [Invoice Value],Convert(Decimal(15,2),IsNull(PH.CashReceipt,0)-IsNull(PH.CashRefund,0)) as Cash,Convert(Decimal(15,2),IsNull(PH.InvoiceValue,0)-IsNull(PH.CashReceipt,0)+IsNull(PH.CashRefund,0)) as Credit from " & H & " PH Where " & Period("PH.Date") & F(1, AN("PH.Account")) & Co("PH") & " Order By PH.Date,PH.ID",
                Opt(True, "#Supplier#|Supplier"), Lay(",4,5,6,7,8,9,", ",4,5,6,7,8,9,", "Landscape"), "#textname1# " & T & " Summary from #fromdate# To #todate#")
            ' Same columns as the sales detailed list with Supplier in place of Customer, so the
            ' aligned and summed column numbers match it.
            Add(L, "PURCHASE", Heads(i, 1), "Select PB.VNo," & DT("PH.Date") & " as Date," & AN("PH.Account") & " as Supplier," & PN("PB.Product") & " as Product,Convert(Decimal(15,3),IsNull(PB.Quantity,0)) as Qty,Convert(Decimal(15,3),IsNull(PB.FreeProductQty,0)) as Free,Convert(Decimal(15,2),IsNull(PB.Purchaserate,0)) as Rate,Convert(Decimal(15,2),IsNull(PB.Gross,0)) as Gross,Convert(Decimal(15,2),IsNull(PB.DiscountAmount,0)) as Discount,Convert(Decimal(15,2),IsNull(PB.TaxAmount,0)) as Tax,Convert(Decimal(15,2),IsNull(PB.NetAmount,0)) as Amount from " & B & " PB Join " & H & " PH On PH.VNo=PB.VNo Where " & Period("PH.Date") & F(1, AN("PH.Account")) & F(2, PN("PB.Product")) & Co("PH") & " Order By PH.Date,PB.VNo,PB.ID",
                Opt(True, "#Supplier#|Supplier", "#Product#|Product"), Lay(",4,5,6,7,8,9,10,", ",4,5,7,8,9,10,", "Landscape"), "#textname1# #textname2# " & T & " Detailed from #fromdate# To #todate#")
        Next
        ' Slot 1 filters by supplier through the header account; slots 2 and 3 filter by group and
        ' product.
        Add(L, "PURCHASE", "PI_PRODUCT_PURCHASE", "Select P.Name as Product,P.Parent as Groupname,Convert(Decimal(15,3),Sum(IsNull(PB.Quantity,0))) as Qty,Convert(Decimal(15,3),Sum(IsNull(PB.FreeProductQty,0))) as Free,Convert(Decimal(15,2),Sum(IsNull(PB.Gross,0))) as Gross,Convert(Decimal(15,2),Sum(IsNull(PB.TaxAmount,0))) as Tax,Convert(Decimal(15,2),Sum(IsNull(PB.NetAmount,0))) as Amount from Purchase_Body PB Join Purchase_Header PH On PH.VNo=PB.VNo Join Master_Product P On P.ID=PB.Product Where " & Period("PH.Date") & F(1, AN("PH.Account")) & F(2, "P.Parent") & F(3, "P.Name") & Co("PH") & " Group By P.Name,P.Parent Order By 2,1",
            Opt(True, "#Supplier#|Supplier", "#ProductGroup#|Product Group", "#Product#|Product"), Lay(",2,3,4,5,6,", ",2,3,4,5,6,"), "#textname1# #textname2# #textname3# Product Purchase from #fromdate# To #todate#")
    End Sub

    ''' <summary>
    ''' Builds the stock, valuation, movement, batch, price-list and stock-document reports, mostly
    ''' read from Report_StockLedger.
    ''' </summary>
    Private Sub Stock_Reports(ByVal L As List(Of ReportDef))
        ' This is an unclosed fragment: it opens the IsNull and the subquery. Each user appends
        ' its own date test, then "),0)" to close them, or just "),0)" for all time. Slot 3 is the
        ' location name, and a ledger row without a location compares as empty text.
        Dim Stock As String = "IsNull((Select Sum(Receipt-Issued) from Report_StockLedger S Where S.Product=P.ID" & Co("S") & " And (IsNull(" & LN("S.Location") & ",'')='#textname3#' Or '#textname3#'='')"
        ' Slots 1 and 2 are group and product, shared by most reports in this area.
        Dim PFilt As String = F(1, "P.Parent") & F(2, "P.Name")
        ' Option spec for the reports that add location as slot 3 beside group and product.
        Dim POpt As String = Opt(True, "#ProductGroup#|Product Group", "#Product#|Product", "#Location#|Location")

        ' The product is chosen by name in slot 1 (lowest ID), and the location by name in slot 2.
        ' The BreakID 0 line sums everything before #fromdate#; period lines follow by date and
        ' ID. Stock and Value are each line's own Receipt−Issued and its value at the product's
        ' rate, not running totals.
        Add(L, "PRODUCT", "PR_STOCK_LEDGER", "Select Date,VNo,Type,Location,BatchNo,Convert(Decimal(15,3),Receipt) as Receipt,Convert(Decimal(15,3),Issued) as Issued,Convert(Decimal(15,2),Rate) as Rate,Convert(Decimal(15,3),Receipt-Issued) as Stock,Convert(Decimal(15,2),(Receipt-Issued)*Rate) as Value from (" & _
            "Select 0 as BreakID,Null as NDate,Null as Date,'' as VNo,'OPENING' as Type,'' as Location,'' as BatchNo,IsNull(Sum(S.Receipt),0) as Receipt,IsNull(Sum(S.Issued),0) as Issued," & PRate("Purchaserate", "(Select Min(ID) from Master_Product Where Name='#textname1#')") & " as Rate,0 as ID from Report_StockLedger S Where S.Product=(Select Min(ID) from Master_Product Where Name='#textname1#') And Convert(Date,S.Date)<'#fromdate#'" & Co("S") & " And (" & LN("S.Location") & "='#textname2#' Or '#textname2#'='') Union All " & _
            "Select 1,S.Date," & DT("S.Date") & ",S.VNo,S.Type," & LN("S.Location") & ",(Select BatchNo from Master_BatchList Where ID=S.BatchNo),S.Receipt,S.Issued," & PRate("Purchaserate", "S.Product") & ",S.ID from Report_StockLedger S Where S.Product=(Select Min(ID) from Master_Product Where Name='#textname1#') And " & Period("S.Date") & Co("S") & " And (" & LN("S.Location") & "='#textname2#' Or '#textname2#'='')) T Order By BreakID,NDate,ID",
            Opt(True, "#Product#|Product", "#Location#|Location"), Lay(",5,6,7,8,9,", ",5,6,"), "#textname1# #textname2# Stock Ledger from #fromdate# To #todate#")

        ' Opening is stock before #fromdate#, Closing stock through #todate#, and Receipt and
        ' Issued are the period movements under the same location and company tests. When
        ' #fromdate# is not after #todate#, Opening + Receipt − Issued equals Closing, e.g. 10 + 5
        ' − 3 = 12.
        Add(L, "PRODUCT", "PR_STOCK_SUMMARY", "Select P.Name as Product,P.Parent as Groupname,Convert(Decimal(15,3)," & Stock & " And Convert(Date,S.Date)<'#fromdate#'),0)) as Opening,Convert(Decimal(15,3),IsNull((Select Sum(Receipt) from Report_StockLedger S Where S.Product=P.ID And " & Period("S.Date") & Co("S") & " And (IsNull(" & LN("S.Location") & ",'')='#textname3#' Or '#textname3#'='')),0)) as Receipt,Convert(Decimal(15,3),IsNull((Select Sum(Issued) from Report_StockLedger S Where S.Product=P.ID And " & Period("S.Date") & Co("S") & " And (IsNull(" & LN("S.Location") & ",'')='#textname3#' Or '#textname3#'='')),0)) as Issued,Convert(Decimal(15,3)," & Stock & " And Convert(Date,S.Date)<='#todate#'),0)) as Closing from Master_Product P Where IsNull(P.IsGroup,0)=0 " & PFilt & " Order By P.Parent,P.Name",
            POpt, Lay(",2,3,4,5,", ",2,3,4,5,"), "#textname1# #textname2# #textname3# Stock Summary from #fromdate# To #todate#")

        ' Takes stock through #todate# times the sales rate from PRate. The stock fragment and the
        ' rate are each written twice, once for their own column and once inside Value.
        Add(L, "PRODUCT", "PR_STOCKVALUE_SALES", "Select P.Name as Product,P.Parent as Groupname,Convert(Decimal(15,3)," & Stock & " And Convert(Date,S.Date)<='#todate#'),0)) as Stock,Convert(Decimal(15,2)," & PRate("SalesRate", "P.ID") & ") as [Sales Rate],Convert(Decimal(15,2)," & Stock & " And Convert(Date,S.Date)<='#todate#'),0)*" & PRate("SalesRate", "P.ID") & ") as Value from Master_Product P Where IsNull(P.IsGroup,0)=0 " & PFilt & " Order By P.Parent,P.Name",
            POpt, Lay(",2,3,4,", ",2,4,"), "#textname1# #textname2# #textname3# Stock Value (Sales Rate) as on #todate#")
        ' Same as the sales-rate valuation, priced at the purchase rate from PRate.
        Add(L, "PRODUCT", "PR_STOCKVALUE_PURCHASE", "Select P.Name as Product,P.Parent as Groupname,Convert(Decimal(15,3)," & Stock & " And Convert(Date,S.Date)<='#todate#'),0)) as Stock,Convert(Decimal(15,2)," & PRate("Purchaserate", "P.ID") & ") as [Purchase Rate],Convert(Decimal(15,2)," & Stock & " And Convert(Date,S.Date)<='#todate#'),0)*" & PRate("Purchaserate", "P.ID") & ") as Value from Master_Product P Where IsNull(P.IsGroup,0)=0 " & PFilt & " Order By P.Parent,P.Name",
            POpt, Lay(",2,3,4,", ",2,4,"), "#textname1# #textname2# #textname3# Stock Value (Purchase Rate) as on #todate#")

        ' Stock has no date test here, so it is all-time stock. Days runs from the latest purchase
        ' date to #todate#. Only items with stock appear, oldest purchase first; items never
        ' purchased have a NULL date, which sorts first in SQL Server.
        Add(L, "PRODUCT", "PR_PRODUCT_AGE_PURCHASE", "Select Product,Groupname,Stock,Date as [Last Purchase],DateDiff(Day,LDate,'#todate#') as Days from (Select P.Name as Product,P.Parent as Groupname,Convert(Decimal(15,3)," & Stock & "),0)) as Stock,(Select Max(PH.Date) from Purchase_Body PB Join Purchase_Header PH On PH.VNo=PB.VNo Where PB.Product=P.ID) as LDate,(Select " & DT("Max(PH.Date)") & " from Purchase_Body PB Join Purchase_Header PH On PH.VNo=PB.VNo Where PB.Product=P.ID) as Date from Master_Product P Where IsNull(P.IsGroup,0)=0 " & PFilt & ") T Where Stock<>0 Order By LDate",
            Opt(True, "#ProductGroup#|Product Group", "#Product#|Product"), Lay(",2,4,", ",2,"), "#textname1# #textname2# Age Stock (Purchase) as on #todate#")
        ' Same as the purchase age list, dated by the latest sale instead.
        Add(L, "PRODUCT", "PR_PRODUCT_AGE_SALE", "Select Product,Groupname,Stock,Date as [Last Sale],DateDiff(Day,LDate,'#todate#') as Days from (Select P.Name as Product,P.Parent as Groupname,Convert(Decimal(15,3)," & Stock & "),0)) as Stock,(Select Max(SH.Date) from Sales_Body SB Join Sales_Header SH On SH.VNo=SB.VNo Where SB.Product=P.ID) as LDate,(Select " & DT("Max(SH.Date)") & " from Sales_Body SB Join Sales_Header SH On SH.VNo=SB.VNo Where SB.Product=P.ID) as Date from Master_Product P Where IsNull(P.IsGroup,0)=0 " & PFilt & ") T Where Stock<>0 Order By LDate",
            Opt(True, "#ProductGroup#|Product Group", "#Product#|Product"), Lay(",2,4,", ",2,"), "#textname1# #textname2# Age Stock (Sales) as on #todate#")

        ' Classifies movement on period issues: none gives Non Moving, fewer than five issuing
        ' rows gives Slow Moving, and more gives Fast Moving. Order By 4 Desc puts the most issued
        ' first.
        Add(L, "PRODUCT", "PR_PRODUCT_MOVENT_ANALYSIS", "Select P.Name as Product,P.Parent as Groupname,Convert(Decimal(15,3),IsNull((Select Sum(Receipt) from Report_StockLedger S Where S.Product=P.ID And " & Period("S.Date") & Co("S") & "),0)) as Receipt,Convert(Decimal(15,3),IsNull((Select Sum(Issued) from Report_StockLedger S Where S.Product=P.ID And " & Period("S.Date") & Co("S") & "),0)) as Issued,Convert(Decimal(15,3),IsNull((Select Sum(Receipt-Issued) from Report_StockLedger S Where S.Product=P.ID" & Co("S") & "),0)) as Stock,Case When IsNull((Select Sum(Issued) from Report_StockLedger S Where S.Product=P.ID And " & Period("S.Date") & "),0)=0 Then 'Non Moving' When IsNull((Select Count(*) from Report_StockLedger S Where S.Product=P.ID And S.Issued>0 And " & Period("S.Date") & "),0)<5 Then 'Slow Moving' Else 'Fast Moving' End as Movement from Master_Product P Where IsNull(P.IsGroup,0)=0 " & PFilt & " Order By 4 Desc,1",
            Opt(True, "#ProductGroup#|Product Group", "#Product#|Product"), Lay(",2,3,4,", ",2,3,4,"), "#textname1# #textname2# Product Movement from #fromdate# To #todate#")

        ' Stock kept at no location goes under ' ', the blank column MASTER_REPORT2.Get_Columns_Square adds to the locations for it.
        Add(L, "PRODUCT", "PR_PRODUCT_LOCATION_INFO", "Select * ,#Pivottotalloc# as Total from (Select P.Name as Product,P.Parent as Groupname,IsNull(" & LN("S.Location") & ",' ') as Location,S.Receipt-S.Issued as Qty from Report_StockLedger S Join Master_Product P On P.ID=S.Product Where Convert(Date,S.Date)<='#todate#' " & PFilt & ") T PIVOT (Sum(Qty) For Location In (#Pivotcolumnloc#)) PV Order By Groupname,Product",
            Opt(True, "#ProductGroup#|Product Group", "#Product#|Product"), Lay("", "", "Landscape"), "#textname1# #textname2# Product Location Info as on #todate#")
        ' Pivots the quantity by company name. #Pivotcolumncom# and #Pivottotalcom# must be filled
        ' with the column list and the matching total expression before the query runs.
        Add(L, "PRODUCT", "PR_PRODUCT_COMPANY_INFO", "Select * ,#Pivottotalcom# as Total from (Select P.Name as Product,P.Parent as Groupname,(Select Name from Master_Company Where ID=S.Company) as CompanyName,S.Receipt-S.Issued as Qty from Report_StockLedger S Join Master_Product P On P.ID=S.Product Where Convert(Date,S.Date)<='#todate#' " & PFilt & ") T PIVOT (Sum(Qty) For CompanyName In (#Pivotcolumncom#)) PV Order By Groupname,Product",
            Opt(True, "#ProductGroup#|Product Group", "#Product#|Product"), Lay("", "", "Landscape"), "#textname1# #textname2# Product Company Info as on #todate#")

        ' Takes the positive part of stock from Stockledger, so 5 gives 5 and −3 gives 0. The
        ' company test comes straight from Company_Wise, not through Co.
        Dim SL As String = "(Select Convert(Decimal(15,2),Case When Sum(IsNull(Receipt,0))-Sum(IsNull(Issued,0))>0 Then Sum(IsNull(Receipt,0))-Sum(IsNull(Issued,0)) else 0 end ) from Stockledger Where " & If(Company_Wise, "Company=#company# And ", "") & " Product =S.ID)"
        ' Takes the negative part, so −3 gives −3 and 5 gives 0; together with SL the two add up
        ' to the stock.
        Dim SN As String = "(Select Convert(Decimal(15,2),Case When Sum(IsNull(Receipt,0))-Sum(IsNull(Issued,0))<0 Then Sum(IsNull(Receipt,0))-Sum(IsNull(Issued,0)) else 0 end ) from Stockledger Where " & If(Company_Wise, "Company=#company# And ", "") & " Product =S.ID)"
        ' Offers no dates. Slot 1 is supplier, 2 group, 3 product, 4 stock level and 5 category.
        ' Slot 4 matches 'Minimum' when stock is at or below MinQty, else 'Normal', so stock 2
        ' with MinQty 5 is Minimum. Only products with Status 0 appear, and each flag shows Yes
        ' when its stored value is not zero.
        Add(L, "PRODUCT", "PR_PRODUCTINFO", "Select Name ,Parent as Groupname,(Select Name from Master_Benefit Where S.Benefitname=iD) as Category,Package as HSN,Barcode AS Code,Description,Case When IsNull(Batch,0)=0 Then 'No' Else 'Yes' End as IsBatch,Case When IsNull(Inclrate,0)=0 Then 'No' Else 'Yes' End as IsInclRate,Case When IsNull(ExpiryDate,0)=0 Then 'No' Else 'Yes' End as IsExpDate,(Select Name from Master_Account Where ID=S.Tax) as GST," & SL & " as Stock," & SN & " as NegativeStock,Convert(Decimal(15,2),MinQty) as MinQty,Convert(Decimal(15,2),Purchaserate) as Purchaserate,Convert(Decimal(15,2),SalesRate) as SalesRate,Convert(Decimal(15,2),Mrp) as MRP from Master_Product S Where IsNull(ISGroup,0)=0 And (isnull((Select Name from Master_Benefit Where S.BenefitName=ID),'')='#textname5#' or '#textname5#'='') And IsNull(Status,0)=0 And (Parent='#textname2#' or ''='#textname2#') and (Name='#textname3#' or ''='#textname3#') And (Supplier in (Select ID from Master_Account Where Name='#textname1#') or ''='#textname1#') And ((Select Case When IsNull((Sum(IsNull(Receipt,0))-Sum(IsNull(Issued,0))),0)<=IsNull(S.Minqty,0) then 'Minimum' else 'Normal' End from Stockledger Where Product =S.ID)='#textname4#' or ''='#textname4#') Order By Parent,Name",
            Opt(False, "#Supplier#|Supplier", "#ProductGroup#|Product Group", "#Product#|Product", "#Stocklevel#|Stock Info", "#Benefit#|Category"), Lay(",10,11,12,13,14,15,", ",10,11,", "Landscape"), "#textname1# #textname2# #textname3# #textname4# Product Information")
        ' Gives one row per category, with the item count and the sums of the positive and
        ' negative stock parts.
        Add(L, "PRODUCT", "PR_PRODUCT_CATEGORY_INFO", "Select Category,Count(*) as Items,Sum(Stock) as Stock,Sum(NegativeStock) as Negativestock from (Select IsNull((Select Name from Master_Benefit Where S.Benefitname=ID),'') as Category," & SL & " as Stock," & SN & " as NegativeStock from Master_Product S Where IsNull(IsGroup,0)=0 " & F(1, "IsNull((Select Name from Master_Benefit Where S.Benefitname=ID),'')") & ") T Group By Category Order By Category",
            Opt(False, "#Benefit#|Category"), Lay(",1,2,3,", ",1,2,3,"), "#textname1# Category Summary")
        ' Same per product group, while slot 1 still filters by category.
        Add(L, "PRODUCT", "PR_PRODUCT_GROUP_INFO", "Select Groupname,Count(*) as Items,Sum(Stock) as Stock,Sum(NegativeStock) as Negativestock from (Select Parent as Groupname," & SL & " as Stock," & SN & " as NegativeStock from Master_Product S Where IsNull(IsGroup,0)=0 " & F(1, "IsNull((Select Name from Master_Benefit Where S.Benefitname=ID),'')") & ") T Group By Groupname Order By Groupname",
            Opt(False, "#Benefit#|Category"), Lay(",1,2,3,", ",1,2,3,"), "#textname1# Group Summary")

        ' Gives one row per batch, with stock read by batch ID up to #todate#. Only the sales rate
        ' column is summed.
        Add(L, "PRODUCT", "PR_BATCH_STOCKSUMMARY", "Select P.Name as Product,B.BatchNo," & DT("B.ExpiryDate") & " as Expiry,Convert(Decimal(15,2),IsNull(B.Mrp,0)) as MRP,Convert(Decimal(15,2),IsNull(B.SalesRate,0)) as [Sales Rate],Convert(Decimal(15,3),IsNull((Select Sum(Receipt-Issued) from Report_StockLedger S Where S.BatchNo=B.ID" & Co("S") & " And Convert(Date,S.Date)<='#todate#'),0)) as Stock from Master_BatchList B Join Master_Product P On P.ID=B.Product Where 1=1 " & PFilt & " Order By P.Name,B.BatchNo",
            Opt(True, "#ProductGroup#|Product Group", "#Product#|Product"), Lay(",3,4,5,", ",5,"), "#textname1# #textname2# Batch Stock Summary as on #todate#")
        ' Lists price-list rows with their product and unit names; the summed list is empty, so no
        ' column is totalled.
        Add(L, "PRODUCT", "PR_PRICELIST_INFORMATION", "Select PL.Type as Pricelist,P.Name as Product,(Select Name from Master_Unit Where ID=PL.Unit) as Unit,Convert(Decimal(15,3),IsNull(PL.Qty,0)) as Qty,Convert(Decimal(15,2),IsNull(PL.Purchaserate,0)) as [Purchase Rate],Convert(Decimal(15,2),IsNull(PL.MRPRate,0)) as MRP,Convert(Decimal(15,2),IsNull(PL.SalesRate,0)) as [Sales Rate],Convert(Decimal(15,2),IsNull(PL.SalesRate1,0)) as [Rate 1],Convert(Decimal(15,2),IsNull(PL.SalesRate2,0)) as [Rate 2],Convert(Decimal(15,2),IsNull(PL.SalesRate3,0)) as [Rate 3] from Master_Pricelist PL Left Join Master_Product P On P.ID=PL.ProductName Where 1=1 " & PFilt & " Order By PL.Type,P.Name",
            Opt(False, "#ProductGroup#|Product Group", "#Product#|Product"), Lay(",3,4,5,6,7,8,9,", "", "Landscape"), "#textname1# #textname2# Pricelist Information")

        ' Amount falls back to quantity × rate when NetAmount is NULL, so 4 at 25 gives 100.
        Add(L, "PRODUCT", "PR_OPENING_STOCK_DETAILED", "Select OB.VNo," & DT("OH.Date") & " as Date,P.Name as Product,P.Parent as Groupname," & LN("OB.Location") & " as Location,Convert(Decimal(15,3),IsNull(OB.Quantity,0)) as Qty,Convert(Decimal(15,2),IsNull(OB.Purchaserate,0)) as Rate,Convert(Decimal(15,2),IsNull(OB.NetAmount,IsNull(OB.Quantity,0)*IsNull(OB.Purchaserate,0))) as Amount from OPENINGSTOCK_Body OB Join OPENINGSTOCK_Header OH On OH.VNo=OB.VNo Join Master_Product P On P.ID=OB.Product Where " & Period("OH.Date") & PFilt & Co("OH") & " Order By OH.Date,OB.VNo,OB.ID",
            Opt(True, "#ProductGroup#|Product Group", "#Product#|Product"), Lay(",5,6,7,", ",5,7,"), "#textname1# #textname2# Opening Stock Detailed from #fromdate# To #todate#")
        ' Gives one row per opening stock voucher, with its line count, quantity and amount.
        Add(L, "PRODUCT", "PR_OPENING_STOCK_SUMMARY", "Select OH.VNo," & DT("OH.Date") & " as Date,Count(OB.ID) as Items,Convert(Decimal(15,3),Sum(IsNull(OB.Quantity,0))) as Qty,Convert(Decimal(15,2),Sum(IsNull(OB.NetAmount,IsNull(OB.Quantity,0)*IsNull(OB.Purchaserate,0)))) as Amount from OPENINGSTOCK_Header OH Join OPENINGSTOCK_Body OB On OB.VNo=OH.VNo Where " & Period("OH.Date") & Co("OH") & " Group By OH.VNo,OH.Date,OH.ID Order By OH.Date,OH.ID",
            Opt(True), Lay(",2,3,4,", ",2,3,4,"), "Opening Stock Summary from #fromdate# To #todate#")

        ' Lists the produced lines and the raw-material lines of the same productions together,
        ' leaving out the two transfer types. Rows are ordered by VNo, then by the type text.
        Add(L, "PRODUCT", "PR_PRODUCTION_STOCK_INFO", "Select PH.VNo," & DT("PH.Date") & " as Date,'PRODUCED' as Type,P.Name as Product,Convert(Decimal(15,3),IsNull(PB.Quantity,0)) as Qty,Convert(Decimal(15,2),IsNull(PB.NetAmount,0)) as Amount from Production_Body PB Join Production_Header PH On PH.VNo=PB.VNo Join Master_Product P On P.ID=PB.Product Where IsNull(PH.Type,'') Not In ('InternalTransfer','LocationTransfer') And " & Period("PH.Date") & PFilt & Co("PH") & " Union All Select PH.VNo," & DT("PH.Date") & ",'RAW MATERIAL',P.Name,Convert(Decimal(15,3),IsNull(RB.Quantity,0)),Convert(Decimal(15,2),IsNull(RB.NetAmount,0)) from Rawmaterial_Body RB Join Production_Header PH On PH.VNo=RB.VNo Join Master_Product P On P.ID=RB.Product Where IsNull(PH.Type,'') Not In ('InternalTransfer','LocationTransfer') And " & Period("PH.Date") & PFilt & Co("PH") & " Order By 1,3",
            Opt(True, "#ProductGroup#|Product Group", "#Product#|Product"), Lay(",4,5,", ",5,"), "#textname1# #textname2# Production Stock Info from #fromdate# To #todate#")
        ' System Qty is the physical quantity less the variance, so physical 8 with variance −2
        ' gives 10. Variance Value prices the variance at the line's purchase rate.
        Add(L, "PRODUCT", "PR_PHYSICAL_STOCKINFO", "Select PB.VNo," & DT("PH.Date") & " as Date,P.Name as Product," & LN("PB.Location") & " as Location,Convert(Decimal(15,3),IsNull(PB.Quantity,0)) as [Physical Qty],Convert(Decimal(15,3),IsNull(PB.Quantity,0)-IsNull(PB.Variance,0)) as [System Qty],Convert(Decimal(15,3),IsNull(PB.Variance,0)) as Variance,Convert(Decimal(15,2),IsNull(PB.Variance,0)*IsNull(PB.Purchaserate,0)) as [Variance Value] from PHYSICALSTOCK_Body PB Join PHYSICALSTOCK_Header PH On PH.VNo=PB.VNo Join Master_Product P On P.ID=PB.Product Where " & Period("PH.Date") & PFilt & Co("PH") & " Order By PH.Date,PB.VNo,PB.ID",
            Opt(True, "#ProductGroup#|Product Group", "#Product#|Product"), Lay(",4,5,6,7,", ",6,7,"), "#textname1# #textname2# Physical Stock Info from #fromdate# To #todate#")
        ' From Location comes from the raw-material line of the same product on the same voucher.
        ' The left join leaves it blank when no such line exists.
        Add(L, "PRODUCT", "PR_INTERNAL_TRANSFERINFO", "Select PH.VNo," & DT("PH.Date") & " as Date,P.Name as Product," & LN("RB.Location") & " as [From Location]," & LN("PB.Location") & " as [To Location],Convert(Decimal(15,3),IsNull(PB.Quantity,0)) as Qty,Convert(Decimal(15,2),IsNull(PB.NetAmount,0)) as Amount,IsNull(PH.Remarks6,'PENDING') as Status from Production_Body PB Join Production_Header PH On PH.VNo=PB.VNo Join Master_Product P On P.ID=PB.Product Left Join Rawmaterial_Body RB On RB.VNo=PB.VNo And RB.Product=PB.Product Where PH.Type='InternalTransfer' And " & Period("PH.Date") & PFilt & Co("PH") & " Order By PH.Date,PH.VNo",
            Opt(True, "#ProductGroup#|Product Group", "#Product#|Product"), Lay(",5,6,", ",5,6,"), "#textname1# #textname2# Internal Transfer Info from #fromdate# To #todate#")

        ' A template with #C# for the summed column and #T# for the quoted type list; both are
        ' replaced before use.
        Dim MovT As String = "IsNull((Select Sum(#C#) from Report_StockLedger S Where S.Product=P.ID And S.Type In (#T#) And " & Period("S.Date") & Co("S") & "),0)"
        ' Purchase counts receipts of PURCHASE and OPENINGSTOCK, Sales counts issues of SALES, and
        ' Others is the net of the listed return, production, physical and damaged types. Closing
        ' is read from the ledger itself, so it also counts any ledger type outside these lists.
        Add(L, "PRODUCT", "QI_STOCK_STATEMENT", "Select P.Name as Product,P.Parent as Groupname,Convert(Decimal(15,3),IsNull((Select Sum(Receipt-Issued) from Report_StockLedger S Where S.Product=P.ID And Convert(Date,S.Date)<'#fromdate#'" & Co("S") & "),0)) as Opening,Convert(Decimal(15,3)," & MovT.Replace("#C#", "Receipt").Replace("#T#", "'PURCHASE','OPENINGSTOCK'") & ") as Purchase,Convert(Decimal(15,3)," & MovT.Replace("#C#", "Issued").Replace("#T#", "'SALES'") & ") as Sales,Convert(Decimal(15,3)," & MovT.Replace("#C#", "Receipt-Issued").Replace("#T#", "'SALESRETURN','PURCHASERETURN','PRODUCTION','RAWMATERIAL','PHYSICALSTOCK','DAMAGED'") & ") as Others,Convert(Decimal(15,3),IsNull((Select Sum(Receipt-Issued) from Report_StockLedger S Where S.Product=P.ID And Convert(Date,S.Date)<='#todate#'" & Co("S") & "),0)) as Closing from Master_Product P Where IsNull(P.IsGroup,0)=0 " & PFilt & " Order By P.Parent,P.Name",
            Opt(True, "#ProductGroup#|Product Group", "#Product#|Product"), Lay(",2,3,4,5,6,", ",2,3,4,5,6,"), "#textname1# #textname2# Stock Statement from #fromdate# To #todate#")
    End Sub

    ''' <summary>
    ''' Builds the ledgers, cash and bank books, party balances, general accounts, trial balance and
    ''' final accounts.
    ''' </summary>
    Private Sub Account_Reports(ByVal L As List(Of ReportDef))
        ' Shared by the two ledgers, which take the account name in slot 1 through AccID.
        Dim AccOpt As String = Opt(True, "#LedgerAccount#|Account")
        ' Running ledger: VNo, Date, Particulars, Invoice Value, Debit, Credit, Balance (columns 4-6).
        Add(L, "ACCOUNT", "AC_ACCOUNTLEDGER", "Select VNo,Convert(NVarchar(20),Date,103) as Date,Particulars,Convert(Decimal(15,2),Invoicevalue) as [Invoice Value],Convert(Decimal(15,2),Debit) as Debit,Convert(Decimal(15,2),Credit) as Credit,Convert(nvarchar(20),Convert(Decimal(15,2),Debit-Credit)) as Balance from (Select '0' As BreakID,Null as VNo,Null as NDate,Null as Date,'OPENING BALANCE' as Particulars,Case When IsNull(Sum(Debit),0)-IsNull(Sum(Credit),0)>0 Then IsNull(Sum(Debit),0)-IsNull(Sum(Credit),0) Else 0 End as Debit,Case When IsNull(Sum(Debit),0)-IsNull(Sum(Credit),0)<0 Then IsNull(Sum(Credit),0)-IsNull(Sum(Debit),0) Else 0 End AS Credit,Null as Invoicevalue From S_AccountLedger Where Convert(Date,Date)<'#fromdate#' And AccountID=" & AccID(1) & Co("") & " Union All Select '1' As BreakID,VNo,Date as NDate,Date,IsNull(Contra,''),Sum(Debit),Sum(Credit),Sum(Invoicevalue) from S_AccountLedger Where " & Period("Date") & " And AccountID=" & AccID(1) & Co("") & " Group By VNo,Date,Contra) T Order By BreakID,NDate,VNo",
            AccOpt, Lay(",3,4,5,", ",4,5,", "Portrait", "Sort0"), "#textname1# Ledger from #fromdate# To #todate#")
        ' Lists every ledger line of the accounts in the group named in slot 1, ordered by group,
        ' date and VNo.
        Add(L, "ACCOUNT", "AC_GROUP_LEDGER", "Select " & DT("RL.Date") & " as Date,RL.VNo,IsNull(M.Parent,'') as Groupname,M.Name as Account,RL.Particulars,Convert(Decimal(15,2),RL.Debit) as Debit,Convert(Decimal(15,2),RL.Credit) as Credit from Report_Ledger RL Join Master_Account M On M.ID=RL.AccountID Where " & Period("RL.Date") & F(1, "M.Parent") & Co("RL") & " Order By M.Parent,RL.Date,RL.VNo",
            Opt(True, "#AccountGroup#|Account Group"), Lay(",5,6,", ",5,6,", "Landscape"), "#textname1# Group Ledger from #fromdate# To #todate#")
        ' Skips lines whose debit and credit are both zero.
        Add(L, "ACCOUNT", "AC_DAYBOOK_SUMMARY", "Select " & DT("RL.Date") & " as Date,RL.VNo,M.Name as Account,RL.Particulars,Convert(Decimal(15,2),RL.Debit) as Debit,Convert(Decimal(15,2),RL.Credit) as Credit from Report_Ledger RL Join Master_Account M On M.ID=RL.AccountID Where " & Period("RL.Date") & " And (RL.Debit<>0 Or RL.Credit<>0) " & Co("RL") & " Order By RL.Date,RL.VNo",
            Opt(True), Lay(",4,5,", ",4,5,", "Landscape"), "Day Book from #fromdate# To #todate#")

        ' Cash and bank books: Date, VNo, Particulars, Debit, Credit, Balance (columns 3-5).
        Dim Book As String = "Select Date,VNo,Particulars,Convert(Decimal(15,2),Debit) as Debit,Convert(Decimal(15,2),Credit) as Credit,Convert(nvarchar(20),Convert(Decimal(15,2),Debit-Credit)) as Balance from (Select 0 as BreakID,Null as NDate,Null as Date,'' as VNo,'OPENING BALANCE' as Particulars,IsNull(Sum(Debit),0) as Debit,IsNull(Sum(Credit),0) as Credit from Report_CashBook Where Convert(Date,Date)<'#fromdate#' And #ACC#" & Co("") & " Union All Select 1,Date," & DT("Date") & ",VNo,Particulars,Debit,Credit from Report_CashBook Where " & Period("Date") & " And #ACC#" & Co("") & ") T Order By BreakID,NDate,VNo"
        ' Book is a template in which #ACC# becomes an account test. With slot 1 empty, every
        ' account of type 1 is taken together, and the opening line is their combined balance
        ' before #fromdate#.
        Add(L, "ACCOUNT", "AC_CASH_BOOK_INFO", Book.Replace("#ACC#", "Account In (Select ID from Master_Account Where AccountType=1 And (Name='#textname1#' Or '#textname1#'=''))"),
            Opt(True, "Select Name from Master_Account Where AccountType=1 And IsNull(IsGroup,0)=0|Cash Account"), Lay(",3,4,", ",3,4,", "Portrait", "Sort0"), "#textname1# Cash Book from #fromdate# To #todate#")
        ' Same book over accounts of type 2 or 5 or with Root BANK, one named account or all of
        ' them.
        Add(L, "ACCOUNT", "AC_BANK_BOOK", Book.Replace("#ACC#", "Account In (Select ID from Master_Account Where (AccountType In (2,5) Or Root='BANK') And (Name='#textname1#' Or '#textname1#'=''))"),
            Opt(True, "Select Name from Master_Account Where (AccountType In (2,5) Or Root=আBANKআ) And IsNull(IsGroup,0)=0|Bank Account"), Lay(",3,4,", ",3,4,", "Portrait", "Sort0"), "#textname1# Bank Book from #fromdate# To #todate#")
        ' Gives one row per day with cash movement. Opening is all cash before the day and Closing
        ' all cash through it, so 100 opening with 50 received and 20 paid closes at 130. Days
        ' without movement get no row.
        Add(L, "ACCOUNT", "AC_SHORT_CASH_BOOK", "Select " & DT("D") & " as Date,Convert(Decimal(15,2),IsNull((Select Sum(Debit-Credit) from Report_CashBook C2 Where Convert(Date,C2.Date)<D And C2.Account In (Select ID from Master_Account Where AccountType=1)" & Co("C2") & "),0)) as Opening,Convert(Decimal(15,2),Receipt) as Receipt,Convert(Decimal(15,2),Payment) as Payment,Convert(Decimal(15,2),IsNull((Select Sum(Debit-Credit) from Report_CashBook C2 Where Convert(Date,C2.Date)<=D And C2.Account In (Select ID from Master_Account Where AccountType=1)" & Co("C2") & "),0)) as Closing from (Select Convert(Date,Date) as D,Sum(Debit) as Receipt,Sum(Credit) as Payment from Report_CashBook Where " & Period("Date") & " And Account In (Select ID from Master_Account Where AccountType=1)" & Co("") & " Group By Convert(Date,Date)) T Order By D",
            Opt(True), Lay(",1,2,3,4,", ",2,3,"), "Short Cash Book from #fromdate# To #todate#")

        ' Debit and Credit come from the voucher's Cash_Body lines, falling back to the header
        ' amounts when the sum is NULL.
        Add(L, "ACCOUNT", "AC_ENTRY_SUMMARY", "Select CH.VNo," & DT("CH.Date") & " as Date,CH.Type," & AN("CH.Account") & " as Account," & AN("CH.Contra") & " as Contra,Convert(Decimal(15,2),IsNull((Select Sum(Debit) from Cash_Body Where VNo=CH.VNo),IsNull(CH.Debit,0))) as Debit,Convert(Decimal(15,2),IsNull((Select Sum(Credit) from Cash_Body Where VNo=CH.VNo),IsNull(CH.Credit,0))) as Credit,CH.Remarks from Cash_Header CH Where " & Period("CH.Date") & F(1, "CH.Type") & Co("CH") & " Order By CH.Date,CH.ID",
            Opt(True, "Select Distinct Type from Cash_Header|Entry Type"), Lay(",5,6,", ",5,6,", "Landscape"), "#textname1# Entry Summary from #fromdate# To #todate#")
        ' Lists one row per Cash_Body line. Slot 1 filters the entry type and slot 2 the account
        ' name.
        Add(L, "ACCOUNT", "AC_ENTRY_DETAILED", "Select CB.VNo," & DT("CB.Date") & " as Date,CB.Type," & AN("CB.Account") & " as Account," & AN("CB.Contra") & " as Contra,CB.TowardsVNo as [Towards],Convert(Decimal(15,2),IsNull(CB.Debit,0)) as Debit,Convert(Decimal(15,2),IsNull(CB.Credit,0)) as Credit,CB.Comment1 as Narration from Cash_Body CB Where " & Period("CB.Date") & F(1, "CB.Type") & F(2, AN("CB.Account")) & Co("CB") & " Order By CB.Date,CB.ID",
            Opt(True, "Select Distinct Type from Cash_Body|Entry Type", "#LedgerAccount#|Account"), Lay(",6,7,", ",6,7,", "Landscape"), "#textname1# #textname2# Entry Detailed from #fromdate# To #todate#")
        ' Gives totals per entry type and account over the period, with no option filters.
        Add(L, "ACCOUNT", "AC_TRANSANCTION_SUMMARY", "Select IsNull(CB.Type,'') as Type," & AN("CB.Account") & " as Account,Convert(Decimal(15,2),Sum(IsNull(CB.Debit,0))) as Debit,Convert(Decimal(15,2),Sum(IsNull(CB.Credit,0))) as Credit from Cash_Body CB Where " & Period("CB.Date") & Co("CB") & " Group By CB.Type,CB.Account Order By 1,2",
            Opt(True), Lay(",2,3,", ",2,3,"), "Transaction Summary from #fromdate# To #todate#")
        ' Covers cheque vouchers only; Contra shows as the party and Account as the bank, ordered
        ' by cheque date. An empty status shows as PENDING, and slot 1 filters on that shown
        ' value.
        Add(L, "ACCOUNT", "AC_CHEQUE_BOOK", "Select CH.VNo," & DT("CH.Date") & " as Date,CH.ChequeNo," & DT("CH.ChequeDate") & " as [Cheque Date]," & AN("CH.Contra") & " as Account," & AN("CH.Account") & " as Bank,Convert(Decimal(15,2),IsNull(CH.NetAmount,IsNull(CH.Debit,0)+IsNull(CH.Credit,0))) as Amount,IsNull(CH.ChequeStatus,'PENDING') as Status from Cash_Header CH Where CH.Type='Cheque' And " & Period("CH.Date") & F(1, "IsNull(CH.ChequeStatus,'PENDING')") & Co("CH") & " Order By CH.ChequeDate,CH.ID",
            Opt(True, "Select Distinct IsNull(ChequeStatus,আPENDINGআ) from Cash_Header Where Type=আChequeআ|Status"), Lay(",6,", ",6,"), "#textname1# Cheque Book from #fromdate# To #todate#")

        ' Parties: balances from S_AccountLedger.
        Dim Bal As String = "(Select Convert(Decimal(15,2),IsNull(Sum(Debit),0)-IsNull(Sum(Credit),0)) from S_AccountLedger Where AccountID=M.ID" & Co("")
        ' Bal leaves its subquery open for the date test. Debtors takes accounts of types 3 and 4
        ' with a positive balance at #todate#, and the group filter applies after that test. A
        ' group with balances 200, 300 and −50 shows Accounts 2 and Balance 500.
        Add(L, "ACCOUNT", "AC_DEBTOR_SUMMARY", "Select Groupname,Count(*) as Accounts,Convert(Decimal(15,2),Sum(Balance)) as Balance from (Select IsNull(M.Parent,'') as Groupname," & Bal & " And Convert(Date,Date)<='#todate#') as Balance from Master_Account M Where M.AccountType In (3,4) And IsNull(M.IsGroup,0)=0) T Where Balance>0 " & F(1, "Groupname") & " Group By Groupname Order By Groupname",
            Opt(True, "#CusGroup#|Group"), Lay(",1,2,", ",1,2,"), "Debtors")
        ' Takes the same accounts with negative balances and shows them as positive, so the −50
        ' above appears as 50 with Accounts 1.
        Add(L, "ACCOUNT", "AC_CREDITORSUMMARY", "Select Groupname,Count(*) as Accounts,Convert(Decimal(15,2),-Sum(Balance)) as Balance from (Select IsNull(M.Parent,'') as Groupname," & Bal & " And Convert(Date,Date)<='#todate#') as Balance from Master_Account M Where M.AccountType In (3,4) And IsNull(M.IsGroup,0)=0) T Where Balance<0 " & F(1, "Groupname") & " Group By Groupname Order By Groupname",
            Opt(True, "#CusGroup#|Group"), Lay(",1,2,", ",1,2,"), "Creditors")
        ' Covers customer accounts only. Opening ends before #fromdate#, Debit and Credit cover
        ' the period, and Closing runs through #todate#, so Opening + Debit − Credit = Closing.
        Add(L, "ACCOUNT", "AC_DEBTOR_DETAILED", "Select M.Name,M.Phone1 as Phone,IsNull(M.Parent,'') as Groupname,IsNull(" & Bal & " And Convert(Date,Date)<'#fromdate#'),0) as [Opening Balance],IsNull((Select Convert(Decimal(15,2),Sum(Debit)) from S_AccountLedger Where AccountID=M.ID And " & Period("Date") & Co("") & "),0) as Debit,IsNull((Select Convert(Decimal(15,2),Sum(Credit)) from S_AccountLedger Where AccountID=M.ID And " & Period("Date") & Co("") & "),0) as Credit,IsNull(" & Bal & " And Convert(Date,Date)<='#todate#'),0) as [Closing Balance] from Master_Account M Where M.AccountType=3 And IsNull(M.IsGroup,0)=0 " & F(1, "M.Parent") & F(2, "M.Name") & " Order By M.Name",
            Opt(True, "#CusGroup#|Group", "#Customer#|Customer"), Lay(",3,4,5,6,", ",3,4,5,6,", "Landscape"), "#textname1# #textname2# Debtors Detailed from #fromdate# To #todate#")
        ' Duedays runs from the earliest CREDIT entry of a voucher still open to #todate#, and is
        ' 0 when none is open. The list is sorted longest due first.
        Add(L, "ACCOUNT", "AC_DEBTORS_DUE_BALANCE", "Select Name,Phone,Convert(Decimal(15,2),Balance) as Balance,Duedays from (Select M.Name,IsNull(M.Phone1,'') as Phone," & Bal & " And Convert(Date,Date)<='#todate#') as Balance,IsNull(DateDiff(Day,(Select Min(BV.Date) from Balancevoucher BV Where BV.Account=M.ID And BV.Mode='CREDIT' And (Select Sum(B2.Balance) from Balancevoucher B2 Where B2.VNo=BV.VNo And B2.Account=BV.Account)>0),'#todate#'),0) as Duedays from Master_Account M Where M.AccountType=3 And IsNull(M.IsGroup,0)=0 " & F(1, "M.Parent") & ") T Where Balance>0 Order By Duedays Desc,Name",
            Opt(True, "#CusGroup#|Group"), Lay(",2,3,", ",2,"), "#textname1# Debtors Due Balance as on #todate#")
        ' The balance here is bill-wise, from the CREDIT entries of Balancevoucher, not from the
        ' ledger.
        Add(L, "ACCOUNT", "AC_DEBTORS_BILL_BALANCE", "Select Groupname,Count(*) as Accounts,Convert(Decimal(15,2),Sum(Balance)) as Balance from (Select IsNull(M.Parent,'') as Groupname,(Select IsNull(Sum(Balance*Symbol),0) from Balancevoucher Where Account=M.ID And Mode='CREDIT') as Balance from Master_Account M Where M.AccountType In (3,4) And IsNull(M.IsGroup,0)=0) T Where Balance>0 " & F(1, "Groupname") & " Group By Groupname Order By Groupname",
            Opt(True, "#CusGroup#|Group"), Lay(",1,2,", ",1,2,"), "Debtors Bill Balance")
        ' Cred has no Order By, so the callers add one or wrap it. Paid is the invoice plus the
        ' signed open DEBIT sum, and Balance is that sum negated: invoice 1000 with −400 open
        ' gives Balance 400 and Paid 600. Days counts from the bill date to #todate#.
        Dim Cred As String = "Select PH.VNo," & DT("PH.Date") & " as Date,PH.RefVNo as [Bill No]," & AN("PH.Account") & " as Supplier,Convert(Decimal(15,2),IsNull(PH.InvoiceValue,0)) as [Invoice Value],Convert(Decimal(15,2),IsNull(PH.InvoiceValue,0)+IsNull((Select Sum(Balance*Symbol) from Balancevoucher Where VNo=PH.VNo And Mode='DEBIT'),0)) as Paid,Convert(Decimal(15,2),-IsNull((Select Sum(Balance*Symbol) from Balancevoucher Where VNo=PH.VNo And Mode='DEBIT'),0)) as Balance,DateDiff(Day,PH.Date,'#todate#') as Days from Purchase_Header PH Where Convert(Date,PH.Date)<='#todate#' " & F(1, AN("PH.Account")) & Co("PH")
        ' Gives totals per supplier of the bill-wise rows, sorted by supplier name.
        Add(L, "ACCOUNT", "AC_Creditors_Bill_Summary", "Select Supplier,Count(*) as Bills,Sum([Invoice Value]) as [Invoice Value],Sum(Paid) as Paid,Sum(Balance) as Balance from (" & Cred & ") T Group By Supplier Order By Supplier",
            Opt(True, "#Supplier#|Supplier"), Lay(",1,2,3,4,", ",1,2,3,4,"), "#textname1# Creditors Bill Summary as on #todate#")
        ' Lists the same bill rows in bill date and ID order.
        Add(L, "ACCOUNT", "AC_CREDITORS_BILLS_DETAILED", Cred & " Order By PH.Date,PH.ID",
            Opt(True, "#Supplier#|Supplier"), Lay(",4,5,6,7,", ",4,5,6,"), "#textname1# Creditors Bill Detailed as on #todate#")
        ' Keeps only bills with a balance left, the oldest first.
        Add(L, "ACCOUNT", "AC_CREDITORS_PENDING_BILLS", "Select * from (" & Cred & ") T Where Balance<>0 Order By Days Desc",
            Opt(True, "#Supplier#|Supplier"), Lay(",4,5,6,7,", ",4,5,6,"), "#textname1# Creditors Pending Bills as on #todate#")
        ' Ages balances the same way as the sales age balance, for every account type, with group
        ' and account filters.
        Add(L, "ACCOUNT", "AC_ACCOUNT_AGE_BOOK", "Select Name,Groupname,Convert(Decimal(15,2),Sum(Case When Days<=30 Then Balance Else 0 End)) as [0-30],Convert(Decimal(15,2),Sum(Case When Days Between 31 And 60 Then Balance Else 0 End)) as [31-60],Convert(Decimal(15,2),Sum(Case When Days Between 61 And 90 Then Balance Else 0 End)) as [61-90],Convert(Decimal(15,2),Sum(Case When Days>90 Then Balance Else 0 End)) as [Above 90],Convert(Decimal(15,2),Sum(Balance)) as Balance from (Select M.Name,IsNull(M.Parent,'') as Groupname,DateDiff(Day,(Select Min(B2.Date) from Balancevoucher B2 Where B2.VNo=BV.VNo And B2.Account=BV.Account),'#todate#') as Days,BV.Balance*BV.Symbol as Balance from Balancevoucher BV Join Master_Account M On M.ID=BV.Account Where Convert(Date,BV.Date)<='#todate#' " & F(1, "M.Parent") & F(2, "M.Name") & ") T Group By Name,Groupname Having Sum(Balance)<>0 Order By Groupname,Name",
            Opt(True, "#CusGroup#|Group", "#CusSup#|Account"), Lay(",2,3,4,5,6,", ",2,3,4,5,6,", "Landscape"), "#textname1# #textname2# Account Age Balance as on #todate#")

        ' General accounts, trial balance and final accounts from Report_Ledger (double entry).
        Dim RB As String = "(Select Convert(Decimal(15,2),IsNull(Sum(Debit),0)-IsNull(Sum(Credit),0)) from Report_Ledger Where AccountID=M.ID" & Co("")
        ' RB leaves its subquery open for the date test. This report takes accounts of type 9 or
        ' with Root INCOME or EXPENSES, with their period debit and credit.
        Add(L, "ACCOUNT", "AC_OTHERINCEXPSUMMARY", "Select IsNull(M.Root,'') as Type,M.Name as Account,IsNull((Select Convert(Decimal(15,2),Sum(Debit)) from Report_Ledger Where AccountID=M.ID And " & Period("Date") & Co("") & "),0) as Debit,IsNull((Select Convert(Decimal(15,2),Sum(Credit)) from Report_Ledger Where AccountID=M.ID And " & Period("Date") & Co("") & "),0) as Credit from Master_Account M Where IsNull(M.IsGroup,0)=0 And (M.AccountType=9 Or M.Root In ('INCOME','EXPENSES')) " & F(1, "M.Name") & " Order By 1,2",
            Opt(True, "#Account#|Account"), Lay(",2,3,", ",2,3,"), "#textname1# Other Income / Expenses Summary from #fromdate# To #todate#")
        ' Gives credit totals per account from Cash_Body over the period, skipping zero credits.
        Add(L, "ACCOUNT", "AC_CREDITSUMMARY", "Select M.Name as Account,IsNull(M.Parent,'') as Groupname,Convert(Decimal(15,2),Sum(IsNull(CB.Credit,0))) as Credit from Cash_Body CB Join Master_Account M On M.ID=CB.Account Where IsNull(CB.Credit,0)<>0 And " & Period("CB.Date") & F(1, "M.Name") & Co("CB") & " Group By M.Name,M.Parent Order By 2,1",
            Opt(True, "#LedgerAccount#|Account"), Lay(",2,", ",2,"), "#textname1# Credit Summary from #fromdate# To #todate#")
        ' Gives debit totals per account from Cash_Body over the period, skipping zero debits.
        Add(L, "ACCOUNT", "AC_DEBITSUMMARY", "Select M.Name as Account,IsNull(M.Parent,'') as Groupname,Convert(Decimal(15,2),Sum(IsNull(CB.Debit,0))) as Debit from Cash_Body CB Join Master_Account M On M.ID=CB.Account Where IsNull(CB.Debit,0)<>0 And " & Period("CB.Date") & F(1, "M.Name") & Co("CB") & " Group By M.Name,M.Parent Order By 2,1",
            Opt(True, "#LedgerAccount#|Account"), Lay(",2,", ",2,"), "#textname1# Debit Summary from #fromdate# To #todate#")
        ' Expense accounts are those with Root EXPENSES, or of type 9 whose Root is not INCOME.
        ' Amount is debit less credit per line.
        Add(L, "ACCOUNT", "AC_EXPENSESUMMARY", "Select " & DT("CB.Date") & " as Date,CB.VNo,M.Name as Account,CB.Comment1 as Narration,Convert(Decimal(15,2),IsNull(CB.Debit,0)-IsNull(CB.Credit,0)) as Amount from Cash_Body CB Join Master_Account M On M.ID=CB.Account Where (M.Root='EXPENSES' Or (M.AccountType=9 And IsNull(M.Root,'')<>'INCOME')) And " & Period("CB.Date") & F(1, "M.Name") & Co("CB") & " Order By CB.Date,CB.ID",
            Opt(True, "#Account#|Account"), Lay(",4,", ",4,"), "#textname1# Expense Summary from #fromdate# To #todate#")

        ' Per account, Op is the balance before #fromdate#, Tr the period net, Dr and Cr the
        ' period sides, and Cl the balance through #todate#. The group is Root, else Parent.
        Dim TBRows As String = "Select IsNull(M.Root,IsNull(M.Parent,'')) as Groupname,M.Name as Account," & RB & " And Convert(Date,Date)<'#fromdate#') as Op," & RB & " And " & Period("Date") & ") as Tr,(Select Convert(Decimal(15,2),IsNull(Sum(Debit),0)) from Report_Ledger Where AccountID=M.ID And " & Period("Date") & Co("") & ") as Dr,(Select Convert(Decimal(15,2),IsNull(Sum(Credit),0)) from Report_Ledger Where AccountID=M.ID And " & Period("Date") & Co("") & ") as Cr," & RB & " And Convert(Date,Date)<='#todate#') as Cl from Master_Account M Where IsNull(M.IsGroup,0)=0"
        ' A closing balance of 250 shows under Debit, and −250 shows under Credit as 250. Accounts
        ' with zero balance are dropped.
        Add(L, "FINAL", "AC_TRIAL_BALANCE_SUMMARY", "Select Groupname,Account,Case When Cl>0 Then Cl Else 0 End as Debit,Case When Cl<0 Then -Cl Else 0 End as Credit from (" & TBRows & ") T Where Cl<>0 Order By Groupname,Account",
            Opt(True), Lay(",2,3,", ",2,3,"), "Trial Balance as on #todate#")
        ' Shows accounts with an opening balance or any period movement, splitting opening and
        ' closing into their sides.
        Add(L, "FINAL", "AC_TRIAL_BALANCE_DETAILED", "Select Groupname,Account,Case When Op>0 Then Op Else 0 End as OpDr,Case When Op<0 Then -Op Else 0 End as OpCr,Dr as Debit,Cr as Credit,Case When Cl>0 Then Cl Else 0 End as ClDr,Case When Cl<0 Then -Cl Else 0 End as ClCr from (" & TBRows & ") T Where Op<>0 Or Dr<>0 Or Cr<>0 Order By Groupname,Account",
            Opt(True), Lay(",2,3,4,5,6,7,", ",2,3,4,5,6,7,", "Landscape"), "Trial Balance Detailed from #fromdate# To #todate#")

        ' Stock at purchase rate (PRate's rate, joined: a subquery may not stand inside Sum).
        Dim StockAt As String = "(Select Convert(Decimal(15,2),IsNull(Sum((S.Receipt-S.Issued)*IsNull(DP.Purchaserate,IsNull(P.Purchaserate,0))),0)) from Report_StockLedger S Join Master_Product P On P.ID=S.Product Left Join Master_Pricelist DP On DP.ID=P.DefaultUnit Where Convert(Date,S.Date)#OP#" & Co("S") & ")"
        ' Rows: 1 is opening stock as debit; 2 is the period net of types 201 and 202 as debit; 3
        ' is the period net of types 101 and 102, negated, as credit; 4 is income and expense
        ' accounts split by sign; 5 is closing stock as credit. StockAt's #OP# becomes the
        ' comparison with its date.
        Dim PLRows As String = "Select 1 as Ord,'OPENING STOCK' as Particulars," & StockAt.Replace("#OP#", "<'#fromdate#'") & " as Debit,0 as Credit Union All " & _
            "Select 2,M.Name," & RB & " And " & Period("Date") & "),0 from Master_Account M Where M.AccountType In (201,202) Union All " & _
            "Select 3,M.Name,0,-" & RB & " And " & Period("Date") & ") from Master_Account M Where M.AccountType In (101,102) Union All " & _
            "Select 4,M.Name,Case When " & RB & " And " & Period("Date") & ")>0 Then " & RB & " And " & Period("Date") & ") Else 0 End,Case When " & RB & " And " & Period("Date") & ")<0 Then -" & RB & " And " & Period("Date") & ") Else 0 End from Master_Account M Where IsNull(M.IsGroup,0)=0 And (M.Root In ('INCOME','EXPENSES') Or M.AccountType=9) Union All " & _
            "Select 5,'CLOSING STOCK',0," & StockAt.Replace("#OP#", "<='#todate#'")
        ' The net line is credits less debits: credits 10000 and debits 8000 give NET PROFIT 2000
        ' in the Debit column, so both columns total 10000. A loss goes to Credit instead. Zero
        ' lines are dropped, and rows sort by Ord.
        Add(L, "FINAL", "AC_PROFIT_LOSS", "With PL As (" & PLRows & ") Select Particulars,Convert(Decimal(15,2),Debit) as Debit,Convert(Decimal(15,2),Credit) as Credit from (Select Ord,Particulars,Debit,Credit from PL Where Debit<>0 Or Credit<>0 Union All Select 6,Case When Sum(Credit)-Sum(Debit)>=0 Then 'NET PROFIT' Else 'NET LOSS' End,Case When Sum(Credit)-Sum(Debit)>=0 Then Sum(Credit)-Sum(Debit) Else 0 End,Case When Sum(Credit)-Sum(Debit)<0 Then Sum(Debit)-Sum(Credit) Else 0 End from PL) T Order By Ord,Particulars",
            Opt(True), Lay(",1,2,", ",1,2,"), "Profit and Loss from #fromdate# To #todate#")
        ' BS takes accounts outside the profit and loss types and roots; a negative closing
        ' balance goes to Liabilities and a positive one to Assets. Closing stock is added as an
        ' asset. The PL result goes to Liabilities under CAPITAL ACCOUNT as credits less debits,
        ' so a loss shows there as a negative amount.
        Add(L, "FINAL", "AC_BALANCE_SHEET", "With PL As (" & PLRows & "),BS As (Select IsNull(M.Root,IsNull(M.Parent,'')) as Groupname,M.Name as Account," & RB & " And Convert(Date,Date)<='#todate#') as Cl from Master_Account M Where IsNull(M.IsGroup,0)=0 And M.AccountType Not In (101,102,103,104,105,201,202,203,204,205,206,301,302,303,304,305,9) And IsNull(M.Root,'') Not In ('INCOME','EXPENSES')) " & _
            "Select Groupname,Account,Convert(Decimal(15,2),Liabilities) as Liabilities,Convert(Decimal(15,2),Assets) as Assets from (Select Groupname,Account,Case When Cl<0 Then -Cl Else 0 End as Liabilities,Case When Cl>0 Then Cl Else 0 End as Assets from BS Where Cl<>0 Union All Select 'STOCK','CLOSING STOCK',0," & StockAt.Replace("#OP#", "<='#todate#'") & " Union All Select 'CAPITAL ACCOUNT',Case When Sum(Credit)-Sum(Debit)>=0 Then 'NET PROFIT' Else 'NET LOSS' End,Sum(Credit)-Sum(Debit),0 from PL) T Order By Groupname,Account",
            Opt(True), Lay(",2,3,", ",2,3,"), "Balance Sheet as on #todate#")

        ' AccList ends inside its Where, so callers append their own " And " conditions. Bal is
        ' closed here with no date test, which gives the all-time balance.
        Dim AccList As String = "Select M.Name,IsNull(M.Parent,'') as Groupname,M.Address1 as Address,M.City,M.Phone1 as Phone,M.RegisterNo as GSTIN,Convert(Decimal(15,2),IsNull(M.Creditlimit,0)) as [Credit Limit],IsNull(" & Bal & "),0) as Balance from Master_Account M Where IsNull(M.IsGroup,0)=0 "
        ' Covers accounts of types 3 and 4; slot 1 filters the group and slot 2 the account.
        Add(L, "ACCOUNT", "AC_ACCOUNT_DETAILS", AccList & " And M.AccountType In (3,4) " & F(1, "M.Parent") & F(2, "M.Name") & " Order By M.Parent,M.Name",
            Opt(False, "#CusGroup#|Group", "#CusSup#|Account"), Lay(",6,7,", ",7,", "Landscape"), "#textname1# #textname2# Account Details")
        ' Covers suppliers only (type 4), filtered by name in slot 1.
        Add(L, "ACCOUNT", "AC_SUPPLIER_DETAILS", AccList & " And M.AccountType=4 " & F(1, "M.Name") & " Order By M.Name",
            Opt(False, "#Supplier#|Supplier"), Lay(",6,7,", ",7,", "Landscape"), "#textname1# Supplier Details")
        ' Covers accounts of types below 100 other than 3, 4, 6 and 14, with their balance through
        ' #todate#.
        Add(L, "ACCOUNT", "AC_GENERAL_ACCOUNTS", "Select M.Name as Account,IsNull(M.Root,'') as Type,IsNull(M.Parent,'') as Groupname,IsNull(" & RB & " And Convert(Date,Date)<='#todate#'),0) as Balance from Master_Account M Where IsNull(M.IsGroup,0)=0 And M.AccountType Not In (3,4,6,14) And M.AccountType<100 " & F(1, "M.Name") & " Order By 2,1",
            Opt(True, "#Account#|Account"), Lay(",3,", ",3,"), "#textname1# General Accounts as on #todate#")
        ' Gives Opening, period Debit and Credit, and Closing from Report_Ledger for account types
        ' below 100, so Opening + Debit − Credit = Closing.
        Add(L, "ACCOUNT", "AC_ACCOUNT_SUMMARY", "Select M.Name as Account,IsNull(M.Parent,'') as Groupname,IsNull(" & RB & " And Convert(Date,Date)<'#fromdate#'),0) as Opening,IsNull((Select Convert(Decimal(15,2),Sum(Debit)) from Report_Ledger Where AccountID=M.ID And " & Period("Date") & Co("") & "),0) as Debit,IsNull((Select Convert(Decimal(15,2),Sum(Credit)) from Report_Ledger Where AccountID=M.ID And " & Period("Date") & Co("") & "),0) as Credit,IsNull(" & RB & " And Convert(Date,Date)<='#todate#'),0) as Closing from Master_Account M Where IsNull(M.IsGroup,0)=0 And M.AccountType<100 " & F(1, "M.Parent") & F(2, "M.Name") & " Order By 2,1",
            Opt(True, "#AccountGroup#|Group", "#LedgerAccount#|Account"), Lay(",2,3,4,5,", ",2,3,4,5,"), "#textname1# #textname2# Account Summary from #fromdate# To #todate#")

        ' Self account book (day book entries): the cash book of the entries kept day by day.
        Add(L, "ACCOUNT", "AC_DAYBOOK_DAYBOOK", "Select " & DT("Date") & " as Date,VNo,Type,Particulars,Convert(Decimal(15,2),Debit) as Receipt,Convert(Decimal(15,2),Credit) as Payment from Report_CashBook Where " & Period("Date") & Co("") & " Order By Date,VNo",
            Opt(True), Lay(",4,5,", ",4,5,"), "Day Book from #fromdate# To #todate#")
        ' Like the account ledger but read from Report_Ledger. Its opening line keeps the raw
        ' debit and credit totals instead of netting them to one side.
        Add(L, "ACCOUNT", "AC_DAYBOOKLEDGER", "Select Date,VNo,Particulars,Type,Convert(Decimal(15,2),Debit) as Debit,Convert(Decimal(15,2),Credit) as Credit,Convert(nvarchar(20),Convert(Decimal(15,2),Debit-Credit)) as Balance from (Select 0 as BreakID,Null as NDate,Null as Date,'' as VNo,'OPENING BALANCE' as Particulars,'' as Type,IsNull(Sum(Debit),0) as Debit,IsNull(Sum(Credit),0) as Credit from Report_Ledger Where AccountID=" & AccID(1) & " And Convert(Date,Date)<'#fromdate#'" & Co("") & " Union All Select 1,Date," & DT("Date") & ",VNo,Particulars,'',Debit,Credit from Report_Ledger Where AccountID=" & AccID(1) & " And " & Period("Date") & Co("") & ") T Order By BreakID,NDate,VNo",
            AccOpt, Lay(",4,5,", ",4,5,", "Portrait", "Sort0"), "#textname1# Ledger from #fromdate# To #todate#")
        ' Gives period totals per account from Report_Ledger; Balance is debit less credit.
        Add(L, "ACCOUNT", "AC_DAYBOOK_ENTRY_SUMMARY", "Select M.Name as Account,IsNull(M.Parent,'') as Groupname,Convert(Decimal(15,2),Sum(RL.Debit)) as Debit,Convert(Decimal(15,2),Sum(RL.Credit)) as Credit,Convert(Decimal(15,2),Sum(RL.Debit-RL.Credit)) as Balance from Report_Ledger RL Join Master_Account M On M.ID=RL.AccountID Where " & Period("RL.Date") & Co("RL") & " Group By M.Name,M.Parent Order By 2,1",
            Opt(True), Lay(",2,3,4,", ",2,3,4,"), "Day Book Summary from #fromdate# To #todate#")
        ' Covers Journal and Contra lines only, with no opening line; Particulars joins the
        ' narration and the contra name. Balance is each line's own difference.
        Add(L, "ACCOUNT", "AC_JOURNAL_BOOK", "Select Date,VNo,Account,Particulars,Convert(Decimal(15,2),Debit) as Debit,Convert(Decimal(15,2),Credit) as Credit,Convert(nvarchar(20),Convert(Decimal(15,2),Debit-Credit)) as Balance from (Select CB.Date as NDate," & DT("CB.Date") & " as Date,CB.VNo," & AN("CB.Account") & " as Account,IsNull(CB.Comment1,'')+' '+IsNull(" & AN("CB.Contra") & ",'') as Particulars,IsNull(CB.Debit,0) as Debit,IsNull(CB.Credit,0) as Credit,CB.ID from Cash_Body CB Where CB.Producttype In ('Journal','Contra') And " & Period("CB.Date") & Co("CB") & ") T Order By NDate,ID",
            Opt(True), Lay(",4,5,", ",4,5,", "Portrait", "Sort0"), "Journal Book from #fromdate# To #todate#")
    End Sub

    ''' <summary>
    ''' Builds the salary, salesman and attendance reports.
    ''' </summary>
    Private Sub Payroll_Reports(ByVal L As List(Of ReportDef))
        ' The month is kept in VNo, and slot 2 lists the months from the salary entries. There are
        ' no dates, and only Duties is summed.
        Add(L, "PAYROLL", "PL_SALARY_DETAILS", "Select SS.VNo as [Month]," & AN("SS.Account") & " as Staff,Convert(Decimal(15,2),IsNull(SS.Basicsalary,0)) as [Basic Salary],Convert(Decimal(15,2),IsNull(SS.TWDays,0)) as [Working Days],Convert(Decimal(15,2),IsNull(SS.Duties,0)) as Duties,Convert(Decimal(15,2),IsNull(SS.Salary,0)) as Salary from Salarysummary SS Where 1=1 " & F(1, AN("SS.Account")) & F(2, "SS.VNo") & " Order By SS.VNo,2",
            Opt(False, "#Staff#|Staff", "Select Distinct VNo from Cash_Body Where Type=আSalaryআ|Month"), Lay(",2,3,4,5,", ",5,"), "#textname1# #textname2# Salary Details")
        ' Covers staff accounts (type 6). Salary Credited counts Salary credits in the period,
        ' Paid counts all debits in the period, and Balance is all credits less debits through
        ' #todate#.
        Add(L, "PAYROLL", "PL_SALARY_CREDIT_INFO", "Select M.Name as Staff,Convert(Decimal(15,2),IsNull((Select Sum(Credit) from Cash_Body Where Account=M.ID And Type='Salary' And " & Period("Date") & "),0)) as [Salary Credited],Convert(Decimal(15,2),IsNull((Select Sum(Debit) from Cash_Body Where Account=M.ID And " & Period("Date") & "),0)) as Paid,Convert(Decimal(15,2),IsNull((Select Sum(IsNull(Credit,0)-IsNull(Debit,0)) from Cash_Body Where Account=M.ID And Convert(Date,Date)<='#todate#'),0)) as Balance from Master_Account M Where M.AccountType=6 And IsNull(M.IsGroup,0)=0 " & F(1, "M.Name") & " Order By M.Name",
            Opt(True, "#Staff#|Staff"), Lay(",1,2,3,", ",1,2,3,"), "#textname1# Salary Credit Info from #fromdate# To #todate#")
        ' Takes the salesman from the line when set, else from the header, as the incentive
        ' reports do.
        Add(L, "PAYROLL", "PL_SALESMAN_SUMMARY", "Select M.Name as Salesman,Count(Distinct SH.VNo) as Bills,Convert(Decimal(15,3),Sum(IsNull(SB.Quantity,0))) as Qty,Convert(Decimal(15,2),Sum(IsNull(SB.NetAmount,0))) as Amount from Sales_Body SB Join Sales_Header SH On SH.VNo=SB.VNo Join Master_Account M On M.ID=IsNull(SB.Salesman,SH.Salesman) Where " & Period("SH.Date") & F(1, "M.Name") & Co("SH") & " Group By M.Name Order By M.Name",
            Opt(True, "#Salesman#|Salesman"), Lay(",1,2,3,", ",1,2,3,"), "#textname1# Salesman Summary from #fromdate# To #todate#")
        ' Style 108 gives hh:mi:ss, and nvarchar(5) keeps hh:mi. Duty is the mean of the two
        ' sessions, so 1 and 0 give 0.50.
        Add(L, "PAYROLL", "PL_ATTENDANCE_INFO", "Select " & DT("SA.Date") & " as Date," & AN("SA.Account") & " as Staff,Convert(nvarchar(5),SA.MInTime,108) as [Morning In],Convert(nvarchar(5),SA.MOutTime,108) as [Morning Out],Convert(nvarchar(5),SA.EIntime,108) as [Evening In],Convert(nvarchar(5),SA.EOuttime,108) as [Evening Out],Convert(Decimal(15,2),IsNull(SA.Morning,0)) as Morning,Convert(Decimal(15,2),IsNull(SA.Evening,0)) as Evening,Convert(Decimal(15,2),(IsNull(SA.Morning,0)+IsNull(SA.Evening,0))/2) as Duty,SA.Permission,SA.Narrations from Staffattendance_Body SA Where " & Period("SA.Date") & F(1, AN("SA.Account")) & " Order By SA.Date,2",
            Opt(True, "#Staff#|Staff"), Lay(",6,7,8,", ",6,7,8,", "Landscape"), "#textname1# Attendance Info from #fromdate# To #todate#")
    End Sub
#End Region

#Region "Use"
    ''' <summary>
    ''' Sets Tag, AccessibleName, AccessibleDescription and Description of every report item the
    ''' ribbon holds (items missing from this ribbon are skipped).
    ''' </summary>
    Public Sub Apply(ByVal Items As BarItems, Optional ByVal CompanyID As Long = 0, Optional ByVal Companywise As Boolean = False)
        ' The catalogue is rebuilt for the given company on every call, so the item strings
        ' reflect the company flag passed here.
        For Each R As ReportDef In Catalogue(CompanyID, Companywise)
            ' The item is looked up by report name; entries with no item on this ribbon are
            ' skipped.
            Dim Item As BarItem = Items(R.Name)
            If Item Is Nothing Then Continue For
            ' The four values Apply sets: Query goes to Tag, the option spec to AccessibleName,
            ' the layout to AccessibleDescription and the subtitle to Description.
            Item.Tag = R.Query
            Item.AccessibleName = R.Options
            Item.AccessibleDescription = R.Layout
            Item.Description = R.Subtitle
        Next
    End Sub

    ''' <summary>
    ''' The report items of one area of the report generator (REP_GENERATE.AccessibleName:
    ''' SALES, PURCHASE, ACCOUNT, PRODUCT, PROFIT, final accounts).
    ''' </summary>
    Public Function Reports_Of(ByVal Area As String) As List(Of String)
        ' A Nothing area becomes empty text, and the comparison ignores case.
        Dim A As String = If(Area, "").ToUpper
        ' REP_GENERATE.Finalaccount sets "final accounts", which maps to the FINAL entries here.
        If A = "FINAL ACCOUNTS" Then A = "FINAL"
        Dim Names As New List(Of String)
        ' Only the names are used, so the default company arguments do no harm; the call still
        ' resets Company_Wise to False.
        For Each R As ReportDef In Catalogue()
            ' ACCOUNT returns its own entries followed by the four FINAL ones in catalogue order,
            ' and SALES also returns the PROFIT entries. "final accounts" returns the two trial
            ' balances, the profit and loss and the balance sheet.
            If R.Area = A Or (A = "ACCOUNT" And R.Area = "FINAL") Or (A = "SALES" And R.Area = "PROFIT") Then Names.Add(R.Name)
        Next
        Return Names
    End Function
#End Region

End Module
