Imports System.Windows.Forms
Imports DevExpress.XtraBars
Imports LanvaTec.General_Class

' The purchase entry screens. MAINFORM.PurchaseGroup opens Main_Purchase (the frmPurchaseinfo screen), or
' MASTER_PURCHASE_GST_NEW when General Option SUPERPURCHASE is AGENCYMART.
Public Class PurchaseTests

    ' A purchase invoice for a supplier, with a batch made in the batch dialog, its quantity and rates; saving
    ' writes the bill, and the batch's stock and the supplier's ledger show it.
    <Fact>
    Public Sub PurchaseInvoiceWithANewBatchChangesStockAndTheSuppliersLedger()
        Dim M = PurOpen(Function(F) F.PI_PURCHASEINVOICE)
        Try
            Dim Batch = PurNewBatchNo()
            PurPickSupplier(M)
            PurScan(M, Batch)
            PurEditCell(PurGrid(M), "Quantity", "4")
            Assert.Equal(40D, CDec(Val(PurCtl(M, "NetAmountLBL").Text)))
            Dim Shown = PurSave(M, "BTNSave")
            Dim VNo = SingleString("Select VNo From Purchase_Header Where RefVNo='" & PurRefVNo & "'")
            Assert.True(VNo <> "", String.Join(" // ", Shown))
            Assert.Equal(PurSupplierID, SingleInteger("Select Account From Purchase_Header Where VNo='" & VNo & "'", False))
            Dim BatchID = SingleInteger("Select ID From Master_BatchList Where BatchNo='" & Batch & "'", False)
            Assert.Equal("10.00/15.00/16.00", SingleString("Select CONVERT(nvarchar(20),Purchaserate)+'/'+CONVERT(nvarchar(20),SalesRate)+'/'+CONVERT(nvarchar(20),Mrp) From Master_BatchList Where ID=" & BatchID))
            Assert.Equal(4D, SingleDecimal("Select Sum(Receipt)-Sum(Issued) From StockLedger Where BatchNo=" & BatchID))
            Assert.Equal(40D, SingleDecimal("Select Sum(Credit)-Sum(Debit) From Report_Ledger Where AccountID=" & PurSupplierID & " And VNo='" & VNo & "'"))
            ' After saving the screen is cleared for the next bill.
            Assert.Equal(1, PurGrid(M).RowCount)
            Assert.NotEqual(VNo, PurCtl(M, "TInvoice").Text)
        Finally
            PurClose(M)
        End Try
    End Sub

    ' With no supplier the program opens the supplier search instead of saving; nothing is stored.
    <Fact>
    Public Sub SavingWithoutASupplierOpensTheSupplierSearchAndStoresNothing()
        Dim M = PurOpen(Function(F) F.PI_PURCHASEINVOICE)
        Try
            PurScan(M, PurNewBatchNo())
            PurCtl(M, "TAccount").Text = ""
            PurCtl(M, "TAccount").Tag = 0
            Dim Headers = SingleInteger("Select Count(*) From Purchase_Header", False)
            Dim Dialogs As New List(Of String)
            Program.Answering(Sub(D)
                                  Dialogs.Add(D.Text)
                                  D.Close()
                              End Sub, Sub() Session.ClickOn(PurCtl(M, "BTNSave")))
            Assert.Equal({"SUPPLIER"}, Dialogs)
            Assert.Equal(Headers, SingleInteger("Select Count(*) From Purchase_Header", False))
            Assert.Equal(2, PurGrid(M).RowCount)
        Finally
            PurClose(M)
        End Try
    End Sub

    ' Under either option, each ribbon item opens the screen the option names, on its own voucher table.
    <Fact>
    Public Sub EachPurchaseKindOpensTheScreenOfTheSuperpurchaseOption()
        Dim Kinds As New Dictionary(Of String, Func(Of LanvaTec.MAINFORM, BarItem)) From {
            {"PURCHASE", Function(F) F.PI_PURCHASEINVOICE}, {"PURCHASERETURN", Function(F) F.PI_PURCHASERETURNINVOICE},
            {"PURCHASEPERFORMA", Function(F) F.PI_PURCHASEPERFORMAINVOICE}, {"PURCHASEORDER", Function(F) F.PI_PURCHASEORDERINVOICE},
            {"PURCHASEPERFORMARETURN", Function(F) F.AC_PURCHASERETURN_PERFORMA}, {"DAMAGED", Function(F) F.PI_DAMAGEDRETURN_INVOICE},
            {"OPENINGSTOCK", Function(F) F.PR_OPENING_STOCK}, {"OPENINGSTOCKPERFORMA", Function(F) F.PR_OPENINGSTOCK_PERFORMA}}
        Session.Login("ADMIN", "admin")
        Try
            For Each Setting In {"", "AGENCYMART"}
                PurSetOption(Setting)
                For Each Kind In Kinds
                    Dim M = PurOpen(Kind.Value, False)
                    Try
                        If Setting = "" Then Assert.IsType(Of LanvaTec.Main_Purchase)(M) Else Assert.IsType(Of LanvaTec.MASTER_PURCHASE_GST_NEW)(M)
                        Assert.Equal(Kind.Key, CStr(CType(M, Object).TABLE))
                        Assert.StartsWith(Kind.Key & "_", CStr(PurCtl(M, "Salestype").Text))
                    Finally
                        PurClose(M)
                    End Try
                Next
            Next
        Finally
            PurSetOption("")
        End Try
    End Sub

    ' With AGENCYMART: saving without a supplier opens the supplier search and stores nothing.
    <Fact>
    Public Sub AgencymartPurchaseWithoutASupplierIsNotSaved()
        Session.Login("ADMIN", "admin")
        PurSetOption("AGENCYMART")
        Try
            Dim M = PurOpen(Function(F) F.PI_PURCHASEINVOICE, False)
            Try
                Assert.IsType(Of LanvaTec.MASTER_PURCHASE_GST_NEW)(M)
                PurFixture()
                PurScan(M, PurNewBatchNo())
                PurCtl(M, "TAccount").Text = ""
                PurCtl(M, "TAccount").Tag = 0
                Dim Headers = SingleInteger("Select Count(*) From Purchase_Header", False)
                Dim Dialogs As New List(Of String)
                Program.Answering(Sub(D)
                                      Dialogs.Add(D.Text)
                                      D.Close()
                                  End Sub, Sub() Session.ClickOn(PurCtl(M, "BTNSave")))
                Assert.Equal({"SUPPLIER"}, Dialogs)
                Assert.Equal(Headers, SingleInteger("Select Count(*) From Purchase_Header", False))
            Finally
                PurClose(M)
            End Try
        Finally
            PurSetOption("")
        End Try
    End Sub

    ' With AGENCYMART (MASTER_PURCHASE_GST_NEW): a bill is saved with its batch, found again through Search and
    ' deleted behind the admin password; its stock goes with it.
    <Fact>
    Public Sub AgencymartPurchaseIsSavedFoundAndDeleted()
        Session.Login("ADMIN", "admin")
        PurSetOption("AGENCYMART")
        Try
            Dim M = PurOpen(Function(F) F.PI_PURCHASEINVOICE, False)
            Try
                Dim Batch = PurNewBatchNo()
                PurPickSupplier(M)
                PurScan(M, Batch)
                Dim Shown = PurSave(M, "BTNSave")
                Dim VNo = SingleString("Select VNo From Purchase_Header Where RefVNo='" & PurRefVNo & "'")
                Assert.True(VNo <> "", String.Join(" // ", Shown))
                Dim BatchID = SingleInteger("Select ID From Master_BatchList Where BatchNo='" & Batch & "'", False)
                Assert.Equal(PurProductID, SingleInteger("Select Product From Purchase_Body Where VNo='" & VNo & "' And BatchNo=" & BatchID, False))
                Assert.Equal(1D, SingleDecimal("Select Sum(Receipt)-Sum(Issued) From StockLedger Where BatchNo=" & BatchID))
                PurFind(M, VNo)
                Assert.Equal(VNo, PurCtl(M, "TInvoice").Text)
                Assert.Equal(Batch, CStr(PurGrid(M).Rows(0).Cells("BatchNO").Value))
                Shown = PurSave(M, "BTNDELETE")
                Assert.Contains("Deleted Successfully", Shown)
                Assert.Equal(0, SingleInteger("Select Count(*) From Purchase_Header Where VNo='" & VNo & "'", False))
                Assert.Equal(0D, SingleDecimal("Select IsNull(Sum(Receipt)-Sum(Issued),0) From StockLedger Where BatchNo=" & BatchID))
            Finally
                PurClose(M)
            End Try
        Finally
            PurSetOption("")
        End Try
    End Sub

    ' Print saves the bill and prints it on its purchase layout (to the printer, or to a file when none is
    ' installed).
    <Fact>
    Public Sub PrintSavesTheBillAndPrintsItsLayout()
        Dim M = PurOpen(Function(F) F.PI_PURCHASEINVOICE)
        Try
            PurPickSupplier(M)
            PurScan(M, PurNewBatchNo())
            Dim Shown As List(Of String) = Nothing
            Dim Printed = Program.Prints(Sub() Shown = PurSave(M, "BTNPrint"))
            Dim VNo = SingleString("Select VNo From Purchase_Header Where RefVNo='" & PurRefVNo & "'")
            Assert.True(VNo <> "", String.Join(" // ", Shown))
            Assert.Equal({"PURCHASE_6_" & VNo}, Printed.ToArray)
        Finally
            PurClose(M)
        End Try
    End Sub

    ' A purchase return to the supplier issues the batch's stock and debits the supplier.
    <Fact>
    Public Sub PurchaseReturnIssuesStockAndDebitsTheSupplier()
        Dim M = PurOpen(Function(F) F.PI_PURCHASERETURNINVOICE)
        Try
            Dim Batch = PurNewBatchNo()
            PurPickSupplier(M)
            PurScan(M, Batch)
            Dim VNo = PurCtl(M, "TInvoice").Text
            Dim Shown = PurSave(M, "BTNSave")
            Assert.True(SingleInteger("Select Count(*) From PURCHASERETURN_Header Where VNo='" & VNo & "' And Account=" & PurSupplierID, False) = 1, String.Join(" // ", Shown))
            Dim BatchID = SingleInteger("Select ID From Master_BatchList Where BatchNo='" & Batch & "'", False)
            Assert.Equal(-1D, SingleDecimal("Select Sum(Receipt)-Sum(Issued) From StockLedger Where BatchNo=" & BatchID))
            Assert.Equal(10D, SingleDecimal("Select Sum(Debit)-Sum(Credit) From Report_Ledger Where AccountID=" & PurSupplierID & " And VNo='" & VNo & "'"))
        Finally
            PurClose(M)
        End Try
    End Sub

    ' Opening stock (Product ribbon) brings the batch's quantity into stock.
    <Fact>
    Public Sub OpeningStockReceivesTheBatch()
        Dim M = PurOpen(Function(F) F.PR_OPENING_STOCK)
        Try
            Dim Batch = PurNewBatchNo()
            PurScan(M, Batch)
            PurEditCell(PurGrid(M), "Quantity", "7")
            Dim VNo = PurCtl(M, "TInvoice").Text
            Dim Shown = PurSave(M, "BTNSave")
            Assert.True(SingleInteger("Select Count(*) From OPENINGSTOCK_Header Where VNo='" & VNo & "'", False) = 1, String.Join(" // ", Shown))
            Dim BatchID = SingleInteger("Select ID From Master_BatchList Where BatchNo='" & Batch & "'", False)
            Assert.Equal(7D, SingleDecimal("Select Sum(Receipt)-Sum(Issued) From StockLedger Where BatchNo=" & BatchID & " And Type='OPENINGSTOCK'"))
        Finally
            PurClose(M)
        End Try
    End Sub

    ' Agency Order opens the agency order screen on the sales-order vouchers.
    <Fact>
    Public Sub AgencyOrderOpensOnTheSalesOrderVouchers()
        Dim M = PurOpen(Function(F) F.AC_AGENCY_ORDER)
        Try
            Assert.IsType(Of LanvaTec.MASTER_AGENCY_ORDER)(M)
            Assert.Equal("SALESORDER", CType(M, LanvaTec.MASTER_AGENCY_ORDER).TABLE)
            Assert.Equal("SALESORDER_" & SingleInteger("Select Min(ID) From Master_Account Where AccountType=104", False), CStr(PurCtl(M, "Salestype").Text))
        Finally
            PurClose(M)
        End Try
    End Sub

    ' Find and edit (default option): the bill opened from the purchase report is edited, then deleted.
    <Fact>
    Public Sub BillOpenedFromTheReportIsEditedAndDeleted()
        Dim M = PurOpen(Function(W) W.PI_PURCHASEINVOICE)
        Dim VNo As String
        Dim Batch = PurNewBatchNo()
        Try
            PurPickSupplier(M) : PurScan(M, Batch) : PurSave(M, "BTNSave")
            VNo = SingleString("Select VNo From Purchase_Header Where RefVNo='" & PurRefVNo & "'")
        Finally
            PurClose(M)
        End Try
        Dim F = Program.MainForm()
        Dim Before = F.MdiChildren.ToList()
        Goto_Info("Edit_Purchase", VNo)
        Dim E = F.MdiChildren.Except(Before).Single()
        Try
            Assert.Equal(VNo, PurCtl(E, "TInvoice").Text)
            Assert.Equal(Batch, CStr(PurGrid(E).Rows(0).Cells("BatchNO").Value))
            PurEditCell(PurGrid(E), "Quantity", "3") : PurSave(E, "BTNSave")
            Assert.Equal(3D, SingleDecimal("Select Sum(Quantity) From Purchase_Body Where VNo='" & VNo & "'"))
        Finally
            PurClose(E)
        End Try
        Before = F.MdiChildren.ToList()
        Goto_Info("Edit_Purchase", VNo)
        E = F.MdiChildren.Except(Before).Single()
        Try
            Assert.Contains("Deleted Successfully", PurSave(E, "BTNDelete"))
            Assert.Equal(0, SingleInteger("Select Count(*) From Purchase_Header Where VNo='" & VNo & "'", False))
        Finally
            PurClose(E)
        End Try
    End Sub
    ' A purchase order for the supplier keeps its lines and the supplier's bill number, and moves no stock and
    ' no account.
    <Fact>
    Public Sub PurchaseOrderIsSavedWithoutStockOrLedger()
        Dim Saved = PurSaveKind(Function(F) F.PI_PURCHASEORDERINVOICE, "PURCHASEORDER", True)
        Assert.Equal(PurRefVNo, SingleString("Select RefVNo From PURCHASEORDER_Header Where VNo='" & Saved.Item1 & "'"))
        Assert.Equal(0D, SingleDecimal("Select Count(*) From Report_Ledger Where VNo='" & Saved.Item1 & "'"))
    End Sub

    ' A purchase performa is kept for the supplier; stock and ledger stay as they were.
    <Fact>
    Public Sub PurchasePerformaIsSavedWithoutStockOrLedger()
        Dim Saved = PurSaveKind(Function(F) F.PI_PURCHASEPERFORMAINVOICE, "PURCHASEPERFORMA", True)
        Assert.Equal(0D, SingleDecimal("Select Count(*) From Report_Ledger Where VNo='" & Saved.Item1 & "'"))
    End Sub

    ' A purchase return performa is kept for the supplier; stock stays as it was.
    <Fact>
    Public Sub PurchaseReturnPerformaIsSavedWithoutStock()
        PurSaveKind(Function(F) F.AC_PURCHASERETURN_PERFORMA, "PURCHASEPERFORMARETURN", True)
    End Sub

    ' An opening stock performa is kept (on the cash account the screen starts with); stock stays as it was.
    <Fact>
    Public Sub OpeningStockPerformaIsSavedWithoutStock()
        PurSaveKind(Function(F) F.PR_OPENINGSTOCK_PERFORMA, "OPENINGSTOCKPERFORMA", False)
    End Sub

    ' A damaged-goods return issues the batch's quantity from stock.
    <Fact>
    Public Sub DamagedReturnIssuesTheBatchFromStock()
        Dim Saved = PurSaveKind(Function(F) F.PI_DAMAGEDRETURN_INVOICE, "DAMAGED", True, -2D)
        Assert.Equal(2D, SingleDecimal("Select Sum(Issued) From StockLedger Where Type='DAMAGED' And VNo='" & Saved.Item1 & "'"))
    End Sub

    ' Net charges: a freight charge added in the net charges dialog counts in the bill's total, is kept with the
    ' bill (Netcharges_Body) and is owed to the supplier with the goods. A charge typed and left with Escape is not
    ' taken.
    <Fact>
    Public Sub NetChargesAreSavedWithTheBillAndCountInItsTotal()
        Dim M = PurOpen(Function(F) F.PI_PURCHASEINVOICE)
        Try
            If SingleInteger("Select Count(*) From Master_Account Where Name='PUR FREIGHT'", False) = 0 Then
                Cmd_Execute("INSERT INTO Master_Account (Name, Shortname, FullName, AccountType, IsGroup, Parent, Root, Child, Status) VALUES ('PUR FREIGHT','PUR FREIGHT','PUR FREIGHT',10,0,'INDIRECT EXPENSES','INDIRECT EXPENSES','PUR FREIGHT',1)")
            End If
            Dim Freight = SingleInteger("Select ID From Master_Account Where Name='PUR FREIGHT'", False)
            PurPickSupplier(M)
            PurScan(M, PurNewBatchNo())
            Program.Answering(Sub(D)
                                  Dim N = CType(D, LanvaTec.MASTER_NETCHARGES)
                                  N.DGV.Rows.Add()
                                  PurEditCell(N.DGV, "Type", "add")
                                  PurEditCell(N.DGV, "Amount", "7")
                                  GetType(Form).GetMethod("ProcessDialogKey", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(N, {Keys.Escape})
                              End Sub, Sub() Session.ClickOn(PurCtl(M, "NetchargeLBL")))
            Assert.Equal(10D, CDec(Val(PurCtl(M, "NetAmountLBL").Text)))
            Program.Answering(Sub(D)
                                  Dim N = CType(D, LanvaTec.MASTER_NETCHARGES)
                                  N.DGV.Rows.Add()
                                  PurEditCell(N.DGV, "Type", "add")
                                  ' The account typed into its cell is looked up as it is typed; ending the edit takes it.
                                  N.DGV.CurrentCell = N.DGV.Rows(0).Cells("Account")
                                  N.DGV.BeginEdit(True)
                                  N.DGV.EditingControl.Text = "PUR FREIGHT"
                                  Application.DoEvents()
                                  N.DGV.EndEdit()
                                  PurEditCell(N.DGV, "Amount", "5")
                                  N.OK_Button.PerformClick()
                              End Sub, Sub() Session.ClickOn(PurCtl(M, "NetchargeLBL")))
            Assert.Equal(15D, CDec(Val(PurCtl(M, "NetAmountLBL").Text)))
            Dim Shown = PurSave(M, "BTNSave")
            Dim VNo = SingleString("Select VNo From Purchase_Header Where RefVNo='" & PurRefVNo & "'")
            Assert.True(VNo <> "", String.Join(" // ", Shown))
            Assert.Equal(5D, SingleDecimal("Select Netcharges From Purchase_Header Where VNo='" & VNo & "'"))
            Assert.Equal("ADD/5.00/5.00/" & Freight, SingleString("Select Type+'/'+CONVERT(nvarchar(20),Debit)+'/'+CONVERT(nvarchar(20),Amount)+'/'+CONVERT(nvarchar(20),IsNull(Account,0)) From Netcharges_Body Where VNo='" & VNo & "'"))
            Assert.Equal(15D, SingleDecimal("Select Sum(Credit)-Sum(Debit) From Report_Ledger Where AccountID=" & PurSupplierID & " And VNo='" & VNo & "'"))
        Finally
            PurClose(M)
        End Try
    End Sub

    ' Barcode Print (the grid's menu) lists the bill's batch lines and prints one label a unit.
    <Fact>
    Public Sub BarcodePrintFromThePurchaseGivesALabelForEachUnitOfTheBatch()
        Dim M = PurOpen(Function(F) F.PI_PURCHASEINVOICE)
        Try
            Dim Batch = PurNewBatchNo()
            PurScan(M, Batch)
            PurEditCell(PurGrid(M), "Quantity", "3")
            Dim Labels As New List(Of String())
            Program.Answering(Sub(D)
                                  Dim B = CType(D, LanvaTec.BARCODE_PRINT)
                                  B.BTN_OK.PerformClick()
                                  Labels.AddRange(B.Labels)
                                  If B.Visible Then B.Close()
                              End Sub, Sub() CType(PurCtl(M, "BTNBarcodePrint"), ToolStripMenuItem).PerformClick())
            Assert.Equal(3, Labels.Count)
            Assert.All(Labels, Sub(L) Assert.Equal({PurProduct, Batch}, L.Take(2).ToArray))
        Finally
            PurClose(M)
        End Try
    End Sub

    ' The grid's product lookup follows the typing: the product's short name typed into the Product cell lists it,
    ' and ending the edit takes it and opens the batch dialog for its new batch.
    <Fact>
    Public Sub ProductTypedIntoTheGridIsLookedUpAsItIsTyped()
        Dim M = PurOpen(Function(F) F.PI_PURCHASEINVOICE)
        Try
            Dim G = PurGrid(M), L = CType(PurCtl(M, "CGrid"), DataGridView)
            Dim Batch = PurNewBatchNo()
            PurSetBatch(Batch)
            G.CurrentCell = G.Rows(0).Cells("Product")
            G.BeginEdit(True)
            G.EditingControl.Text = PurBarcode
            Application.DoEvents()
            Assert.True(L.Visible AndAlso L.RowCount > 0, "the lookup list shows no product")
            Assert.Equal(PurProduct, CStr(L.Rows(0).Cells("NAME").Value))
            ' Enter: the grid asks the cell's editor for the key, then ends the edit.
            CType(G.EditingControl, LanvaTec.NoEnterEditingControl).EditingControlWantsInputKey(Keys.Enter, False)
            Program.Answering(AddressOf PurAnswer, Sub() G.EndEdit())
            Application.DoEvents()
            Assert.Equal(PurProduct, CStr(G.Rows(0).Cells("Product").Value))
            Assert.Equal(Batch, CStr(G.Rows(0).Cells("BatchNO").Value))
            Assert.Equal(SingleInteger("Select ID From Master_BatchList Where BatchNo='" & Batch & "'", False), CInt(Val(G.Rows(0).Cells("BatchNO").Tag)))
        Finally
            PurClose(M)
        End Try
    End Sub

    ' The product's short name typed into the grid's Product cell, Down into the lookup list and Enter there: the
    ' product is taken and its batch picked in the batch list (one dialog, no new batch asked for); the bill saves
    ' and no window is left open or disabled.
    <Fact>
    Public Sub ProductPickedFromTheLookupListWithDownAndEnterGetsItsBatchAndIsSaved()
        Dim M = PurOpen(Function(F) F.PI_PURCHASEINVOICE)
        Try
            Dim G = PurGrid(M), L = CType(PurCtl(M, "CGrid"), DataGridView)
            Dim BatchID = SingleInteger("Select ID From Master_BatchList Where BatchNo='PURB0'", False)
            PurPickSupplier(M)
            G.Focus()
            G.CurrentCell = G.Rows(0).Cells("Product")
            G.BeginEdit(True)
            G.EditingControl.Text = PurBarcode
            Application.DoEvents()
            Dim Dialogs As New List(Of String)
            Program.Answering(Sub(D)
                                  Dialogs.Add(D.GetType().Name & " " & D.AccessibleDescription)
                                  If TypeOf D Is LanvaTec.MASTER_BATCH AndAlso D.AccessibleDescription = "SELECT" Then
                                      ' The batch list: the batch's row is chosen and Enter pressed on it.
                                      Dim B = CType(D, LanvaTec.MASTER_BATCH)
                                      B.DGV.Focus()
                                      B.DGV.CurrentCell = B.DGV.Rows.Cast(Of DataGridViewRow).First(Function(R) CInt(R.Tag) = BatchID).Cells("BatchNo")
                                      PurKey(Keys.Enter)
                                      If B.Visible Then B.Close() ' not taken: closed, so the checks below fail rather than hang
                                  Else
                                      PurAnswer(D)
                                  End If
                              End Sub, Sub()
                                           PurKey(Keys.Down)
                                           Assert.True(L.Focused AndAlso L.RowCount = 1, "Down did not go into the lookup list")
                                           PurKey(Keys.Enter)
                                       End Sub)
            Assert.Equal({"MASTER_BATCH SELECT"}, Dialogs)
            Assert.Equal(PurProduct, CStr(G.Rows(0).Cells("Product").Value))
            Assert.Equal("PURB0", CStr(G.Rows(0).Cells("BatchNO").Value))
            Assert.Equal(BatchID, CInt(Val(G.Rows(0).Cells("BatchNO").Tag)))
            PurEditCell(G, "Quantity", "2")
            Dim Stock = SingleDecimal("Select IsNull(Sum(Receipt)-Sum(Issued),0) From StockLedger Where BatchNo=" & BatchID)
            Dim Shown = PurSave(M, "BTNSave")
            Dim VNo = SingleString("Select VNo From Purchase_Header Where RefVNo='" & PurRefVNo & "'")
            Assert.True(VNo <> "", String.Join(" // ", Shown))
            Assert.Equal(2D, SingleDecimal("Select Quantity From Purchase_Body Where VNo='" & VNo & "' And BatchNo=" & BatchID))
            Assert.Equal(Stock + 2D, SingleDecimal("Select IsNull(Sum(Receipt)-Sum(Issued),0) From StockLedger Where BatchNo=" & BatchID))
        Finally
            PurClose(M)
        End Try
        Assert.DoesNotContain(Application.OpenForms.Cast(Of Form), Function(F) F.Modal)
        Assert.True(Program.MainForm().Enabled)
    End Sub

    ' Saves a bill of one kind (ribbon item) for the supplier (or the account the screen starts with) with two units
    ' of a new batch: returns its number and batch ID, having checked its header, line and the batch's stock
    ' (Stock: what the bill moves).
    Private Function PurSaveKind(ByVal Item As Func(Of LanvaTec.MAINFORM, BarItem), ByVal Table As String, ByVal Supplier As Boolean, Optional ByVal Stock As Decimal = 0D) As Tuple(Of String, Integer)
        Dim M = PurOpen(Item)
        Try
            Dim Batch = PurNewBatchNo()
            If Supplier Then PurPickSupplier(M)
            PurScan(M, Batch)
            PurEditCell(PurGrid(M), "Quantity", "2")
            Dim VNo = CStr(PurCtl(M, "TInvoice").Text)
            Dim Account = CInt(Val(PurCtl(M, "TAccount").Tag))
            Dim RowError = PurGrid(M).Rows(0).ErrorText
            Dim Shown = PurSave(M, "BTNSave")
            Assert.True(SingleInteger("Select Count(*) From " & Table & "_Header Where VNo='" & VNo & "' And Account=" & Account, False) = 1, String.Join(" // ", Shown) & " " & RowError)
            If Supplier Then Assert.Equal(PurSupplierID, Account)
            Dim BatchID = SingleInteger("Select ID From Master_BatchList Where BatchNo='" & Batch & "'", False)
            Assert.Equal(2D, SingleDecimal("Select Quantity From " & Table & "_Body Where VNo='" & VNo & "' And BatchNo=" & BatchID))
            Assert.Equal(20D, SingleDecimal("Select NetAmount From " & Table & "_Body Where VNo='" & VNo & "' And BatchNo=" & BatchID))
            Assert.Equal(Stock, SingleDecimal("Select IsNull(Sum(Receipt)-Sum(Issued),0) From StockLedger Where BatchNo=" & BatchID))
            Assert.Equal(1, PurGrid(M).RowCount)
            Return Tuple.Create(VNo, BatchID)
        Finally
            PurClose(M)
        End Try
    End Function
