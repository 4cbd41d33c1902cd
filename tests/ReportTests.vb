Imports System.Data.SqlClient
Imports DevExpress.XtraBars
Imports LanvaTec.General_Class

' Reports and Final Accounts, opened from their ribbon items (Report_ItemClick → LoadReport → MASTER_REPORT2),
' loaded with their Load Report button and checked against vouchers this file enters, in March/April 2031.
Public Class ReportTests
    ''' <summary>
    ''' Most tests query between these two shared bounds, and every voucher that ReportData writes
    ''' for the sales, purchase, stock and cash reports falls between them.
    ''' </summary>
    Private Shared ReadOnly March1 As New Date(2031, 3, 1), March31 As New Date(2031, 3, 31)

    ''' <summary>
    ''' REPINV1 has an invoice value of 500 and a cash receipt of 200, so its credit is 500 - 200 =
    ''' 300. Asked lists the labels of the visible option fields in field order, so the report must
    ''' offer exactly Customer and then User.
    ''' </summary>
    <Fact>
    Public Sub SalesSummaryShowsTheCustomersBillWithCashAndCredit()
        Using F As New ReportRun(Function(M) M.SI_SALES_BILL_SUMMARY, March1, March31, "REP CUSTOMER")
            Assert.Equal({"Customer", "User"}, F.Asked)
            Dim T = F.Rows()
            Assert.Equal(1, T.Rows.Count)
            Assert.Equal("REPINV1", T.Rows(0)("VNo"))
            Assert.Equal(500D, CDec(T.Rows(0)("Invoice Value")))
            Assert.Equal(200D, CDec(T.Rows(0)("Cash")))
            Assert.Equal(300D, CDec(T.Rows(0)("Credit")))
        End Using
    End Sub

    ' Every report of the catalogue opens from its ribbon item and loads its rows (its query runs on the shipped schema).
    <Fact>
    Public Sub EveryReportItemLoadsItsRows()
        ' Seeds the data before the catalogue is enumerated. Each ReportRun also calls this, but
        ' it returns early once REP CUSTOMER exists.
        ReportData.EnsureReportVouchers()
        ' Failing names are collected instead of asserting inside the loop, so a single run
        ' reports every broken report at once.
        Dim Failed As New List(Of String)
        For Each Name In LanvaTec.ReportCatalogue.Catalogue().Select(Function(R) R.Name)
            ' Each report runs over a whole year with no option text, so it is unfiltered and its
            ' window covers every seeded voucher. A report whose data table comes back with no
            ' columns is counted as failed.
            Using F As New ReportRun(Function(M) M.ReportItem(Name), New Date(2031, 1, 1), New Date(2031, 12, 31))
                If F.Rows().Columns.Count = 0 Then Failed.Add(Name)
            End Using
        Next
        Assert.Empty(Failed)
    End Sub

    ''' <summary>
    ''' REPPI1 stores REP-B77 as its RefVNo, and the report shows that as the Bill No. Its invoice
    ''' value is 800 with 300 paid in cash, which leaves 800 - 300 = 500 on credit.
    ''' </summary>
    <Fact>
    Public Sub PurchaseSummaryShowsTheSuppliersBill()
        Using F As New ReportRun(Function(M) M.PI_PURCHASE_BILL_SUMMARY, March1, March31, "REP SUPPLIER")
            Dim T = F.Rows()
            Assert.Equal(1, T.Rows.Count)
            Assert.Equal("REP-B77", T.Rows(0)("Bill No"))
            Assert.Equal(800D, CDec(T.Rows(0)("Invoice Value")))
            Assert.Equal(500D, CDec(T.Rows(0)("Credit")))
        End Using
    End Sub

    <Fact>
    Public Sub StockSummaryShowsReceiptIssueAndClosing()
        ' The first option is left blank and the second names the product. Opening is 0 because
        ' nothing precedes March1, receipt 100 comes from REPPI1, issued 50 comes from REPINV1,
        ' and closing is 0 + 100 - 50 = 50.
        Using F As New ReportRun(Function(M) M.PR_STOCK_SUMMARY, March1, March31, "", "REP SOAP")
            Dim R = F.Rows().Rows(0)
            Assert.Equal({0D, 100D, 50D, 50D}, {CDec(R("Opening")), CDec(R("Receipt")), CDec(R("Issued")), CDec(R("Closing"))})
        End Using
    End Sub

    ' Special case: the stock ledger runs the stock (column 8) and the value (column 9) down the rows.
    <Fact>
    Public Sub StockLedgerRunsTheStockAndValue()
        ' The rows are opening, purchase (+100 at rate 8) and sale (-50). The running columns are
        ' read by position through the grid view, so the third row shows 100 - 50 = 50 in stock
        ' and 50 × 8 = 400 in value.
        Using F As New ReportRun(Function(M) M.PR_STOCK_LEDGER, March1, March31, "REP SOAP")
            Dim G = F.Form.GridView1
            Assert.Equal(3, G.RowCount)
            Assert.Equal({"OPENING", "PURCHASE", "SALES"}, Enumerable.Range(0, 3).Select(Function(i) CStr(G.GetRowCellValue(i, "Type"))))
            Assert.Equal(50D, CDec(G.GetRowCellValue(2, G.Columns(8))))
            Assert.Equal(400D, CDec(G.GetRowCellValue(2, G.Columns(9))))
        End Using
    End Sub

    <Fact>
    Public Sub AccountLedgerRunsTheCustomersBalance()
        ' The opening row has no voucher number, so a DBNull VNo is mapped to "" before the
        ' comparison. The invoice leaves 500 - 200 = 300 Dr, and the receipt of 100 brings it to
        ' 200 Dr. The balance text is the amount followed by ".Dr".
        Using F As New ReportRun(Function(M) M.AC_ACCOUNTLEDGER, March1, March31, "REP CUSTOMER")
            Dim G = F.Form.GridView1
            Assert.Equal({"", "REPINV1", "REPRC1"}, Enumerable.Range(0, G.RowCount).Select(Function(i) If(TypeOf G.GetRowCellValue(i, "VNo") Is DBNull, "", CStr(G.GetRowCellValue(i, "VNo")))))
            Assert.Equal("300.Dr", CStr(G.GetRowCellValue(1, G.Columns(6))))
            Assert.Equal("200.Dr", CStr(G.GetRowCellValue(2, G.Columns(6))))
        End Using
    End Sub

    ' Special case: the cash book runs Debit - Credit (column 5) from the opening balance with .Dr/.Cr.
    <Fact>
    Public Sub CashBookRunsTheBalanceFromTheOpening()
        ' ReportCashAccount names the lowest-ID account of type 1, the same cash account that
        ' ReportData books its vouchers against. Row 0 of the result is the opening balance.
        Using F As New ReportRun(Function(M) M.AC_CASH_BOOK_INFO, March1, March31, ReportData.ReportCashAccount())
            Dim T = F.Rows(), G = F.Form.GridView1
            Dim Opening = CDec(T.Rows(0)("Debit")) - CDec(T.Rows(0)("Credit"))
            ' The REP vouchers come in date order: the purchase paid 300 (-300), the sale took 200
            ' (+200), the receipt 100 (+100) and the rent payment 50 (-50).
            Dim Ours = T.Rows.Cast(Of DataRow).Where(Function(R) CStr(R("VNo")).StartsWith("REP")).Select(Function(R) CDec(R("Debit")) - CDec(R("Credit")))
            Assert.Equal({-300D, 200D, 100D, -50D}, Ours)
            ' The closing balance is the opening plus Debit - Credit over every row after the
            ' first. A negative total is shown as its absolute value with ".Cr". For example, an
            ' opening of 0 with only the REP vouchers gives -50, which shows as "50.Cr".
            Dim Closing = CDbl(Opening + T.Rows.Cast(Of DataRow).Skip(1).Sum(Function(R) CDec(R("Debit")) - CDec(R("Credit"))))
            Assert.Equal(If(Closing < 0, Math.Abs(Closing) & ".Cr", Closing & ".Dr"), CStr(G.GetRowCellValue(G.RowCount - 1, G.Columns(5))))
        End Using
    End Sub

    ' Special case: the trial balance groups on its first column with Debit and Credit group footers.
    <Fact>
    Public Sub TrialBalanceGroupsTheAccountsWithFooters()
        ' The grid must be grouped on its first column, with exactly two group summaries, Debit
        ' and then Credit. REP CUSTOMER sits under REP DEBTORS with a debit of 500 - 200 - 100 =
        ' 200.
        Using F As New ReportRun(Function(M) M.AC_TRIAL_BALANCE_SUMMARY, March1, March31)
            Dim G = F.Form.GridView1
            Assert.Equal(0, G.Columns(0).GroupIndex)
            Assert.Equal({"Debit", "Credit"}, G.GroupSummary.Cast(Of DevExpress.XtraGrid.GridGroupSummaryItem).Select(Function(S) S.FieldName))
            Dim Ours = F.Rows().Rows.Cast(Of DataRow).Single(Function(R) CStr(R("Account")) = "REP CUSTOMER")
            Assert.Equal({"REP DEBTORS", "200"}, {CStr(Ours("Groupname")), CDec(Ours("Debit")).ToString("0")})
        End Using
    End Sub

    ' Special case: a double click on the debtors summary opens the group's accounts, then the account's ledger.
    <Fact>
    Public Sub DebtorSummaryDrillsToTheAccountsThenTheLedger()
        ' The same window drills twice. Debtors summary row 0 (REP DEBTORS, 200) leads to the
        ' detailed summary, whose row 0 (REP CUSTOMER, 200) leads to that account's ledger. The
        ' form's Reportbutton name tells which report is currently shown.
        Using F As New ReportRun(Function(M) M.AC_DEBTOR_SUMMARY, March1, March31, "REP DEBTORS")
            Assert.Equal(200D, CDec(F.Rows().Rows(0)("Balance")))
            F.DrillDown(0)
            Assert.Equal("AC_DEBTOR_SUMMARY_DETAILED", F.Form.Reportbutton.Name)
            Assert.Equal({"REP CUSTOMER"}, F.Rows().Rows.Cast(Of DataRow).Select(Function(R) CStr(R("Name"))))
            Assert.Equal(200D, CDec(F.Rows().Rows(0)("Closing Balance")))
            F.DrillDown(0)
            Assert.Equal("AC_ACCOUNTLEDGER", F.Form.Reportbutton.Name)
            ' Skip(1) passes over the ledger's opening row.
            Assert.Equal({"REPINV1", "REPRC1"}, F.Rows().Rows.Cast(Of DataRow).Skip(1).Select(Function(R) CStr(R("VNo"))))
            ' Back returns to the report the window opened with. The group's row is then found by
            ' name rather than by position.
            F.Back()
            Assert.Equal("AC_DEBTOR_SUMMARY", F.Form.Reportbutton.Name)
            Assert.Equal(200D, CDec(F.Rows().Rows.Cast(Of DataRow).Single(Function(R) CStr(R("Groupname")) = "REP DEBTORS")("Balance")))
        End Using
    End Sub

    ' The debtors summary drills to the ledger of a bill saved on the To Date (a bill's time is later than midnight).
    <Fact>
    Public Sub DebtorSummaryDrillsToABillOfTheToDate()
        ReportData.EnsureReportVouchers()
        Dim Day = New Date(2031, 5, 20)
        ' A separate group and customer are created so that this customer's ledger holds only the
        ' new bill. Its billing time is 10.5 hours after midnight of the same day, which is both
        ' the From and the To date of the run.
        Sql_Execute("Insert Into Master_Account (Name,AccountType,IsGroup,Parent,Root) Values ('REP MAY CUSTOMER',3,0,'REP MAY DEBTORS','REP MAY DEBTORS')")
        Sql_Execute("Insert Into Sales_Header (VNo,Date,Billingtime,Account,Company,InvoiceValue,CashReceipt) Values ('REPINV2',@P0,@P1,(Select Max(ID) From Master_Account Where Name='REP MAY CUSTOMER'),1,364,0)", Day, Day.AddHours(10.5))
        Using F As New ReportRun(Function(M) M.AC_DEBTOR_SUMMARY, Day, Day, "REP MAY DEBTORS")
            F.DrillDown(0)
            ' The first drill opens the group's accounts and the second opens the customer's
            ' ledger, which must still list REPINV2 even though its time lies past the To date's
            ' midnight.
            F.DrillDown(0)
            Assert.Equal({"REPINV2"}, F.Rows().Rows.Cast(Of DataRow).Skip(1).Select(Function(R) CStr(R("VNo"))))
        End Using
    End Sub

    ' Special case: the debtors bill balance drills into the ageing pivot (days before the from date).
    <Fact>
    Public Sub DebtorsBillBalanceDrillsIntoTheAgeingPivot()
        ' The window is a single day. The balance of 200 is what remains of REPINV1 after the cash
        ' and the receipt.
        Using F As New ReportRun(Function(M) M.AC_DEBTORS_BILL_BALANCE, New Date(2031, 4, 30), New Date(2031, 4, 30), "REP DEBTORS")
            Assert.Equal(200D, CDec(F.Rows().Rows(0)("Balance")))
            F.DrillDown(0)
            Assert.Equal("AC_DEBTORS_BILL_BALANCE_SUMMARY", F.Form.Reportbutton.Name)
            ' The ageing pivot has one column per age band. REPINV1 falls 56 days before the from
            ' date, so its 200 sits under the "60" column, while the "15" and "90ABOVE" columns
            ' are null.
            Dim R = F.Rows().Rows.Cast(Of DataRow).Single(Function(X) CStr(X("Name")) = "REP CUSTOMER")
            Assert.Equal(200D, CDec(R("60")))
            Assert.Equal(200D, CDec(R("Balance")))
            Assert.True(IsDBNull(R("15")) AndAlso IsDBNull(R("90ABOVE")))
        End Using
    End Sub

    ' Special case: #Pivotcolumnloc#/#Pivottotalloc# turn the company's locations into the pivot's columns.
    <Fact>
    Public Sub ProductLocationInfoPivotsTheStockByLocation()
        ' Each of the company's locations becomes a column named after it. All of REP SOAP's
        ' movements were booked at REP SHOP, so both that column and Total show 100 - 50 = 50.
        Using F As New ReportRun(Function(M) M.PR_PRODUCT_LOCATION_INFO, March1, March31, "", "REP SOAP")
            Dim R = F.Rows().Rows(0)
            Assert.Equal({50D, 50D}, {CDec(R("REP SHOP")), CDec(R("Total"))})
        End Using
    End Sub

    ' Stock kept at no location shows under the blank column beside the company's locations.
    <Fact>
    Public Sub ProductLocationInfoKeepsTheStockWithNoLocation()
        ReportData.EnsureReportVouchers()
        ' One opening stock voucher puts 4 of REP OIL at REP SHOP and 17 with a null location.
        ' Union All writes both body rows in a single insert.
        Sql_Execute("Insert Into Master_Product (Name,IsGroup,Parent) Values ('REP OIL',0,'REP GOODS')")
        Sql_Execute("Insert Into OPENINGSTOCK_Header (VNo,Date,Company) Values ('REPOS1',@P0,1)", March1)
        Sql_Execute("Insert Into OPENINGSTOCK_Body (VNo,Product,UnitQty,Location,Company) Select 'REPOS1',ID,4,(Select Max(ID) From Master_Location Where Name='REP SHOP'),1 From Master_Product Where Name='REP OIL' " &
                    "Union All Select 'REPOS1',ID,17,Null,1 From Master_Product Where Name='REP OIL'")
        Using F As New ReportRun(Function(M) M.PR_PRODUCT_LOCATION_INFO, March1, March31, "", "REP OIL")
            Dim R = F.Rows().Rows(0)
            ' The stock with no location lands in a column named with a single space. Total adds
            ' both columns: 4 + 17 = 21.
            Assert.Equal({4D, 17D, 21D}, {CDec(R("REP SHOP")), CDec(R(" ")), CDec(R("Total"))})
        End Using
    End Sub

    ' Stock Analysis fills its pivot from the stock ledger analysis.
    <Fact>
    Public Sub StockAnalysisShowsTheProductsStock()
        ReportData.EnsureReportVouchers()
        Dim M = Program.MainForm()
        Session.Click(M.PR_STOCK_ANALYSIS)
        ' Single requires exactly one stock analysis window to be open. The Finally block closes
        ' it so that the next run finds only its own window.
        Dim F = M.MdiChildren.OfType(Of LanvaTec.frmStockanalysis)().Single()
        Try
            Dim Ours = F.NORLAVIKDataSet.Tables("Stockledger_Analysis").Rows.Cast(Of DataRow).Where(Function(R) CStr(R("Product")) = "REP SOAP")
            ' The product's analysis rows are summed column by column: receipt 100, issued 50,
            ' stock 50, and value 400, which is 50 left at a purchase rate of 8.
            Assert.Equal({100D, 50D, 50D, 400D}, {Ours.Sum(Function(R) CDec(R("Receipt"))), Ours.Sum(Function(R) CDec(R("Issued"))), Ours.Sum(Function(R) CDec(R("Stock"))), Ours.Sum(Function(R) CDec(R("Value")))})
        Finally
            F.Close()
        End Try
    End Sub

    <Fact>
    Public Sub SalaryCreditInfoShowsCreditedPaidAndBalance()
        ' REPSAL1 has two cash body rows: a Salary credit of 1000 and a Salary Paid debit of 600,
        ' which leaves a balance of 1000 - 600 = 400.
        Using F As New ReportRun(Function(M) M.PL_SALARY_CREDIT_INFO, New Date(2031, 4, 1), New Date(2031, 4, 30), "REP STAFF")
            Dim R = F.Rows().Rows(0)
            Assert.Equal({1000D, 600D, 400D}, {CDec(R("Salary Credited")), CDec(R("Paid")), CDec(R("Balance"))})
        End Using
    End Sub

    <Fact>
    Public Sub PrintPreviewShowsTheReportAndExportWritesAFile()
        Using F As New ReportRun(Function(M) M.SI_SALES_BILL_SUMMARY, March1, March31, "REP CUSTOMER")
            Session.Click(F.Form.BTN_Print)
            ' The preview window is found by its type name among the application's open forms, and
            ' it is closed before the export.
            Dim Preview = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(P) P.GetType().Name = "PreviewForm")
            Assert.NotNull(Preview)
            Preview.Close()
            ' The GUID keeps the temporary file name unique on every run. The name is given
            ' without an extension, and the exporter's file must appear with ".xlsx" added.
            Dim Target = IO.Path.Combine(IO.Path.GetTempPath(), "reptests-" & Guid.NewGuid().ToString("N"))
            ' Answering clicks the Excel export and answers the save dialog that opens with
            ' ReportSaveAs.
            Program.Answering(Sub(D) ReportData.ReportSaveAs(D, Target), Sub() Session.Click(F.Form.Btn_ExpExcelX))
            Assert.True(IO.File.Exists(Target & ".xlsx"))
            Assert.True(New IO.FileInfo(Target & ".xlsx").Length > 0)
        End Using
    End Sub

    ' The home page's Chart tile opens the chart page; it adds up the period's sales (and purchases) by month.
    <Fact>
    Public Sub ChartPageAddsUpTheMonthsSalesAndPurchases()
        ReportData.EnsureReportVouchers()
        Dim M = Program.MainForm()
        Dim Home = M.MainPanel.Controls.OfType(Of LanvaTec.frmHome)().Last()
        Dim Flags = Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic
        ' PerformItemClick is not public, so reflection is used to raise the tile's click as a
        ' user would.
        Home.TI_Chart.GetType().GetMethod("PerformItemClick", Flags).Invoke(Home.TI_Chart, Nothing)
        Dim F = M.MdiChildren.OfType(Of LanvaTec.frmChart)().Single()
        Try
            ' Setting the two dates makes the chart recalculate, and the points read afterwards
            ' reflect that window.
            F.Tfromdate.Value = March1
            F.Ttodate.Value = March31
            ' Each series is expected to hold a single point, one month's total. Within the window
            ' the sales total is REPINV1's 500.
            Dim Point = Function(Name As String) F.ChartControl1.Series.Cast(Of DevExpress.XtraCharts.Series)().Single(Function(S) S.Name = Name).Points.Cast(Of DevExpress.XtraCharts.SeriesPoint)().Single()
            Assert.Equal({"31/03-Mar", "500"}, {Point("Sales").Argument, CStr(Point("Sales").Values(0))})
            ' Pressing Sales_Vs_Purchase adds a Purchase series; REPPI1 gives it 800. The point
            ' values are Doubles, so they are compared with Double literals.
            F.Sales_Vs_Purchase.GetType().GetMethod("OnPressed", Flags).Invoke(F.Sales_Vs_Purchase, Nothing)
            Assert.Equal({500.0, 800.0}, {Point("Sales").Values(0), Point("Purchase").Values(0)})
        Finally
            F.Close()
        End Try
    End Sub

    ' The sales bill summary, group summary, day profit summary and salesman summary on a cash sale entered on the
    ' sales screen (10 E SOAP at 10 and 2 E OIL at 50, 5% tax, bought at 8 and 40, salesman picked): taxable 200,
    ' tax 10, invoice 210, profit 40; the title label names the report.
    <Fact>
    Public Sub AScreenSaleShowsInTheSalesProfitAndSalesmanReports()
        ' The sale is 10 × 10 + 2 × 50 = 200 taxable, with 5% tax of 10, for an invoice of 210.
        ScreenData.EnsureScreenVouchers()
        Using F As New ReportRun(Function(M) M.SI_SALES_BILL_SUMMARY, Date.Today, Date.Today)
            ' The report's title label must carry the same caption as the ribbon item that opened
            ' it.
            Assert.Equal(Program.MainForm().SI_SALES_BILL_SUMMARY.Caption, F.Form.Reportname.Caption)
            Dim R = F.Rows().Rows.Cast(Of DataRow).Single(Function(X) CStr(X("VNo")) = ScreenData.SaleVNo)
            Assert.Equal({200D, 10D, 210D}, {CDec(R("Taxable")), CDec(R("Tax")), CDec(R("Invoice Value"))})
        End Using
        Using F As New ReportRun(Function(M) M.SI_SHORT_GROUPSUMMARY, Date.Today, Date.Today)
            ' The group summary splits the bill by product group, so the taxable values of the
            ' groups starting with "E " are added up to make 200.
            Assert.Equal(200D, F.Rows().Rows.Cast(Of DataRow).Where(Function(X) CStr(X("Groupname")).StartsWith("E ")).Sum(Function(X) CDec(X("Taxable"))))
        End Using
        Using F As New ReportRun(Function(M) M.SI_SALES_DAYPROFITSUMMARY, Date.Today, Date.Today)
            ' Profit is sales less cost: 200 - (10 × 8 + 2 × 40) = 200 - 160 = 40.
            Assert.Equal({200D, 40D}, {CDec(F.Rows().Rows(0)("Sales")), CDec(F.Rows().Rows(0)("Profit"))})
        End Using
        ' The salesman picked on the sales screen gets the one bill, worth the full 210.
        Using F As New ReportRun(Function(M) M.PL_SALESMAN_SUMMARY, Date.Today, Date.Today, ScreenData.Salesman)
            Assert.Equal({1D, 210D}, {CDec(F.Rows().Rows(0)("Bills")), CDec(F.Rows().Rows(0)("Amount"))})
        End Using
    End Sub

    ' The stock ledger, the stock value and the price list read the rates the product screen keeps in the product's
    ' price list; the product location info lists the products with no location for the company (the company's
    ' locations moved to another company while it runs).
    <Fact>
    Public Sub StockReportsTakeThePriceListRatesAndListProductsWithoutALocation()
        ScreenData.EnsureScreenVouchers()
        ' The sale of 10 E SOAP is valued at the price list's purchase rate of 8.
        Using F As New ReportRun(Function(M) M.PR_STOCK_LEDGER, Date.Today, Date.Today, "E SOAP")
            Dim R = F.Rows().Rows.Cast(Of DataRow).Single(Function(X) CStr(X("Type")) = "SALES")
            Assert.Equal({10D, 8D}, {CDec(R("Issued")), CDec(R("Rate"))})
        End Using
        Using F As New ReportRun(Function(M) M.PR_STOCKVALUE_SALES, Date.Today, Date.Today, "", "E OIL")
            Dim R = F.Rows().Rows(0)
            ' The value must be the row's own stock multiplied by E OIL's sales rate of 50.
            Assert.Equal({50D, CDec(R("Stock")) * 50D}, {CDec(R("Sales Rate")), CDec(R("Value"))})
        End Using
        Using F As New ReportRun(Function(M) M.PR_PRICELIST_INFORMATION, Date.Today, Date.Today, "", "E SOAP")
            Dim R = F.Rows().Rows(0)
            Assert.Equal({"E SOAP", "8", "10"}, {CStr(R("Product")), CDec(R("Purchase Rate")).ToString("0"), CDec(R("Sales Rate")).ToString("0")})
            Assert.NotEqual("", CStr(R("Pricelist")))
        End Using
        ' Shifting every location's company by 1000 leaves company 1 with no locations. The
        ' Finally block shifts them back, so REP SHOP belongs to company 1 again for later runs.
        Sql_Execute("Update Master_Location Set Company=Company+1000")
        Try
            Using F As New ReportRun(Function(M) M.PR_PRODUCT_LOCATION_INFO, Date.Today, Date.Today, "", "E SOAP")
                ' With no location columns, the single row's Total must equal E SOAP's whole
                ' receipt-less-issued balance from StockLedger.
                Assert.Equal(Sql_Decimal("Select Sum(Receipt-Issued) From StockLedger Where Product=(Select ID From Master_Product Where Name='E SOAP')"), CDec(F.Rows().Rows.Cast(Of DataRow).Single()("Total")))
            End Using
        Finally
            Sql_Execute("Update Master_Location Set Company=Company-1000")
        End Try
    End Sub

    ' The production stock info lists the production (raw material and product) but not a location transfer; the
    ' cheque book a cheque receipt with the customer as account and the bank as bank; the journal book the journal
    ' saved on Accounts Entry.
    <Fact>
    Public Sub ProductionChequeAndJournalBooksListTheirVouchers()
        ScreenData.EnsureScreenVouchers()
        ' This location transfer of 3 E SOAP must stay out of the production report, which lists
        ' only the production from ScreenData. The rows are sorted so that the order of the query
        ' does not matter.
        Sql_Execute("Insert Into Production_Header(VNo,Type,Date,Company) Values('ELT1','LocationTransfer',@P0,1)", Date.Today)
        Sql_Execute("Insert Into Production_Body(VNo,Product,Quantity,UnitQty,Company) Values('ELT1',(Select ID From Master_Product Where Name='E SOAP'),3,3,1)")
        Using F As New ReportRun(Function(M) M.PR_PRODUCTION_STOCK_INFO, Date.Today, Date.Today)
            Assert.Equal({"PRODUCED E OIL", "RAW MATERIAL E SOAP"}, F.Rows().Rows.Cast(Of DataRow).Select(Function(X) CStr(X("Type")) & " " & CStr(X("Product"))).OrderBy(Function(X) X))
        End Using
        ' The cheque book window runs from yesterday to a week ahead, so the cheque's date falls
        ' inside it.
        Using F As New ReportRun(Function(M) M.AC_CHEQUE_BOOK, Date.Today.AddDays(-1), Date.Today.AddDays(7))
            Dim R = F.Rows().Rows.Cast(Of DataRow).Single(Function(X) CStr(X("VNo")) = ScreenData.ChequeVNo)
            Assert.Equal({ScreenData.Customer, "E BANK", "150"}, {CStr(R("Account")), CStr(R("Bank")), CDec(R("Amount")).ToString("0")})
        End Using
        Using F As New ReportRun(Function(M) M.AC_JOURNAL_BOOK, Date.Today, Date.Today)
            ' The journal of 40 debits E RENT and credits E OWNER. Each row is flattened to
            ' "account debit credit" text and sorted.
            Assert.Equal({"E OWNER 0 40", "E RENT 40 0"}, F.Rows().Rows.Cast(Of DataRow).Select(Function(X) CStr(X("Account")) & " " & CDec(X("Debit")).ToString("0") & " " & CDec(X("Credit")).ToString("0")).OrderBy(Function(X) X))
        End Using
    End Sub

    ' Attendance info: the duty of a day's attendance is half a duty a session, as the salary counts it.
    <Fact>
    Public Sub AttendanceInfoShowsTheDutiesOfTheMarkedDays()
        ' The test logs in as ADMIN before marking, then reads the first four days of the current
        ' month for the staff account. It expects a duty of 1 on the first three days and 0 on the
        ' fourth.
        Session.Login("ADMIN", "admin")
        Payroll.MarkMonth()
        Dim First = New Date(Now.Year, Now.Month, 1)
        Using F As New ReportRun(Function(M) M.PL_ATTENDANCE_INFO, First, First.AddDays(3), "PAY BALU")
            Assert.Equal({1D, 1D, 1D, 0D}, F.Rows().Rows.Cast(Of DataRow).Select(Function(X) CDec(X("Duty"))))
        End Using
    End Sub

    ' The default purchase screen's bill summary shows the taxable value (gross less discount) and the net value.
    <Fact>
    Public Sub ThePurchaseBillSummaryShowsTaxableAndNetValue()
        ' One unit at the new batch's rate, with no discount, gives a taxable value of 40 and a
        ' net value of 40 once the quantity is set to 4. Val reads the leading number from each
        ' label's text.
        Dim M = PurOpen(Function(F) F.PI_PURCHASEINVOICE)
        Try
            PurPickSupplier(M)
            PurScan(M, PurNewBatchNo())
            PurEditCell(PurGrid(M), "Quantity", "4")
            Assert.Equal({"40", "40"}, {CDec(Val(PurCtl(M, "LTaxable").Text)).ToString("0"), CDec(Val(PurCtl(M, "LNetvalue").Text)).ToString("0")})
        Finally
            PurClose(M)
        End Try
    End Sub

    ' A second click on an open report's item brings that window forward; the two ledgers open another window.
    <Fact>
    Public Sub ASecondClickReusesTheReportExceptForTheLedgers()
        ReportData.EnsureReportVouchers()
        Dim M = Program.MainForm()
        ' Report windows carry their ribbon item's name in Tag, which is the same key ReportRun
        ' uses to find the window it opened.
        Dim Count = Function(Name As String) M.MdiChildren.OfType(Of LanvaTec.MASTER_REPORT2)().Count(Function(F) CStr(F.Tag) = Name)
        Try
            Session.Click(M.SI_SALES_BILL_SUMMARY)
            Session.Click(M.SI_SALES_BILL_SUMMARY)
            Session.Click(M.AC_ACCOUNTLEDGER)
            Session.Click(M.AC_ACCOUNTLEDGER)
            Assert.Equal(1, Count("SI_SALES_BILL_SUMMARY"))
            Assert.Equal(2, Count("AC_ACCOUNTLEDGER"))
        Finally
            ' ToList copies the window list first, because closing a window changes MdiChildren
            ' while the loop runs.
            For Each F In M.MdiChildren.OfType(Of LanvaTec.MASTER_REPORT2)().ToList()
                F.Close()
            Next
        End Try
    End Sub

    ' Save Template keeps the grid's columns (here a hidden one) and the report lays out the next run from them.
    <Fact>
    Public Sub SavedTemplateHidesTheColumnNextTime()
        ' Save sets the Discount column's visibility, clicks Save Template, records the text of
        ' the message that appears, presses OK, and requires "Template Saved" among the messages.
        Dim Save = Sub(F As ReportRun, Show As Boolean)
                       F.Form.GridView1.Columns("Discount").Visible = Show
                       Dim Shown As New List(Of String)
                       Program.Answering(Sub(D)
                                             Shown.Add(Session.MessageText(D))
                                             Program.Press(D, "OK")
                                         End Sub, Sub() F.Form.BTNSaveTemplate.PerformClick())
                       Assert.Contains("Template Saved", Shown)
                   End Sub
        Using F As New ReportRun(Function(M) M.SI_SALES_BILL_DETAILED, March1, March31, "REP CUSTOMER")
            ' Discount is hidden and saved, and the run is closed.
            Save(F, False)
        End Using
        Using F As New ReportRun(Function(M) M.SI_SALES_BILL_DETAILED, March1, March31, "REP CUSTOMER")
            ' A new window lays out its grid from the saved template, so Discount stays hidden
            ' while Product is still shown.
            Assert.False(F.Form.GridView1.Columns("Discount").Visible)
            Assert.True(F.Form.GridView1.Columns("Product").Visible)
            ' Discount is shown and saved again so that later runs get the full layout back.
            Save(F, True)
        End Using
    End Sub

    ' Final Accounts opens the report generator on its first report, and each button shows its report.
    <Fact>
    Public Sub FinalAccountsOpensTheReportGeneratorWithItsReports()
        ReportData.EnsureReportVouchers()
        Dim M = Program.MainForm()
        Session.Click(M.AC_FINAL_ACCOUNTS)
        Dim G = M.MdiChildren.OfType(Of LanvaTec.REP_GENERATE)().Single()
        Try
            ' DoEvents lets the generator build its report buttons in Panel1 before the buttons
            ' are read.
            Application.DoEvents()
            Dim Buttons = G.Panel1.Controls.OfType(Of Button)().Select(Function(B) B.Name).ToList()
            Assert.Contains("AC_TRIAL_BALANCE_SUMMARY", Buttons)
            Assert.Contains("AC_BALANCE_SHEET", Buttons)
            ' Clicking a button shows that report as an embedded report form inside CPanel. Only
            ' the visible one counts, and its button must carry the ribbon item's name and Tag.
            G.Panel1.Controls.OfType(Of Button)().Single(Function(B) B.Name = "AC_PROFIT_LOSS").PerformClick()
            Dim Shown = G.CPanel.Controls.OfType(Of LanvaTec.MASTER_REPORT2)().Single(Function(R) R.Visible)
            Assert.Equal("AC_PROFIT_LOSS", Shown.Reportbutton.Name)
            Assert.Equal(M.AC_PROFIT_LOSS.Tag, Shown.Reportbutton.Tag)
        Finally
            G.Close()
        End Try
    End Sub
End Class

' A report window opened from its ribbon item, its options filled and loaded; closed on Dispose.
Public Class ReportRun
    Implements IDisposable
    ''' <summary>
    ''' The report window that the clicked ribbon item opened.
    ''' </summary>
    Public ReadOnly Form As LanvaTec.MASTER_REPORT2
    ' The labels of the option fields the report asked for.
    Public ReadOnly Asked As List(Of String)

    ''' <summary>
    ''' Texts fill option fields 1, 2 and so on in order, and an empty string leaves a field blank.
    ''' The report loads with the OK button, and the constructor returns only after loading ends.
    ''' </summary>
    Public Sub New(ByVal Item As Func(Of LanvaTec.MAINFORM, BarItem), ByVal From As Date, ByVal Until As Date, ByVal ParamArray Texts() As String)
        ReportData.EnsureReportVouchers()
        Dim M = Program.MainForm()
        Dim Clicked = Item(M)
        Session.Click(Clicked)
        ' Last picks the newest window tagged with the item's name, because a ledger item opens a
        ' new window on every click.
        Form = M.MdiChildren.OfType(Of LanvaTec.MASTER_REPORT2)().Last(Function(F) CStr(F.Tag) = Clicked.Name)
        ' Option fields are numbered 1 to 9. A field counts as asked when its Ptextname panel is
        ' visible, and its label text is taken from the matching Ltextname control. Single throws
        ' if a name is missing or appears twice.
        Asked = Enumerable.Range(1, 9).Where(Function(i) Form.Controls.Find("Ptextname" & i, True).Single().Visible).Select(Function(i) Form.Controls.Find("Ltextname" & i, True).Single().Text).ToList()
        Form.Tfromdate.Value = From
        Form.Ttodate.Value = Until
        For i = 0 To Texts.Length - 1
            Form.Controls.Find("Ttextname" & (i + 1), True).Single().Text = Texts(i)
        Next
        Form.OK_BUTTON.PerformClick()
        Wait()
    End Sub

    Public Function Rows() As DataTable
        ' The grid's data source is read as a DataTable. CType throws if the source is some other
        ' type.
        Return CType(Form.DGV.DataSource, DataTable)
    End Function

    ' A double click on the grid at the row (its first column focused), as a user drills down.
    Public Sub DrillDown(ByVal Row As Integer)
        ' Focusing the row and the first column makes the double click drill on that row's first
        ' value.
        Form.GridView1.FocusedRowHandle = Row
        Form.GridView1.FocusedColumn = Form.GridView1.Columns(0)
        ' OnDoubleClick is protected, so reflection calls it on the grid control. That raises the
        ' same DoubleClick handlers a user's double click would.
        GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(Form.DGV, {EventArgs.Empty})
        Wait()
    End Sub

    ' Back (to the report the window opened with) after a drill-down.
    Public Sub Back()
        Session.Click(Form.BTNBack)
        Wait()
    End Sub

    ''' <summary>
    ''' Polls for up to 30 seconds while the progress bar is visible, pumping messages every 20 ms
    ''' so the loading work can finish. Do...Loop While runs the body at least once, so a report
    ''' that finished at once still gets one pump. The assert fails if the bar is still showing at
    ''' the deadline.
    ''' </summary>
    Private Sub Wait()
        Dim Until = Now.AddSeconds(30)
        Do
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop While Form.ProgressBarControl1.Visible AndAlso Now < Until
        Application.DoEvents()
        Assert.False(Form.ProgressBarControl1.Visible, "The report did not finish loading")
    End Sub

    ''' <summary>
    ''' Messages are pumped after the close so the window has left MdiChildren before the next
    ''' lookup.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Form.Close()
        Application.DoEvents()
    End Sub
End Class

' The vouchers the reports are checked on, entered on the screens, once per database: products E SOAP (8/10) and E OIL (40/50) at 5%
' on the product master, a cash sale of 10 and 2 with a salesman, a cheque receipt of 150 from a customer into E BANK,
' a journal of 40 (E RENT to E OWNER) and a production of 1 E OIL from 1 E SOAP.
Public Module ScreenData
    ''' <summary>
    ''' SaleVNo doubles as the guard: it is empty until the vouchers are entered. The guard lives in
    ''' memory, so the steps run once per process.
    ''' </summary>
    Public SaleVNo, ChequeVNo, Salesman, Customer As String

    Public Sub EnsureScreenVouchers()
        If SaleVNo <> "" Then Exit Sub
        ' Each product is created with its purchase and sales rate: 8 and 10 for E SOAP, 40 and 50
        ' for E OIL.
        StockSteps.StkProduct("E SOAP", 8, 10)
        StockSteps.StkProduct("E OIL", 40, 50)
        Dim M = Program.MainForm()
        ' AccNewParty returns an account ID, and the report options need the account's name, so
        ' the name is looked up by ID.
        Dim AccountName = Function(ID As Integer) CStr(Sql_Scalar("Select Name From Master_Account Where ID=@P0", ID))
        Salesman = AccountName(AccNewParty(AccOpen(Of LanvaTec.frmMastercustomer)(M.AC_STAFF), "E SALESMAN", "9200000001"))
        Customer = AccountName(AccNewParty(AccOpen(Of LanvaTec.frmMastercustomer)(M.AC_CUSTOMER), "E CUSTOMER", "9200000002"))
        Dim G = AccOpen(Of LanvaTec.frmMasteraccount)(M.AC_GENERALACCOUNT)
        AccNewGeneral(G, "E BANK", "BANK")
        AccNewGeneral(G, "E RENT", "EXPENSES")
        AccNewGeneral(G, "E OWNER", "CAPITAL ACCOUNT")
        AccCloseAll()
        ' The sales screen is closed in Finally even if a step fails, so it cannot block the
        ' screens that follow.
        Dim S = Sales.OpenSales(M.SI_SALES_INVOICE)
        Try
            Sales.TypeCell(S, 0, "Barcode", "ESOAP")
            Sales.TypeCell(S, 0, "Quantity", "10")
            Sales.TypeCell(S, 1, "Barcode", "EOIL")
            Sales.TypeCell(S, 1, "Quantity", "2")
            ' Pressing LSalesman opens a search dialog, which is answered by picking the salesman
            ' created above.
            AccAnswering(Sub(D) AccPick(D, Salesman), Sub() Sales.PressSales(S, "LSalesman"))
            ' SaveBill gets 210, the invoice value this sale must come to, and returns the bill's
            ' voucher number.
            SaleVNo = Sales.SaveBill(S, 210)
        Finally
            Sales.CloseSales(S)
        End Try
        Dim E = AccOpen(Of LanvaTec.Master_Accountsentry)(M.AC_ACCOUNTSENTRY)
        ' Entry type 0 is used for the cheque receipt of 150 from the customer into E BANK.
        ' AccEntry returns its voucher number.
        E.TType.SelectedIndex = 0
        ChequeVNo = AccEntry(E.BTNNew, Customer, "Cheque", "E BANK", "150", "", "", "ECHQ1")
        E.TType.SelectedIndex = 2
        ' During the type-2 entry, search dialogs take the account names in order (E RENT, then E
        ' OWNER) and every other dialog takes the next input ("40", then "E JOURNAL"). The queue
        ' order must match the order in which the screen asks.
        Dim Names As New Queue(Of String)({"E RENT", "E OWNER"}), Inputs As New Queue(Of String)({"40", "E JOURNAL"})
        AccAnswering(Sub(D)
                         If TypeOf D Is LanvaTec.frmSearchdialog Then AccPick(D, Names.Dequeue()) Else AccReply(D, Inputs)
                     End Sub, Sub() E.BTNNew.PerformClick())
        AccCloseAll()
        ' One E SOAP is used up to produce one E OIL.
        StockSteps.StkProduce("E SOAP", 1, "E OIL", 1, New List(Of String))
    End Sub
End Module

' The vouchers the reports are checked against, written as the program's saves write them (once per database).
Public Module ReportData
    Public Sub EnsureReportVouchers()
        Dim M = Program.MainForm()
        ' The seeding logs in as ADMIN unless ADMIN is already logged in, which is shown by both
        ' the visible logout item and the username caption.
        If M.Menu_Logout.Visibility <> BarItemVisibility.Always OrElse M.Username.Caption <> "ADMIN" Then Session.Login("ADMIN", "admin")
        Using C As New SqlConnection(LanvaTec.My.MySettings.Default.ConnectionString)
            C.Open()
            ' Once REP CUSTOMER exists, nothing further is written. Because this guard is in the
            ' database, the vouchers are written once per database and kept across runs.
            If CInt(Scalar(C, "Select Count(*) from Master_Account Where Name=@N", "@N", "REP CUSTOMER")) > 0 Then Exit Sub
            ' The cash account is the lowest-ID account of type 1, the same one that
            ' ReportCashAccount names.
            Dim Cash = CInt(Scalar(C, "Select Min(ID) from Master_Account Where AccountType=1"))
            ' Acc inserts a ledger account whose Parent and Root are both the given group, and
            ' returns the newest ID with that name.
            Dim Acc As Func(Of String, String, Integer, Integer) =
                Function(Name, Parent, Type)
                    Exec(C, "Insert Into Master_Account (Name,AccountType,IsGroup,Parent,Root) Values (@N,@T,0,@P,@P)", "@N", Name, "@T", Type, "@P", Parent)
                    Return CInt(Scalar(C, "Select Max(ID) from Master_Account Where Name=@N", "@N", Name))
                End Function
            Dim Customer = Acc("REP CUSTOMER", "REP DEBTORS", 3), Supplier = Acc("REP SUPPLIER", "SUNDRY CREDITORS", 4)
            Dim Staff = Acc("REP STAFF", "STAFF", 6), Rent = Acc("REP RENT", "EXPENSES", 9)
            Exec(C, "Insert Into Master_Product (Name,IsGroup,Parent,Purchaserate,SalesRate,Mrp,MinQty,Status,Batch,Inclrate,ExpiryDate) Values ('REP SOAP',0,'REP GOODS',8,10,12,5,0,0,0,0)")
            Dim Soap = CInt(Scalar(C, "Select Max(ID) from Master_Product Where Name='REP SOAP'"))
            Exec(C, "Insert Into Master_Location (Company,Name) Values (1,'REP SHOP')")
            Dim Place = Scalar(C, "Select Max(ID) from Master_Location Where Name='REP SHOP'")
            Dim March As Func(Of Integer, Date) = Function(D) New Date(2031, 3, D)
            ' The purchase is 100 × 8 = 800, paid 300 in cash. RefVNo carries the supplier's bill
            ' number.
            Exec(C, "Insert Into Purchase_Header (VNo,Date,Account,Company,Gross,InvoiceValue,CashReceipt,CashRefund,RefVNo) Values ('REPPI1',@D,@A,1,800,800,300,0,'REP-B77')", "@D", March(1), "@A", Supplier)
            Exec(C, "Insert Into Purchase_Body (VNo,Product,Quantity,UnitQty,FreeProductQty,Purchaserate,Gross,NetAmount,TaxAmount,Location,Company) Values ('REPPI1',@P,100,100,0,8,800,800,0,@L,1)", "@P", Soap, "@L", Place)
            ' The sale is 50 × 10 = 500, taken 200 in cash. The body row also carries purchase
            ' rate 8, which cost-based reports read.
            Exec(C, "Insert Into Sales_Header (VNo,Date,Billingtime,Account,Company,Gross,Taxable,Tax,InvoiceValue,CashReceipt,CashRefund,BankReceipt,Voucher,Username) Values ('REPINV1',@D,@D,@A,1,500,500,0,500,200,0,0,0,1)", "@D", March(5), "@A", Customer)
            Exec(C, "Insert Into Sales_Body (VNo,Product,Quantity,UnitQty,FreeProductQty,SalesRate,Gross,Taxable,TaxAmount,NetAmount,Purchaserate,Location,Company,Date) Values ('REPINV1',@P,50,50,0,10,500,500,0,500,8,@L,1,@D)", "@P", Soap, "@L", Place, "@D", March(5))
            ' The cash body insert is shared by the helper below and by the salary rows. @Amt
            ' fills both Amount and NetAmount.
            Dim CashBody = "Insert Into Cash_Body (VNo,Date,Billingtime,Type,Account,Contra,Credit,Debit,Amount,NetAmount,TowardsVNo,Company,Comment1) Values (@V,@D,@D,@T,@A,@C,@Cr,@Dr,@Amt,@Amt,@To,1,@Cm)"
            ' Writes a matching header and body for one cash voucher. Only one of Cr and Dr is
            ' nonzero, so Cr + Dr is the voucher's amount.
            Dim Voucher As Action(Of String, Date, String, Integer, Integer, Decimal, Decimal, String) =
                Sub(VNo, D, Type, Account, Contra, Cr, Dr, Towards)
                    Exec(C, "Insert Into Cash_Header (VNo,Date,Type,Account,Contra,Credit,Debit,NetAmount,Company) Values (@V,@D,@T,@A,@C,@Cr,@Dr,@Amt,1)", "@V", VNo, "@D", D, "@T", Type, "@A", Account, "@C", Contra, "@Cr", Cr, "@Dr", Dr, "@Amt", Cr + Dr)
                    Exec(C, CashBody, "@V", VNo, "@D", D, "@T", Type, "@A", Account, "@C", Contra, "@Cr", Cr, "@Dr", Dr, "@Amt", Cr + Dr, "@To", Towards, "@Cm", Type)
                End Sub
            ' The receipt credits the customer 100 against REPINV1. The payment debits rent 50,
            ' with the cash account as contra.
            Voucher("REPRC1", March(10), "Cash", Customer, Cash, 100, 0, "REPINV1")
            Voucher("REPPY1", March(12), "Cash", Rent, Cash, 0, 50, "")
            ' Salary rows exist only in the body, and both share REPSAL1. The credit of 1000 has
            ' Rent as contra, and the paid 600 is debited against cash.
            Exec(C, CashBody, "@V", "REPSAL1", "@D", New Date(2031, 4, 30), "@T", "Salary", "@A", Staff, "@C", Rent, "@Cr", 1000D, "@Dr", 0D, "@Amt", 1000D, "@To", "", "@Cm", "Salary")
            Exec(C, CashBody, "@V", "REPSAL1", "@D", New Date(2031, 4, 30), "@T", "Salary Paid", "@A", Staff, "@C", Cash, "@Cr", 0D, "@Dr", 600D, "@Amt", 600D, "@To", "", "@Cm", "Salary Paid")
        End Using
    End Sub

    ' Answers the save-file dialog: the file name typed beside "File name:", then Save (Cancel if it cannot).
    Public Sub ReportSaveAs(ByVal D As Form, ByVal Target As String)
        Try
            ' The file name box is taken to be the combo box whose top edge lies closest to the
            ' "File name" label.
            Dim Label = Program.Controls(D).OfType(Of Label)().First(Function(L) L.Text.StartsWith("File name"))
            Program.Controls(D).OfType(Of ComboBox)().OrderBy(Function(B) Math.Abs(B.Top - Label.Top)).First().Text = Target
            Program.Press(D, "Save")
        Catch ex As Exception
            ' On any failure the dialog is cancelled so it does not stay open, and the caller's
            ' check that the file exists then fails instead.
            Program.Press(D, "Cancel")
        End Try
    End Sub

    Public Function ReportCashAccount() As String
        Using C As New SqlConnection(LanvaTec.My.MySettings.Default.ConnectionString)
            C.Open()
            Return CStr(Scalar(C, "Select Name from Master_Account Where ID=(Select Min(ID) from Master_Account Where AccountType=1)"))
        End Using
    End Function

    ''' <summary>
    ''' Values alternates parameter name and value, so it must have an even length. A Nothing value
    ''' is sent as DBNull.
    ''' </summary>
    Private Function Command(ByVal C As SqlConnection, ByVal Sql As String, ByVal Values() As Object) As SqlCommand
        Dim Cmd As New SqlCommand(Sql, C)
        For i = 0 To Values.Length - 1 Step 2
            Cmd.Parameters.AddWithValue(CStr(Values(i)), If(Values(i + 1), DBNull.Value))
        Next
        Return Cmd
    End Function
    Private Sub Exec(ByVal C As SqlConnection, ByVal Sql As String, ByVal ParamArray Values() As Object)
        ' Each command is disposed after it runs, while the connection stays open for the caller's
        ' further statements.
        Using Cmd = Command(C, Sql, Values) : Cmd.ExecuteNonQuery() : End Using
    End Sub
    Private Function Scalar(ByVal C As SqlConnection, ByVal Sql As String, ByVal ParamArray Values() As Object) As Object
        Using Cmd = Command(C, Sql, Values) : Return Cmd.ExecuteScalar() : End Using
    End Function
End Module
