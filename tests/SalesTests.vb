Imports DevExpress.XtraBars
Imports LanvaTec

' Sales: the sales invoice screen (MASTER_AGENCY_SALES) as the Sales ribbon opens it.
Public Class SalesTests
    ' Products by code and by name, quantity and rate changed, totals, save; stock and the ledger take the bill.
    <Fact>
    Public Sub SalesInvoiceTakesProductsByCodeAndNameAndSaves()
        Session.Login("ADMIN", "admin")
        Dim Tea = Sales.SalesProduct("SALES TEA", "SAL001", 50)
        Dim Sugar = Sales.SalesProduct("SALES SUGAR", "SAL002", 80)
        Dim F = Sales.OpenSales(Program.MainForm().SI_SALES_INVOICE)
        Try
            Sales.TypeCell(F, 0, "Barcode", "SAL001")
            Sales.TypeCell(F, 1, "Product", "SUGAR")
            Assert.Equal(CStr(Tea), CStr(F.PGrid.Rows(0).Cells("Product").Tag))
            Assert.Equal(CStr(Sugar), CStr(F.PGrid.Rows(1).Cells("Product").Tag))
            Sales.TypeCell(F, 0, "Quantity", "3")
            Sales.TypeCell(F, 0, "SalesRate", "45")
            Assert.Equal(215D, CDec(Sales.SalesText(F, "LInvoicevalue")))
            Dim VNo = Sales.SaveBill(F, 215)
            Assert.Equal(215D, CDec(Sales.SalesScalar("Select InvoiceValue From Sales_Header Where VNo=@P0", VNo)))
            Assert.Equal(3D, CDec(Sales.SalesScalar("Select Sum(Issued) From StockLedger Where VNo=@P0 And Product=@P1", VNo, Tea)))
            Assert.Equal(1D, CDec(Sales.SalesScalar("Select Sum(Issued) From StockLedger Where VNo=@P0 And Product=@P1", VNo, Sugar)))
            Assert.Equal(215D, CDec(Sales.SalesScalar("Select InvoiceValue From S_AccountLedger Where VNo=@P0 And AccountID=37", VNo)))
            ' The lines carry the system name the bill's header carries.
            Assert.Equal(CStr(Sales.SalesScalar("Select Systemname From Sales_Header Where VNo=@P0", VNo)), CStr(Sales.SalesScalar("Select Max(Systemname) From Sales_Body Where VNo=@P0", VNo)))
        Finally
            Sales.CloseSales(F)
        End Try
    End Sub

    ' A bill at 5% tax stores its lines' and its own taxable amount without the tax, and each line's profit as its
    ' taxable amount less its cost.
    <Fact>
    Public Sub ABillStoresItsTaxableAmountAndProfitWithoutTheTax()
        Session.Login("ADMIN", "admin")
        Sales.SalesProduct("E SOAP", "ES01", 10, 5)
        Sales.SalesProduct("E OIL", "EO01", 50, 5)
        Dim F = Sales.OpenSales(Program.MainForm().SI_SALES_INVOICE)
        Try
            Sales.TypeCell(F, 0, "Barcode", "ES01")
            Sales.TypeCell(F, 0, "Quantity", "10")
            Sales.TypeCell(F, 1, "Barcode", "EO01")
            Sales.TypeCell(F, 1, "Quantity", "2")
            Dim VNo = Sales.SaveBill(F, 210)
            Assert.Equal(200D, CDec(Sales.SalesScalar("Select Taxable From Sales_Header Where VNo=@P0", VNo)))
            Assert.Equal(100D, CDec(Sales.SalesScalar("Select Max(Taxable) From Sales_Body Where VNo=@P0", VNo)))
            Assert.Equal(40D, CDec(Sales.SalesScalar("Select Sum(Profit) From Sales_Body Where VNo=@P0", VNo)))
        Finally
            Sales.CloseSales(F)
        End Try
    End Sub

    ' A sale to a customer picked with F7 asks for the cash received at the first Save and is stored at the
    ' second; the customer's ledger is debited with the bill.
    <Fact>
    Public Sub ACreditSaleToACustomerIsSavedAndDebitsTheCustomer()
        Session.Login("ADMIN", "admin")
        Sales.SalesProduct("SALES SALT", "SAL003", 20)
        Dim Customer = AccNewParty(AccOpen(Of frmMastercustomer)(Program.MainForm().AC_CUSTOMER), "SALES CREDIT BUYER", "9000000025")
        AccCloseAll()
        Dim F = Sales.OpenSales(Program.MainForm().SI_SALES_INVOICE)
        Try
            Sales.TypeCell(F, 0, "Barcode", "SAL003")
            Sales.PickCustomer(F, Customer)
            Dim VNo = F.TInvoice.Text
            Program.Answering(AddressOf Sales.SalesReply, Sub() Sales.PressSales(F, "BTNSave"))
            Assert.Equal(0, CInt(Sales.SalesScalar("Select Count(*) From Sales_Header Where VNo=@P0", VNo)))
            Program.Answering(AddressOf Sales.SalesReply, Sub() Sales.PressSales(F, "BTNSave"))
            Assert.Equal(20D, CDec(Sales.SalesScalar("Select Sum(Debit) From S_AccountLedger Where AccountID=@P0 And VNo=@P1", Customer, VNo)))
        Finally
            Sales.CloseSales(F)
        End Try
    End Sub

    ' Shipping on a cash bill opens with the cash account's details; the ship-to copied from them is stored.
    <Fact>
    Public Sub TheShippingOfACashBillIsStored()
        Session.Login("ADMIN", "admin")
        Sales.SalesProduct("SALES SALT", "SAL003", 20)
        Dim F = Sales.OpenSales(Program.MainForm().SI_SALES_INVOICE)
        Try
            Sales.TypeCell(F, 0, "Barcode", "SAL003")
            Program.Answering(Sub(D)
                                  Dim S = TryCast(D, LanvaTec.frmShipping)
                                  If S Is Nothing Then Sales.SalesReply(D) : Exit Sub
                                  S.BTNCopy.PerformClick()
                                  S.BTNOk.PerformClick()
                              End Sub, Sub() Sales.PressSales(F, "Lship"))
            Dim VNo = Sales.SaveBill(F, 20)
            Assert.Equal("CASH", CStr(Sales.SalesScalar("Select SName From Sales_Header Where VNo=@P0", VNo)))
        Finally
            Sales.CloseSales(F)
        End Try
    End Sub

    ' With the phone made compulsory above a bill value ("sphone#10" followed by another keyword), saving a cash
    ' bill over that value asks for the phone, which is stored with the bill.
    <Fact>
    Public Sub ACompulsoryPhoneIsAskedAndStoredWithTheBill()
        Session.Login("ADMIN", "admin")
        Sales.SalesProduct("SALES SALT", "SAL003", 20)
        Program.MainForm().GENERAL_OPTIONS_1("Sales_User_Compulsory") = "sphone#10,orderlocation"
        Dim F = Sales.OpenSales(Program.MainForm().SI_SALES_INVOICE)
        Try
            Sales.TypeCell(F, 0, "Barcode", "SAL003")
            Sales.SalesControl(Of Control)(F, "TCashreceipt").Text = "20"
            Dim VNo = F.TInvoice.Text
            Program.Answering(Sub(D)
                                  Dim B = TryCast(D, LanvaTec.Message_Box)
                                  If B IsNot Nothing AndAlso B.Label1.Text = "Phone Number" Then B.TxtBOX.Text = "9000000001"
                                  Sales.SalesReply(D)
                              End Sub, Sub() Sales.PressSales(F, "BTNSave"))
            Assert.Equal("9000000001", CStr(Sales.SalesScalar("Select SPhone From Sales_Header Where VNo=@P0", VNo)))
        Finally
            Program.MainForm().GENERAL_OPTIONS_1("Sales_User_Compulsory") = ""
            Sales.CloseSales(F)
        End Try
    End Sub

    ' With four price lists, F6 steps the bill's price list up to PRICE4; the lines on the bill then take the
    ' fourth price (the unit's SPLINCLRATE, as a line entered under PRICE4 does).
    <Fact>
    Public Sub TheFourthPriceListRepricesTheBillsLines()
        Session.Login("ADMIN", "admin")
        Dim Fourth = Sales.SalesProduct("SALES FOURTH", "SAL041", 20)
        Sales.SalesExec("Update Master_Pricelist Set SPLINCLRATE=17 Where ProductName=@P0", Fourth)
        Program.MainForm().GENERAL_OPTIONS_1("PRICELIST_COUNT") = "4"
        Dim F = Sales.OpenSales(Program.MainForm().SI_SALES_INVOICE)
        Try
            Sales.TypeCell(F, 0, "Barcode", "SAL041")
            Assert.Equal(20D, CDec(F.PGrid.Rows(0).Cells("SalesRate").Value))
            For Key As Integer = 1 To 4
                Program.Answering(AddressOf Sales.SalesReply, Sub() AccKey(F, Keys.F6))
            Next
            Assert.Equal("PRICE4", Sales.SalesText(F, "TPricelist"))
            Assert.Equal(17D, CDec(F.PGrid.Rows(0).Cells("SalesRate").Value))
        Finally
            Program.MainForm().GENERAL_OPTIONS_1("PRICELIST_COUNT") = "0"
            Sales.CloseSales(F)
        End Try
    End Sub

    ' F5 sets the additional sales percentage on the lines already billed, each time on the line's own rate:
    ' 200 at 5% is 210, then 10% makes it 220, not 231.
    <Fact>
    Public Sub TheAdditionalPercentageIsTakenOnTheLinesOwnRate()
        Session.Login("ADMIN", "admin")
        Sales.SalesProduct("SALES EXTRA", "SAL051", 200)
        Dim F = Sales.OpenSales(Program.MainForm().SI_SALES_INVOICE)
        Try
            Sales.TypeCell(F, 0, "Barcode", "SAL051")
            For Each Percent In {"5", "10"}
                Dim Inputs As New Queue(Of String)({Percent})
                Program.Answering(Sub(D) AccReply(D, Inputs), Sub() AccKey(F, Keys.F5))
            Next
            Assert.Equal(220D, CDec(F.PGrid.Rows(0).Cells("SalesRate").Value))
        Finally
            Sales.CloseSales(F)
        End Try
    End Sub

    ' A batch product bought in a purchase is sold on a second line by the batch picked from the batch list
    ' (Enter twice: the first one only arms the list). The batch line (no location is picked on it) is
    ' stored at its product's location, not at the first line's.
    <Fact>
    Public Sub ABatchProductBoughtInAPurchaseIsSoldByItsBatch()
        Dim Batch = PurBoughtBatch()
        Sales.SalesProduct("SALES SALT", "SAL003", 20)
        For Each P In {"SALES SALT", PurProduct}
            Sales.SalesExec("Insert Into Master_Location(Name,Company) Values(@P0,1)", P & " PLACE")
            Sales.SalesExec("Update Master_Product Set Location=(Select Max(ID) From Master_Location Where Name=@P1) Where Name=@P0", P, P & " PLACE")
        Next
        Dim F = Sales.OpenSales(Program.MainForm().SI_SALES_INVOICE)
        Try
            Sales.TypeCell(F, 0, "Barcode", "SAL003")
            Program.Answering(Sub(D)
                                  Dim B = TryCast(D, LanvaTec.MASTER_BATCH)
                                  If B Is Nothing Then Sales.SalesReply(D) : Exit Sub
                                  B.DGV.CurrentCell = B.DGV.Rows.Cast(Of DataGridViewRow).Single(Function(R) CStr(R.Cells("BatchNo").Value) = Batch).Cells("BatchNo")
                                  For i = 1 To 2 : GetType(Control).GetMethod("OnKeyUp", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(B.DGV, {New KeyEventArgs(Keys.Enter)}) : Next
                              End Sub, Sub() Sales.TypeCell(F, 1, "Product", PurProduct))
            Dim VNo = Sales.SaveBill(F, 35)
            Assert.Equal(2, CInt(Sales.SalesScalar("Select Count(*) From Sales_Body Where VNo=@P0", VNo)))
            Assert.Equal(1D, CDec(Sales.SalesScalar("Select Sum(Issued) From StockLedger Where VNo=@P0 And BatchNo=(Select ID From Master_BatchList Where BatchNo=@P1)", VNo, Batch)))
            Assert.Equal(PurProduct & " PLACE", CStr(Sales.SalesScalar("Select L.Name From Sales_Body B Join Master_Location L On L.ID=B.Location Where B.VNo=@P0 And B.BatchNo=(Select ID From Master_BatchList Where BatchNo=@P1)", VNo, Batch)))
        Finally
            Sales.CloseSales(F)
        End Try
    End Sub

    ' An open item (batch "*") takes its name from the Tamil name dialog when zgeneraloption.telvirix sets
    ' Manual_Tamil_Dummy_Product, and its rate from the rate question.
    <Fact>
    Public Sub AnOpenItemTakesItsTamilNameAndRate()
        Session.Login("ADMIN", "admin")
        Dim Loose = Sales.SalesProduct("SALES LOOSE", "SAL009", 10)
        If Sales.SalesScalar("Select ID From Master_BatchList Where Product=@P0", Loose) Is Nothing Then Sales.SalesExec("Update Master_Product Set Batch=1 Where ID=@P0 Insert Into Master_BatchList(BatchNo,Product,Purchaserate,SalesRate,Mrp,Discount,FreeProductQty) Values('*',@P0,5,10,10,0,0)", Loose)
        Program.MainForm().GENERAL_OPTIONS_1("Manual_Tamil_Dummy_Product") = "1"
        Dim F = Sales.OpenSales(Program.MainForm().SI_SALES_INVOICE)
        Try
            Program.Answering(Sub(D)
                                  Dim T = TryCast(D, LanvaTec.frmTamilproduct)
                                  If T IsNot Nothing Then T.Nametxt.Text = "LOOSE TEA" : AccKey(T.Nametxt, Keys.Enter) : Exit Sub
                                  Program.Controls(D).OfType(Of TextBox).First().Text = "30"
                                  Program.Press(D, "OK")
                              End Sub, Sub() Sales.TypeCell(F, 0, "Product", "SALES LOOSE"))
            Assert.Equal("LOOSE TEA", CStr(F.PGrid.Rows(0).Cells("Description").Value))
            Assert.Equal(30D, CDec(Sales.SalesText(F, "LInvoicevalue")))
        Finally
            Program.MainForm().GENERAL_OPTIONS_1.Remove("Manual_Tamil_Dummy_Product")
            Sales.CloseSales(F)
        End Try
    End Sub

    ' The day's clear (all users) and a user's clear are stored under numbers of their own.
    <Fact>
    Public Sub DayCashClearAndUserCashClearAreKeptApart()
        Session.Login("ADMIN", "admin")
        Dim Numbers As New List(Of String)
        For Each Item In {Program.MainForm().SI_DAY_CASH_CLEAR, Program.MainForm().SI_USER_CASH_CLEAR}
            Program.Answering(Sub(D)
                                  Dim C = TryCast(D, LanvaTec.DAYCASH)
                                  If C Is Nothing Then Sales.SalesReply(D) : Exit Sub
                                  Session.ClickOn(C.OK_Button)
                                  Numbers.Add(C.vno.Text)
                                  C.Close()
                              End Sub, Sub() Session.Click(Item))
        Next
        Assert.Equal(2, CInt(Sales.SalesScalar("Select Count(*) From Daycash_clear Where VNo In (@P0,@P1)", Numbers(0), Numbers(1))))
    End Sub

    ' With a company prefix set, a new bill shows the number it is saved under.
    <Fact>
    Public Sub ANewBillShowsTheNumberItIsSavedUnder()
        Session.Login("ADMIN", "admin")
        Sales.SalesProduct("SALES SALT", "SAL003", 20)
        Sales.SalesExec("Update Master_Company Set Prefix='AL'")
        Dim F = Sales.OpenSales(Program.MainForm().SI_SALES_INVOICE)
        Try
            Sales.TypeCell(F, 0, "Barcode", "SAL003")
            Dim Shown = Sales.SaveBill(F, 20)
            Assert.Equal(1, CInt(Sales.SalesScalar("Select Count(*) From Sales_Header Where VNo=@P0", Shown)))
        Finally
            Sales.SalesExec("Update Master_Company Set Prefix=''")
            Sales.CloseSales(F)
        End Try
    End Sub

    ' A TCS rate adds its amount to the bill, which stores it; Bulk Invoice lists the day's bill.
    <Fact>
    Public Sub TcsIsAddedToTheBillAndBulkInvoiceListsIt()
        Session.Login("ADMIN", "admin")
        Sales.SalesProduct("SALES SALT", "SAL003", 20)
        Dim F = Sales.OpenSales(Program.MainForm().SI_SALES_INVOICE)
        Try
            Sales.TypeCell(F, 0, "Barcode", "SAL003")
            Sales.TypeCell(F, 0, "Quantity", "5")
            Program.Answering(Sub(D)
                                  Dim B = TryCast(D, LanvaTec.frmdiscount)
                                  If B Is Nothing Then Sales.SalesReply(D) : Exit Sub
                                  B.Nametxt.Text = "1"
                                  AccKey(B.Nametxt, Keys.Enter)
                              End Sub, Sub() Sales.PressSales(F, "LTCS"))
            Dim VNo = Sales.SaveBill(F, 101)
            Assert.Equal(1D, CDec(Sales.SalesScalar("Select TCSAmount From Sales_Header Where VNo=@P0 And InvoiceValue=101", VNo)))
            F.BTNBulkInvoice.PerformClick()
            Dim Bulk = Program.MainForm().MdiChildren.OfType(Of LanvaTec.frmBulkInvoice).Single()
            Assert.Contains(Bulk.DGV.Rows.Cast(Of DataGridViewRow), Function(R) CStr(R.Cells(Bulk.VNo.Name).Value) = VNo)
            Bulk.Close()
        Finally
            Sales.CloseSales(F)
        End Try
    End Sub

    ' SaveHeader refuses a bill with no product and says so in the status line.
    <Fact>
    Public Sub SavingWithNoProductIsRefusedWithTheProgramsMessage()
        Session.Login("ADMIN", "admin")
        Dim F = Sales.OpenSales(Program.MainForm().SI_SALES_INVOICE)
        Try
            Dim Before = CInt(Sales.SalesScalar("Select Count(*) From Sales_Header"))
            Program.Answering(AddressOf Sales.SalesReply, Sub() Sales.PressSales(F, "BTNSave"))
            Assert.StartsWith("Zero Netamount Not Allowed!", Sales.SalesText(F, "Lstatus"))
            Assert.Equal(Before, CInt(Sales.SalesScalar("Select Count(*) From Sales_Header")))
        Finally
            Sales.CloseSales(F)
        End Try
    End Sub

    ' A saved bill is found again with Search (loaded read-only, as the screen shows it) and deleted with the admin password.
    <Fact>
    Public Sub ASavedBillIsFoundAndDeleted()
        Session.Login("ADMIN", "admin")
        Dim Salt = Sales.SalesProduct("SALES SALT", "SAL003", 20)
        Dim F = Sales.OpenSales(Program.MainForm().SI_SALES_INVOICE)
        Try
            Sales.TypeCell(F, 0, "Barcode", "SAL003")
            Sales.TypeCell(F, 0, "Quantity", "4")
            Dim VNo = Sales.SaveBill(F, 80)
            Sales.SearchBill(F, VNo)
            Assert.Equal(CStr(Salt), CStr(F.PGrid.Rows(0).Cells("Product").Tag))
            Assert.Equal(4D, CDec(F.PGrid.Rows(0).Cells("Quantity").Value))
            Assert.Equal(80D, CDec(Sales.SalesText(F, "LInvoicevalue")))
            Assert.True(F.PGrid.ReadOnly)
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
            Sales.CloseSales(F)
        End Try
    End Sub

    ' Day Cash Clear shows the day's sales, takes the closing count and stores the day.
    <Fact>
    Public Sub DayCashClearClosesADayThatHasSales()
        Session.Login("ADMIN", "admin")
        Sales.SalesProduct("SALES SALT", "SAL003", 20)
        Dim F = Sales.OpenSales(Program.MainForm().SI_SALES_INVOICE)
        Try
            Sales.TypeCell(F, 0, "Barcode", "SAL003")
            Sales.SaveBill(F, 20)
        Finally
            Sales.CloseSales(F)
        End Try
        Dim Day As String = "", Closing As String = "", DaySales As Decimal = 0, Listed As New List(Of String)
        Sales.SalesShown.Clear()
        Program.Answering(Sub(D)
                              ' Search on the day-cash screen lists the stored day by its number as typed.
                              Dim S = TryCast(D, LanvaTec.SEARCHDIALOG)
                              If S IsNot Nothing Then
                                  S.SEARCHTXT.Text = Day
                                  Listed.AddRange(S.DGV.Rows.Cast(Of DataGridViewRow).Select(Function(R) CStr(R.Cells("VNO").Value)))
                                  S.Close()
                                  Exit Sub
                              End If
                              Dim C = TryCast(D, LanvaTec.DAYCASH)
                              If C Is Nothing Then Sales.SalesReply(D) : Exit Sub
                              DaySales = Val(C.csales.Text)
                              C.cdgv.CurrentCell = C.cdgv.Rows(7).Cells(1)
                              C.cdgv.CurrentCell.Value = 3
                              GetType(DataGridView).GetMethod("OnCellEndEdit", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(C.cdgv, {New DataGridViewCellEventArgs(1, 7)})
                              Closing = C.cclosingcash.Text
                              Session.ClickOn(C.OK_Button)
                              Day = C.vno.Text
                              Session.ClickOn(C.Cancel_Button)
                              C.Close()
                          End Sub, Sub() Session.Click(Program.MainForm().SI_DAY_CASH_CLEAR))
        Assert.Contains(Day, Listed)
        Assert.True(DaySales >= 20D)
        Assert.Equal(300D, CDec(Closing))
        Assert.Contains("Stored successfully", Sales.SalesShown)
        Assert.Equal(300D, CDec(Sales.SalesScalar("Select closecash From Daycash_clear Where VNo=@P0", Day)))
    End Sub

    ' A sales return takes the product back into stock.
    <Fact>
    Public Sub SalesReturnTakesStockBack()
        Session.Login("ADMIN", "admin")
        Dim Salt = Sales.SalesProduct("SALES SALT", "SAL003", 20)
        Dim F = Sales.OpenSales(Program.MainForm().SI_SALESRETURN_INVOICE)
        Try
            Sales.TypeCell(F, 0, "Barcode", "SAL003")
            Sales.TypeCell(F, 0, "Quantity", "2")
            Dim VNo = Sales.SaveBill(F, 40)
            Assert.Equal(2D, CDec(Sales.SalesScalar("Select Sum(Receipt) From StockLedger Where Type='SALESRETURN' And VNo=@P0 And Product=@P1", VNo, Salt)))
        Finally
            Sales.CloseSales(F)
        End Try
    End Sub

    ' In supermarket mode: with the SUPERMART option at SUPERMARKET, Sales Invoice opens the supermarket screen.
    <Fact>
    Public Sub SupermartOptionOpensTheSupermarketScreen()
        Session.Login("ADMIN", "admin")
        Sales.SalesExec("Update General_Settings Set Value1='SUPERMARKET' Where Description='SUPERMART'")
        Try
            Session.Login("ADMIN", "admin")
            Program.Answering(AddressOf Sales.SalesReply, Sub() Session.Click(Program.MainForm().SI_SALES_INVOICE))
            Dim F = Program.MainForm().MdiChildren.OfType(Of LanvaTec.MASTER_SALES_SUPERMART_NEW).Single()
            Assert.Equal("SALES", F.TABLE)
            Program.Answering(AddressOf Sales.SalesReply, Sub() F.Close())
        Finally
            Sales.SalesExec("Update General_Settings Set Value1='' Where Description='SUPERMART'")
            Session.Login("ADMIN", "admin")
        End Try
    End Sub

    ' Print saves the bill and sends it to the bill printer (the file printer on this machine).
    <Fact>
    Public Sub PrintSavesTheBillAndPrintsIt()
        Session.Login("ADMIN", "admin")
        Sales.SalesProduct("SALES SALT", "SAL003", 20)
        Dim F = Sales.OpenSales(Program.MainForm().SI_SALES_INVOICE)
        Try
            Sales.TypeCell(F, 0, "Barcode", "SAL003")
            Sales.SalesControl(Of Control)(F, "TCashreceipt").Text = "20"
            Dim VNo = F.TInvoice.Text
            Dim Printed = Program.Prints(Sub() Program.Answering(AddressOf Sales.SalesReply, Sub() Sales.PressSales(F, "BTNPrint")))
            Assert.Equal(20D, CDec(Sales.SalesScalar("Select InvoiceValue From Sales_Header Where VNo=@P0", VNo)))
            Assert.Contains(Printed, Function(P) P.EndsWith("_" & VNo))
        Finally
            Sales.CloseSales(F)
        End Try
    End Sub

    ' Hold (Ctrl+J) keeps the bill aside and clears the screen; recall (Ctrl+K) brings it back once.
    <Fact>
    Public Sub AHeldBillIsRecalled()
        Session.Login("ADMIN", "admin")
        Dim Salt = Sales.SalesProduct("SALES SALT", "SAL003", 20)
        Dim F = Sales.OpenSales(Program.MainForm().SI_SALES_INVOICE)
        Try
            Sales.TypeCell(F, 0, "Barcode", "SAL003")
            Sales.TypeCell(F, 0, "Quantity", "5")
            Sales.SalesCtrlKey(F, Keys.J)
            Assert.Equal(1, F.PGrid.RowCount)
            Dim Held = CStr(Sales.SalesScalar("Select Max(VNo) From Hold_Header Where VNo In (Select VNo From Hold_Body Where Product=@P0 And Quantity=5)", Salt))
            Assert.NotNull(Held)
            Program.Answering(Sub(D)
                                  Dim S = TryCast(D, frmSearchdialog)
                                  If S Is Nothing Then Sales.SalesReply(D) : Exit Sub
                                  S.SEARCHTXT.Text = Held
                                  Session.ClickOn(S.BTN_OK)
                              End Sub, Sub() Sales.SalesCtrlKey(F, Keys.K))
            Assert.Equal(CStr(Salt), CStr(F.PGrid.Rows(0).Cells("Product").Tag))
            Assert.Equal(5D, CDec(F.PGrid.Rows(0).Cells("Quantity").Value))
            Assert.Equal(0, CInt(Sales.SalesScalar("Select Count(*) From Hold_Header Where VNo=@P0", Held)))
        Finally
            Sales.CloseSales(F)
        End Try
    End Sub

    ' A bill found again is unlocked with Ctrl+E, its quantity changed and saved over the same number.
    <Fact>
    Public Sub AFoundBillIsEditedAndSaved()
        Session.Login("ADMIN", "admin")
        Sales.SalesProduct("SALES SALT", "SAL003", 20)
        Dim F = Sales.OpenSales(Program.MainForm().SI_SALES_INVOICE)
        Try
            Sales.TypeCell(F, 0, "Barcode", "SAL003")
            Dim VNo = Sales.SaveBill(F, 20)
            Sales.SearchBill(F, VNo)
            Sales.SalesCtrlKey(F, Keys.E)
            Assert.False(F.PGrid.ReadOnly)
            Sales.TypeCell(F, 0, "Quantity", "4")
            Assert.Equal(80D, CDec(Sales.SalesText(F, "LInvoicevalue")))
            Assert.Equal(VNo, Sales.SaveBill(F, 80))
            Assert.Equal(80D, CDec(Sales.SalesScalar("Select InvoiceValue From Sales_Header Where VNo=@P0", VNo)))
            Assert.Equal(4D, CDec(Sales.SalesScalar("Select Sum(Issued) From StockLedger Where VNo=@P0", VNo)))
        Finally
            Sales.CloseSales(F)
        End Try
    End Sub

    ' A message and a line remark typed with an apostrophe are stored as typed, when the bill is saved and when it
    ' is found, edited and saved again.
    <Fact>
    Public Sub AMessageAndRemarkWithAnApostropheAreStored()
        Session.Login("ADMIN", "admin")
        Sales.SalesProduct("SALES SALT", "SAL003", 20)
        Dim F = Sales.OpenSales(Program.MainForm().SI_SALES_INVOICE)
        Try
            Sales.TypeCell(F, 0, "Barcode", "SAL003")
            F.PGrid.Rows(0).Cells("Remarks2").Value = "Don't drop"
            Program.Answering(Sub(D)
                                  Dim B = TryCast(D, LanvaTec.Message_Box)
                                  If B IsNot Nothing AndAlso B.Label1.Text = "Enter Message" Then B.TxtBOX.Text = "Don't bend"
                                  Sales.SalesReply(D)
                              End Sub, Sub() Sales.PressSales(F, "TMessage"))
            Dim VNo = Sales.SaveBill(F, 20)
            Assert.Equal("Don't bend", CStr(Sales.SalesScalar("Select Message From Sales_Header Where VNo=@P0", VNo)))
            Assert.Equal("Don't drop", CStr(Sales.SalesScalar("Select Remarks2 From Sales_Body Where VNo=@P0", VNo)))
            Sales.SearchBill(F, VNo)
            Sales.SalesCtrlKey(F, Keys.E)
            Sales.TypeCell(F, 0, "Quantity", "2")
            Assert.Equal(VNo, Sales.SaveBill(F, 40))
            Assert.Equal(40D, CDec(Sales.SalesScalar("Select InvoiceValue From Sales_Header Where VNo=@P0", VNo)))
            Assert.Equal("Don't bend", CStr(Sales.SalesScalar("Select Message From Sales_Header Where VNo=@P0", VNo)))
            Assert.Equal("Don't drop", CStr(Sales.SalesScalar("Select Remarks2 From Sales_Body Where VNo=@P0", VNo)))
        Finally
            Sales.CloseSales(F)
        End Try
    End Sub

    ' User Cash Clear holds a cashier to the cashier's own day.
    <Fact>
    Public Sub UserCashClearKeepsACashierToOwnCash()
        Session.Login("CASHIER", "cashier")
        Try
            Dim User = "", Changeable = True
            Program.Answering(Sub(D)
                                  Dim C = TryCast(D, LanvaTec.UserDayCash)
                                  If C Is Nothing Then Sales.SalesReply(D) : Exit Sub
                                  User = C.txtuser.Text
                                  Changeable = C.txtuser.Enabled
                                  C.Close()
                              End Sub, Sub() Session.Click(Program.MainForm().SI_USER_CASH_CLEAR))
            Assert.Equal("CASHIER", User)
            Assert.False(Changeable)
        Finally
            Session.Login("ADMIN", "admin")
        End Try
    End Sub

    ' A sales order is saved under its own voucher, takes no stock and is found again under its number.
    <Fact>
    Public Sub SalesOrderIsSavedWithoutTakingStock()
        Session.Login("ADMIN", "admin")
        Sales.SalesProduct("SALES SALT", "SAL003", 20)
        Dim F = Sales.OpenSales(Program.MainForm().SI_SALESORDER_INVOICE)
        Try
            Sales.TypeCell(F, 0, "Barcode", "SAL003")
            Sales.TypeCell(F, 0, "Quantity", "6")
            Dim VNo = Sales.SaveBill(F, 120)
            Assert.Equal(120D, CDec(Sales.SalesScalar("Select InvoiceValue From Salesorder_Header Where VNo=@P0", VNo)))
            Assert.Null(Sales.SalesScalar("Select Sum(Issued) From StockLedger Where VNo=@P0", VNo))
            Sales.SearchBill(F, VNo)
        Finally
            Sales.CloseSales(F)
        End Try
    End Sub

    ' Tools > Sales Order loads an online order into a bill with no lines; a bill with a line keeps it and is asked
    ' to be saved or cleared first.
    <Fact>
    Public Sub AnOnlineOrderLoadsOnlyIntoABillWithNoLines()
        Session.Login("ADMIN", "admin")
        Dim Tea = Sales.SalesProduct("SALES TEA", "SAL001", 50)
        Dim Sugar = Sales.SalesProduct("SALES SUGAR", "SAL002", 80)
        Sales.SalesExec("Insert Into Onlinesales_order(VNo,AccountID,ProductID,Quantity,Rate) Values('9001',37,@P0,2,80)", Sugar)
        Dim F = Sales.OpenSales(Program.MainForm().SI_SALES_INVOICE)
        Dim PickOrder As Action(Of Form) = Sub(D)
                                               If Not TypeOf D Is LanvaTec.Online_Salesorder Then Sales.SalesReply(D) : Exit Sub
                                               D.Text = "9001"
                                               D.DialogResult = DialogResult.OK
                                           End Sub
        Try
            Sales.TypeCell(F, 0, "Barcode", "SAL001")
            Program.Answering(PickOrder, Sub() F.BTN_Sales_Order.PerformClick())
            Assert.Equal(2, F.PGrid.RowCount)
            Assert.Equal(CStr(Tea), CStr(F.PGrid.Rows(0).Cells("Product").Tag))
            Assert.Equal("Please Save/Clear Data...", Sales.SalesText(F, "Lstatus"))
            Program.Answering(AddressOf Sales.SalesReply, Sub() Sales.PressSales(F, "BTNNew"))
            Program.Answering(PickOrder, Sub() F.BTN_Sales_Order.PerformClick())
            Assert.Equal(CStr(Sugar), CStr(F.PGrid.Rows(0).Cells("Product").Tag))
            Assert.Equal(2D, CDec(F.PGrid.Rows(0).Cells("Quantity").Value))
        Finally
            Sales.CloseSales(F)
        End Try
    End Sub

    ' A sales performa is saved under its own number, takes no stock, is found again, edited and saved over it.
    <Fact>
    Public Sub SalesPerformaIsSavedFoundAndEdited()
        Session.Login("ADMIN", "admin")
        Dim Salt = Sales.SalesProduct("SALES SALT", "SAL003", 20)
        Dim F = Sales.OpenSales(Program.MainForm().SI_SALESPERFORMA_INVOICE)
        Try
            Assert.Equal("SALESPERFORMA", F.TABLE)
            Sales.TypeCell(F, 0, "Barcode", "SAL003")
            Sales.TypeCell(F, 0, "Quantity", "2")
            Dim VNo = Sales.SaveBill(F, 40)
            Assert.StartsWith("EST-", VNo)
            Assert.Equal(40D, CDec(Sales.SalesScalar("Select InvoiceValue From Salesperforma_Header Where VNo=@P0", VNo)))
            Assert.Null(Sales.SalesScalar("Select Sum(Issued) From StockLedger Where VNo=@P0", VNo))
            Sales.SearchBill(F, VNo)
            Assert.Equal(CStr(Salt), CStr(F.PGrid.Rows(0).Cells("Product").Tag))
            Sales.SalesCtrlKey(F, Keys.E)
            Sales.TypeCell(F, 0, "Quantity", "3")
            Assert.Equal(VNo, Sales.SaveBill(F, 60))
            Assert.Equal(60D, CDec(Sales.SalesScalar("Select InvoiceValue From Salesperforma_Header Where VNo=@P0", VNo)))
            Assert.Equal(3D, CDec(Sales.SalesScalar("Select Sum(Quantity) From Salesperforma_Body Where VNo=@P0", VNo)))
        Finally
            Sales.CloseSales(F)
        End Try
    End Sub

    ' Estimate: with Salesperforma_affect_stock_and_accounts at 1, Sales Performa opens an estimated sale
    ' (SP- numbers) that the sales book, stock and the customer's ledger take.
    <Fact>
    Public Sub EstimatedSalesTakeStockAndAccounts()
        Session.Login("ADMIN", "admin")
        Dim Salt = Sales.SalesProduct("SALES SALT", "SAL003", 20)
        Sales.SalesExec("Update General_Settings Set Value1='1' Where Description='Salesperforma_affect_stock_and_accounts'")
        Dim F As MASTER_AGENCY_SALES = Nothing
        Try
            Session.Login("ADMIN", "admin")
            F = Sales.OpenSales(Program.MainForm().SI_SALESPERFORMA_INVOICE)
            Assert.Equal("SALES", F.TABLE)
            Assert.Equal("Estimate_Sales", F.Text)
            Sales.TypeCell(F, 0, "Barcode", "SAL003")
            Sales.TypeCell(F, 0, "Quantity", "2")
            Dim VNo = Sales.SaveBill(F, 40)
            Assert.StartsWith("SP-", VNo)
            Assert.Equal(40D, CDec(Sales.SalesScalar("Select InvoiceValue From Sales_Header Where VNo=@P0", VNo)))
            Assert.Equal(2D, CDec(Sales.SalesScalar("Select Sum(Issued) From StockLedger Where Type='SALES' And VNo=@P0 And Product=@P1", VNo, Salt)))
            Assert.Equal(40D, CDec(Sales.SalesScalar("Select InvoiceValue From S_AccountLedger Where VNo=@P0", VNo)))
        Finally
            If F IsNot Nothing Then Sales.CloseSales(F)
            Sales.SalesExec("Update General_Settings Set Value1='0' Where Description='Salesperforma_affect_stock_and_accounts'")
            Session.Login("ADMIN", "admin")
        End Try
    End Sub

    ' A performa return is saved under its own number, takes no stock and is found again.
    <Fact>
    Public Sub SalesPerformaReturnIsSavedAndFound()
        Session.Login("ADMIN", "admin")
        Dim Salt = Sales.SalesProduct("SALES SALT", "SAL003", 20)
        Dim F = Sales.OpenSales(Program.MainForm().SI_SALESPERFORMARETURN_INVOICE)
        Try
            Assert.Equal("SALESPERFORMARETURN", F.TABLE)
            Sales.TypeCell(F, 0, "Barcode", "SAL003")
            Sales.TypeCell(F, 0, "Quantity", "5")
            Dim VNo = Sales.SaveBill(F, 100)
            Assert.StartsWith("ESR-", VNo)
            Assert.Equal(100D, CDec(Sales.SalesScalar("Select InvoiceValue From Salesperformareturn_Header Where VNo=@P0", VNo)))
            Assert.Null(Sales.SalesScalar("Select Sum(Receipt) From StockLedger Where VNo=@P0", VNo))
            Sales.SearchBill(F, VNo)
            Assert.Equal(CStr(Salt), CStr(F.PGrid.Rows(0).Cells("Product").Tag))
            Assert.Equal(5D, CDec(F.PGrid.Rows(0).Cells("Quantity").Value))
            Assert.Equal(100D, CDec(Sales.SalesText(F, "LInvoicevalue")))
        Finally
            Sales.CloseSales(F)
        End Try
    End Sub

    ' Net charges (the net-charges dialog, on a charges account made in General Account under the shipped sales charges
    ' group) and a bill discount go into the bill's value and are stored with it; OK with no charge leaves the bill.
    <Fact>
    Public Sub NetChargesAndBillDiscountAreSavedWithTheBill()
        Session.Login("ADMIN", "admin")
        Sales.SalesProduct("SALES SALT", "SAL003", 20)
        If Sales.SalesScalar("Select ID From Master_Account Where Name='FREIGHT CHARGES'") Is Nothing Then AccNewGeneral(AccOpen(Of frmMasteraccount)(Program.MainForm().AC_GENERALACCOUNT), "FREIGHT CHARGES", "SALES CHARGES") : AccCloseAll()
        Dim Freight = CLng(Sales.SalesScalar("Select ID From Master_Account Where Name='FREIGHT CHARGES'"))
        Dim F = Sales.OpenSales(Program.MainForm().SI_SALES_INVOICE)
        Try
            Sales.TypeCell(F, 0, "Barcode", "SAL003")
            Sales.TypeCell(F, 0, "Quantity", "5")
            Program.Answering(Sub(D) If TypeOf D Is LanvaTec.MASTER_NETCHARGES3 Then Session.ClickOn(CType(D, LanvaTec.MASTER_NETCHARGES3).OK_Button) Else Sales.SalesReply(D), Sub() Sales.PressSales(F, "BTNNetcharges"))
            Assert.Equal(100D, CDec(Sales.SalesText(F, "LInvoicevalue")))
            Program.Answering(Sub(D)
                                  Dim N = TryCast(D, LanvaTec.MASTER_NETCHARGES3)
                                  If N Is Nothing Then Sales.SalesReply(D) : Exit Sub
                                  For Each R As DataGridViewRow In N.DGV.Rows
                                      If CStr(R.Cells("Account").Tag) = CStr(Freight) Then
                                          N.DGV.CurrentCell = R.Cells("Amount")
                                          R.Cells("Amount").Value = "30"
                                          GetType(DataGridView).GetMethod("OnCellEndEdit", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(N.DGV, {New DataGridViewCellEventArgs(R.Cells("Amount").ColumnIndex, R.Index)})
                                      End If
                                  Next
                                  Session.ClickOn(N.OK_Button)
                              End Sub, Sub() Sales.PressSales(F, "BTNNetcharges"))
            Assert.Equal(130D, CDec(Sales.SalesText(F, "LInvoicevalue")))
            Program.Answering(Sub(D)
                                  Dim B = TryCast(D, LanvaTec.frmdiscount)
                                  If B Is Nothing Then Sales.SalesReply(D) : Exit Sub
                                  B.Nametxt.Text = "10"
                                  GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(B.Nametxt, {New KeyEventArgs(Keys.Enter)})
                              End Sub, Sub() Sales.PressSales(F, "LDiscount_II"))
            Assert.Equal(120D, CDec(Sales.SalesText(F, "LInvoicevalue")))
            Dim VNo = Sales.SaveBill(F, 120)
            Assert.Equal(120D, CDec(Sales.SalesScalar("Select InvoiceValue From Sales_Header Where VNo=@P0", VNo)))
            Assert.Equal(30D, CDec(Sales.SalesScalar("Select Netcharges From Sales_Header Where VNo=@P0", VNo)))
            Assert.Equal(10D, CDec(Sales.SalesScalar("Select Discount1 From Sales_Header Where VNo=@P0", VNo)))
            Assert.Equal(30D, CDec(Sales.SalesScalar("Select Sum(Amount) From Netcharges_Body Where VNo=@P0 And Account=@P1", VNo, Freight)))
            Assert.Equal(120D, CDec(Sales.SalesScalar("Select InvoiceValue From S_AccountLedger Where VNo=@P0", VNo)))
        Finally
            Sales.CloseSales(F)
        End Try
    End Sub

    ' Re-print sends a found bill to the bill printer again.
    <Fact>
    Public Sub AFoundBillIsReprinted()
        Session.Login("ADMIN", "admin")
        Sales.SalesProduct("SALES SALT", "SAL003", 20)
        Dim F = Sales.OpenSales(Program.MainForm().SI_SALES_INVOICE)
        Try
            Sales.TypeCell(F, 0, "Barcode", "SAL003")
            Dim VNo = Sales.SaveBill(F, 20)
            Sales.SearchBill(F, VNo)
            Dim Printed = Program.Prints(Sub() Program.Answering(AddressOf Sales.SalesReply, Sub() Sales.PressSales(F, "BTNReprint")))
            Assert.Contains(Printed, Function(P) P.EndsWith("_" & VNo))
            Assert.Equal(VNo, F.TInvoice.Text)
        Finally
            Sales.CloseSales(F)
        End Try
    End Sub

    ' A line the user deletes (row selected, Delete) from a found bill being edited is gone once the bill is saved again.
    <Fact>
    Public Sub ALineDeletedFromAFoundBillIsRemovedOnSave()
        Session.Login("ADMIN", "admin")
        Dim Tea = Sales.SalesProduct("SALES TEA", "SAL001", 50)
        Dim Salt = Sales.SalesProduct("SALES SALT", "SAL003", 20)
        Dim F = Sales.OpenSales(Program.MainForm().SI_SALES_INVOICE)
        Try
            Sales.TypeCell(F, 0, "Barcode", "SAL001")
            Sales.TypeCell(F, 1, "Barcode", "SAL003")
            Dim VNo = Sales.SaveBill(F, 70)
            Sales.SearchBill(F, VNo)
            Sales.SalesCtrlKey(F, Keys.E)
            F.PGrid.CurrentCell = F.PGrid.Rows(1).Cells("Product")
            F.PGrid.ClearSelection()
            F.PGrid.Rows(1).Selected = True
            Sales.SalesShown.Clear()
            Program.Answering(AddressOf Sales.SalesReply, Sub()
                                                             GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(F.PGrid, {New KeyEventArgs(Keys.Delete)})
                                                             Application.DoEvents()
                                                         End Sub)
            Assert.Contains("Confirm To Delete This Row?", Sales.SalesShown)
            Assert.Equal(2, F.PGrid.RowCount)
            Assert.Equal(50D, CDec(Sales.SalesText(F, "LInvoicevalue")))
            Assert.Equal(VNo, Sales.SaveBill(F, 50))
            Assert.Equal(50D, CDec(Sales.SalesScalar("Select InvoiceValue From Sales_Header Where VNo=@P0", VNo)))
            Assert.Equal(0, CInt(Sales.SalesScalar("Select Count(*) From Sales_Body Where VNo=@P0 And Product=@P1", VNo, Salt)))
            Assert.Null(Sales.SalesScalar("Select Sum(Issued) From StockLedger Where VNo=@P0 And Product=@P1", VNo, Salt))
            Assert.Equal(1D, CDec(Sales.SalesScalar("Select Sum(Issued) From StockLedger Where VNo=@P0 And Product=@P1", VNo, Tea)))
        Finally
            Sales.CloseSales(F)
        End Try
    End Sub

    ' The product lookup list shows while the user types into the Product cell and follows what is typed;
    ' Enter takes its first product.
    <Fact>
    Public Sub TheProductLookupFollowsWhatIsTyped()
        Session.Login("ADMIN", "admin")
        Sales.SalesProduct("SALES TEA", "SAL001", 50)
        Dim Sugar = Sales.SalesProduct("SALES SUGAR", "SAL002", 80)
        Dim F = Sales.OpenSales(Program.MainForm().SI_SALES_INVOICE)
        Try
            F.PGrid.CurrentCell = F.PGrid.Rows(0).Cells("Product")
            Assert.True(F.CGrid.RowCount >= 2)
            F.PGrid.BeginEdit(False)
            Dim T = CType(F.PGrid.EditingControl, TextBox)
            For Each C In "SUG"
                T.SelectedText = C.ToString()
                Application.DoEvents()
            Next
            Assert.True(F.CGrid.Visible)
            Assert.Equal(1, F.CGrid.RowCount)
            Assert.Equal("SALES SUGAR", CStr(F.CGrid.Rows(0).Cells("Name").Value))
            F.PGrid.EndEdit()
            Application.DoEvents()
            Assert.Equal(CStr(Sugar), CStr(F.PGrid.Rows(0).Cells("Product").Tag))
            Assert.Equal(80D, CDec(Sales.SalesText(F, "LInvoicevalue")))
        Finally
            Sales.CloseSales(F)
        End Try
    End Sub

    ' A bill the KOT screen saved (its lines carry no inclusive rate) is found on the sales screen with its lines whole.
    <Fact>
    Public Sub AKotBillIsFoundWithItsLinesWhole()
        Session.Login("ADMIN", "admin")
        Hotel.AddKotProduct("HTL DOSA", "HD1", 45)
        Hotel.AddKotTable("HTL T1", "TABLE")
        Hotel.HotelAccount("HTL BOY", 6)
        Session.Click(Program.MainForm().RT_KOT)
        Dim Kot = Hotel.OpenedChild(Of frmHOTEL_KOT)()
        Hotel.TakeOrder(Kot, "HTL T1", "HTL BOY", "HD1", 2)
        Dim Bill = Kot.LVNo.Text
        Program.Answering(Sub(D) Hotel.HotelReply(D, New List(Of String), "No"), Sub() Session.ClickOn(Kot.BTN_Save))
        Kot.Close()
        Dim F = Sales.OpenSales(Program.MainForm().SI_SALES_INVOICE)
        Try
            Sales.SearchBill(F, Bill)
            Assert.Equal(2D, CDec(F.PGrid.Rows(0).Cells("Quantity").Value))
            Assert.Equal(90D, CDec(F.PGrid.Rows(0).Cells("NetAmount").Value))
        Finally
            Sales.CloseSales(F)
        End Try
    End Sub

    ' A service line of a found bill shows a balance of 1, as it does when it is entered.
    <Fact>
    Public Sub AServiceLineOfAFoundBillShowsABalanceOfOne()
        Session.Login("ADMIN", "admin")
        Dim Fee = Sales.SalesProduct("SALES FEE", "SAL009", 50)
        Sales.SalesExec("Update Master_Product Set ProductType='Service' Where ID=@P0", Fee)
        Dim F = Sales.OpenSales(Program.MainForm().SI_SALES_INVOICE)
        Try
            Sales.TypeCell(F, 0, "Barcode", "SAL009")
            Sales.SearchBill(F, Sales.SaveBill(F, 50))
            Assert.Equal(1D, CDec(F.PGrid.Rows(0).Cells("BALANCEQTY").Value))
        Finally
            Sales.CloseSales(F)
            ' A service product is listed in every product lookup; the other tests' lookups go without it.
            Sales.SalesExec("Update Master_Product Set ProductType='Goods' Where ID=@P0", Fee)
        End Try
    End Sub

    ' With spot points (one point for every 10 of the bill), a points customer's bill of 20 stores 2 as its point discount.
    <Fact>
    Public Sub SpotPointsAreStoredAsTheBillsPointDiscount()
        Session.Login("ADMIN", "admin")
        Sales.SalesProduct("SALES SALT", "SAL003", 20)
        Hotel.HotelAccount("SALES POINTS BUYER", 3)
        Dim M = Program.MainForm()
        Dim Options = {M.GENERAL_OPTIONS_1, M.GENERAL_OPTIONS_2, M.GENERAL_OPTIONS_3, M.GENERAL_OPTIONS_4}
        Dim Before = Options.Select(Function(O) O("POINTS")).ToArray()
        Dim Spot = {"1", "10", "1", "SPOTPOINTDISCOUNT"}
        For I = 0 To 3 : Options(I)("POINTS") = Spot(I) : Next
        Dim F = Sales.OpenSales(Program.MainForm().SI_SALES_INVOICE)
        Try
            Program.Answering(Sub(D)
                                  Dim S = TryCast(D, frmSearchdialog)
                                  If S Is Nothing Then Sales.SalesReply(D) : Exit Sub
                                  S.SEARCHTXT.Text = "SALES POINTS BUYER"
                                  Session.ClickOn(S.BTN_OK)
                              End Sub, Sub() Sales.PressSales(F, "Pointscustomer"))
            Sales.TypeCell(F, 0, "Barcode", "SAL003")
            Dim VNo = Sales.SaveBill(F, 20)
            Assert.Equal(2D, CDec(Sales.SalesScalar("Select PointDiscount From Sales_Header Where VNo=@P0", VNo)))
        Finally
            Sales.CloseSales(F)
            For I = 0 To 3 : Options(I)("POINTS") = Before(I) : Next
        End Try
    End Sub
End Class

' Drives the sales screens as a user does: products made the way the product screen's save writes them, cells typed into.
Public Module Sales
    ' F7 on the sales screen, the customer's name typed into the search dialog and OK.
    Public Sub PickCustomer(ByVal F As MASTER_AGENCY_SALES, ByVal Customer As Long)
        Program.Answering(Sub(D)
                              Dim S = TryCast(D, frmSearchdialog)
                              If S Is Nothing Then Sales.SalesReply(D) : Exit Sub
                              S.SEARCHTXT.Text = CStr(Sales.SalesScalar("Select Name From Master_Account Where ID=@P0", Customer))
                              Session.ClickOn(S.BTN_OK)
                          End Sub, Sub() AccKey(F, Keys.F7))
    End Sub

    Public Function SalesExec(ByVal Sql As String, ParamArray Values() As Object) As Boolean
        Return LanvaTec.General_Class.Sql_Execute(Sql, Values)
    End Function

    Public Function SalesScalar(ByVal Sql As String, ParamArray Values() As Object) As Object
        Return LanvaTec.General_Class.Sql_Scalar(Sql, Values)
    End Function

    ' A product with its BASE price list row and unit, as the product screen's save writes them.
    Public Function SalesProduct(ByVal Name As String, ByVal Barcode As String, ByVal Rate As Decimal, Optional ByVal TaxRate As Integer = 0) As Long
        Dim Id = SalesScalar("Select ID From Master_Product Where Name=@P0", Name)
        If Id IsNot Nothing Then Return CLng(Id)
        If SalesScalar("Select ID From Master_Unit Where Name='NOS'") Is Nothing Then SalesExec("Insert Into Master_Unit(Name,Description,Qty) Values('NOS','NUMBERS','1')")
        Dim Unit = CLng(SalesScalar("Select ID From Master_Unit Where Name='NOS'"))
        ' A tax account (account type 50) at the rate TaxRate, as the account screen saves one; every product carries a tax.
        Dim TaxName = "SALES GST " & TaxRate & "%"
        If SalesScalar("Select ID From Master_Account Where Name=@P0", TaxName) Is Nothing Then SalesExec("Insert Into Master_Account(Name,Shortname,FullName,AccountType,IsGroup,Parent,Root,Child,Status,TaxRate) Values(@P0,@P0,@P0,50,0,'DUTIES & TAXES','DUTIES & TAXES',@P0,1,@P1)", TaxName, TaxRate)
        Dim Tax = CLng(SalesScalar("Select ID From Master_Account Where Name=@P0", TaxName))
        SalesExec("INSERT INTO Master_Product(Name,Root,Parent,Child,IsGroup,Batch,ExpiryDate,InclRate,Weightscale,Points,Status,DefaultQty,Shortname,BarCode,Description,AutoBatch,Openingstock,MaxQty,ProductType,MinQty,Date,Tax) VALUES(@P0,'PRODUCT','PRODUCT',@P0,0,0,0,0,0,0,0,'1',@P1,@P1,@P0,0,0,0,'Goods',0,GETDATE(),@P2)", Name, Barcode, Tax)
        Id = CLng(SalesScalar("Select ID From Master_Product Where Name=@P0", Name))
        SalesExec("INSERT INTO Master_Pricelist(Type,ProductName,Unit,Qty,PurchaseRate,MarginRate,MarginAmount,DiscountRate,DiscountAmount,Salesrate,MRPRate,Salesrate1,Salesrate2,Salesrate3,Freeproductqty,Comments,SPLINCLRATE) Values('BASE',@P0,@P1,1,@P2,0,0,0,0,@P3,@P3,@P3,@P3,@P3,0,'',0)", Id, Unit, Rate * 0.8D, Rate)
        SalesExec("Update Master_Product Set DefaultUnit=(Select Max(ID) From Master_Pricelist Where ProductName=@P0) Where ID=@P0", Id)
        Return CLng(Id)
    End Function

    ' The grid template the screen's Save SalesTemplate writes for a voucher type (GridName = Salestype.Text).
    Public Sub SalesTemplate(ByVal GridName As String)
        If Val(SalesScalar("Select Count(*) From GridAdjustment Where GridName=@P0", GridName)) > 0 Then Exit Sub
        Dim I = 0
        For Each C In {"Barcode", "Product", "Quantity", "SalesRate", "Gross", "NetAmount"}
            SalesExec("Insert Into GridAdjustment(GridName,Field,Width,LabelName,Visiblity,Display_at) Values(@P0,@P1,100,@P2,'True',@P3)", GridName, C, If(C = "SalesRate", C & "*.", C & "*"), I)
            I += 1
        Next
    End Sub

    ' Clicks a sales ribbon item and returns the sales screen it opened.
    Public Function OpenSales(ByVal Item As BarItem) As MASTER_AGENCY_SALES
        For Each T In {"SALES_1", "SALESRETURN_2", "SALESPERFORMA_3", "SALESORDER_4", "SALESPERFORMARETURN_5"} : SalesTemplate(T) : Next
        Dim Before = Program.MainForm().MdiChildren.ToList()
        Program.Answering(AddressOf SalesReply, Sub() Session.Click(Item))
        Return Program.MainForm().MdiChildren.OfType(Of MASTER_AGENCY_SALES).Last(Function(F) Not Before.Contains(F))
    End Function

    Public Function SalesControl(Of T)(ByVal F As Object, ByVal Name As String) As T
        Dim Flags = Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public
        Dim Fi = F.GetType().GetField("_" & Name, Flags)
        If Fi Is Nothing Then Fi = F.GetType().GetField(Name, Flags)
        Return CType(Fi.GetValue(F), T)
    End Function

    Public Function SalesText(ByVal F As Object, ByVal Name As String) As String
        Return SalesControl(Of Control)(F, Name).Text
    End Function

    ' Types Value into a grid cell and leaves it, as Enter does.
    Public Sub TypeCell(ByVal F As MASTER_AGENCY_SALES, ByVal Row As Integer, ByVal Column As String, ByVal Value As String)
        Dim G = F.PGrid
        ' Typing into the grid's new row makes it a row of its own.
        While Row >= G.NewRowIndex : G.Rows.Add() : End While
        ' The typed text is in the cell when the screen looks it up (CellEnter) and when the grid raises CellEndEdit,
        ' as .NET does (Mono raises CellEndEdit before it stores the text).
        G.Rows(Row).Cells(Column).Value = Value
        G.CurrentCell = G.Rows(Row).Cells(Column)
        GetType(DataGridView).GetMethod("OnCellEndEdit", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(G, {New DataGridViewCellEventArgs(G.CurrentCell.ColumnIndex, Row)})
        Application.DoEvents()
    End Sub

    ' Clicks one of the screen's label buttons.
    Public Sub PressSales(ByVal F As Object, ByVal Name As String)
        Session.ClickOn(SalesControl(Of Control)(F, Name))
    End Sub

    Public SalesShown As New List(Of String)
    ' Answers a dialog: a message box is noted and OK'd (Yes where it asks), any other dialog is cancelled.
    Public Sub SalesReply(ByVal D As Form)
        Dim M = Session.MessageText(D)
        Dim B = TryCast(D, LanvaTec.Message_Box)
        If B IsNot Nothing Then
            SalesShown.Add(B.Label1.Text)
            Session.ClickOn(If(B.Yes.Visible, B.Yes, B.OK))
            Exit Sub
        End If
        If M Is Nothing Then D.Close() : Exit Sub
        SalesShown.Add(M)
        Try
            Program.Press(D, "Yes")
            Catch ex As InvalidOperationException
            Program.Press(D, "OK")
            End Try
    End Sub

    ' Cash received as typed, then Save; returns the bill number saved.
    Public Function SaveBill(ByVal F As MASTER_AGENCY_SALES, ByVal Cash As Decimal) As String
            SalesControl(Of Control)(F, "TCashreceipt").Text = Cash.ToString()
            Dim VNo = F.TInvoice.Text
            Program.Answering(AddressOf SalesReply, Sub() PressSales(F, "BTNSave"))
            Assert.True(F.PGrid.RowCount = 1, "Not saved: " & SalesText(F, "Lstatus"))
            Return VNo
    End Function

    ' Search: the bill number typed into the search dialog, then OK.
    Public Sub SearchBill(ByVal F As MASTER_AGENCY_SALES, ByVal VNo As String)
            Program.Answering(Sub(D)
                              Dim S = TryCast(D, frmSearchdialog)
                              If S Is Nothing Then SalesReply(D) : Exit Sub
                              S.SEARCHTXT.Text = VNo
                              Session.ClickOn(S.BTN_OK)
                          End Sub, Sub() PressSales(F, "BTNSearch"))
            Assert.Equal(VNo, F.TInvoice.Text)
    End Sub

    ' Ctrl+Key on the screen: Ctrl is held down in Mono's X11 keyboard state (what My.Computer.Keyboard.CtrlKeyDown
    ' reads) while the form gets the key.
    Public Sub SalesCtrlKey(ByVal F As Form, ByVal Key As Keys)
            Dim Flags = Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static Or Reflection.BindingFlags.Public
            Dim Xplat = GetType(Form).Assembly.GetType("System.Windows.Forms.XplatUIX11")
            Dim Kb = Xplat.GetField("Keyboard", Flags).GetValue(Nothing)
            Dim State = CType(Kb.GetType().GetField("key_state_table", Flags).GetValue(Kb), Byte())
            State(&H11) = &H80
        Try
            GetType(Control).GetMethod("OnKeyDown", Flags).Invoke(F, {New KeyEventArgs(Keys.Control Or Key)})
            Application.DoEvents()
        Finally
            State(&H11) = 0
        End Try
    End Sub

    Public Sub CloseSales(ByVal F As MASTER_AGENCY_SALES)
        ' New clears the bill (its question answered Yes) so the screen lets itself close.
        Program.Answering(AddressOf SalesReply, Sub()
                                               If F.PGrid.RowCount > 1 Then PressSales(F, "BTNNew")
                                               F.Close()
                                           End Sub)
    End Sub
End Module
