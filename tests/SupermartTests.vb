Imports DevExpress.XtraBars
Imports LanvaTec

' Sales in supermarket mode: with the SUPERMART option at SUPERMARKET the Sales ribbon opens
' MASTER_SALES_SUPERMART_NEW, where products come in through the barcode box (TBatchNo).
Public Class SupermartTests
    ' A product by barcode and one by name lookup (F5), quantity and rate changed, totals, save; stock and the ledger take the bill.
    <Fact>
    Public Sub SupermartInvoiceTakesProductsByCodeAndNameAndSaves()
        Dim F = Supermart.MartOpen(Program.MainForm().SI_SALES_INVOICE)
        Dim Tea = Sales.SalesProduct("MART TEA", "MRT001", 50)
        Dim Sugar = Sales.SalesProduct("MART SUGAR", "MRT002", 80)
        Try
            Supermart.MartScan(F, "MRT001")
            Supermart.MartLookup(F, "MART SUGAR")
            Assert.Equal(2, F.PGrid.RowCount)
            Assert.Equal(CStr(Tea), CStr(F.PGrid.Rows(0).Cells("Product").Tag))
            Assert.Equal(CStr(Sugar), CStr(F.PGrid.Rows(1).Cells("Product").Tag))
            F.PGrid.CurrentCell = F.PGrid.Rows(0).Cells("Product")
            F.TQuantity.Text = "3"
            F.TRate.Text = "45"
            Assert.Equal(215D, CDec(Val(Sales.SalesText(F, "LInvoicevalue"))))
            Dim VNo = Supermart.MartSave(F, 215)
            Assert.Equal(215D, CDec(Sales.SalesScalar("Select InvoiceValue From Sales_Header Where VNo=@P0", VNo)))
            Assert.Equal(3D, CDec(Sales.SalesScalar("Select Sum(Issued) From StockLedger Where VNo=@P0 And Product=@P1", VNo, Tea)))
            Assert.Equal(1D, CDec(Sales.SalesScalar("Select Sum(Issued) From StockLedger Where VNo=@P0 And Product=@P1", VNo, Sugar)))
            Assert.Equal(215D, CDec(Sales.SalesScalar("Select InvoiceValue From S_AccountLedger Where VNo=@P0", VNo)))
        Finally
            Supermart.MartClose(F)
        End Try
    End Sub

    ' Save with no product stores nothing; a bill whose lines come to nothing is refused with the screen's message.
    <Fact>
    Public Sub SupermartSavingWithNoProductIsRefused()
        Dim F = Supermart.MartOpen(Program.MainForm().SI_SALES_INVOICE)
        Try
            Sales.SalesProduct("MART FREE BAG", "MRT009", 0)
            Dim Before = CInt(Sales.SalesScalar("Select Count(*) From Sales_Header"))
            Program.Answering(AddressOf Sales.SalesReply, Sub() Sales.PressSales(F, "BTNSave"))
            Assert.Equal(Before, CInt(Sales.SalesScalar("Select Count(*) From Sales_Header")))
            Supermart.MartScan(F, "MRT009")
            Assert.Equal(1, F.PGrid.RowCount)
            Program.Answering(AddressOf Sales.SalesReply, Sub() Sales.PressSales(F, "BTNSave"))
            Assert.StartsWith("Zero Netamount Not Allowed!", F.LStatus.Text)
            Assert.Equal(Before, CInt(Sales.SalesScalar("Select Count(*) From Sales_Header")))
        Finally
            Supermart.MartClose(F)
        End Try
    End Sub

    ' A saved bill is found again with Search, its quantity changed and saved over the same number.
    <Fact>
    Public Sub SupermartBillIsFoundEditedAndSaved()
        Dim F = Supermart.MartOpen(Program.MainForm().SI_SALES_INVOICE)
        Try
            Dim Salt = Sales.SalesProduct("MART SALT", "MRT003", 20)
            Supermart.MartScan(F, "MRT003")
            Dim VNo = Supermart.MartSave(F, 20)
            Supermart.MartSearch(F, VNo)
            Assert.Equal(CStr(Salt), CStr(F.PGrid.Rows(0).Cells("Product").Tag))
            Assert.Equal(20D, CDec(Val(Sales.SalesText(F, "LInvoicevalue"))))
            F.PGrid.CurrentCell = F.PGrid.Rows(0).Cells("Product")
            F.TQuantity.Text = "4"
            Assert.Equal(80D, CDec(Val(Sales.SalesText(F, "LInvoicevalue"))))
            ' The first Save on a loaded bill takes the cashier to the cash box; the second saves.
            F.TCashreceipt.Text = "80"
            Program.Answering(AddressOf Sales.SalesReply, Sub() Sales.PressSales(F, "BTNSave"))
            Assert.Equal(1, F.PGrid.RowCount)
            Supermart.MartSave(F, 80)
            Assert.Equal(80D, CDec(Sales.SalesScalar("Select InvoiceValue From Sales_Header Where VNo=@P0", VNo)))
            Assert.Equal(4D, CDec(Sales.SalesScalar("Select Sum(Issued) From StockLedger Where VNo=@P0", VNo)))
            Assert.Equal(1, CInt(Sales.SalesScalar("Select Count(*) From Sales_Header Where VNo=@P0", VNo)))
        Finally
            Supermart.MartClose(F)
        End Try
    End Sub

    ' A bill found again is deleted with the admin password; its stock comes back.
    <Fact>
    Public Sub SupermartBillIsDeleted()
        Dim F = Supermart.MartOpen(Program.MainForm().SI_SALES_INVOICE)
        Try
            Sales.SalesProduct("MART SALT", "MRT003", 20)
            Supermart.MartScan(F, "MRT003")
            Dim VNo = Supermart.MartSave(F, 20)
            Supermart.MartSearch(F, VNo)
            Sales.SalesShown.Clear()
            Program.Answering(Sub(D)
                                  Dim P = TryCast(D, LanvaTec.PASSWORDFORM)
                                  If P Is Nothing Then Sales.SalesReply(D) : Exit Sub
                                  P.TextBox1.Text = "admin"
                                  P.OK_Button.PerformClick()
                              End Sub, Sub() Sales.PressSales(F, "BTNDELETE"))
            Assert.Contains("Deleted Successfully", Sales.SalesShown)
            Assert.Equal(0, CInt(Sales.SalesScalar("Select Count(*) From Sales_Header Where VNo=@P0", VNo)))
            Assert.Null(Sales.SalesScalar("Select Sum(Issued) From StockLedger Where VNo=@P0", VNo))
        Finally
            Supermart.MartClose(F)
        End Try
    End Sub

    ' Print saves the bill and sends it to the bill printer; Re-print prints a bill found again.
    <Fact>
    Public Sub SupermartPrintSavesAndPrints()
        Dim F = Supermart.MartOpen(Program.MainForm().SI_SALES_INVOICE)
        Try
            Sales.SalesProduct("MART SALT", "MRT003", 20)
            Supermart.MartScan(F, "MRT003")
            Dim VNo As String = Nothing
            Dim Printed = Program.Prints(Sub() VNo = Supermart.MartSave(F, 20, "BTNPrint"))
            Assert.Equal(20D, CDec(Sales.SalesScalar("Select InvoiceValue From Sales_Header Where VNo=@P0", VNo)))
            Assert.Contains(Printed, Function(P) P.EndsWith("_" & VNo))
            ' The bill found again is printed again with Re-print.
            Supermart.MartSearch(F, VNo)
            Printed = Program.Prints(Sub() Program.Answering(AddressOf Sales.SalesReply, Sub() Sales.PressSales(F, "BTNReprint")))
            Assert.Contains(Printed, Function(P) P.EndsWith("_" & VNo))
        Finally
            Supermart.MartClose(F)
        End Try
    End Sub

    ' A supermarket sales return takes the product back into stock and credits the customer.
    <Fact>
    Public Sub SupermartSalesReturnTakesStockBack()
        Dim F = Supermart.MartOpen(Program.MainForm().SI_SALESRETURN_INVOICE)
        Try
            Dim Salt = Sales.SalesProduct("MART SALT", "MRT003", 20)
            Supermart.MartScan(F, "MRT003")
            F.TQuantity.Text = "2"
            Dim VNo = Supermart.MartSave(F, 40)
            Assert.Equal(2D, CDec(Sales.SalesScalar("Select Sum(Receipt) From StockLedger Where Type='SALESRETURN' And VNo=@P0 And Product=@P1", VNo, Salt)))
            Assert.Equal(40D, CDec(Sales.SalesScalar("Select InvoiceValue From S_AccountLedger Where VNo=@P0", VNo)))
        Finally
            Supermart.MartClose(F)
        End Try
    End Sub

    ' A supermarket sales order is saved under its own voucher and takes no stock.
    <Fact>
    Public Sub SupermartSalesOrderTakesNoStock()
        Dim F = Supermart.MartOpen(Program.MainForm().SI_SALESORDER_INVOICE)
        Try
            Sales.SalesProduct("MART SALT", "MRT003", 20)
            Supermart.MartScan(F, "MRT003")
            F.TQuantity.Text = "6"
            Dim VNo = Supermart.MartSave(F, 120)
            Assert.Equal(120D, CDec(Sales.SalesScalar("Select InvoiceValue From Salesorder_Header Where VNo=@P0", VNo)))
            Assert.Null(Sales.SalesScalar("Select Sum(Issued) From StockLedger Where VNo=@P0", VNo))
        Finally
            Supermart.MartClose(F)
        End Try
    End Sub

    ' An empty hold key holds the bill and clears the screen; the same key, now lit, recalls it once.
    <Fact>
    Public Sub SupermartHeldBillIsRecalled()
        Dim F = Supermart.MartOpen(Program.MainForm().SI_SALES_INVOICE)
        Try
            Dim Salt = Sales.SalesProduct("MART SALT", "MRT003", 20)
            Supermart.MartScan(F, "MRT003")
            F.TQuantity.Text = "5"
            Program.Answering(AddressOf Sales.SalesReply, Sub() Sales.PressSales(F, "hold1"))
            Assert.Equal(0, F.PGrid.RowCount)
            Dim Held = CStr(Supermart.MartTag(F, "hold1"))
            Assert.Equal(5D, CDec(Sales.SalesScalar("Select Quantity From Hold_Body Where VNo=@P0 And Product=@P1", Held, Salt)))
            Program.Answering(AddressOf Sales.SalesReply, Sub() Sales.PressSales(F, "hold1"))
            Assert.Equal(CStr(Salt), CStr(F.PGrid.Rows(0).Cells("Product").Tag))
            Assert.Equal(5D, CDec(F.PGrid.Rows(0).Cells("Quantity").Value))
            Assert.Equal(0, CInt(Sales.SalesScalar("Select Count(*) From Hold_Header Where VNo=@P0", Held)))
            Assert.Equal("", CStr(Supermart.MartTag(F, "hold1")))
        Finally
            Supermart.MartClose(F)
        End Try
    End Sub

    ' A product made on the product master with the 0% tax a new company offers, sold beside a second product,
    ' comes back whole from a hold and from Search (its quantity and amount, and the line after it); the bill
    ' found again saves.
    <Fact>
    Public Sub SupermartNoTaxLineComesBackWhole()
        StockSteps.StkProduct("MART PLAIN RICE", 8, 10, Tax:="0%")
        Dim F = Supermart.MartOpen(Program.MainForm().SI_SALES_INVOICE)
        Try
            Dim Salt = Sales.SalesProduct("MART SALT", "MRT003", 20)
            Supermart.MartScan(F, "MARTPLAINRICE")
            F.TQuantity.Text = "3"
            Supermart.MartScan(F, "MRT003")
            Program.Answering(AddressOf Sales.SalesReply, Sub() Sales.PressSales(F, "hold1"))
            Program.Answering(AddressOf Sales.SalesReply, Sub() Sales.PressSales(F, "hold1"))
            Assert.Equal(2, F.PGrid.RowCount)
            Assert.Equal(3D, CDec(F.PGrid.Rows(0).Cells("Quantity").Value))
            Assert.Equal(CStr(Salt), CStr(F.PGrid.Rows(1).Cells("Product").Tag))
            Assert.Equal(50D, CDec(Val(Sales.SalesText(F, "LInvoicevalue"))))
            ' The first Save on a recalled or found bill takes the cashier to the cash box; the second saves.
            F.TCashreceipt.Text = "50"
            Program.Answering(AddressOf Sales.SalesReply, Sub() Sales.PressSales(F, "BTNSave"))
            Dim VNo = Supermart.MartSave(F, 50)
            Supermart.MartSearch(F, VNo)
            Assert.Equal(2, F.PGrid.RowCount)
            Assert.Equal(30D, CDec(F.PGrid.Rows(0).Cells("NetAmount").Value))
            Assert.Equal(50D, CDec(Val(Sales.SalesText(F, "LInvoicevalue"))))
            F.TCashreceipt.Text = "50"
            Program.Answering(AddressOf Sales.SalesReply, Sub() Sales.PressSales(F, "BTNSave"))
            Supermart.MartSave(F, 50)
            Assert.Equal(50D, CDec(Sales.SalesScalar("Select InvoiceValue From Sales_Header Where VNo=@P0", VNo)))
        Finally
            Supermart.MartClose(F)
        End Try
    End Sub

    ' A points customer's bill earns points (S_PointsLedger) and Points Customer shows them.
    <Fact>
    Public Sub SupermartPointsCustomerEarnsPoints()
        Dim F = Supermart.MartOpen(Program.MainForm().SI_SALES_INVOICE)
        Try
            Dim Tea = Sales.SalesProduct("MART POINTS TEA", "MRT005", 100)
            Sales.SalesExec("Update Master_Product Set Points=1 Where ID=@P0", Tea)
            If Sales.SalesScalar("Select ID From Master_Account Where Name='MART MEMBER'") Is Nothing Then Sales.SalesExec("Insert Into Master_Account(Name,Shortname,FullName,AccountType,IsGroup,Parent,Root,Child,Status,Phone1) Values('MART MEMBER','MART MEMBER','MART MEMBER',14,0,'POINTS CUSTOMER','POINTS CUSTOMER','MART MEMBER',1,'9800000001')")
            Dim Member = CLng(Sales.SalesScalar("Select ID From Master_Account Where Name='MART MEMBER'"))
            Program.Answering(Sub(D)
                                  Dim S = TryCast(D, frmSearchdialog)
                                  If S Is Nothing Then Sales.SalesReply(D) : Exit Sub
                                  S.SEARCHTXT.Text = "MART MEMBER"
                                  Session.ClickOn(S.BTN_OK)
                              End Sub, Sub() Sales.PressSales(F, "LPointsCustomer"))
            Assert.Equal(CStr(Member), CStr(Supermart.MartTag(F, "LPointsCustomer")))
            Supermart.MartScan(F, "MRT005")
            F.TQuantity.Text = "3"
            Dim VNo = Supermart.MartSave(F, 300)
            Assert.Equal(3D, CDec(Sales.SalesScalar("Select Sum(Debit) From S_PointsLedger Where VNo=@P0 And AccountID=@P1", VNo, Member)))
        Finally
            Supermart.MartClose(F)
        End Try
        Session.Click(Program.MainForm().SI_POINTSCUSTOMERS)
        Dim P = Program.MainForm().MdiChildren.OfType(Of LanvaTec.frmPointsissued).Last()
        Try
            Dim G = Program.Controls(P).OfType(Of DataGridView).Single()
            G.Handle.ToString()
            Application.DoEvents()
            Dim Row = G.Rows.Cast(Of DataGridViewRow).Single(Function(R) CStr(R.Cells("Name").Value) = "MART MEMBER")
            Assert.True(CDec(Row.Cells("Issued").Value) >= 3D)
        Finally
            P.Close()
        End Try
    End Sub
    ' The points customer search lists points customers alone: an ordinary customer typed by its exact
    ' name is not offered.
    <Fact>
    Public Sub SupermartPointsSearchListsPointsCustomersAlone()
        Dim F = Supermart.MartOpen(Program.MainForm().SI_SALES_INVOICE)
        Try
            If Sales.SalesScalar("Select ID From Master_Account Where Name='MART PLAIN'") Is Nothing Then Sales.SalesExec("Insert Into Master_Account(Name,Shortname,FullName,AccountType,IsGroup,Parent,Root,Partytype,Status) Values('MART PLAIN','MART PLAIN','MART PLAIN',3,0,'SUNDRY DEBTORS','SUNDRY DEBTORS','SUNDRY DEBTORS',1)")
            Dim Listed As New List(Of String)
            Program.Answering(Sub(D)
                                  Dim S = TryCast(D, frmSearchdialog)
                                  If S Is Nothing Then Sales.SalesReply(D) : Exit Sub
                                  S.SEARCHTXT.Text = "MART PLAIN"
                                  Listed.AddRange(S.DGV.Rows.Cast(Of DataGridViewRow).Select(Function(R) CStr(R.Cells("PointID").Value)))
                                  S.Close()
                              End Sub, Sub() Sales.PressSales(F, "LPointsCustomer"))
            Assert.Empty(Listed)
        Finally
            Supermart.MartClose(F)
        End Try
    End Sub
    ' A supermarket sales performa is saved under its own voucher and takes no stock.
    <Fact>
    Public Sub SupermartPerformaTakesNoStock()
        Dim F = Supermart.MartOpen(Program.MainForm().SI_SALESPERFORMA_INVOICE)
        Try
            Sales.SalesProduct("MART SALT", "MRT003", 20)
            Supermart.MartScan(F, "MRT003")
            Dim VNo = Supermart.MartSave(F, 20)
            Assert.Equal(20D, CDec(Sales.SalesScalar("Select InvoiceValue From Salesperforma_Header Where VNo=@P0", VNo)))
            Assert.Null(Sales.SalesScalar("Select Sum(Issued) From StockLedger Where VNo=@P0", VNo))
        Finally
            Supermart.MartClose(F)
        End Try
    End Sub

    ' Card tender: the card dialog (frmCardsales) takes the bill's amount and bank; the bill is saved as paid by card.
    <Fact>
    Public Sub SupermartBillIsPaidByCard()
        Dim F = Supermart.MartOpen(Program.MainForm().SI_SALES_INVOICE)
        Try
            Sales.SalesProduct("MART SALT", "MRT003", 20)
            If Sales.SalesScalar("Select ID From Master_Account Where Name='MART CARD BANK'") Is Nothing Then Sales.SalesExec("Insert Into Master_Account(Name,Shortname,FullName,AccountType,IsGroup,Parent,Root,Child,Status) Values('MART CARD BANK','Creditcard','MART CARD BANK',5,0,'BANK ACCOUNTS','BANK ACCOUNTS','MART CARD BANK',1)")
            Dim Bank = CLng(Sales.SalesScalar("Select ID From Master_Account Where Name='MART CARD BANK'"))
            Supermart.MartScan(F, "MRT003")
            Program.Answering(Sub(D)
                                  Dim C = TryCast(D, LanvaTec.frmCardsales)
                                  If C Is Nothing Then Sales.SalesReply(D) : Exit Sub
                                  C.TAmount.Text = "20"
                                  C.Tbank.Text = "MART CARD BANK"
                                  C.TransactionNo.Text = "TX42"
                                  C.OK_Button.PerformClick()
                              End Sub, Sub() Sales.PressSales(F, "LCard"))
            Assert.Equal(20D, CDec(Val(Sales.SalesText(F, "LCard"))))
            Dim VNo = Supermart.MartSave(F, 0)
            Assert.Equal(20D, CDec(Sales.SalesScalar("Select BankReceipt From Sales_Header Where VNo=@P0", VNo)))
            Assert.Equal(Bank, CLng(Sales.SalesScalar("Select BankAccount From Sales_Header Where VNo=@P0", VNo)))
        Finally
            Supermart.MartClose(F)
        End Try
    End Sub
    ' A credit customer's bill: the customer found in the account box by part of the name; the unpaid bill is the customer's debit.
    <Fact>
    Public Sub SupermartCreditBillIsOnTheCustomersLedger()
        Dim F = Supermart.MartOpen(Program.MainForm().SI_SALES_INVOICE)
        Try
            Sales.SalesProduct("MART SALT", "MRT003", 20)
            Dim Customer = Supermart.MartCustomer(F, "MART CREDIT CUSTOMER")
            Assert.Equal("MART CREDIT CUSTOMER", Sales.SalesText(F, "TAccount"))
            Supermart.MartScan(F, "MRT003")
            Supermart.MartScan(F, "MRT003")
            Dim VNo = Supermart.MartCreditSave(F)
            Assert.Equal(Customer, CLng(Sales.SalesScalar("Select Account From Sales_Header Where VNo=@P0", VNo)))
            Assert.Equal(40D, CDec(Sales.SalesScalar("Select Debit From S_AccountLedger Where VNo=@P0 And AccountID=@P1", VNo, Customer)))
        Finally
            Supermart.MartClose(F)
        End Try
    End Sub
    ' With the customer's discount (option SM_DISCOUNT at CUSTOMER), a second customer picked on the same bill gives
    ' the bill that customer's discount alone.
    <Fact>
    Public Sub SupermartCustomersDiscountIsTheLastPickedCustomers()
        Dim F = Supermart.MartOpen(Program.MainForm().SI_SALES_INVOICE)
        Dim Before = Program.MainForm().GENERAL_OPTIONS_1("SM_DISCOUNT")
        Program.MainForm().GENERAL_OPTIONS_1("SM_DISCOUNT") = "CUSTOMER"
        Try
            Sales.SalesProduct("MART SALT", "MRT003", 20)
            For Each C In {"MART TEN CUSTOMER", "MART FIVE CUSTOMER"}
                If Sales.SalesScalar("Select ID From Master_Account Where Name=@P0", C) Is Nothing Then Sales.SalesExec("Insert Into Master_Account(Name,Shortname,FullName,AccountType,IsGroup,Parent,Root,Child,Status,Address1,City,Discount) Values(@P0,@P0,@P0,3,0,'SUNDRY DEBTORS','SUNDRY DEBTORS',@P0,1,'MAIN ROAD','TOWN',@P1)", C, If(C = "MART TEN CUSTOMER", 10, 5))
            Next
            Supermart.MartCustomer(F, "MART TEN CUSTOMER")
            Supermart.MartCustomer(F, "MART FIVE CUSTOMER")
            Supermart.MartScan(F, "MRT003")
            F.TQuantity.Text = "5"
            Assert.Equal(5D, CDec(Val(Sales.SalesText(F, "LDiscount_II"))))
            Assert.Equal(95D, CDec(Val(Sales.SalesText(F, "LInvoicevalue"))))
        Finally
            Program.MainForm().GENERAL_OPTIONS_1("SM_DISCOUNT") = Before
            Supermart.MartClose(F)
        End Try
    End Sub
    ' A customer registered in another state makes the bill inter state; a local customer picked after him makes it
    ' state tax again.
    <Fact>
    Public Sub SupermartTaxTypeIsTheLastPickedCustomers()
        Dim F = Supermart.MartOpen(Program.MainForm().SI_SALES_INVOICE)
        Try
            Sales.SalesExec("Update Master_Company Set Register='33AAAAA0000A1Z5' Where ID=1")
            Supermart.MartCustomer(F, "MART KERALA CUSTOMER", "32CCCCC2222C1Z7")
            Dim First = Sales.SalesText(F, "LTaxType")
            Supermart.MartCustomer(F, "MART LOCAL CUSTOMER", "33DDDDD3333D1Z8")
            Assert.Equal({"INTER STATE TAX", "STATE TAX"}, {First, Sales.SalesText(F, "LTaxType")})
        Finally
            Supermart.MartClose(F)
        End Try
    End Sub
    ' Ctrl+B: the delivery dialog (frmDeliverydetails) names the bill's delivery boy, and the bill keeps him.
    <Fact>
    Public Sub SupermartBillKeepsItsDeliveryBoy()
        Dim F = Supermart.MartOpen(Program.MainForm().SI_SALES_INVOICE)
        Try
            Sales.SalesProduct("MART SALT", "MRT003", 20)
            If Sales.SalesScalar("Select ID From Master_Account Where Name='MART RIDER'") Is Nothing Then Sales.SalesExec("Insert Into Master_Account(Name,Shortname,FullName,AccountType,IsGroup,Parent,Root,Child,Status) Values('MART RIDER','MART RIDER','MART RIDER',6,0,'SALESMAN','SALESMAN','MART RIDER',1)")
            Dim Rider = CLng(Sales.SalesScalar("Select ID From Master_Account Where Name='MART RIDER'"))
            Supermart.MartScan(F, "MRT003")
            Dim Offered As New List(Of String)
            Program.Answering(Sub(D)
                                  Dim R = TryCast(D, LanvaTec.frmDeliverydetails)
                                  If R Is Nothing Then Sales.SalesReply(D) : Exit Sub
                                  For Each Item In R.TDeliveryman.Properties.Items : Offered.Add(CStr(Item)) : Next
                                  R.TDeliveryman.Text = "MART RIDER~" & Rider
                                  Session.ClickOn(R.BTNOk)
                              End Sub, Sub() Sales.SalesCtrlKey(F, Keys.B))
            Assert.Contains("MART RIDER~" & Rider, Offered)
            Dim VNo = Supermart.MartSave(F, 20)
            Assert.Equal(Rider, CLng(Sales.SalesScalar("Select DeliveryBoy From Sales_Header Where VNo=@P0", VNo)))
        Finally
            Supermart.MartClose(F)
        End Try
    End Sub
    ' Return with the bill: the sale chosen from the return screen's sales-bill label brings its lines; the return takes them back.
    <Fact>
    Public Sub SupermartReturnOfASaleTakesItsLinesBack()
        Dim F = Supermart.MartOpen(Program.MainForm().SI_SALES_INVOICE)
        Dim Salt = Sales.SalesProduct("MART SALT", "MRT003", 20)
        Dim Sold As String
        Try
            Supermart.MartScan(F, "MRT003")
            F.TQuantity.Text = "3"
            Sold = Supermart.MartSave(F, 60)
        Finally
            Supermart.MartClose(F)
        End Try
        F = Supermart.MartOpen(Program.MainForm().SI_SALESRETURN_INVOICE)
        Try
            Program.Answering(Sub(D)
                                  Dim S = TryCast(D, frmSearchdialog)
                                  If S Is Nothing Then Sales.SalesReply(D) : Exit Sub
                                  S.SEARCHTXT.Text = Sold
                                  Session.ClickOn(S.BTN_OK)
                              End Sub, Sub() Sales.PressSales(F, "LSalesbill"))
            Assert.Equal(CStr(Salt), CStr(F.PGrid.Rows(0).Cells("Product").Tag))
            Assert.Equal(3D, CDec(F.PGrid.Rows(0).Cells("Quantity").Value))
            F.TCashreceipt.Text = "60"
            Program.Answering(AddressOf Sales.SalesReply, Sub() Sales.PressSales(F, "BTNSave"))
            Dim VNo = Supermart.MartSave(F, 60)
            Assert.Equal(3D, CDec(Sales.SalesScalar("Select Sum(Receipt) From StockLedger Where Type='SALESRETURN' And VNo=@P0 And Product=@P1", VNo, Salt)))
        Finally
            Supermart.MartClose(F)
        End Try
    End Sub
    ' Points redeemed: the points discount (frmPointsdiscount) comes off what is payable; the points ledger credits it and the customer owes that much less.
    <Fact>
    Public Sub SupermartPointsAreRedeemedOnABill()
        Dim F = Supermart.MartOpen(Program.MainForm().SI_SALES_INVOICE)
        Try
            Sales.SalesProduct("MART SALT", "MRT003", 20)
            If Sales.SalesScalar("Select ID From Master_Account Where Name='MART MEMBER'") Is Nothing Then Sales.SalesExec("Insert Into Master_Account(Name,Shortname,FullName,AccountType,IsGroup,Parent,Root,Child,Status,Phone1) Values('MART MEMBER','MART MEMBER','MART MEMBER',14,0,'POINTS CUSTOMER','POINTS CUSTOMER','MART MEMBER',1,'9800000001')")
            If Sales.SalesScalar("Select ID From Master_Account Where Name='MART CREDIT CUSTOMER'") Is Nothing Then Sales.SalesExec("Insert Into Master_Account(Name,Shortname,FullName,AccountType,IsGroup,Parent,Root,Child,Status,Address1,City) Values('MART CREDIT CUSTOMER','MART CREDIT CUSTOMER','MART CREDIT CUSTOMER',3,0,'SUNDRY DEBTORS','SUNDRY DEBTORS','MART CREDIT CUSTOMER',1,'MAIN ROAD','TOWN')")
            Dim Member = CLng(Sales.SalesScalar("Select ID From Master_Account Where Name='MART MEMBER'"))
            Dim Customer = CLng(Sales.SalesScalar("Select ID From Master_Account Where Name='MART CREDIT CUSTOMER'"))
            For Each Pick In {"TAccount~MART CREDIT CUSTOMER", "LPointsCustomer~MART MEMBER"}
                Program.Answering(Sub(D)
                                      Dim S = TryCast(D, frmSearchdialog)
                                      If S Is Nothing Then Sales.SalesReply(D) : Exit Sub
                                      S.SEARCHTXT.Text = Pick.Split("~"c)(1)
                                      Session.ClickOn(S.BTN_OK)
                                  End Sub, Sub() Sales.PressSales(F, Pick.Split("~"c)(0)))
            Next
            Supermart.MartScan(F, "MRT003")
            F.TQuantity.Text = "5"
            Program.Answering(Sub(D)
                                  Dim P = TryCast(D, LanvaTec.frmPointsdiscount)
                                  If P Is Nothing Then Sales.SalesReply(D) : Exit Sub
                                  P.TAmount.Text = "30"
                                  Session.ClickOn(P.BTNOk)
                              End Sub, Sub() Sales.PressSales(F, "LPointsDiscount"))
            Assert.Equal(70D, CDec(Val(Sales.SalesText(F, "LCInvoicevalue"))))
            Dim VNo = Supermart.MartCreditSave(F)
            ' Found again and saved again, the bill keeps its points customer and redemption.
            Supermart.MartSearch(F, VNo)
            Supermart.MartCreditSave(F)
            Assert.Equal(30D, CDec(Sales.SalesScalar("Select Credit From S_PointsLedger Where VNo=@P0 And AccountID=@P1", VNo, Member)))
            Assert.Equal(70D, CDec(Sales.SalesScalar("Select Debit From S_AccountLedger Where VNo=@P0 And AccountID=@P1", VNo, Customer)))
        Finally
            Supermart.MartClose(F)
        End Try
    End Sub
    ' The discount label (LDiscount) opens frmdiscount for the current line: amount, reason, Enter; the header keeps the discount and the bill is less by it.
    <Fact>
    Public Sub SupermartDiscountComesOffTheBill()
        Dim F = Supermart.MartOpen(Program.MainForm().SI_SALES_INVOICE)
        Try
            Sales.SalesProduct("MART SALT", "MRT003", 20)
            Supermart.MartScan(F, "MRT003")
            F.TQuantity.Text = "5"
            Program.Answering(Sub(D)
                                  Dim R = TryCast(D, LanvaTec.frmdiscount)
                                  If R Is Nothing Then Sales.SalesReply(D) : Exit Sub
                                  R.Nametxt.Text = "10"
                                  R.TDiscountReason.Text = "LESS"
                                  Supermart.MartKey(R.TDiscountReason, Keys.Enter)
                              End Sub, Sub() Sales.PressSales(F, "LDiscount"))
            Assert.Equal(10D, CDec(Val(Sales.SalesText(F, "LDiscount"))))
            Assert.Equal(90D, CDec(Val(Sales.SalesText(F, "LInvoicevalue"))))
            Dim VNo = Supermart.MartSave(F, 90)
            Assert.Equal(10D, CDec(Sales.SalesScalar("Select Discount From Sales_Header Where VNo=@P0", VNo)))
            Assert.Equal(90D, CDec(Sales.SalesScalar("Select InvoiceValue From S_AccountLedger Where VNo=@P0", VNo)))
        Finally
            Supermart.MartClose(F)
        End Try
    End Sub

    ' A taxed line: the bill's Taxable is its value before tax, on the header and the line, its profit is taken on that
    ' value, and the e-invoice API takes the bill.
    <Fact>
    Public Sub SupermartTaxableIsTheValueBeforeTaxAndTheEInvoiceTakesIt()
        Dim F = Supermart.MartOpen(Program.MainForm().SI_SALES_INVOICE)
        Try
            Dim Oil = Sales.SalesProduct("MART OIL", "MRT011", 50)
            If Sales.SalesScalar("Select ID From Master_Account Where Name='MART GST 5%'") Is Nothing Then Sales.SalesExec("Insert Into Master_Account(Name,Shortname,FullName,AccountType,IsGroup,Parent,Root,Child,Status,TaxRate) Values('MART GST 5%','MART GST 5%','MART GST 5%',50,0,'DUTIES & TAXES','DUTIES & TAXES','MART GST 5%',1,5)")
            Sales.SalesExec("Update Master_Product Set Tax=(Select ID From Master_Account Where Name='MART GST 5%') Where ID=@P0", Oil)
            Sales.SalesExec("Update Master_Company Set Register='33AAAAA0000A1Z5' Where ID=1")
            Supermart.MartCustomer(F, "MART GST CUSTOMER", "33BBBBB1111B1Z6")
            Sales.SalesProduct("MART SALT", "MRT003", 20)
            Supermart.MartScan(F, "MRT011")
            F.TQuantity.Text = "2"
            Supermart.MartScan(F, "MRT003")
            Dim VNo = Supermart.MartCreditSave(F)
            Assert.Equal(125D, CDec(Sales.SalesScalar("Select InvoiceValue From Sales_Header Where VNo=@P0", VNo)))
            ' Found again and saved again, the bill keeps its Taxable.
            Supermart.MartSearch(F, VNo)
            Supermart.MartCreditSave(F)
            Assert.Equal(120D, CDec(Sales.SalesScalar("Select Taxable From Sales_Header Where VNo=@P0", VNo)))
            Assert.Equal(100D, CDec(Sales.SalesScalar("Select Taxable From Sales_Body Where VNo=@P0 And Product=@P1", VNo, Oil)))
            Assert.Equal(20D, CDec(Sales.SalesScalar("Select Profit From Sales_Body Where VNo=@P0 And Product=@P1", VNo, Oil)))
            Assert.Equal("", New LanvaTec.E_invoice_Generate().GenerateIRN(VNo))
        Finally
            Supermart.MartClose(F)
        End Try
    End Sub

    ' The salesman picked on the bill (Ctrl+I, as the screen's Salesman label says) is the bill's salesman, and stays when the bill is found and saved again.
    <Fact>
    Public Sub SupermartBillKeepsItsSalesman()
        Dim F = Supermart.MartOpen(Program.MainForm().SI_SALES_INVOICE)
        Try
            Sales.SalesProduct("MART SALT", "MRT003", 20)
            Supermart.MartScan(F, "MRT003")
            Dim Seller = Supermart.MartSalesman(F)
            Dim VNo = Supermart.MartSave(F, 20)
            Assert.Equal(Seller, CLng(Sales.SalesScalar("Select Salesman From Sales_Header Where VNo=@P0", VNo)))
            Supermart.MartSearch(F, VNo)
            Program.Answering(AddressOf Sales.SalesReply, Sub() Sales.PressSales(F, "BTNSave"))
            Supermart.MartSave(F, 20)
            Assert.Equal(Seller, CLng(Sales.SalesScalar("Select Salesman From Sales_Header Where VNo=@P0", VNo)))
        Finally
            Supermart.MartClose(F)
        End Try
    End Sub

    ' A bill held with a salesman comes back from its hold key with him, and the bill then saved is his.
    <Fact>
    Public Sub SupermartHeldBillKeepsItsSalesman()
        Dim F = Supermart.MartOpen(Program.MainForm().SI_SALES_INVOICE)
        Try
            Sales.SalesProduct("MART SALT", "MRT003", 20)
            Dim Seller = Supermart.MartSalesman(F)
            Supermart.MartScan(F, "MRT003")
            ' Held and recalled; the first Save on the recalled bill takes the cashier to the cash box.
            Program.Answering(AddressOf Sales.SalesReply, Sub() Sales.PressSales(F, "hold1"))
            Program.Answering(AddressOf Sales.SalesReply, Sub() Sales.PressSales(F, "hold1"))
            Program.Answering(AddressOf Sales.SalesReply, Sub() Sales.PressSales(F, "BTNSave"))
            Dim VNo = Supermart.MartSave(F, 20)
            Assert.Equal(Seller, CLng(Sales.SalesScalar("Select Salesman From Sales_Header Where VNo=@P0", VNo)))
        Finally
            Supermart.MartClose(F)
        End Try
    End Sub

    ' Insert (the grid's menu): the bill number typed in is the one the bill is saved under.
    <Fact>
    Public Sub SupermartManualBillNumberIsSaved()
        Dim F = Supermart.MartOpen(Program.MainForm().SI_SALES_INVOICE)
        Try
            Sales.SalesProduct("MART SALT", "MRT003", 20)
            Supermart.MartScan(F, "MRT003")
            Program.Answering(Sub(D)
                                  Dim T = Program.Controls(D).OfType(Of TextBox).FirstOrDefault()
                                  If T Is Nothing Then Sales.SalesReply(D) : Exit Sub
                                  T.Text = "9" & Now.ToString("mmss")
                                  Program.Press(D, "OK")
                              End Sub, Sub() F.InsertManualBillToolStripMenuItem.PerformClick())
            Dim Typed = F.TInvoice.Text
            Assert.Equal(Typed, Supermart.MartSave(F, 20))
            Assert.Equal(20D, CDec(Sales.SalesScalar("Select InvoiceValue From Sales_Header Where VNo=@P0", Typed)))
        Finally
            Supermart.MartClose(F)
        End Try
    End Sub

    ' Shipping (LShipping, frmShipping): the ship-to name and the delivery boy given there are stored with the bill.
    <Fact>
    Public Sub SupermartBillKeepsItsShipping()
        Dim F = Supermart.MartOpen(Program.MainForm().SI_SALES_INVOICE)
        Try
            Sales.SalesProduct("MART SALT", "MRT003", 20)
            If Sales.SalesScalar("Select ID From Master_Account Where Name='MART RIDER'") Is Nothing Then Sales.SalesExec("Insert Into Master_Account(Name,Shortname,FullName,AccountType,IsGroup,Parent,Root,Child,Status) Values('MART RIDER','MART RIDER','MART RIDER',6,0,'SALESMAN','SALESMAN','MART RIDER',1)")
            Dim Rider = CLng(Sales.SalesScalar("Select ID From Master_Account Where Name='MART RIDER'"))
            Supermart.MartCustomer(F, "MART GST CUSTOMER", "33BBBBB1111B1Z6")
            Supermart.MartScan(F, "MRT003")
            Program.Answering(Sub(D)
                                  Dim S = TryCast(D, LanvaTec.frmShipping)
                                  If S Is Nothing Then Sales.SalesReply(D) : Exit Sub
                                  S.SName.Text = "GODOWN 2"
                                  S.TDeliveryBy.Text = "MART RIDER"
                                  S.BTNOk.PerformClick()
                              End Sub, Sub() Sales.PressSales(F, "LShipping"))
            Dim VNo = Supermart.MartCreditSave(F)
            Assert.Equal("GODOWN 2", CStr(Sales.SalesScalar("Select SName From Sales_Header Where VNo=@P0", VNo)))
            Assert.Equal(Rider, CLng(Sales.SalesScalar("Select DeliveryBoy From Sales_Header Where VNo=@P0", VNo)))
        Finally
            Supermart.MartClose(F)
        End Try
    End Sub

    ' Multiprint with no lines: a print layout of the sales bills is chosen (search "Bill"), then the bill; the bill is printed.
    <Fact>
    Public Sub SupermartMultiprintPrintsAFoundBill()
        Dim F = Supermart.MartOpen(Program.MainForm().SI_SALES_INVOICE)
        Try
            Sales.SalesProduct("MART SALT", "MRT003", 20)
            Supermart.MartScan(F, "MRT003")
            Dim VNo = Supermart.MartSave(F, 20)
            Dim Prints = PrintSupport.PrintsFolder()
            Dim Before = IO.Directory.GetFiles(Prints).Length, Layouts = 0
            Program.Answering(Sub(D)
                                  Dim S = TryCast(D, frmSearchdialog)
                                  If S Is Nothing Then Sales.SalesReply(D) : Exit Sub
                                  If CStr(S.Tag) = "Bill" Then Layouts = S.DGV.RowCount
                                  S.SEARCHTXT.Text = If(CStr(S.Tag) = "Bill", If(Layouts > 0, CStr(S.DGV.Rows(0).Cells("BillName").Value), ""), VNo)
                                  Session.ClickOn(S.BTN_OK)
                              End Sub, Sub() Sales.PressSales(F, "BTNMultiprint"))
            Assert.True(Layouts > 0)
            Assert.True(IO.Directory.GetFiles(Prints).Length > Before)
        Finally
            Supermart.MartClose(F)
        End Try
    End Sub

    ' The barcode box's lookup list: part of a batch product's name typed lists its batch; Enter in the list puts it on
    ' the bill as line 1; Fill on the grid's menu lets the columns keep their own widths.
    <Fact>
    Public Sub SupermartLookupListTakesATypedBatch()
        Dim F = Supermart.MartOpen(Program.MainForm().SI_SALES_INVOICE)
        Try
            Dim Jam = Sales.SalesProduct("MART JAM", "MRT020", 30)
            Sales.SalesExec("Update Master_Product Set Batch=1 Where ID=@P0", Jam)
            If Sales.SalesScalar("Select ID From Master_BatchList Where BatchNo='JAM01'") Is Nothing Then Sales.SalesExec("Insert Into Master_BatchList(Product,BatchNo,Package,BDescription,SalesRate,SalesRate1,SalesRate2,SalesRate3,PurchaseRate,MRP,Discount,FreeProductQty,Quantity) Values(@P0,'JAM01','','',30,30,30,30,24,30,0,0,10)", Jam)
            F.TBatchNo.Text = "RT JA"
            Assert.True(F.CGrid.Visible)
            Program.Answering(AddressOf Sales.SalesReply, Sub() Supermart.MartKey(F.CGrid, Keys.Enter))
            Assert.Equal(CStr(Jam), CStr(F.PGrid.Rows(0).Cells("Product").Tag))
            Assert.Equal("1", CStr(F.PGrid.Rows(0).HeaderCell.Value))
            Assert.False(F.CGrid.Visible)
            F.BTNFill.PerformClick()
            Assert.Equal(DataGridViewAutoSizeColumnsMode.None, F.PGrid.AutoSizeColumnsMode)
        Finally
            Supermart.MartClose(F)
        End Try
    End Sub

    ' A batch made in a purchase's batch dialog (which leaves its Quantity out), picked from the lookup
    ' list, makes a whole line at the batch's rate and the bill's totals take it.
    <Fact>
    Public Sub SupermartTakesABatchMadeInAPurchase()
        Dim Batch = PurBoughtBatch()
        Dim F = Supermart.MartOpen(Program.MainForm().SI_SALES_INVOICE)
        Try
            F.TBatchNo.Text = Batch
            Program.Answering(AddressOf Sales.SalesReply, Sub() Supermart.MartKey(F.CGrid, Keys.Enter))
            Assert.Equal(Batch, CStr(F.PGrid.Rows(0).Cells("BatchNO").Value))
            Assert.Equal(15D, CDec(Val(Sales.SalesText(F, "LInvoicevalue"))))
        Finally
            Supermart.MartClose(F)
        End Try
    End Sub

    ' Weighing stickers pasted with a blank line between them and a line break after: each batch code, leading zeros
    ' and all, makes a line at its sticker's weight (thousandths after the separator).
    <Fact>
    Public Sub SupermartWeighingStickersEachMakeALine()
        Sales.SalesExec("Insert Into General_Settings(Description,Value1,Value2,Value3,Value4) Values('Barcode_Weighing_Sticker','1','','','~')")
        Program.MainForm().GENERAL_OPTIONS_1("Barcode_Weighing_Sticker") = "1" : Program.MainForm().GENERAL_OPTIONS_4("Barcode_Weighing_Sticker") = "~"
        Dim F = Supermart.MartOpen(Program.MainForm().SI_SALES_INVOICE)
        Try
            Dim Rice = Sales.SalesProduct("MART RICE", "MRT030", 40)
            Sales.SalesExec("Update Master_Product Set Batch=1 Where ID=@P0", Rice)
            For Each B In {"00123", "00124"}
                Sales.SalesExec("Insert Into Master_BatchList(Product,BatchNo,Package,BDescription,SalesRate,SalesRate1,SalesRate2,SalesRate3,PurchaseRate,MRP,Discount,FreeProductQty,Quantity) Values(@P0,@P1,'','',40,40,40,40,32,40,0,0,10)", Rice, B)
            Next
            Program.Answering(Sub(D)
                                  Dim S = TryCast(D, LanvaTec.frmSalesBarcodeSticker)
                                  If S Is Nothing Then Sales.SalesReply(D) : Exit Sub
                                  S.TextBox1.Text = "00123~01250" & vbCrLf & vbCrLf & "00124~00500" & vbCrLf
                                  Session.ClickOn(S.OK_Button)
                              End Sub, Sub() Sales.PressSales(F, "BTN_WeightSticker"))
            Assert.Equal(2, F.PGrid.RowCount)
            Assert.Equal(1.25D, CDec(F.PGrid.Rows(0).Cells("Quantity").Value))
            Assert.Equal(0.5D, CDec(F.PGrid.Rows(1).Cells("Quantity").Value))
        Finally
            Sales.SalesExec("Delete From General_Settings Where Description='Barcode_Weighing_Sticker'")
            Program.MainForm().GENERAL_OPTIONS_1("Barcode_Weighing_Sticker") = "0"
            Supermart.MartClose(F)
        End Try
    End Sub

    ' A found bill whose line holds no inclusive rate (the KOT screen stores its lines so) comes back whole.
    <Fact>
    Public Sub SupermartBillWithNoInclusiveRateIsFoundWhole()
        Dim F = Supermart.MartOpen(Program.MainForm().SI_SALES_INVOICE)
        Try
            Sales.SalesProduct("MART SALT", "MRT003", 20)
            Supermart.MartScan(F, "MRT003")
            Dim VNo = Supermart.MartSave(F, 20)
            Sales.SalesExec("Update Sales_Body Set Inclrate=NULL Where VNo=@P0", VNo)
            Supermart.MartSearch(F, VNo)
            Assert.Equal(20D, CDec(Val(Sales.SalesText(F, "LInvoicevalue"))))
        Finally
            Supermart.MartClose(F)
        End Try
    End Sub

    ' With the sales alert on, a batch with no stock is marked NEGATIVE STOCK and its line still comes into the bill.
    <Fact>
    Public Sub SupermartAlertedBatchIsStillBilled()
        Dim F = Supermart.MartOpen(Program.MainForm().SI_SALES_INVOICE)
        Dim Before = Program.MainForm().GENERAL_OPTIONS_1("SALESALERT")
        Program.MainForm().GENERAL_OPTIONS_1("SALESALERT") = "1"
        Try
            Dim Jam = Sales.SalesProduct("MART JAM", "MRT020", 30)
            Sales.SalesExec("Update Master_Product Set Batch=1 Where ID=@P0", Jam)
            If Sales.SalesScalar("Select ID From Master_BatchList Where BatchNo='JAM01'") Is Nothing Then Sales.SalesExec("Insert Into Master_BatchList(Product,BatchNo,Package,BDescription,SalesRate,SalesRate1,SalesRate2,SalesRate3,PurchaseRate,MRP,Discount,FreeProductQty,Quantity) Values(@P0,'JAM01','','',30,30,30,30,24,30,0,0,10)", Jam)
            Supermart.MartScan(F, "JAM01")
            Assert.Equal("NEGATIVE STOCK", Sales.SalesText(F, "ErrorLable"))
            Assert.Equal(30D, CDec(Val(Sales.SalesText(F, "LInvoicevalue"))))
        Finally
            Program.MainForm().GENERAL_OPTIONS_1("SALESALERT") = Before
            Supermart.MartClose(F)
        End Try
    End Sub
