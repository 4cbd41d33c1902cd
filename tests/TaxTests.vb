Imports System.Reflection
Imports LanvaTec
Imports Newtonsoft.Json.Linq
Imports LanvaTec.Tests.Printing
Imports LanvaTec.Tests.Taxes

' The GST tax report (GSTR-1/2/3B, Excel export), e-invoice and e-way bill against the API stand-in
' (My.Settings.EInvoiceApiBase points at it on this machine), the e-invoice and e-way JSON files, pump closing.
Public Class TaxTests
    <Fact>
    Public Sub TaxReportShowsGstr1OfTheBillsSplitByStateAndExportsAWorkbook()
        Dim Local = TaxArea.LocalSale(2D), Other = TaxArea.OtherStateSale(3D)
        Dim F = PrintArea.OpenChild(Of frmTaxReport)(Program.MainForm().SI_Tax_Report)
        Try
            F.Customers_BTN.PerformClick()
            Dim G = F.CPanel.Controls.OfType(Of Sales_GSTR1).Single.DGV
            Dim L = TaxArea.Row(G, "Invoice No", Local), O = TaxArea.Row(G, "Invoice No", Other)
            Assert.Equal({200D, 12D, 12D, 0D, 224D}, TaxArea.Values(L, "Taxable", "CGST", "SGST", "IGST", "Invoice Value"))
            Assert.Equal({300D, 0D, 0D, 36D, 336D}, TaxArea.Values(O, "Taxable", "CGST", "SGST", "IGST", "Invoice Value"))
            Assert.Equal("B2B", CStr(L.Cells("Type").Value))
            Dim Total = TaxArea.Row(G, "Invoice No", "TOTAL")
            Dim Lines = G.Rows.Cast(Of DataGridViewRow).Where(Function(R) R IsNot Total AndAlso Not R.IsNewRow)
            Assert.Equal(Lines.Sum(Function(R) CDec(R.Cells("IGST").Value)), CDec(Total.Cells("IGST").Value))
            Dim Book = IO.Path.Combine(IO.Path.GetTempPath(), PrintArea.NewVNo("TAXGSTR1") & ".xls")
            Assert.Contains("Exported", TaxArea.SavingAs(Book, Sub() F.Excel_BTN.PerformClick()))
            Dim Xml = IO.File.ReadAllText(Book)
            Assert.Contains("<Data ss:Type=""String"">" & Local & "</Data>", Xml)
            Assert.Contains("<Data ss:Type=""Number"">336</Data>", Xml)
        Finally
            PrintArea.CloseAll()
        End Try
    End Sub

    ' GSTR-2 lists the purchase's input tax; GSTR-3B's payable is GSTR-1's output tax less GSTR-2's input tax.
    <Fact>
    Public Sub Gstr3BPayableIsGstr1OutputTaxLessGstr2InputTax()
        TaxArea.LocalSale(1D)
        Dim Bill = PrintArea.SavePurchase(5D, 100D, "TAX SUPPLIER", "33DDDDD3333D1Z8")
        Dim F = PrintArea.OpenChild(Of frmTaxReport)(Program.MainForm().SI_Tax_Report)
        Try
            F.Customers_BTN.PerformClick()
            Dim Out = TaxArea.Row(F.CPanel.Controls.OfType(Of Sales_GSTR1).Single.DGV, "Invoice No", "TOTAL")
            F.Product_BTN.PerformClick()
            Dim G2 = F.CPanel.Controls.OfType(Of Purchase_GSTR2).Single.DGV
            Assert.Equal({500D, 30D, 30D, 560D}, TaxArea.Values(TaxArea.Row(G2, "Bill No", Bill), "Taxable", "CGST", "SGST", "Invoice Value"))
            Dim Inp = TaxArea.Row(G2, "Bill No", "TOTAL")
            F.Area_BTN.PerformClick()
            Dim G3 = F.CPanel.Controls.OfType(Of Taxsales_GSTR3).Single.DGV
            Assert.Same(G3, LanvaTec.My.MySettings.Default.Super_DGV)
            For Each Tax In {"IGST", "CGST", "SGST"}
                Assert.Equal(CDec(Out.Cells(Tax).Value), CDec(G3.Rows(0).Cells(Tax).Value))
                Assert.Equal(CDec(Inp.Cells(Tax).Value), CDec(G3.Rows(3).Cells(Tax).Value))
                Assert.Equal(CDec(Out.Cells(Tax).Value) - CDec(Inp.Cells(Tax).Value), CDec(G3.Rows(6).Cells(Tax).Value))
            Next
        Finally
            PrintArea.CloseAll()
        End Try
    End Sub

    ' Generate IRN registers the bill with the API and stores the IRN on it; a second Generate is refused; Cancel
    ' marks the bill cancelled. A buyer's name and a product's name that hold a quote or a tilde reach the API as typed.
    <Fact>
    Public Sub EInvoiceIsGeneratedOnceStoredOnTheBillAndCancelled()
        Dim Bill = TaxArea.LocalSale(2D)
        Dim Quoted = PrintArea.SaveSale("TAX ""STAR"" BUYER~2", "33BBBBB1111B1Z6", 1D, 100D, "TAX PIPE 1/2""", "TAXS")
        Dim F = PrintArea.OpenChild(Of E_invoice_Generate)(Program.MainForm().SI_TAX_E_INVOICE)
        Try
            TaxArea.Pick(F.DGV, Bill)
            Assert.Equal({Bill & ": Done"}, PrintArea.Messages(Sub() F.BTN_Generate.PerformClick()).ToArray)
            Dim Irn = CStr(Sql_Scalar(SqlOnError.Raise, "SELECT IRNCode FROM Sales_Header WHERE VNo=@p0", Bill))
            Assert.Matches("^[0-9a-f]{64}$", Irn)
            Assert.NotEqual("", CStr(Sql_Scalar(SqlOnError.Raise, "SELECT AckNo FROM Sales_Header WHERE VNo=@p0", Bill)))
            TaxArea.Pick(F.DGV, Bill)
            Assert.Equal({Bill & ": The bill " & Bill & " has an IRN already"}, PrintArea.Messages(Sub() F.BTN_Generate.PerformClick()).ToArray)
            TaxArea.Pick(F.DGV, Bill)
            Assert.Equal({"Cancel the IRN of the selected bill(s)?", Bill & ": Done"}, PrintArea.Messages(Sub() F.BTN_Cancel.PerformClick()).ToArray)
            Assert.Equal("Yes", CStr(Sql_Scalar(SqlOnError.Raise, "SELECT EInvCancel FROM Sales_Header WHERE VNo=@p0", Bill)))
            Assert.Equal(Irn, CStr(Sql_Scalar(SqlOnError.Raise, "SELECT IRNCode FROM Sales_Header WHERE VNo=@p0", Bill)))
            TaxArea.Pick(F.DGV, Quoted)
            Assert.Equal({Quoted & ": Done"}, PrintArea.Messages(Sub() F.BTN_Generate.PerformClick()).ToArray)
            Dim Sent = JObject.Parse(Text.Encoding.UTF8.GetString(Convert.FromBase64String(CStr(Sql_Scalar(SqlOnError.Raise, "SELECT SignedInvoice FROM Sales_Header WHERE VNo=@p0", Quoted)))))
            Assert.Equal({"TAX ""STAR"" BUYER~2", "TAX PIPE 1/2"""}, {CStr(Sent("BuyerDtls")("LglNm")), CStr(Sent("ItemList")(0)("PrdDesc"))})
        Finally
            PrintArea.CloseAll()
        End Try
    End Sub

    ' E-way bill: refused before the bill has an IRN, then generated from the transport details the sales screen's
    ' Shipping dialog saved on the bill.
    <Fact>
    Public Sub EWayBillNeedsTheIrnAndIsStoredOnTheBill()
        Dim Bill = TaxArea.ShippedSale()
        Dim F = PrintArea.OpenChild(Of E_invoice_Generate)(Program.MainForm().SI_TAX_E_INVOICE)
        Try
            TaxArea.Pick(F.DGV, Bill)
            Assert.Equal({Bill & ": Generate the IRN of " & Bill & " first"}, PrintArea.Messages(Sub() F.BTN_EWay.PerformClick()).ToArray)
            TaxArea.Pick(F.DGV, Bill)
            PrintArea.Messages(Sub() F.BTN_Generate.PerformClick())
            TaxArea.Pick(F.DGV, Bill)
            Assert.Equal({Bill & ": Done"}, PrintArea.Messages(Sub() F.BTN_EWay.PerformClick()).ToArray)
            Assert.Matches("^[0-9]{12}$", CStr(Sql_Scalar(SqlOnError.Raise, "SELECT Ewaybillno FROM Sales_Header WHERE VNo=@p0", Bill)))
        Finally
            PrintArea.CloseAll()
        End Try
    End Sub

    ' The e-invoice JSON file holds the ticked bills with their values; nothing ticked is refused.
    <Fact>
    Public Sub EInvoiceJsonFileHoldsTheTickedBillsValues()
        Dim Local = TaxArea.LocalSale(2D), Other = TaxArea.OtherStateSale(3D)
        Dim F = PrintArea.OpenChild(Of GST_Return_JSON_EInvoice)(Program.MainForm().SI_TAX_MANUAL_EINVOICE_JSON)
        Try
            Assert.Contains("Tick the bills to write", PrintArea.Messages(Sub() F.BTN_Json.PerformClick()))
            TaxArea.Tick(F.DGV, Local, Other)
            Dim File = IO.Path.Combine(IO.Path.GetTempPath(), PrintArea.NewVNo("TAXEINV") & ".json")
            Assert.Contains("2 Bill(s) Written", TaxArea.SavingAs(File, Sub() F.BTN_Json.PerformClick()))
            Dim Bills = JArray.Parse(IO.File.ReadAllText(File))
            Dim L = Bills.Single(Function(B) CStr(B("DocDtls")("No")) = Local), O = Bills.Single(Function(B) CStr(B("DocDtls")("No")) = Other)
            Assert.Equal(224D, CDec(L("ValDtls")("TotInvVal")))
            Assert.Equal(12D, CDec(L("ValDtls")("CgstVal")))
            Assert.Equal(36D, CDec(O("ValDtls")("IgstVal")))
            Assert.Equal("TAX KA BUYER", CStr(O("BuyerDtls")("LglNm")))
        Finally
            PrintArea.CloseAll()
        End Try
    End Sub

    ' The e-way bill JSON file holds the ticked bill with its value and the buyer's state.
    <Fact>
    Public Sub EWayJsonFileHoldsTheTickedBillsValueAndState()
        Dim Other = TaxArea.OtherStateSale(3D)
        Dim F = PrintArea.OpenChild(Of GST_Return_JSON_EWay)(Program.MainForm().SI_TAX_MANUAL_EWAY_JSON)
        Try
            TaxArea.Tick(F.DGV, Other)
            Dim File = IO.Path.Combine(IO.Path.GetTempPath(), PrintArea.NewVNo("TAXEWAY") & ".json")
            Assert.Contains("1 Bill(s) Written", TaxArea.SavingAs(File, Sub() F.BTN_Json.PerformClick()))
            Dim Bill = JObject.Parse(IO.File.ReadAllText(File))("billLists").Single
            Assert.Equal(Other, CStr(Bill("docNo")))
            Assert.Equal(336D, CDec(Bill("totInvValue")))
            Assert.Equal(29, CInt(Bill("toStateCode")))
        Finally
            PrintArea.CloseAll()
        End Try
    End Sub

    ' Pump closing sets the meter's sale beside the quantity billed that day, saves it, and refuses a closing
    ' below the opening.
    <Fact>
    Public Sub PumpClosingSavesTheMeterSaleBesideTheBilledQuantity()
        PrintArea.Ready()
        Dim Petrol = PrintArea.Product("TAX PETROL", "2710", 102D)
        Dim Nozzle = PrintArea.NewVNo("TAXN")
        Sql_Execute(SqlOnError.Raise, "INSERT INTO Master_Nosil (Name, Product, OpeningReading) VALUES (@p0, @p1, 1000)", Nozzle, Petrol)
        PrintArea.SaveSale("TAX BUYER", "", 10D, 102D, "TAX PETROL", "TAXS")
        Dim F = PrintArea.OpenChild(Of Pumpreading_2)(Program.MainForm().SI_PUMB_CLOSING)
        Try
            Dim Row = TaxArea.Row(F.DGV, "Nozzle", Nozzle)
            Assert.Equal(1000D, CDec(Row.Cells("Opening").Value))
            TaxArea.Edit(F.DGV, Row, "Closing", "990")
            Assert.Contains("The closing reading of " & Nozzle & " is below its opening and testing", PrintArea.Messages(Sub() F.BTN_Save.PerformClick()))
            TaxArea.Edit(F.DGV, Row, "Closing", "1012")
            TaxArea.Edit(F.DGV, Row, "Testing", "1")
            Assert.Contains("Saved", PrintArea.Messages(Sub() F.BTN_Save.PerformClick()))
            Dim Saved = Sql_Table(SqlOnError.Raise, "SELECT SalesQty, Amount, BilledQty FROM Pump_Reading WHERE Nosil=(SELECT ID FROM Master_Nosil WHERE Name=@p0)", Nozzle).Rows(0)
            Assert.Equal({11D, 1122D, 10D}, {CDec(Saved("SalesQty")), CDec(Saved("Amount")), CDec(Saved("BilledQty"))})
        Finally
            PrintArea.CloseAll()
        End Try
    End Sub