End Class

' Drives the purchase screens as a user does and answers their dialogs.
Public Module PurchaseScreen
    Public Const PurSupplier As String = "PUR SUPPLIER"
    Public Const PurProduct As String = "PUR PRODUCT A"
    Public Const PurBarcode As String = "PURA"
    Public Const PurRefVNoPrefix As String = "PURREF"
    Public PurRefVNo As String = ""
    Private Estimate As String = ""
    Private Batch As String = ""

    Public ReadOnly Property PurProductID As Integer
        Get
            Return SingleInteger("Select ID From Master_Product Where Name='" & PurProduct & "'", False)
        End Get
    End Property

    ' Search: the bill list is answered with the voucher number.
    Public Sub PurFind(ByVal M As Form, ByVal VNo As String)
        Program.Answering(Sub(D)
                              Dim S = CType(D, LanvaTec.frmSearchdialog)
                              S.SEARCHTXT.Text = VNo
                              Session.ClickOn(S.BTN_OK)
                          End Sub, Sub() Session.ClickOn(PurCtl(M, "BTNSearch")))
    End Sub

    Public ReadOnly Property PurSupplierID As Integer
        Get
            Return SingleInteger("Select ID From Master_Account Where Name='" & PurSupplier & "'", False)
        End Get
    End Property

    ' The supplier and a batch-kept product with a first batch: what the supplier and product masters would have made.
    Public Sub PurFixture()
        If SingleInteger("Select Count(*) From Master_Account Where Name='" & PurSupplier & "'", False) = 0 Then
            Cmd_Execute("INSERT INTO Master_Account (Name, Shortname, FullName, AccountType, IsGroup, Parent, Root, Child, Status, City) VALUES ('" & PurSupplier & "','" & PurSupplier & "','" & PurSupplier & "',4,0,'SUNDRY CREDITORS','SUNDRY CREDITORS','" & PurSupplier & "',1,'PURCITY')")
        End If
        If SingleInteger("Select Count(*) From Master_Product Where Name='" & PurProduct & "'", False) = 0 Then
            Cmd_Execute("INSERT INTO Master_Product (Name, Shortname, Barcode, Batch, IsGroup, Status, Parent, Root, Purchaserate, SalesRate, Mrp) VALUES ('" & PurProduct & "','" & PurBarcode & "','" & PurBarcode & "',1,0,0,'PUR GROUP','PUR GROUP',10,15,16)")
            Cmd_Execute("INSERT INTO Master_BatchList (BatchNo, Product, Purchaserate, SalesRate, Mrp, Discount, FreeProductQty) VALUES ('PURB0', (Select ID From Master_Product Where Name='" & PurProduct & "'), 9, 14, 16, 0, 0)")
            Cmd_Execute("INSERT INTO Master_Unit (Name) VALUES ('PURNOS')")
            Cmd_Execute("INSERT INTO Master_Pricelist (ProductName, Unit, Qty, Purchaserate, SalesRate, MRPRate) VALUES ((Select ID From Master_Product Where Name='" & PurProduct & "'), (Select Max(ID) From Master_Unit Where Name='PURNOS'), 1, 10, 15, 16)")
            Cmd_Execute("UPDATE Master_Product SET DefaultUnit=(Select Max(ID) From Master_Pricelist Where ProductName=Master_Product.ID) Where Name='" & PurProduct & "'")
        End If
    End Sub

    Public Function PurNewBatchNo() As String
        Return "PB" & (Now.Ticks \ 10000 Mod 100000000).ToString()
    End Function

    ' A purchase invoice saved with a new batch of the purchase product; the batch number is returned.
    Public Function PurBoughtBatch() As String
        Dim M = PurOpen(Function(X) X.PI_PURCHASEINVOICE)
        Dim Batch = PurNewBatchNo()
        Try
            PurPickSupplier(M) : PurScan(M, Batch) : PurSave(M, "BTNSave")
        Finally
            PurClose(M)
        End Try
        Return Batch
    End Function

    ' Logs in, clicks the ribbon item and returns the purchase screen it opened.
    Public Function PurOpen(ByVal Item As Func(Of LanvaTec.MAINFORM, BarItem), Optional ByVal Login As Boolean = True) As Form
        If Login Then Session.Login("ADMIN", "admin")
        PurFixture()
        Dim F = Program.MainForm()
        Dim Before = F.MdiChildren.ToList()
        Session.Click(Item(F))
        Dim Opened = F.MdiChildren.Except(Before).ToList()
        Assert.Single(Opened)
        Return Opened(0)
    End Function

    ' Clears the screen's lines (as Delete on each line does) and closes it.
    Public Sub PurClose(ByVal M As Form)
        CType(M, Object).PGrid.Rows.Clear()
        Program.Answering(Sub(D) If Session.MessageText(D) IsNot Nothing Then Program.Press(D, "OK"), Sub() M.Close())
        Application.DoEvents()
        Assert.DoesNotContain(M, Program.MainForm().MdiChildren)
    End Sub

    ' SUPPLIER: the supplier search is answered with the supplier's name.
    Public Sub PurPickSupplier(ByVal M As Form)
        Program.Answering(Sub(D)
                              Dim S = CType(D, LanvaTec.frmSearchdialog)
                              S.SEARCHTXT.Text = PurSupplier
                              Session.ClickOn(S.BTN_OK)
                          End Sub, Sub() Session.ClickOn(PurCtl(M, "TAccount")))
        Assert.Equal(PurSupplier, PurCtl(M, "TAccount").Text)
    End Sub

    ' The batch number the batch dialog is answered with.
    Public Sub PurSetBatch(ByVal BatchNo As String)
        Batch = BatchNo
    End Sub

    ' The product's barcode read into the grid: the batch dialog opens in NEW mode and a new batch is made with its
    ' purchase rate 10, sales rate 15 and MRP 16.
    Public Sub PurScan(ByVal M As Form, ByVal BatchNo As String)
        Batch = BatchNo
        Dim Found As Boolean
        Program.Answering(AddressOf PurAnswer, Sub() Found = CType(M, Object).BARCODESEARCH(PurBarcode, "Grid"))
        Assert.True(Found)
    End Sub

    ' Types Value into the named cell of the first line and ends the edit.
    Public Sub PurEditCell(ByVal G As DataGridView, ByVal Column As String, ByVal Value As String)
        G.CurrentCell = G.Rows(0).Cells(Column)
        G.BeginEdit(True)
        G.EditingControl.Text = Value
        G.EndEdit()
        Application.DoEvents()
    End Sub

    ' Presses Save (or Print); the supplier's bill number, its date and the estimate amount are answered.
    Public Function PurSave(ByVal M As Form, ByVal Button As String) As List(Of String)
        PurRefVNo = PurRefVNoPrefix & PurNewBatchNo()
        Estimate = PurCtl(M, "NetAmountLBL").Text
        Dim Shown As New List(Of String)
        Program.Answering(Sub(D)
                              If Session.MessageText(D) IsNot Nothing Then Shown.Add(Session.MessageText(D))
                              PurAnswer(D)
                          End Sub, Sub() Session.ClickOn(PurCtl(M, Button)))
        Return Shown
    End Function

    Public Sub PurAnswer(ByVal D As Form)
        If Session.MessageText(D) IsNot Nothing Then
            Program.Press(D, If(Program.Controls(D).OfType(Of Button)().Any(Function(B) B.Text.Replace("&", "") = "Yes"), "Yes", "OK"))
        ElseIf TypeOf D Is LanvaTec.MASTER_BATCH Then
            Dim B = CType(D, LanvaTec.MASTER_BATCH)
            If B.DGV.RowCount = 0 Then B.DGV.Rows.Add()
            Dim Row = B.DGV.Rows(0)
            Row.Cells("BatchNo").Value = Batch
            Row.Cells("BPurchaserate").Value = 10
            Row.Cells("BSalesrate").Value = 15
            Row.Cells("BMrp").Value = 16
            B.BTN_CHANGE.PerformClick()
            If B.DialogResult <> DialogResult.OK Then B.DialogResult = DialogResult.Cancel
        ElseIf TypeOf D Is LanvaTec.DATESEARCH Then
            CType(D, LanvaTec.DATESEARCH).OK_Button.PerformClick()
        ElseIf TypeOf D Is LanvaTec.PASSWORDFORM Then
            CType(D, LanvaTec.PASSWORDFORM).TextBox1.Text = "admin"
            CType(D, LanvaTec.PASSWORDFORM).OK_Button.PerformClick()
        ElseIf TypeOf D Is LanvaTec.PurchaseForm Then
            Dim P = CType(D, LanvaTec.PurchaseForm)
            P.TBillNo.Text = PurRefVNo
            P.TAmount.Text = Estimate
            P.OK_Button.PerformClick()
        ElseIf D.Text = "PURCHASE VNO" OrElse D.Text = "Netamount" OrElse D.Text = "Code" Then
            Program.Controls(D).OfType(Of TextBox)().First().Text = If(D.Text = "PURCHASE VNO", PurRefVNo, If(D.Text = "Netamount", Estimate, ""))
            Program.Press(D, "OK")
        Else
            D.Close()
        End If
    End Sub

    ' SUPERPURCHASE set as General Option saves it (its list and its button), behind the admin password.
    Public Sub PurSetOption(ByVal Value As String)
        Program.Answering(Sub(D)
                              If TypeOf D Is LanvaTec.Agency_GENERALOPTION Then
                                  Dim G = CType(D, LanvaTec.Agency_GENERALOPTION)
                                  G.TXT_SUPERPURCHASE.SelectedIndex = G.TXT_SUPERPURCHASE.Items.IndexOf(Value)
                                  Session.ClickOn(G.BTN_SUPERPURCHASE)
                                  G.Close()
                              Else
                                  PurAnswer(D)
                              End If
                          End Sub, Sub() Session.Click(Program.MainForm().Menu_GeneralOption))
        Assert.Equal(Value, SingleString("Select Value1 From General_Settings Where Description='SUPERPURCHASE'"))
    End Sub

    ' A key pressed on the control that has the focus, as the keyboard gives it: the key-down message goes through the
    ' message loop, and the key-up follows to whatever has the focus once the key-down has been handled.
    Public Sub PurKey(ByVal K As Keys)
        Dim Flags = Reflection.BindingFlags.Static Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public
        Dim X = GetType(Control).Assembly.GetType("System.Windows.Forms.XplatUI")
        Dim Msg = GetType(Control).Assembly.GetType("System.Windows.Forms.Msg")
        Dim Post = X.GetMethod("PostMessage", Flags, Nothing, {GetType(IntPtr), Msg, GetType(IntPtr), GetType(IntPtr)}, Nothing)
        Dim Focus = Function() X.GetMethod("GetFocus", Flags).Invoke(Nothing, Nothing)
        Post.Invoke(Nothing, {Focus(), [Enum].ToObject(Msg, &H100), New IntPtr(CInt(K)), IntPtr.Zero})
        Program.MainForm().BeginInvoke(Sub() Post.Invoke(Nothing, {Focus(), [Enum].ToObject(Msg, &H101), New IntPtr(CInt(K)), IntPtr.Zero}))
        Application.DoEvents()
        Application.DoEvents()
    End Sub

    ' A control of a screen by its name (several are Private on the screens).
    Public Function PurCtl(ByVal F As Object, ByVal Name As String) As Object
        Dim T As Type = F.GetType()
        Dim Flags = Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.DeclaredOnly Or Reflection.BindingFlags.IgnoreCase
        Do While T IsNot Nothing
            Dim Pi = T.GetProperty(Name, Flags)
            If Pi IsNot Nothing AndAlso GetType(System.ComponentModel.Component).IsAssignableFrom(Pi.PropertyType) Then Return Pi.GetValue(F)
            T = T.BaseType
        Loop
        Throw New MissingMemberException(F.GetType().Name, Name)
    End Function

    Public Function PurGrid(ByVal M As Form) As DataGridView
        Return CType(PurCtl(M, "PGrid"), DataGridView)
    End Function
End Module