End Class

' Drives the supermarket sales screen as a cashier does: scans into the barcode box, presses its keys and labels.
Public Module Supermart
    Private Ready As Boolean

    ' Logs in with the SUPERMART option at SUPERMARKET (once per test process), then clicks the ribbon item.
    Public Function MartOpen(ByVal Item As BarItem) As MASTER_SALES_SUPERMART_NEW
        If Not Ready Then
            Session.Login("ADMIN", "admin")
            Sales.SalesExec("Update General_Settings Set Value1='SUPERMARKET' Where Description='SUPERMART'")
            ' Credit points: one point for every 100 of a points product's value.
            Sales.SalesExec("Update General_Settings Set Value1='1',Value2='100',Value3='1',Value4='CREDITPOINTDISCOUNT' Where Description='POINTS'")
            ' The barcode box's lookup list of batches (an option General Option does not set: the shipped seed leaves it out).
            Sales.SalesExec("Insert Into General_Settings(Description,Value1,Value2,Value3,Value4) Values('SUPER_SALES_GRID_FOR_SEARCH','1','','','')")
            Session.Login("ADMIN", "admin")
            Ready = True
        End If
        Dim Before = Program.MainForm().MdiChildren.ToList()
        Program.Answering(AddressOf Sales.SalesReply, Sub() Session.Click(Item))
        Return Program.MainForm().MdiChildren.OfType(Of MASTER_SALES_SUPERMART_NEW).Last(Function(M) Not Before.Contains(M))
    End Function

    ' A key pressed in one of the screen's boxes (or on the form, which previews its keys).
    Public Sub MartKey(ByVal C As Control, ByVal K As Keys)
        Dim Flags = Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic
        GetType(Control).GetMethod("OnKeyDown", Flags).Invoke(C, {New KeyEventArgs(K)})
        Application.DoEvents()
    End Sub

    ' A barcode scanned into the barcode box: its text then Enter.
    Public Sub MartScan(ByVal F As MASTER_SALES_SUPERMART_NEW, ByVal Code As String)
        F.TBatchNo.Text = Code
        Program.Answering(AddressOf Sales.SalesReply, Sub() MartKey(F.TBatchNo, Keys.Enter))
    End Sub

    ' F5 in the barcode box opens the product search; the product's name is chosen there.
    Public Sub MartLookup(ByVal F As MASTER_SALES_SUPERMART_NEW, ByVal Name As String)
        Program.Answering(Sub(D)
                              Dim S = TryCast(D, frmSearchdialog)
                              If S Is Nothing Then Sales.SalesReply(D) : Exit Sub
                              S.SEARCHTXT.Text = Name
                              Session.ClickOn(S.BTN_OK)
                          End Sub, Sub() MartKey(F.TBatchNo, Keys.F5))
    End Sub

    ' Ctrl+I picks the salesman MART SELLER in the search dialog; returns his account id.
    Public Function MartSalesman(ByVal F As MASTER_SALES_SUPERMART_NEW) As Long
        If Sales.SalesScalar("Select ID From Master_Account Where Name='MART SELLER'") Is Nothing Then Sales.SalesExec("Insert Into Master_Account(Name,Shortname,FullName,AccountType,IsGroup,Parent,Root,Child,Status) Values('MART SELLER','MART SELLER','MART SELLER',6,0,'SALESMAN','SALESMAN','MART SELLER',1)")
        Program.Answering(Sub(D)
                              Dim S = TryCast(D, frmSearchdialog)
                              If S Is Nothing Then Sales.SalesReply(D) : Exit Sub
                              S.SEARCHTXT.Text = "MART SELLER"
                              Session.ClickOn(S.BTN_OK)
                          End Sub, Sub() Sales.SalesCtrlKey(F, Keys.I))
        Return CLng(Sales.SalesScalar("Select ID From Master_Account Where Name='MART SELLER'"))
    End Function

    ' Cash received typed, then Save; returns the bill number saved.
    Public Function MartSave(ByVal F As MASTER_SALES_SUPERMART_NEW, ByVal Cash As Decimal, Optional ByVal Button As String = "BTNSave") As String
        F.TCashreceipt.Text = Cash.ToString()
        Program.Answering(AddressOf Sales.SalesReply, Sub() Sales.PressSales(F, Button))
        Assert.True(F.PGrid.RowCount = 0, "Not saved: " & F.LStatus.Text)
        Return Sales.SalesText(F, "LLastInvoice")
    End Function

    ' Search: the bill number typed into the search dialog, then OK; the bill loads for editing.
    Public Sub MartSearch(ByVal F As MASTER_SALES_SUPERMART_NEW, ByVal VNo As String)
        Program.Answering(Sub(D)
                              Dim S = TryCast(D, frmSearchdialog)
                              If S Is Nothing Then Sales.SalesReply(D) : Exit Sub
                              S.SEARCHTXT.Text = VNo
                              Session.ClickOn(S.BTN_OK)
                          End Sub, Sub() Sales.PressSales(F, "BTNSearch"))
        Assert.Equal(VNo, F.TInvoice.Text)
    End Sub

    ' A customer as the account screen saves one, found with the account box's search by part of its name (Enter takes the first row).
    Public Function MartCustomer(ByVal F As MASTER_SALES_SUPERMART_NEW, ByVal Name As String, Optional ByVal Gstin As String = "") As Long
        If Sales.SalesScalar("Select ID From Master_Account Where Name=@P0", Name) Is Nothing Then Sales.SalesExec("Insert Into Master_Account(Name,Shortname,FullName,AccountType,IsGroup,Parent,Root,Child,Status,Address1,Address2,City,Pin,Phone1,RegisterNo,State,PartyType) Values(@P0,@P0,@P0,3,0,'SUNDRY DEBTORS','SUNDRY DEBTORS',@P0,1,'MAIN ROAD','','TOWN','','',@P1,'','Customer')", Name, Gstin)
        Program.Answering(Sub(D)
                              Dim S = TryCast(D, frmSearchdialog)
                              If S Is Nothing Then Sales.SalesReply(D) : Exit Sub
                              S.SEARCHTXT.Text = Name.Substring(5)
                              MartKey(S.SEARCHTXT, Keys.Enter)
                          End Sub, Sub() Sales.PressSales(F, "TAccount"))
        Return CLng(MartTag(F, "TAccount"))
    End Function

    ' A credit bill: the first Save takes the cashier to the cash box (nothing received), the second saves.
    Public Function MartCreditSave(ByVal F As MASTER_SALES_SUPERMART_NEW) As String
        F.TCashreceipt.Text = "0"
        Program.Answering(AddressOf Sales.SalesReply, Sub() Sales.PressSales(F, "BTNSave"))
        Return MartSave(F, 0)
    End Function

    Public Function MartTag(ByVal F As MASTER_SALES_SUPERMART_NEW, ByVal Name As String) As Object
        Return Sales.SalesControl(Of Control)(F, Name).Tag
    End Function

    Public Sub MartClose(ByVal F As MASTER_SALES_SUPERMART_NEW)
        Program.Answering(AddressOf Sales.SalesReply, Sub()
                                                         If F.PGrid.RowCount > 0 Then Sales.PressSales(F, "BTNNew")
                                                         F.Close()
                                                     End Sub)
    End Sub
End Module