End Class

Namespace Taxes
Public Module TaxArea
    ' The company's GSTIN names state 33; a buyer of the same state and one of state 29.
    Private Sub Company()
        PrintArea.Ready()
        Sql_Execute(SqlOnError.Raise, "UPDATE Master_Company SET Register='33AAAAA0000A1Z5' WHERE ID=1 AND ISNULL(Register,'')=''")
    End Sub

    Public Function LocalSale(ByVal Qty As Decimal) As String
        Company()
        Return PrintArea.SaveSale("TAX LOCAL BUYER", "33BBBBB1111B1Z6", Qty, 100D, "TAX RICE", "TAXS")
    End Function

    Public Function OtherStateSale(ByVal Qty As Decimal) As String
        Company()
        Return PrintArea.SaveSale("TAX KA BUYER", "29CCCCC2222C1Z7", Qty, 100D, "TAX RICE", "TAXS")
    End Function

    ' A sale on the sales screen to a customer of state 29 (made on the customer screen, picked with F7), the transport
    ' typed into its Shipping dialog, whose Trans Mode is left as the screen fills it; its number is returned.
    Public Function ShippedSale() As String
        Company()
        Dim Buyer = AccNewParty(AccOpen(Of frmMastercustomer)(Program.MainForm().AC_CUSTOMER), "TAX SHIP BUYER", "9300000001")
        AccCloseAll()
        Sql_Execute(SqlOnError.Raise, "UPDATE Master_Account SET RegisterNo='29CCCCC2222C1Z7' WHERE ID=@p0", Buyer)
        Sales.SalesProduct("TAX SALT", "TAXSALT", 100D, 12)
        Dim F = Sales.OpenSales(Program.MainForm().SI_SALES_INVOICE)
        Try
            Sales.TypeCell(F, 0, "Barcode", "TAXSALT")
            Sales.PickCustomer(F, Buyer)
            Program.Answering(Sub(D)
                                  Dim S = TryCast(D, frmShipping)
                                  If S Is Nothing Then Sales.SalesReply(D) : Exit Sub
                                  S.Distance.Text = "120"
                                  S.TVehicle.Text = "TN01AB1234"
                                  S.BTNOk.PerformClick()
                              End Sub, Sub() Sales.PressSales(F, "Lship"))
            Dim VNo = F.TInvoice.Text
            ' A credit bill: the first Save asks for the cash received, the second saves it.
            Program.Answering(AddressOf Sales.SalesReply, Sub() Sales.PressSales(F, "BTNSave"))
            Program.Answering(AddressOf Sales.SalesReply, Sub() Sales.PressSales(F, "BTNSave"))
            Return VNo
        Finally
            Sales.CloseSales(F)
        End Try
    End Function

    Public Function Row(ByVal Grid As DataGridView, ByVal Column As String, ByVal Value As String) As DataGridViewRow
        Return Grid.Rows.Cast(Of DataGridViewRow).Single(Function(R) Not R.IsNewRow AndAlso CStr(R.Cells(Column).Value) = Value)
    End Function

    Public Function Values(ByVal R As DataGridViewRow, ByVal ParamArray Columns() As String) As Decimal()
        Return Columns.Select(Function(C) CDec(R.Cells(C).Value)).ToArray
    End Function

    ' Makes the bill's row the current one, as a click on it does.
    Public Sub Pick(ByVal Grid As DataGridView, ByVal VNo As String)
        Grid.CurrentCell = Row(Grid, "VNo", VNo).Cells("VNo")
    End Sub

    Public Sub Tick(ByVal Grid As DataGridView, ByVal ParamArray Bills() As String)
        For Each B In Bills
            Row(Grid, "VNo", B).Cells("Select").Value = True
        Next
    End Sub

    ' Types a value into a cell as a user does: the cell is edited and left.
    Public Sub Edit(ByVal Grid As DataGridView, ByVal R As DataGridViewRow, ByVal Column As String, ByVal Value As String)
        Grid.CurrentCell = R.Cells(Column)
        Grid.BeginEdit(True)
        If Grid.EditingControl IsNot Nothing Then Grid.EditingControl.Text = Value Else R.Cells(Column).Value = Value
        Grid.EndEdit()
    End Sub

    ' Runs Action; its file dialog is answered with FileName, and the messages shown are returned.
    Public Function SavingAs(ByVal FileName As String, ByVal Action As Action) As List(Of String)
        Return PrintArea.Messages(Sub() Program.Answering(
            Sub(D)
                Dim Owner = TryCast(D.GetType().GetField("owner", BindingFlags.Instance Or BindingFlags.NonPublic)?.GetValue(D), FileDialog)
                If Owner Is Nothing Then Exit Sub
                Try
                    CType(GetType(FileDialog).GetField("fileNameComboBox", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(Owner), ComboBox).Text = FileName
                    CType(GetType(FileDialog).GetField("openSaveButton", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(Owner), Button).PerformClick()
                Finally
                    If D.Visible Then D.Close()
                End Try
            End Sub, Action))
    End Function
End Module
End Namespace
