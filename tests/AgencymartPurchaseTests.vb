Imports System.Windows.Forms
Imports DevExpress.XtraBars
Imports LanvaTec.General_Class

' Purchases under General Option SUPERPURCHASE = AGENCYMART: MAINFORM.PurchaseGroup opens MASTER_PURCHASE_GST_NEW for
' every purchase kind. Saving without a supplier and save/find/delete of a purchase are in PurchaseTests.
Public Class AgencymartPurchaseTests

    ' Each kind is saved on its own voucher table with the stock effect of its kind, the supplier's
    ' ledger changes for a return only, and the bill is found again through Search.
    <Theory>
    <InlineData("PURCHASEORDER", 0)>
    <InlineData("PURCHASEPERFORMA", 0)>
    <InlineData("PURCHASERETURN", -1)>
    <InlineData("PURCHASEPERFORMARETURN", 0)>
    <InlineData("DAMAGED", -1)>
    <InlineData("OPENINGSTOCK", 1)>
    <InlineData("OPENINGSTOCKPERFORMA", 0)>
    Public Sub EachKindIsSavedWithItsStockEffectAndFoundAgain(ByVal Kind As String, ByVal Stock As Integer)
        Dim M = AgOpen(Kind)
        Try
            Dim Batch = PurNewBatchNo()
            PurPickSupplier(M)
            PurScan(M, Batch)
            Dim VNo = PurCtl(M, "TInvoice").Text
            Dim Shown = PurSave(M, "BTNSave")
            Assert.True(SingleInteger("Select Count(*) From " & Kind & "_Header Where VNo='" & VNo & "' And Account=" & PurSupplierID, False) = 1, String.Join(" // ", Shown))
            Dim BatchID = SingleInteger("Select ID From Master_BatchList Where BatchNo='" & Batch & "'", False)
            Assert.Equal(1D, SingleDecimal("Select Quantity From " & Kind & "_Body Where VNo='" & VNo & "' And BatchNo=" & BatchID))
            Assert.Equal(CDec(Stock), SingleDecimal("Select IsNull(Sum(Receipt)-Sum(Issued),0) From StockLedger Where BatchNo=" & BatchID))
            Dim Ledger = If(Kind = "PURCHASERETURN", 10D, 0D)
            Assert.Equal(Ledger, SingleDecimal("Select IsNull(Sum(Debit)-Sum(Credit),0) From Report_Ledger Where AccountID=" & PurSupplierID & " And VNo='" & VNo & "'"))
            Assert.Contains(VNo, AgFind(M, VNo))
            Assert.Equal(VNo, PurCtl(M, "TInvoice").Text)
            Assert.Equal(Batch, CStr(PurGrid(M).Rows(0).Cells("BatchNO").Value))
            Assert.Equal(PurSupplier, PurCtl(M, "TAccount").Text)
        Finally
            PurClose(M)
        End Try
    End Sub

    ' Edit: a bill found again is locked until Ctrl+E (as its status line tells); then its quantity is changed and
    ' saved over the same number, and stock and the supplier's ledger follow.
    <Fact>
    Public Sub FoundBillIsUnlockedWithCtrlEAndSavedOverTheSameNumber()
        Dim M = AgOpen("PURCHASE")
        Try
            Dim VNo = AgSavePurchase(M, PurNewBatchNo())
            PurFind(M, VNo)
            Assert.False(PurCtl(M, "BTNSave").Enabled)
            Assert.True(PurGrid(M).ReadOnly)
            Sales.SalesCtrlKey(M, Keys.E)
            Assert.True(PurCtl(M, "BTNSave").Enabled)
            PurEditCell(PurGrid(M), "Quantity", "3")
            Dim Shown = PurSave(M, "BTNSave")
            Assert.Equal(1, SingleInteger("Select Count(*) From Purchase_Header Where VNo='" & VNo & "'", False))
            Assert.True(3D = SingleDecimal("Select Sum(Quantity) From Purchase_Body Where VNo='" & VNo & "'"), String.Join(" // ", Shown))
            Assert.Equal(3D, SingleDecimal("Select Sum(Receipt)-Sum(Issued) From StockLedger Where VNo='" & VNo & "' And Type='PURCHASE'"))
            Assert.Equal(30D, SingleDecimal("Select Sum(Credit)-Sum(Debit) From Report_Ledger Where AccountID=" & PurSupplierID & " And VNo='" & VNo & "'"))
        Finally
            PurClose(M)
        End Try
    End Sub

    ' Net charges: a charge entered in the net charges dialog is counted in the bill's total and saved with it.
    <Fact>
    Public Sub NetChargesAreCountedInTheTotalAndSavedWithTheBill()
        Dim M = AgOpen("PURCHASE")
        Try
            PurPickSupplier(M)
            PurScan(M, PurNewBatchNo())
            Program.Answering(Sub(D)
                                  If TypeOf D Is LanvaTec.MASTER_NETCHARGES3 Then
                                      Dim N = CType(D, LanvaTec.MASTER_NETCHARGES3)
                                      Dim Row = N.DGV.Rows.Cast(Of DataGridViewRow).First(Function(R) CStr(R.Cells("Account").Value) = AgCharge)
                                      Row.Cells("Amount").Value = 5
                                      N.Sub_total()
                                      Session.ClickOn(N.OK_Button)
                                  Else
                                      PurAnswer(D)
                                  End If
                              End Sub, Sub() Session.ClickOn(PurCtl(M, "BTNNetcharges")))
            Assert.Equal(5D, CDec(Val(PurCtl(M, "NetchargeLBL").Text)))
            Assert.Equal(15D, CDec(Val(PurCtl(M, "NetAmountLBL").Text)))
            Dim VNo = PurCtl(M, "TInvoice").Text
            Dim Shown = PurSave(M, "BTNSave")
            Assert.True(5D = SingleDecimal("Select IsNull(Netcharges,0) From Purchase_Header Where VNo='" & VNo & "'"), String.Join(" // ", Shown))
            Assert.Equal(15D, SingleDecimal("Select InvoiceValue From Purchase_Header Where VNo='" & VNo & "'"))
            Dim ChargeID = SingleInteger("Select ID From Master_Account Where Name='" & AgCharge & "'", False)
            Assert.Equal(5D, SingleDecimal("Select Sum(Amount) From Netcharges_Body Where VNo='" & VNo & "' And Account=" & ChargeID))
            Assert.Equal(15D, SingleDecimal("Select Sum(Credit)-Sum(Debit) From Report_Ledger Where AccountID=" & PurSupplierID & " And VNo='" & VNo & "'"))
        Finally
            PurClose(M)
        End Try
    End Sub

    ' Rounding: a bill whose total ends in exactly .5 (1.25 units at 10) is rounded up, on the screen and on the
    ' saved bill.
    <Fact>
    Public Sub ATotalEndingInAHalfIsRoundedUpOnTheBill()
        Dim M = AgOpen("PURCHASE")
        Try
            PurPickSupplier(M)
            PurScan(M, PurNewBatchNo())
            PurEditCell(PurGrid(M), "Quantity", "1.25")
            Assert.Equal(12.5D, CDec(Val(PurCtl(M, "NetAmountLBL").Text)))
            Assert.Equal("13", PurCtl(M, "LInvoicevalue").Text)
            Dim VNo = PurCtl(M, "TInvoice").Text
            Dim Shown = PurSave(M, "BTNSave")
            Assert.True(13D = SingleDecimal("Select InvoiceValue From Purchase_Header Where VNo='" & VNo & "'"), String.Join(" // ", Shown))
        Finally
            PurClose(M)
        End Try
    End Sub

    ' Return adjustment: saving a purchase return opens the bill adjustment, and the amount set against a purchase
    ' bill of the supplier is kept (ReturnBillAdjustment_Body) and clears that bill's balance. Escape on the bill
    ' adjustment cancels it: that return is saved with no adjustment.
    <Fact>
    Public Sub PurchaseReturnIsAdjustedAgainstThePurchaseBill()
        Dim M = AgOpen("PURCHASE")
        Dim Bill As String
        Dim Batch = PurNewBatchNo()
        Try
            Bill = AgSavePurchase(M, Batch)
        Finally
            PurClose(M)
        End Try
        M = AgOpen("PURCHASERETURN", False)
        Try
            PurPickSupplier(M)
            PurScan(M, PurNewBatchNo())
            Dim Escaped = PurCtl(M, "TInvoice").Text
            Program.Answering(Sub(D)
                                  If TypeOf D Is LanvaTec.MASTER_RETURNADJUSTMENTS Then
                                      ' Escape, as the dialog's key handling hands it to the form.
                                      GetType(Form).GetMethod("ProcessDialogKey", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(D, {Keys.Escape})
                                  Else
                                      PurAnswer(D)
                                  End If
                              End Sub, Sub() Session.ClickOn(PurCtl(M, "BTNSave")))
            Assert.Equal(1, SingleInteger("Select Count(*) From PURCHASERETURN_Header Where VNo='" & Escaped & "'", False))
            Assert.Equal(0, SingleInteger("Select Count(*) From ReturnBillAdjustment_Body Where VNo='" & Escaped & "'", False))
            PurPickSupplier(M)
            PurScan(M, PurNewBatchNo())
            Dim VNo = PurCtl(M, "TInvoice").Text
            Dim Listed As New List(Of String)
            Program.Answering(Sub(D)
                                  If TypeOf D Is LanvaTec.MASTER_RETURNADJUSTMENTS Then
                                      Dim A = CType(D, LanvaTec.MASTER_RETURNADJUSTMENTS)
                                      For Each R As DataGridViewRow In A.PGrid.Rows
                                          Listed.Add(CStr(R.Cells("VNo").Value))
                                          R.Cells("Amount").Value = If(CStr(R.Cells("VNo").Value) = Bill, 10, 0)
                                          If CStr(R.Cells("VNo").Value) = Bill Then A.PGrid.CurrentCell = R.Cells("VNo")
                                      Next
                                      Session.ClickOn(A.OK_Button)
                                  Else
                                      PurAnswer(D)
                                  End If
                              End Sub, Sub() Session.ClickOn(PurCtl(M, "BTNSave")))
            Assert.Contains(Bill, Listed)
            Assert.Equal(1, SingleInteger("Select Count(*) From PURCHASERETURN_Header Where VNo='" & VNo & "'", False))
            Assert.Equal(10D, SingleDecimal("Select Sum(Amount) From ReturnBillAdjustment_Body Where VNo='" & VNo & "' And TowardsVNo='" & Bill & "' And Mode='DEBIT' And Account=" & PurSupplierID))
            Assert.Equal(0D, SingleDecimal("Select Sum(Balance) From Balancevoucher Where VNo='" & Bill & "'"))
        Finally
            PurClose(M)
        End Try
    End Sub

    ' Supplier bill details: the supplier's bill number and date entered in the bill details dialog are saved on the
    ' purchase.
    <Fact>
    Public Sub SupplierBillDetailsAreSavedOnThePurchase()
        Dim M = AgOpen("PURCHASE")
        Try
            PurPickSupplier(M)
            PurScan(M, PurNewBatchNo())
            Dim BillNo = "SUPBILL" & PurNewBatchNo()
            Program.Answering(Sub(D)
                                  If TypeOf D Is LanvaTec.PurchaseForm Then
                                      Dim P = CType(D, LanvaTec.PurchaseForm)
                                      Assert.Equal(PurSupplier, P.Supplier.Text)
                                      P.TBillNo.Text = BillNo
                                      P.TDate.DateTime = New Date(2026, 12, 1)
                                      P.TAmount.Text = "10"
                                      P.OK_Button.PerformClick()
                                  Else
                                      PurAnswer(D)
                                  End If
                              End Sub, Sub() Session.ClickOn(PurCtl(M, "RefVNO")))
            Assert.Equal(BillNo, PurCtl(M, "RefVNO").Text)
            Assert.Equal("01/12/2026", PurCtl(M, "RefDate").Text)
            Dim VNo = PurCtl(M, "TInvoice").Text
            PurSave(M, "BTNSave")
            Assert.Equal(BillNo, SingleString("Select RefVNo From Purchase_Header Where VNo='" & VNo & "'"))
            Assert.Equal(10D, SingleDecimal("Select ESTIMATEVALUE From Purchase_Header Where VNo='" & VNo & "'"))
        Finally
            PurClose(M)
        End Try
    End Sub

    ' Print and re-print: Print saves the bill and prints it; the bill found again is printed once more by Re-Print.
    <Fact>
    Public Sub PrintAndRePrintPrintTheBill()
        Dim M = AgOpen("PURCHASE")
        Try
            PurPickSupplier(M)
            PurScan(M, PurNewBatchNo())
            Dim VNo = PurCtl(M, "TInvoice").Text
            Dim Shown As List(Of String) = Nothing
            Dim Printed = Program.Prints(Sub() Shown = PurSave(M, "BTNPrint"))
            Assert.True(1 = SingleInteger("Select Count(*) From Purchase_Header Where VNo='" & VNo & "'", False), String.Join(" // ", Shown))
            Assert.Single(Printed)
            PurFind(M, VNo)
            Assert.True(PurCtl(M, "BTNReprint").Visible)
            Assert.Equal(Printed, Program.Prints(Sub() Program.Answering(AddressOf PurAnswer, Sub() Session.ClickOn(PurCtl(M, "BTNReprint")))))
        Finally
            PurClose(M)
        End Try
    End Sub

    ' Barcode print: the purchase's lines are listed in the barcode dialog and their labels printed.
    <Fact>
    Public Sub BarcodeLabelsArePrintedFromThePurchase()
        Dim M = AgOpen("PURCHASE")
        Try
            PurPickSupplier(M)
            PurScan(M, PurNewBatchNo())
            PurEditCell(PurGrid(M), "Quantity", "2")
            Dim Labels As List(Of String()) = Nothing
            Dim Printed = Program.Prints(Sub() Program.Answering(Sub(D)
                                  If TypeOf D Is LanvaTec.BARCODE_PRINT Then
                                      Dim B = CType(D, LanvaTec.BARCODE_PRINT)
                                      B.CPreview.Checked = False
                                      Session.ClickOn(B.BTN_OK)
                                      Labels = B.Labels
                                  Else
                                      PurAnswer(D)
                                  End If
                              End Sub, Sub() CType(PurCtl(M, "BTNBarcodePrint"), ToolStripMenuItem).PerformClick()))
            Assert.NotNull(Labels)
            Assert.Equal(2, Labels.Count)
            Assert.Equal(PurProduct, Labels(0)(0))
            Assert.StartsWith("Barcode_", Printed.Single)
        Finally
            PurClose(M)
        End Try
    End Sub

    ' Multple_String_Box: "#" typed in a line's barcode cell opens the text box; the code entered there is read
    ' into the line (here a new batch of the product replaces the line's batch).
    <Fact>
    Public Sub HashInTheBarcodeCellAsksForTheCode()
        Dim M = AgOpen("PURCHASE", True, "Barcode")
        Try
            PurPickSupplier(M)
            PurScan(M, PurNewBatchNo())
            Dim Batch = PurNewBatchNo() & "M"
            Dim Asked As Boolean
            Program.Answering(Sub(D)
                                  If TypeOf D Is LanvaTec.Multple_String_Box Then
                                      Asked = True
                                      CType(D, LanvaTec.Multple_String_Box).TxtBOX.Text = PurBarcode
                                      CType(D, LanvaTec.Multple_String_Box).OK.PerformClick()
                                  Else
                                      PurSetBatch(Batch) : PurAnswer(D)
                                  End If
                              End Sub, Sub() PurEditCell(PurGrid(M), "Barcode", "#"))
            Assert.True(Asked, PurGrid(M).RowCount & "/" & CStr(PurGrid(M).Rows(0).Cells("Barcode").Value))
            Assert.Equal(2, PurGrid(M).RowCount)
            Assert.Equal(PurProduct, CStr(PurGrid(M).Rows(0).Cells("Product").Value))
            Assert.Equal(Batch, CStr(PurGrid(M).Rows(0).Cells("BatchNO").Value))
            Assert.Equal(10D, CDec(Val(PurCtl(M, "NetAmountLBL").Text)))
        Finally
            PurClose(M)
        End Try
    End Sub

    ' Import of a purchase order into a purchase: the order's lines are brought into a new purchase, which is saved as a
    ' purchase (after Ctrl+E) and takes the order's place.
    <Fact>
    Public Sub PurchaseOrderIsImportedIntoAPurchase()
        Dim M = AgOpen("PURCHASEORDER")
        Dim Order As String
        Dim Batch = PurNewBatchNo()
        Try
            PurPickSupplier(M)
            PurScan(M, Batch)
            Order = PurCtl(M, "TInvoice").Text
            PurSave(M, "BTNSave")
            Assert.Equal(1, SingleInteger("Select Count(*) From PURCHASEORDER_Header Where VNo='" & Order & "'", False))
        Finally
            PurClose(M)
        End Try
        M = AgOpen("PURCHASE", False)
        Try
            Program.Answering(Sub(D)
                                  If TypeOf D Is LanvaTec.frmSearchdialog Then
                                      Dim S = CType(D, LanvaTec.frmSearchdialog)
                                      S.SEARCHTXT.Text = Order
                                      Session.ClickOn(S.BTN_OK)
                                  Else
                                      PurAnswer(D)
                                  End If
                              End Sub, Sub() CType(PurCtl(M, "BTN_Purchaseorder"), ToolStripMenuItem).PerformClick())
            Assert.Equal(Batch, CStr(PurGrid(M).Rows(0).Cells("BatchNO").Value))
            Assert.Equal(PurSupplier, PurCtl(M, "TAccount").Text)
            Sales.SalesCtrlKey(M, Keys.E)
            Dim VNo = PurCtl(M, "TInvoice").Text
            Assert.NotEqual(Order, VNo)
            Dim Shown = PurSave(M, "BTNSave")
            Dim BatchID = SingleInteger("Select ID From Master_BatchList Where BatchNo='" & Batch & "'", False)
            Assert.True(1D = SingleDecimal("Select Sum(Quantity) From Purchase_Body Where VNo='" & VNo & "' And BatchNo=" & BatchID), String.Join(" // ", Shown))
            Assert.Equal(1D, SingleDecimal("Select Sum(Receipt)-Sum(Issued) From StockLedger Where BatchNo=" & BatchID))
            Assert.Equal(0, SingleInteger("Select Count(*) From PURCHASEORDER_Header Where VNo='" & Order & "'", False))
        Finally
            PurClose(M)
        End Try
    End Sub

    ' The lookup list follows what is typed into a line's Product cell, so the product typed by name is the one
    ' put on the line. A Product cell left empty takes the list's first product (the batch product): its batch dialog
    ' cancelled, the line is marked as wanting its batch and takes another product. A batch product typed over it takes
    ' the batch picked in its dialog and the product's unit and tax, and the line is saved with them.
    <Fact>
    Public Sub TheProductTypedByNameIsPutOnTheLine()
        Dim M = AgOpen("PURCHASE")
        Try
            If SingleInteger("Select Count(*) From Master_Product Where Name='AG TEA'", False) = 0 Then
                Cmd_Execute("INSERT INTO Master_Product (Name, Shortname, Batch, IsGroup, Status, Parent, Root) VALUES ('AG TEA','ZAGT',0,0,0,'PUR GROUP','PUR GROUP')")
                Cmd_Execute("INSERT INTO Master_Pricelist (ProductName, Unit, Qty, Purchaserate, SalesRate, MRPRate) VALUES ((Select ID From Master_Product Where Name='AG TEA'), (Select Max(ID) From Master_Unit), 1, 20, 25, 26)")
                Cmd_Execute("UPDATE Master_Product SET DefaultUnit=(Select Max(ID) From Master_Pricelist Where ProductName=Master_Product.ID) Where Name='AG TEA'")
            End If
            Dim G = PurGrid(M), L = CType(PurCtl(M, "CGrid"), DataGridView)
            Dim Type = Function(Name As String) As String
                           G.CurrentCell = G.Rows(0).Cells("Product")
                           G.BeginEdit(False)
                           For Each C In Name
                               CType(G.EditingControl, TextBox).SelectedText = C.ToString()
                               Application.DoEvents()
                           Next
                           Dim Listed = If(L.Visible AndAlso L.RowCount > 0, CStr(L.Rows(0).Cells("NAME").Value), "")
                           G.EndEdit()
                           Application.DoEvents()
                           Return Listed
                       End Function
            Program.Answering(Sub(D) D.Close(), Sub() Assert.Equal(PurProduct, Type("")))
            Assert.Equal(PurProduct, CStr(G.Rows(0).Cells("Product").Value))
            Assert.Equal("Invalid BatchNO", G.Rows(0).Cells("BatchNO").ErrorText)
            Program.Answering(Sub(D) D.Close(), Sub() Assert.Equal("AG TEA", Type("AG TEA")))
            Assert.Equal(CStr(SingleInteger("Select ID From Master_Product Where Name='AG TEA'", False)), CStr(G.Rows(0).Cells("Product").Tag))
            Assert.Equal("BASE", CStr(G.Rows(0).Cells("BatchNO").Value))
            Dim Oil = Sales.SalesProduct("AG OIL", "AGOIL", 10, 5)
            Sales.SalesExec("UPDATE Master_Product SET Batch=1 Where ID=@P0", Oil)
            Sales.SalesExec("INSERT INTO Master_BatchList (BatchNo, Product, Purchaserate, SalesRate, Mrp, Discount, FreeProductQty) VALUES ('AGB1',@P0,8,10,10,0,0)", Oil)
            Program.Answering(Sub(D)
                                  If TypeOf D Is LanvaTec.MASTER_BATCH Then CType(D, LanvaTec.MASTER_BATCH).DGV.Focus() : PurKey(Keys.Enter) Else PurAnswer(D)
                              End Sub, Sub() Type("AG OIL"))
            PurPickSupplier(M)
            Dim VNo = PurCtl(M, "TInvoice").Text
            Dim Shown = PurSave(M, "BTNSave")
            Assert.True(1 = CInt(Sales.SalesScalar("Select Count(*) From Purchase_Body Where VNo=@P0 And Product=@P1 And Unit=(Select DefaultUnit From Master_Product Where ID=@P1) And Tax=(Select Tax From Master_Product Where ID=@P1)", VNo, Oil)), String.Join(" // ", Shown))
        Finally
            PurClose(M)
        End Try
    End Sub

    ' Stock location adjustment: from a line, the product's stock is moved between two locations.
    <Fact>
    Public Sub StockLocationAdjustmentMovesTheProductBetweenLocations()
        Dim M = AgOpen("PURCHASE")
        Try
            PurPickSupplier(M)
            PurScan(M, PurNewBatchNo())
            Dim Locations = Get_Datatable("Select ID From Master_Location Order By ID")
            Dim First = CInt(Locations.Rows(0)(0)), Second = CInt(Locations.Rows(1)(0))
            Dim Before1 = SingleDecimal("Select IsNull(Sum(Quantity),0) From Location_Transfer Where Product=" & PurProductID & " And Location=" & First)
            Dim Before2 = SingleDecimal("Select IsNull(Sum(Quantity),0) From Location_Transfer Where Product=" & PurProductID & " And Location=" & Second)
            Dim Shown As Boolean
            PurGrid(M).CurrentCell = PurGrid(M).Rows(0).Cells("Product")
            Program.Answering(Sub(D)
                                  If TypeOf D Is LanvaTec.StockLocation_Adjustment Then
                                      Dim A = CType(D, LanvaTec.StockLocation_Adjustment)
                                      Shown = (A.LProductName.Text = PurProduct)
                                      PurEditCell(A.DGV, "Transfer", "2")
                                      Session.ClickOn(A.BtnOK)
                                      If A.Visible Then A.Close()
                                  Else
                                      PurAnswer(D)
                                  End If
                              End Sub, Sub() CType(PurCtl(M, "LocationAdjustmentToolStripMenuItem"), ToolStripMenuItem).PerformClick())
            Assert.True(Shown)
            Assert.Equal(Before1 + 2D, SingleDecimal("Select IsNull(Sum(Quantity),0) From Location_Transfer Where Product=" & PurProductID & " And Location=" & First))
            Assert.Equal(Before2 - 2D, SingleDecimal("Select IsNull(Sum(Quantity),0) From Location_Transfer Where Product=" & PurProductID & " And Location=" & Second))
        Finally
            PurClose(M)
        End Try
    End Sub
End Class

' Opens the purchase screens under AGENCYMART and answers the dialogs the tests above add to PurchaseScreen's.
Public Module AgencymartPurchaseScreen
    Public Const AgCharge As String = "AG FREIGHT"

    ' Logs in, sets SUPERPURCHASE to AGENCYMART and clicks the ribbon item of the kind. Columns named in Shown are
    ' made visible in the kind's grid layout first, as Grid Adjustment does.
    Public Function AgOpen(ByVal Kind As String, Optional ByVal Login As Boolean = True, Optional ByVal Shown As String = "") As Form
        If Login Then
            Session.Login("ADMIN", "admin")
            PurSetOption("AGENCYMART")
        End If
        PurFixture()
        AgFixture()
        Dim Items As New Dictionary(Of String, Func(Of LanvaTec.MAINFORM, BarItem)) From {
            {"PURCHASE", Function(F) F.PI_PURCHASEINVOICE}, {"PURCHASERETURN", Function(F) F.PI_PURCHASERETURNINVOICE},
            {"PURCHASEPERFORMA", Function(F) F.PI_PURCHASEPERFORMAINVOICE}, {"PURCHASEORDER", Function(F) F.PI_PURCHASEORDERINVOICE},
            {"PURCHASEPERFORMARETURN", Function(F) F.AC_PURCHASERETURN_PERFORMA}, {"DAMAGED", Function(F) F.PI_DAMAGEDRETURN_INVOICE},
            {"OPENINGSTOCK", Function(F) F.PR_OPENING_STOCK}, {"OPENINGSTOCKPERFORMA", Function(F) F.PR_OPENINGSTOCK_PERFORMA}}
        Dim M = PurOpen(Items(Kind), False)
        Assert.IsType(Of LanvaTec.MASTER_PURCHASE_GST_NEW)(M)
        If Shown <> "" Then
            Dim Layout = "SM_" & PurCtl(M, "Salestype").Text
            If SingleInteger("Select Count(*) From GridAdjustment Where GridName='" & Layout & "' And Field='" & Shown & "'", False) = 0 Then
                Cmd_Execute("INSERT INTO GridAdjustment (GridName, Field, Width, LabelName, Visiblity, Display_At, Readonlyfield) VALUES ('" & Layout & "','" & Shown & "',80,'" & Shown & "',1,0,'False')")
                PurClose(M)
                M = PurOpen(Items(Kind), False)
            End If
        End If
        Return M
    End Function

    ' A purchase charges account (what the accounts master would have made) and two stock locations.
    Public Sub AgFixture()
        If SingleInteger("Select Count(*) From Master_Account Where Name='" & AgCharge & "'", False) = 0 Then
            Cmd_Execute("INSERT INTO Master_Account (Name, Shortname, FullName, AccountType, IsGroup, Parent, Root, Child, Status) VALUES ('" & AgCharge & "','" & AgCharge & "','" & AgCharge & "',10,0,'PURCHASE CHARGES','PURCHASE CHARGES','" & AgCharge & "',1)")
        End If
        Do While SingleInteger("Select Count(*) From Master_Location", False) < 2
            Cmd_Execute("INSERT INTO Master_Location (Name) VALUES ('AG LOCATION " & SingleInteger("Select Count(*) From Master_Location", False) + 1 & "')")
        Loop
    End Sub

    ' Saves a purchase of one unit of a new batch (rate 10) for the supplier and returns its number.
    Public Function AgSavePurchase(ByVal M As Form, ByVal Batch As String) As String
        PurPickSupplier(M)
        PurScan(M, Batch)
        Dim VNo = PurCtl(M, "TInvoice").Text
        Dim Shown = PurSave(M, "BTNSave")
        Assert.True(1 = SingleInteger("Select Count(*) From Purchase_Header Where VNo='" & VNo & "'", False), String.Join(" // ", Shown))
        Return VNo
    End Function

    ' Search: the bill list is shown and answered with the voucher number; the numbers it listed are returned.
    Public Function AgFind(ByVal M As Form, ByVal VNo As String) As List(Of String)
        Dim Listed As New List(Of String)
        Program.Answering(Sub(D)
                              Dim S = CType(D, LanvaTec.frmSearchdialog)
                              For Each R As DataGridViewRow In S.DGV.Rows
                                  If Not R.IsNewRow Then Listed.Add(CStr(R.Cells("VNo").Value))
                              Next
                              S.SEARCHTXT.Text = VNo
                              Session.ClickOn(S.BTN_OK)
                          End Sub, Sub() Session.ClickOn(PurCtl(M, "BTNSearch")))
        Return Listed
    End Function
End Module
