Imports System.Windows.Forms
Imports System.Drawing
Imports LanvaTec

' The product master (units, groups, locations, taxes, products with rates and photo, find, edit, delete), opening
' stock value, e-commerce items, production, internal transfer, location transfer, physical stock, indent entry: run
' from the Product ribbon as a user runs them; the stock ledger shows each move.
Public Class StockTests

    ' Unit, group and location from the product master's buttons; tax from the tax master (Restaurant ▸ KOT Product).
    <Fact>
    Public Sub UnitGroupLocationAndTaxAreCreatedFromTheirScreens()
        ' StkProductMaster logs in as ADMIN when needed and opens the product master from the
        ' ribbon. The buttons below open their dialogs on top of it.
        Dim Master = StockSteps.StkProductMaster()
        Dim Shown As New List(Of String)
        ' Each dialog is first checked as a message box. StkMessage records its text in Shown and
        ' presses Yes, so every "Stored" message lands in Shown in the order the screens save.
        StockSteps.StkAnswering(Sub(D)
                                    If StockSteps.StkMessage(D, Shown) Then Exit Sub
                                    If TypeOf D Is MASTER_UNIT Then
                                        Dim U = CType(D, MASTER_UNIT)
                                        ' New is pressed before the fields are filled, as a user
                                        ' starts a fresh unit. Quantity 12 is read back as text by
                                        ' the assertion below.
                                        StockSteps.StkPress(U.BTNNEW)
                                        U.NameTxt.Text = "STKBOX"
                                        U.QtyTxt.Text = "12"
                                        U.DescriptionTxt.Text = "STK BOX"
                                        StockSteps.StkPress(U.BTNSave)
                                        ' The unit screen is closed directly, while the group and
                                        ' location screens are closed with their own Close
                                        ' buttons.
                                        U.Close()
                                    ElseIf TypeOf D Is PRODUCTGROUP Then
                                        Dim G = CType(D, PRODUCTGROUP)
                                        G.NameTxt.Text = "STK GROCERY"
                                        G.BTNSave.PerformClick()
                                        G.BTNClose.PerformClick()
                                    ElseIf TypeOf D Is MASTER_LOCATION Then
                                        Dim L = CType(D, MASTER_LOCATION)
                                        L.NameTxt.Text = "STK GODOWN"
                                        L.BTNSave.PerformClick()
                                        L.BTNClose.PerformClick()
                                    End If
                                End Sub, Sub()
                                             ' The three buttons are clicked one after another in
                                             ' a single action. Each opens its dialog modally, so
                                             ' the handler answers the unit screen, then the group
                                             ' screen, then the location screen.
                                             Master.BTN_Unit.PerformClick()
                                             Master.MPGroup.PerformClick()
                                             Master.BTN_Location.PerformClick()
                                         End Sub)
        ' Messages raised while the master closes go to a throwaway list, so they cannot add to
        ' Shown.
        StockSteps.StkAnswering(Sub(D) StockSteps.StkMessage(D, New List(Of String)), Sub() Master.Close())
        ' StkTax creates the tax through the restaurant's KOT product screen, and only when no tax
        ' of that name exists. Its messages go to its own list, which is why Shown holds only
        ' three entries.
        StockSteps.StkTax("STK GST 12", 12)
        Assert.Equal(New String() {"Stored", "Stored", "Stored"}, Shown.ToArray())
        Assert.Equal("12", StockSteps.StkValue("Select Qty From Master_Unit Where Name='STKBOX'"))
        ' The rate is compared as a Decimal, so stored text such as "12.00" still equals 12.
        Assert.Equal(12D, CDec(StockSteps.StkValue("Select TaxRate From Master_Account Where Name='STK GST 12' And AccountType=50")))
        ' The group is stored as a row of Master_Product flagged IsGroup=1, not in a table of its
        ' own.
        Assert.Equal("1", StockSteps.StkValue("Select Count(*) From Master_Product Where Name='STK GROCERY' And IsGroup=1"))
        Assert.Equal("1", StockSteps.StkValue("Select Count(*) From Master_Location Where Name='STK GODOWN'"))
    End Sub

    ' A new product with its group, tax, unit, rates and photo; found with Search, shown with its photo, edited.
    <Fact>
    Public Sub AProductWithRatesAndPhotoIsSavedFoundAndEdited()
        ' StkProduct returns the ID of an existing product of that name instead of making a second
        ' one. The test therefore also runs against a database that already holds STK RICE.
        Dim Id = StockSteps.StkProduct("STK RICE", 40, 50)
        ' Zero would mean the lookup after saving found no row, because Val of empty text is 0.
        Assert.NotEqual(0, Id)
        ' StkProduct fills the group box with the name plus " GROUP". The product's Parent holds
        ' that group name as text.
        Assert.Equal("STK RICE GROUP", StockSteps.StkValue("Select Parent From Master_Product Where ID=" & Id))
        ' Convert(Int) drops the decimals, so the rate is compared as "50" whatever scale the
        ' column stores.
        Assert.Equal("50", StockSteps.StkValue("Select Convert(Int,Salesrate) From Master_Pricelist Where ProductName=" & Id))
        Assert.Equal("40", StockSteps.StkValue("Select Convert(Int,PurchaseRate) From Master_Pricelist Where ProductName=" & Id))
        ' The photo StkProduct picked through the file dialog must be stored in the product's
        ' Image column.
        Assert.Equal("1", StockSteps.StkValue("Select Count(*) From Master_Product Where ID=" & Id & " And Image Is Not Null"))

        ' Find it through Search and edit its sales rate: the card shows what was stored, the photo included.
        Dim Master = StockSteps.StkProductMaster()
        Dim Photo As Image = Nothing
        Dim Shown As New List(Of String)
        StockSteps.StkAnswering(Sub(D)
                                    If StockSteps.StkMessage(D, Shown) Then Exit Sub
                                    If TypeOf D Is frmSearchdialog Then
                                        ' Search opens this dialog first; picking STK RICE then
                                        ' opens the product card, which the next branch handles.
                                        StockSteps.StkPick(CType(D, frmSearchdialog), "STK RICE")
                                    ElseIf TypeOf D Is frm_Product_Inventory Then
                                        Dim P = CType(D, frm_Product_Inventory)
                                        ' The image is read before Edit, so it shows what loading
                                        ' the stored product filled in, not anything typed here.
                                        Photo = P.TImage.Image
                                        Assert.Equal("STK RICE", P.NameTxt.Text)
                                        StockSteps.StkPress(P.BTNEDIT)
                                        ' The first price line's sales rate changes from 50 to 52
                                        ' while the card is in edit mode.
                                        P.DGV.Rows(0).Cells("SALESRATE").Value = 52
                                        StockSteps.StkPress(P.BTNSave)
                                    End If
                                End Sub, Sub() Master.BTN_Searchproduct.PerformClick())
        StockSteps.StkAnswering(Sub(D) StockSteps.StkMessage(D, New List(Of String)), Sub() Master.Close())
        Assert.NotNull(Photo)
        ' Saving the edit must raise no message box at all.
        Assert.Empty(Shown)
        Assert.Equal("52", StockSteps.StkValue("Select Convert(Int,Salesrate) From Master_Pricelist Where ProductName=" & Id))
        ' A single price line remains, so the save replaced the old line instead of adding a
        ' second one.
        Assert.Equal("1", StockSteps.StkValue("Select Count(*) From Master_Pricelist Where ProductName=" & Id))
    End Sub

    ' A product saved with its Tax box left empty opens from the list's Edit Product cell with its card filled.
    <Fact>
    Public Sub AProductWithNoTaxOpensFilledForEdit()
        ' Tax:="" makes StkProduct leave the card's Tax box empty, so the product is saved with no
        ' tax chosen.
        Dim Id = StockSteps.StkProduct("STK ROCK SALT", 10, 12, Tax:="")
        Dim Master = StockSteps.StkProductMaster()
        ' Program.Controls walks the master's controls, and the list grid is found by its name,
        ' DGV.
        Dim Grid = Program.Controls(Master).OfType(Of DataGridView).First(Function(G) G.Name = "DGV")
        Dim Card As String() = Nothing
        StockSteps.StkAnswering(Sub(D)
                                    Dim P = TryCast(D, frm_Product_Inventory)
                                    ' The card's ID, name and each price line's sales rate are
                                    ' captured. Val then CStr turns a stored 12.00 into "12".
                                    If P IsNot Nothing Then Card = {P.IDTxt.Text, P.NameTxt.Text, String.Join(",", From R In P.DGV.Rows.Cast(Of DataGridViewRow)() Select CStr(Val(R.Cells("SALESRATE").Value)))}
                                End Sub, Sub()
                                             ' Each list row carries its product ID in Tag, which
                                             ' Val compares with Id. The row's Nosil cell is made
                                             ' current so the simulated click acts on that cell.
                                             Grid.CurrentCell = Grid.Rows.Cast(Of DataGridViewRow)().First(Function(R) Val(R.Tag) = Id).Cells("Nosil")
                                             ' A click on a grid cell cannot be requested through
                                             ' public Windows Forms members, so StkRaise calls the
                                             ' grid's protected OnMouseClick directly.
                                             StockSteps.StkRaise(Grid, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0))
                                         End Sub)
        StockSteps.StkAnswering(Sub(D) StockSteps.StkMessage(D, New List(Of String)), Sub() Master.Close())
        ' The lookup of a tax rate through the product's Tax field must come back as empty text.
        Assert.Equal("", StockSteps.StkValue("Select TaxRate From Master_Account Where ID=(Select Tax From Master_Product Where ID=" & Id & ")"))
        Assert.Equal({CStr(Id), "STK ROCK SALT", "12"}, Card)
    End Sub

    ' A new product's Points box follows the PRODUCTPOINTS option, which a new company leaves off.
    <Fact>
    Public Sub ANewProductEarnsNoPointsWhileThePointsOptionIsOff()
        Dim Id = StockSteps.StkProduct("STK CHALK", 3, 4)
        ' Points read "0" for a product saved while the option is off.
        Assert.Equal("0", StockSteps.StkValue("Select Points From Master_Product Where ID=" & Id))
    End Sub

    ' With NOTDUPLICATEBARCODE on, another product's barcode is refused; products with no barcode are saved.
    <Fact>
    Public Sub ABarcodeInUseIsRefusedWhileDuplicatesAreOff()
        ' STK SOAP is saved first with its default barcode, STKSOAP, which is its name without
        ' spaces.
        StockSteps.StkProduct("STK SOAP", 20, 25)
        ' The option is set in the main form's GENERAL_OPTIONS_1 collection and set back to "0" in
        ' Finally, so a failing assertion cannot leave it on for later tests.
        Program.MainForm().GENERAL_OPTIONS_1("NOTDUPLICATEBARCODE") = "1"
        Try
            ' StkProduct returns 0 when no product of that name was stored, because Val of the
            ' empty lookup is 0. That 0 shows the copy using STKSOAP was refused.
            Assert.Equal(0, StockSteps.StkProduct("STK SOAP COPY", 20, 25, Barcode:="STKSOAP"))
            Assert.NotEqual(0, StockSteps.StkProduct("STK LOOSE ONE", 5, 6, Barcode:=""))
            ' A second product with an empty barcode is also saved, so empty barcodes are not
            ' counted as duplicates of each other.
            Assert.NotEqual(0, StockSteps.StkProduct("STK LOOSE TWO", 5, 6, Barcode:=""))
        Finally
            Program.MainForm().GENERAL_OPTIONS_1("NOTDUPLICATEBARCODE") = "0"
        End Try
    End Sub

    ' CHECK_ERROR_GRID refuses a product with no name with the program's message; nothing is stored.
    <Fact>
    Public Sub AProductWithNoNameIsRefused()
        Dim Master = StockSteps.StkProductMaster()
        Dim Shown As New List(Of String)
        ' The product count is taken before the attempt, and the assertion at the end compares
        ' against it.
        Dim Before = StockSteps.StkValue("Select Count(*) From Master_Product")
        StockSteps.StkAnswering(Sub(D)
                                    If StockSteps.StkMessage(D, Shown) Then Exit Sub
                                    If TypeOf D Is frm_Product_Inventory Then
                                        Dim P = CType(D, frm_Product_Inventory)
                                        ' Save is pressed with every field left as the New screen
                                        ' opened it, including an empty name.
                                        StockSteps.StkPress(P.BTNSave)
                                        ' The card stays open after the refusal, so it is
                                        ' cancelled here. StkAnswering would also close it if it
                                        ' were still visible.
                                        If P.Visible Then P.DialogResult = DialogResult.Cancel
                                    End If
                                End Sub, Sub() Master.BTN_Newproduct.PerformClick())
        StockSteps.StkAnswering(Sub(D) StockSteps.StkMessage(D, New List(Of String)), Sub() Master.Close())
        ' Exactly one message is expected: the refusal, with no "Stored" after it.
        Assert.Equal({"NAME REQUIRED"}, Shown.ToArray())
        Assert.Equal(Before, StockSteps.StkValue("Select Count(*) From Master_Product"))
    End Sub

    ' Raw material issued and the product received under the production's voucher, at the products' location
    ' (no location is picked on the lines).
    <Fact>
    Public Sub AProductionTurnsRawMaterialsIntoAProduct()
        ' The location must exist before StkProduct types it on the product card.
        StockSteps.StkLocation("STK BAKERY")
        Dim Raw = StockSteps.StkProduct("STK FLOUR", 30, 35, "STK BAKERY")
        Dim Made = StockSteps.StkProduct("STK BREAD", 60, 80, "STK BAKERY")
        Dim Shown As New List(Of String)
        ' StkProduce reads the voucher number before saving and returns it, so the expected
        ' message can be built from it.
        Dim VNo = StockSteps.StkProduce("STK FLOUR", 10, "STK BREAD", 4, Shown)
        Assert.Equal({"Production" & vbCrLf & "Job " & VNo & " Created"}, Shown.ToArray())
        ' StkLedger sums Receipt minus Issued at the named location. The flour's 10 issued gives
        ' -10, and the bread's 4 received gives 4.
        Assert.Equal("-10", StockSteps.StkLedger(Raw, "STK BAKERY"))
        Assert.Equal("4", StockSteps.StkLedger(Made, "STK BAKERY"))
    End Sub

    ' Edit and print: a found production edited (raw material 4 to 6) and printed replaces its lines, so the
    ' stock moves once, and the voucher prints by its default format (a page in Prints/): the made product's line with
    ' its tax as 0.00, and the production's total as its Net Amount.
    <Fact>
    Public Sub AnEditedProductionReplacesItsLinesAndPrints()
        Dim Raw = StockSteps.StkProduct("STK MAIDA", 30, 35)
        StockSteps.StkProduct("STK BUN", 60, 80)
        Dim VNo = StockSteps.StkProduce("STK MAIDA", 4, "STK BUN", 1, New List(Of String))
        ' The Prints folder is listed before printing. Except then leaves only the pages this
        ' print adds.
        Dim Pages = IO.Directory.GetFiles(PrintSupport.PrintsFolder())
        Dim F = Program.MainForm()
        Session.Click(F.PR_Production)
        ' The production screen just opened is the last Master_Productions among the MDI children;
        ' screens opened earlier come before it.
        Dim P = F.MdiChildren.OfType(Of Master_Productions)().Last()
        StockSteps.StkAnswering(Sub(D)
                                    ' The search dialog is answered with the voucher number. Any
                                    ' other dialog goes to PurchaseScreen.PurAnswer.
                                    If TypeOf D Is frmSearchdialog Then StockSteps.StkPick(CType(D, frmSearchdialog), VNo) Else PurchaseScreen.PurAnswer(D)
                                End Sub, Sub() StockSteps.StkPress(P.BTNSearch))
        StockSteps.StkPress(P.BTNEdit)
        P.RGrid.Rows(0).Cells("RQuantity").Value = 6D
        ' Setting the cell's value alone does not run the screen's edit handling. OnCellEndEdit is
        ' raised as if the user had left the cell, so the line is worked out again.
        StockSteps.StkRaise(P.RGrid, "OnCellEndEdit", New DataGridViewCellEventArgs(P.RGrid.Columns("RQuantity").Index, 0))
        Dim Shown As New List(Of String)
        StockSteps.StkAnswering(Sub(D) StockSteps.StkMessage(D, Shown), Sub() StockSteps.StkPress(P.BTNPrint))
        StockSteps.StkAnswering(Sub(D) StockSteps.StkMessage(D, New List(Of String)), Sub() P.Close())
        ' Saving by Print shows the same "Created" message as a first save, with the same voucher
        ' number.
        Assert.Equal({"Production" & vbCrLf & "Job " & VNo & " Created"}, Shown.ToArray())
        ' Only lines under this voucher are summed. With the old line replaced the raw material
        ' shows -6; if it had been kept, the sum would be -10 (4 plus 6).
        Assert.Equal("-6", StockSteps.StkValue("Select Convert(Int,Sum(Receipt-Issued)) From StockLedger Where VNo='" & VNo & "' And Product=" & Raw))
        ' Exactly one new page must be named PRODUCTION_ followed by the voucher number and an
        ' underscore.
        Assert.Single(IO.Directory.GetFiles(PrintSupport.PrintsFolder(), "PRODUCTION_" & VNo & "_*").Except(Pages))
        Dim Printed = Printing.PrintArea.Printed("PRODUCTION", VNo)
        ' The five texts after the Amount heading are the made product's line: its name, quantity
        ' 1.00, rate 60.00, tax 0.00 and amount 60.00 (1 × 60).
        Assert.Equal({"STK BUN", "1.00", "60.00", "0.00", "60.00"}, Printed.Skip(Printed.IndexOf("Amount") + 1).Take(5))
        ' The total line equals the single line's amount, 60.00.
        Assert.Contains("Net Amount: 60.00", Printed)
    End Sub

    ' With a batch-kept product made: having no batch yet, it gets its first batch made in the batch dialog
    ' (MASTER_BATCH in NEW mode), and the production saves with it. The new batch becomes that product's batch
    ' and no other product's.
    <Fact>
    Public Sub AProductionMakesTheFirstBatchOfABatchProduct()
        Dim Raw = StockSteps.StkProduct("STK SYRUP BASE", 30, 35)
        ' The empty fourth argument leaves the location blank, and True ticks the card's batch
        ' box.
        Dim Made = StockSteps.StkProduct("STK SYRUP", 60, 80, "", True)
        Dim Shown As New List(Of String)
        Dim VNo = StockSteps.StkProduce("STK SYRUP BASE", 2, "STK SYRUP", 3, Shown)
        Assert.Equal({"Production" & vbCrLf & "Job " & VNo & " Created"}, Shown.ToArray())
        ' The newest batch listed for the syrup must carry the 3 received under this voucher.
        Assert.Equal("3", StockSteps.StkValue("Select Convert(Int,Sum(Receipt)) From StockLedger Where VNo='" & VNo & "' And BatchNo=(Select Max(ID) From Master_BatchList Where Product=" & Made & ")"))
        ' The product row's BatchID must name that same newest batch.
        Assert.Equal(StockSteps.StkValue("Select Max(ID) From Master_BatchList Where Product=" & Made), StockSteps.StkValue("Select BatchID From Master_Product Where ID=" & Made))
        ' The raw material's BatchID stays empty, so the new batch was given to no other product.
        Assert.Equal("", StockSteps.StkValue("Select BatchID From Master_Product Where ID=" & Raw))
    End Sub

    ' From a sub-product recipe (the Raw Material label): a product kept without batches is issued as itself and its
    ' sub-product received as itself at its own rate, with no batch made. Closing the screen before saving is refused
    ' ("Please data not cleared"), so the lines are kept; once saved, it closes.
    <Fact>
    Public Sub AProductionFromARecipeWithoutBatchesIssuesAndReceivesTheProducts()
        ' StkStockAt makes the sack product at STK STORE S and counts 10 there, so there is stock
        ' to issue.
        Dim Sack = StockSteps.StkStockAt("STK RICE SACK", "STK STORE S", 10)
        Dim Packet = StockSteps.StkProduct("STK RICE PACKET", 8, 10)
        ' The recipe row is inserted directly with Sql_Execute, which binds the two IDs to @P0 and
        ' @P1. It sets Qty 1 and Production 5.
        Sql_Execute(SqlOnError.Raise, "Insert Into Master_Sub_Product(Product,SubProduct,Qty,Production) Values(@P0,@P1,1,5)", Sack, Packet)
        Dim F = Program.MainForm()
        Session.Click(F.PR_Production)
        Dim P = F.MdiChildren.OfType(Of Master_Productions)().Last()
        StockSteps.StkAnswering(Sub(D)
                                    ' The search picks the sack. After that, TryCast returns
                                    ' Nothing for a search dialog, so the same handler exits for
                                    ' it.
                                    If TypeOf D Is frmSearchdialog Then StockSteps.StkPick(CType(D, frmSearchdialog), "STK RICE SACK")
                                    Dim Items = TryCast(D, frmProductionItems)
                                    If Items Is Nothing Then Exit Sub
                                    ' The first recipe line's Qty is set to 2 before OK, when the
                                    ' list has any rows.
                                    If Items.DGV.RowCount > 0 Then Items.DGV.Rows(0).Cells("Qty").Value = 2
                                    Session.ClickOn(Items.BTN_OK)
                                End Sub, Sub() Session.ClickOn(P.Label1))
        ' The voucher number is read before saving, for the message and ledger checks below.
        Dim VNo = P.TInvoice.Text
        Dim Refused As New List(Of String)
        ' Closing before the save raises the refusal message, collected in Refused. The screen
        ' stays open, and its lines stay with it.
        StockSteps.StkAnswering(Sub(D) StockSteps.StkMessage(D, Refused), Sub() P.Close())
        Assert.Equal({"Please data not cleared in " & P.Text}, Refused.ToArray())
        Dim Shown As New List(Of String)
        StockSteps.StkAnswering(Sub(D) StockSteps.StkMessage(D, Shown), Sub() StockSteps.StkPress(P.BTNSave))
        StockSteps.StkAnswering(Sub(D) StockSteps.StkMessage(D, New List(Of String)), Sub() P.Close())
        ' IsDisposed shows that this second Close went through.
        Assert.True(P.IsDisposed)
        Assert.Equal({"Production" & vbCrLf & "Job " & VNo & " Created"}, Shown.ToArray())
        ' Under this voucher the sack shows -2, the quantity typed on the item list.
        Assert.Equal("-2", StockSteps.StkValue("Select Convert(Int,Sum(Receipt-Issued)) From StockLedger Where VNo='" & VNo & "' And Product=" & Sack))
        ' Under the same voucher the packet shows 5 received, the figure the recipe row was given.
        Assert.Equal("5", StockSteps.StkValue("Select Convert(Int,Sum(Receipt-Issued)) From StockLedger Where VNo='" & VNo & "' And Product=" & Packet))
        ' No batch row exists for the packet, because it is kept without batches.
        Assert.Equal("0", StockSteps.StkValue("Select Count(*) From Master_BatchList Where Product=" & Packet))

        ' The recipe emptied on the product card's Sub Items and saved: the list closes with OK and the product keeps
        ' no sub-product.
        Dim Master = StockSteps.StkProductMaster()
        Dim Listed = 0
        Dim Saved = DialogResult.None
        StockSteps.StkAnswering(Sub(D)
                                    If StockSteps.StkMessage(D, New List(Of String)) Then Exit Sub
                                    If TypeOf D Is frmSearchdialog Then
                                        StockSteps.StkPick(CType(D, frmSearchdialog), "STK RICE SACK")
                                    ElseIf TypeOf D Is frm_Product_Inventory Then
                                        ' LabelControl1 on the card opens the Sub Items list,
                                        ' MASTER_SUBPRODUCT.
                                        StockSteps.StkPress(CType(D, frm_Product_Inventory).LabelControl1)
                                    ElseIf TypeOf D Is MASTER_SUBPRODUCT Then
                                        Dim S = CType(D, MASTER_SUBPRODUCT)
                                        ' Rows.Count includes the grid's new-entry row, so
                                        ' subtracting one counts the recipe lines: 1 here.
                                        Listed = S.dgv.Rows.Count - 1
                                        S.dgv.Rows.RemoveAt(0)
                                        StockSteps.StkPress(S.btnOk)
                                        ' DialogResult is read right after OK, before StkAnswering
                                        ' closes the dialog.
                                        Saved = S.DialogResult
                                    End If
                                End Sub, Sub() Master.BTN_Searchproduct.PerformClick())
        StockSteps.StkAnswering(Sub(D) StockSteps.StkMessage(D, New List(Of String)), Sub() Master.Close())
        Assert.Equal(1, Listed)
        Assert.Equal(DialogResult.OK, Saved)
        ' After OK with the only line removed, the product keeps no Master_Sub_Product rows.
        Assert.Equal("0", StockSteps.StkValue("Select Count(*) From Master_Sub_Product Where Product=" & Sack))
    End Sub

    ' A product the stock ledger names is not deleted ("Could Not Deleted!"); one no entry names is.
    <Fact>
    Public Sub DeletingAProductInUseIsRefusedAndAnUnusedOneIsDeleted()
        StockSteps.StkProduct("STK SALT", 10, 12)
        StockSteps.StkProduct("STK SUGAR", 40, 44)
        ' The production writes ledger entries naming STK SALT, which is what later blocks its
        ' deletion.
        StockSteps.StkProduce("STK SALT", 1, "STK SUGAR", 1, New List(Of String))
        StockSteps.StkProduct("STK SPARE", 10, 12)
        Dim Shown As New List(Of String)
        ' The same search-edit-delete steps run for both products. Shown collects all four
        ' messages in order.
        For Each Name In {"STK SALT", "STK SPARE"}
            Dim Master = StockSteps.StkProductMaster()
            StockSteps.StkAnswering(Sub(D)
                                        If StockSteps.StkMessage(D, Shown) Then Exit Sub
                                        If TypeOf D Is frmSearchdialog Then
                                            StockSteps.StkPick(CType(D, frmSearchdialog), Name)
                                        ElseIf TypeOf D Is frm_Product_Inventory Then
                                            Dim P = CType(D, frm_Product_Inventory)
                                            StockSteps.StkPress(P.BTNEDIT)
                                            ' Delete is pressed after Edit. StkMessage answers its
                                            ' question with Yes, and the result message is
                                            ' recorded next.
                                            StockSteps.StkPress(P.BTNDELETE)
                                            ' The card is cancelled after the delete so the master
                                            ' can go on to close.
                                            P.DialogResult = DialogResult.Cancel
                                        End If
                                    End Sub, Sub() Master.BTN_Searchproduct.PerformClick())
            StockSteps.StkAnswering(Sub(D) StockSteps.StkMessage(D, New List(Of String)), Sub() Master.Close())
        Next
        ' Each product first shows the question and then the outcome, so the order of the four
        ' texts is fixed.
        Assert.Equal({"STK SALT Can I Delete IT?", "STK SALT Could Not Deleted!", "STK SPARE Can I Delete IT?", "STK SPARE Deleted!"}, Shown.ToArray())
        Assert.Equal("1", StockSteps.StkValue("Select Count(*) From Master_Product Where Name='STK SALT'"))
        Assert.Equal("0", StockSteps.StkValue("Select Count(*) From Master_Product Where Name='STK SPARE'"))
    End Sub

    ' Opening stock value: quantity typed, value and total worked out, saved.
    <Fact>
    Public Sub OpeningStockValueIsSaved()
        Dim Id = StockSteps.StkProduct("STK OIL", 100, 120)
        Dim F = Program.MainForm()
        Session.Click(F.PR_OPENING_STOCK_VALUE)
        Dim O = F.MdiChildren.OfType(Of Product_Openingstock)().Last()
        ' The search text filters the grid to the product. Single below then requires exactly one
        ' matching row.
        O.SearchTxt.Text = "STK OIL"
        Dim Row = O.DGV.Rows.Cast(Of DataGridViewRow)().Single(Function(R) CStr(R.Cells("Product").Value) = "STK OIL")
        ' The rate offered is the product's purchase rate, 100.
        Assert.Equal(100D, CDec(Row.Cells("Rate").Value))
        Row.Cells("Quantity").Value = 5D
        ' OnCellEndEdit makes the screen work out the value as if the quantity had been typed.
        StockSteps.StkRaise(O.DGV, "OnCellEndEdit", New DataGridViewCellEventArgs(O.DGV.Columns("Quantity").Index, Row.Index))
        ' The total is 5 × 100 = 500.00.
        Assert.Equal("500.00", O.LTotal.Text)
        Dim Shown As New List(Of String)
        StockSteps.StkAnswering(Sub(D) StockSteps.StkMessage(D, Shown), Sub() O.BTNSave.PerformClick())
        StockSteps.StkAnswering(Sub(D) StockSteps.StkMessage(D, New List(Of String)), Sub() O.Close())
        ' One product with a quantity gives "1 Products Stored".
        Assert.Equal({"1 Products Stored"}, Shown.ToArray())
        Assert.Equal("5", StockSteps.StkValue("Select Convert(Int,Openingstock) From Master_Product Where ID=" & Id))
    End Sub

    ' Search Group: the group's products listed with their tax and stock; the list the master opens with shows
    ' the tax too.
    <Fact>
    Public Sub SearchGroupListsTheProductsWithTaxAndStock()
        Dim Id = StockSteps.StkStockAt("STK GHEE", "STK STORE G", 5)
        Dim Master = StockSteps.StkProductMaster()
        ' Line is a lambda, so the grid is searched again at each call. Search Group refills the
        ' grid, so a row found earlier would be stale.
        Dim Line = Function() CType(PurchaseScreen.PurCtl(Master, "DGV"), DataGridView).Rows.Cast(Of DataGridViewRow).First(Function(R) CInt(Val(R.Tag)) = Id)
        ' The list the master opens with shows the product's tax, STK GST 5, the default tax
        ' StkProduct uses.
        Assert.Equal("STK GST 5", CStr(Line().Cells("Tax").Value))
        StockSteps.StkAnswering(Sub(D) StockSteps.StkPick(CType(D, frmSearchdialog), "STK GHEE GROUP"), Sub() Master.BTNSearch_Group.PerformClick())
        ' The stock shown is the 5 that StkStockAt counted at STK STORE G.
        Dim Shown = {CStr(Line().Cells("Tax").Value), CStr(Line().Cells("Stock").Value)}
        StockSteps.StkAnswering(Sub(D) StockSteps.StkMessage(D, New List(Of String)), Sub() Master.Close())
        Assert.Equal({"STK GST 5", "5"}, Shown)
    End Sub

    ' The Group button on the product card lists the groups made on the group screen whose names begin with what
    ' is typed; the group picked fills the card's Group.
    <Fact>
    Public Sub TheProductCardsGroupButtonListsTheGroups()
        Dim Master = StockSteps.StkProductMaster()
        Dim Listed As New List(Of String)
        Dim Group As String = Nothing
        StockSteps.StkAnswering(Sub(D)
                                    If StockSteps.StkMessage(D, New List(Of String)) Then Exit Sub
                                    If TypeOf D Is PRODUCTGROUP Then
                                        Dim G = CType(D, PRODUCTGROUP)
                                        G.NameTxt.Text = "STK PICKLES"
                                        G.BTNSave.PerformClick()
                                        G.BTNClose.PerformClick()
                                    ElseIf TypeOf D Is frmSearchdialog Then
                                        Dim S = CType(D, frmSearchdialog)
                                        ' Typing the prefix filters the dialog's grid, and the
                                        ' names left are collected before the pick.
                                        S.SEARCHTXT.Text = "STK PICK"
                                        Listed.AddRange(From R In S.DGV.Rows.Cast(Of DataGridViewRow) Select CStr(R.Cells("Name").Value))
                                        StockSteps.StkPick(S, "STK PICK")
                                    ElseIf TypeOf D Is frm_Product_Inventory Then
                                        Dim P = CType(D, frm_Product_Inventory)
                                        ' The button sits among the controls of the group box,
                                        ' GroupNameTxt, and the first Button found there is
                                        ' clicked.
                                        Session.ClickOn(Program.Controls(P.GroupNameTxt).OfType(Of Button)().First())
                                        Group = P.GroupNameTxt.Text
                                        ' The card is cancelled after the group is read, so no
                                        ' product is saved.
                                        P.DialogResult = DialogResult.Cancel
                                    End If
                                End Sub, Sub()
                                             ' The group is made first, so it exists when the New
                                             ' product card's Group button lists groups.
                                             Master.MPGroup.PerformClick()
                                             Master.BTN_Newproduct.PerformClick()
                                         End Sub)
        StockSteps.StkAnswering(Sub(D) StockSteps.StkMessage(D, New List(Of String)), Sub() Master.Close())
        ' Only STK PICKLES begins with "STK PICK", so it is the only name listed.
        Assert.Equal({"STK PICKLES"}, Listed.ToArray())
        Assert.Equal("STK PICKLES", Group)
    End Sub

    ' Bulk Rate Update opens on the group picked, with its products' price lines in the columns its template shows; a
    ' product with no tax (as the product master saves one whose tax is left empty) has all its lines listed.
    <Fact>
    Public Sub BulkRateUpdateListsTheGroupsPriceLines()
        Dim Id = StockSteps.StkProduct("STK OATS", 40, 48)
        ' The tax is set to 0 directly in the table, the value this test gives a product with no
        ' tax.
        Sales.SalesExec("Update Master_Product Set Tax=0 Where ID=@P0", Id)
        ' A second price line is copied from the first with its unit, quantity 10, rates 400 and
        ' 480 and type BOX. The product then has two price lines.
        Sales.SalesExec("Insert Into Master_Pricelist(ProductName,Unit,Qty,Purchaserate,SalesRate,Type) Select ProductName,Unit,10,400,480,'BOX' From Master_Pricelist Where ProductName=@P0", Id)
        Dim Master = StockSteps.StkProductMaster()
        Dim Listed As New List(Of String)
        Dim Visible As New List(Of String)
        StockSteps.StkAnswering(Sub(D)
                                    If TypeOf D Is frmSearchdialog Then StockSteps.StkPick(CType(D, frmSearchdialog), "STK OATS GROUP")
                                    Dim B = TryCast(D, MASTER_BULK_UNIT_RATE)
                                    ' The grid's new-entry row is skipped, so only real price
                                    ' lines are listed.
                                    If B IsNot Nothing Then Listed.AddRange(From R In B.PGrid.Rows.Cast(Of DataGridViewRow) Where Not R.IsNewRow Select CStr(R.Cells("Product_Name").Value))
                                    If B IsNot Nothing Then Visible.AddRange(From C In B.PGrid.Columns.Cast(Of DataGridViewColumn) Where C.Visible Select C.Name)
                                End Sub, Sub() Master.BTNBulk_Update.PerformClick())
        StockSteps.StkAnswering(Sub(D) StockSteps.StkMessage(D, New List(Of String)), Sub() Master.Close())
        ' Two rows, one for each of STK OATS's price lines.
        Assert.Equal({"STK OATS", "STK OATS"}, Listed.ToArray())
        Assert.Contains("Product_Name", Visible)
        Assert.Contains("Salesrate", Visible)
    End Sub

    ' Repair Product Stock sets a product's physical stock from the stock ledger.
    <Fact>
    Public Sub RepairProductStockTakesTheLedgersStock()
        Dim Id = StockSteps.StkStockAt("STK RAVA", "STK STORE R", 7)
        Dim Master = StockSteps.StkProductMaster()
        StockSteps.StkAnswering(Sub(D)
                                    Dim U = TryCast(D, Update_Profit)
                                    If U Is Nothing Then Exit Sub
                                    U.OK_Button.PerformClick()
                                    ' OK may leave the dialog open while it works. The loop polls
                                    ' every 50 ms for up to 30 seconds, running DoEvents so the
                                    ' work can finish and the dialog can hide.
                                    Dim Until = Now.AddSeconds(30)
                                    While U.Visible AndAlso Now < Until : Application.DoEvents() : Threading.Thread.Sleep(50) : End While
                                End Sub, Sub() Master.BTN_Repair_ProductStock.PerformClick())
        StockSteps.StkAnswering(Sub(D) StockSteps.StkMessage(D, New List(Of String)), Sub() Master.Close())
        ' Physicalstock becomes 7, the ledger total that StkStockAt's count produced.
        Assert.Equal("7", StockSteps.StkValue("Select Convert(Int,Physicalstock) From Master_Product Where ID=" & Id))
    End Sub

    ' The physical stock count's variance enters the stock ledger.
    <Fact>
    Public Sub APhysicalStockCountAdjustsStock()
        Dim Id = StockSteps.StkProduct("STK SOAP", 20, 25)
        Dim F = Program.MainForm()
        Session.Click(F.PR_PHYSICAL_STOCK)
        Dim P = F.MdiChildren.OfType(Of Master_Physicalstock2)().Last()
        ' StkCell fills product, quantity and variance one after another, each as if typed into
        ' the cell and left.
        StockSteps.StkCell(P.PGrid, 0, "Product", "STK SOAP")
        StockSteps.StkCell(P.PGrid, 0, "Quantity", "3")
        StockSteps.StkCell(P.PGrid, 0, "Variance", "3")
        Dim Shown As New List(Of String)
        StockSteps.StkAnswering(Sub(D) StockSteps.StkMessage(D, Shown), Sub() StockSteps.StkPress(P.BTNSave))
        ' Messages raised while closing also go into Shown, so the check below covers both save
        ' and close.
        StockSteps.StkAnswering(Sub(D) StockSteps.StkMessage(D, Shown), Sub() P.Close())
        Assert.Empty(Shown)
        ' The count's variance of 3 enters the ledger under the PHYSICALSTOCK type as +3.
        Assert.Equal("3", StockSteps.StkValue("Select Convert(Int,Sum(Receipt-Issued)) From StockLedger Where Type='PHYSICALSTOCK' And Product=" & Id))
        ' The count's header keeps its value as the net amount, as an edited count does.
        Assert.Equal("63.00", StockSteps.StkValue("Select Convert(Decimal(18,2),NetAmount) From PHYSICALSTOCK_Header Where VNo=(Select Max(VNo) From PHYSICALSTOCK_Body Where Product=" & Id & ")"))
    End Sub

    ' Physical stock: Cancel on the message prompt keeps the count's message.
    <Fact>
    Public Sub CancellingThePhysicalStockMessagePromptKeepsTheMessage()
        StockSteps.StkLogin()
        Dim F = Program.MainForm()
        Session.Click(F.PR_PHYSICAL_STOCK)
        Dim P = F.MdiChildren.OfType(Of Master_Physicalstock2)().Last()
        ' PurCtl finds a control by name, so the hidden message box can be filled without a typed
        ' field.
        PurchaseScreen.PurCtl(P, "TMessage").Text = "CHECK SHELF"
        ' Clicking Label24 opens the message prompt, and Cancel is pressed on it.
        StockSteps.StkAnswering(Sub(D) Program.Press(D, "Cancel"), Sub() Session.ClickOn(PurchaseScreen.PurCtl(P, "Label24")))
        ' The message is read before closing, while the screen still shows it.
        Dim Message As String = PurchaseScreen.PurCtl(P, "TMessage").Text
        StockSteps.StkAnswering(Sub(D) StockSteps.StkMessage(D, New List(Of String)), Sub() P.Close())
        Assert.Equal("CHECK SHELF", Message)
    End Sub

    ' Physical stock: a batch product's line opens the picker of its batches (MASTER_BATCH SELECT) and takes the batch
    ' picked with the product's unit; a product kept without batches on the next line keeps its product.
    <Fact>
    Public Sub APhysicalStockLineOfABatchProductTakesThePickedBatch()
        StockSteps.StkProduct("STK SOAP", 20, 25)
        ' PurFixture sets up the purchase tests' data, which includes the batch PURB0 read on the
        ' next line.
        PurchaseScreen.PurFixture()
        ' The batch's ID is looked up so its row can be matched by Tag in the picker.
        Dim BatchID = CInt(Val(StockSteps.StkValue("Select ID From Master_BatchList Where BatchNo='PURB0'")))
        Dim F = Program.MainForm()
        Session.Click(F.PR_PHYSICAL_STOCK)
        Dim P = F.MdiChildren.OfType(Of Master_Physicalstock2)().Last()
        Dim Dialogs As New List(Of String)
        StockSteps.StkAnswering(Sub(D)
                                    ' Every dialog is recorded by its type name and
                                    ' AccessibleDescription, so the assertion sees which mode the
                                    ' batch dialog opened in.
                                    Dialogs.Add(D.GetType().Name & " " & D.AccessibleDescription)
                                    Dim B = TryCast(D, MASTER_BATCH)
                                    ' The picker row is matched by its Tag, which carries the
                                    ' batch ID. Any dialog without that row is left untouched.
                                    Dim Row = If(B Is Nothing, Nothing, B.DGV.Rows.Cast(Of DataGridViewRow).FirstOrDefault(Function(R) CInt(Val(R.Tag)) = BatchID))
                                    If Row Is Nothing Then Exit Sub
                                    B.DGV.Focus()
                                    B.DGV.CurrentCell = Row.Cells("BatchNo")
                                    ' Enter on the focused grid takes the current row as the pick.
                                    PurchaseScreen.PurKey(Keys.Enter)
                                End Sub, Sub() StockSteps.StkCell(P.PGrid, 0, "Product", PurchaseScreen.PurBarcode))
        StockSteps.StkCell(P.PGrid, 1, "Product", "STK SOAP")
        Dim Lines = {CStr(P.PGrid.Rows(0).Cells("BatchNO").Value), CStr(P.PGrid.Rows(0).Cells("Unit").Value), CStr(P.PGrid.Rows(1).Cells("Product").Value)}
        ' The lines are cleared before closing, so nothing typed here stays on the screen when it
        ' closes.
        P.PGrid.Rows.Clear()
        StockSteps.StkAnswering(Sub(D) StockSteps.StkMessage(D, New List(Of String)), Sub() P.Close())
        Assert.Equal({"MASTER_BATCH SELECT"}, Dialogs)
        ' The first line takes the batch PURB0 with unit PURNOS. The second line keeps STK SOAP as
        ' its product.
        Assert.Equal({"PURB0", "PURNOS", "STK SOAP"}, Lines)
    End Sub

    ' Change Product on one of a product's two batches (MASTER_BATCH opened by Edit Batch): only that batch's
    ' physical stock and damage leave the product for the other one.
    <Fact>
    Public Sub ChangingOneBatchsProductMovesOnlyThatBatchsStock()
        Dim Old = StockSteps.StkProduct("STK LOTION", 20, 25, "", True)
        Dim Target = StockSteps.StkProduct("STK CREAM", 20, 25, "", True)
        For Each B In {"STKLOT1", "STKLOT2"}
            ' Two batches of the lotion: STKLOT1 with 4 and STKLOT2 with 6 in physical stock.
            Sql_Execute(SqlOnError.Raise, "Insert Into Master_BatchList(BatchNo,Product,Physicalstock,Purchaserate,SalesRate,Mrp,Discount,FreeProductQty) Values(@P0,@P1,@P2,20,25,25,0,0)", B, Old, If(B = "STKLOT1", 4, 6))
            ' Damage lines for each batch: 1 for STKLOT1 and 2 for STKLOT2. The batch ID is found
            ' by its number.
            Sql_Execute(SqlOnError.Raise, "Insert Into Damaged_Body(Product,BatchNo,UnitQty) Values(@P0,(Select ID From Master_BatchList Where BatchNo=@P1),@P2)", Old, B, If(B = "STKLOT1", 1, 2))
        Next
        ' The product's totals are the sums of its batches: 4 + 6 = 10 stock and 1 + 2 = 3 damage.
        Sql_Execute(SqlOnError.Raise, "Update Master_Product Set Physicalstock=10,Damaged=3 Where ID=@P0", Old)
        Dim Options = Program.MainForm().GENERAL_OPTIONS_1
        ' The option's earlier value is kept and written back in Finally, whatever the test does.
        Dim Was = Options("ALLOW_CHANGE_BATCH_PRODUCT")
        Options("ALLOW_CHANGE_BATCH_PRODUCT") = "1"
        Try
            StockSteps.StkAnswering(Sub(D)
                                        If StockSteps.StkMessage(D, New List(Of String)) Then Exit Sub
                                        If TypeOf D Is frmSearchdialog Then StockSteps.StkPick(CType(D, frmSearchdialog), "STK CREAM")
                                        Dim B = TryCast(D, MASTER_BATCH)
                                        If B Is Nothing Then Exit Sub
                                        ' The first batch row is made current, and Change Product
                                        ' acts on that batch.
                                        B.DGV.CurrentCell = B.DGV.Rows(0).Cells("BatchNo")
                                        ' OnClick is raised directly on the button, as a user's
                                        ' click would raise it.
                                        StockSteps.StkRaise(B.BTN_Changeproduct, "OnClick", EventArgs.Empty)
                                    End Sub, Sub() General_Class.Goto_Info("EditBatch", "STKLOT1"))
        Finally
            Options("ALLOW_CHANGE_BATCH_PRODUCT") = Was
        End Try
        Dim Counts = Function(Id As Integer) StockSteps.StkValue("Select Convert(Int,Physicalstock) From Master_Product Where ID=" & Id) & " " & StockSteps.StkValue("Select Convert(Int,Damaged) From Master_Product Where ID=" & Id)
        ' The lotion keeps 10 − 4 = 6 and 3 − 1 = 2, while the cream gains STKLOT1's 4 and 1.
        Assert.Equal({"6 2", "4 1"}, {Counts(Old), Counts(Target)})
    End Sub

    ' Change Product moves the product's shortage total whole, its fraction kept.
    <Fact>
    Public Sub ChangingABatchsProductMovesAFractionalShortage()
        Dim Old = StockSteps.StkProduct("STK GEL", 20, 25, "", True)
        Dim Target = StockSteps.StkProduct("STK PASTE", 20, 25, "", True)
        Sql_Execute(SqlOnError.Raise, "Insert Into Master_BatchList(BatchNo,Product,Physicalstock,Purchaserate,SalesRate,Mrp,Discount,FreeProductQty) Values('STKGEL1',@P0,0,20,25,25,0,0)", Old)
        ' A shortage with a fraction is set so the test can see whether it is moved whole.
        Sql_Execute(SqlOnError.Raise, "Update Master_Product Set Shortages=2.5 Where ID=@P0", Old)
        Dim Options = Program.MainForm().GENERAL_OPTIONS_1
        Dim Was = Options("ALLOW_CHANGE_BATCH_PRODUCT")
        Options("ALLOW_CHANGE_BATCH_PRODUCT") = "1"
        Try
            StockSteps.StkAnswering(Sub(D)
                                        If StockSteps.StkMessage(D, New List(Of String)) Then Exit Sub
                                        If TypeOf D Is frmSearchdialog Then StockSteps.StkPick(CType(D, frmSearchdialog), "STK PASTE")
                                        Dim B = TryCast(D, MASTER_BATCH)
                                        If B Is Nothing Then Exit Sub
                                        B.DGV.CurrentCell = B.DGV.Rows(0).Cells("BatchNo")
                                        StockSteps.StkRaise(B.BTN_Changeproduct, "OnClick", EventArgs.Empty)
                                    End Sub, Sub() General_Class.Goto_Info("EditBatch", "STKGEL1"))
        Finally
            Options("ALLOW_CHANGE_BATCH_PRODUCT") = Was
        End Try
        Dim Shortage = Function(Id As Integer) StockSteps.StkValue("Select Convert(Decimal(18,2),IsNull(Shortages,0)) From Master_Product Where ID=" & Id)
        ' Decimal(18,2) keeps the fraction: 0.00 is left on the gel and 2.50 moves to the paste,
        ' with no rounding to 2 or 3.
        Assert.Equal({"0.00", "2.50"}, {Shortage(Old), Shortage(Target)})
    End Sub

    ' Change Alternate Barcode (behind the admin password) offers the batch's alternate barcode and shows the new
    ' one in its own column; the batch number stays.
    <Fact>
    Public Sub ChangingABatchsAlternateBarcodeKeepsItsBatchNumber()
        Dim Id = StockSteps.StkProduct("STK BALM", 20, 25, "", True)
        Sql_Execute(SqlOnError.Raise, "Insert Into Master_BatchList(BatchNo,AlternateBarcode,Product,Physicalstock,Purchaserate,SalesRate,Mrp,Discount,FreeProductQty) Values('STKBALM1','STKALT1',@P0,0,20,25,25,0,0)", Id)
        Dim Offered As String = Nothing, Shown As String() = Nothing
        StockSteps.StkAnswering(Sub(D)
                                    If StockSteps.StkMessage(D, New List(Of String)) Then Exit Sub
                                    If TypeOf D Is PASSWORDFORM Then
                                        ' The password dialog is answered with the admin password
                                        ' and OK.
                                        CType(D, PASSWORDFORM).TextBox1.Text = "admin"
                                        CType(D, PASSWORDFORM).OK_Button.PerformClick()
                                    ElseIf TypeOf D Is MASTER_BATCH Then
                                        Dim B = CType(D, MASTER_BATCH)
                                        B.DGV.CurrentCell = B.DGV.Rows(0).Cells("BatchNo")
                                        StockSteps.StkRaise(B.BTN_ChangeAlternateBarcode, "OnClick", EventArgs.Empty)
                                        ' Both cells are read right after the change, while the
                                        ' batch dialog is still open.
                                        Shown = {CStr(B.DGV.Rows(0).Cells("BatchNo").Value), CStr(B.DGV.Rows(0).Cells("Alternatebarcode").Value)}
                                    Else
                                        ' Any other dialog is the prompt for the new barcode. Its
                                        ' first text box shows what it offers, and the new value
                                        ' is typed there.
                                        Dim T = Program.Controls(D).OfType(Of TextBox)().First()
                                        Offered = T.Text
                                        T.Text = "STKALT2"
                                        Program.Press(D, "OK")
                                    End If
                                End Sub, Sub() General_Class.Goto_Info("EditBatch", "STKBALM1"))
        Assert.Equal("STKALT1", Offered)
        Assert.Equal({"STKBALM1", "STKALT2"}, Shown)
        ' The new alternate barcode is stored on the same batch row, still found by its batch
        ' number.
        Assert.Equal("STKALT2", StockSteps.StkValue("Select AlternateBarcode From Master_BatchList Where BatchNo='STKBALM1'"))
    End Sub

    ' Search: a saved physical stock count and a saved indent are listed by Search on the entry's date, and the
    ' one picked loads with its line.
    <Fact>
    Public Sub PhysicalStockAndIndentEntriesAreFoundBySearchAndLoaded()
        Dim Id = StockSteps.StkProduct("STK JAGGERY", 30, 36)
        Dim F = Program.MainForm()
        Dim Found As New List(Of String), Saved As New List(Of String)
        ' Physical stock and indent entry both open Master_Physicalstock2, so the same steps run
        ' once for each.
        For Each Item In {F.PR_PHYSICAL_STOCK, F.PR_INDENT_ENTRY}
            Session.Click(Item)
            Dim P = F.MdiChildren.OfType(Of Master_Physicalstock2)().Last()
            StockSteps.StkCell(P.PGrid, 0, "Product", "STK JAGGERY")
            StockSteps.StkCell(P.PGrid, 0, "Quantity", "2")
            ' Save messages go into Found too. The final comparison expects no such entries, so
            ' neither save may show a message.
            StockSteps.StkAnswering(Sub(D) StockSteps.StkMessage(D, Found), Sub() StockSteps.StkPress(P.BTNSave))
            ' P.TABLE names the screen's table. The newest voucher in its body table that names
            ' the product is the one just saved.
            Dim VNo = StockSteps.StkValue("Select Max(VNo) From " & P.TABLE & "_Body Where Product=" & Id)
            Saved.Add(VNo)
            StockSteps.StkAnswering(Sub(D)
                                        If StockSteps.StkMessage(D, Found) Then Exit Sub
                                        Dim S = CType(D, frmSearchdialog)
                                        S.SEARCHTXT.Text = VNo
                                        ' An entry is added only if the filtered list holds a row
                                        ' whose VNo is exactly this voucher.
                                        Found.AddRange(From R In S.DGV.Rows.Cast(Of DataGridViewRow) Where CStr(R.Cells("VNo").Value) = VNo Select "listed " & VNo)
                                        StockSteps.StkPick(S, VNo)
                                    End Sub, Sub() StockSteps.StkPress(P.BTNSearch))
            ' After the pick, the invoice box and the first line's product show what loaded.
            Found.Add(PurchaseScreen.PurCtl(P, "TInvoice").Text & " " & CStr(P.PGrid.Rows(0).Cells("Product").Value))
            StockSteps.StkAnswering(Sub(D) StockSteps.StkMessage(D, New List(Of String)), Sub() P.Close())
        Next
        ' For each voucher the expected sequence is "listed" followed by the loaded voucher and
        ' product, in the order the two screens ran.
        Assert.Equal(Saved.SelectMany(Function(V) {"listed " & V, V & " STK JAGGERY"}).ToArray(), Found.ToArray())
    End Sub

    ' Location transfer: stock found at its location by the product's code, moved to another location; Print saves the
    ' transfer and prints its lines and its Net Amount by its default format (the page in Prints/).
    <Fact>
    Public Sub ALocationTransferMovesStockBetweenLocations()
        ' The tea starts with 10 counted at STK STORE A.
        Dim Id = StockSteps.StkStockAt("STK TEA", "STK STORE A", 10)
        StockSteps.StkLocation("STK STORE B")
        Dim Pages = IO.Directory.GetFiles(PrintSupport.PrintsFolder())
        Dim F = Program.MainForm()
        Session.Click(F.PR_LOCATIONTRANSFER)
        Dim T = F.MdiChildren.OfType(Of frmLocationTransfer)().Last()
        ' Company and target location are typed into the screen, and the code on the next line is
        ' the tea's default barcode.
        T.SCompany.Text = F.CompanyName.Caption
        T.SLocation.Text = "STK STORE B"
        T.TCode.Text = "STKTEA"
        T.BTN_Add.PerformClick()
        ' Add finds exactly one line, the tea at STK STORE A.
        Assert.Equal(1, T.Pgrid.Rows.Cast(Of DataGridViewRow).Count(Function(R) Not R.IsNewRow))
        Dim Row = T.Pgrid.Rows(0)
        Assert.Equal(10D, CDec(Row.Cells(T.MStock.Name).Value))
        Row.Cells(T.MQty.Name).Value = 4
        ' Each cell value is followed by OnCellEndEdit, so the screen recalculates after quantity
        ' 4 and again after rate 10.
        StockSteps.StkRaise(T.Pgrid, "OnCellEndEdit", New DataGridViewCellEventArgs(T.MQty.Index, 0))
        Row.Cells(T.Rate.Name).Value = 10
        StockSteps.StkRaise(T.Pgrid, "OnCellEndEdit", New DataGridViewCellEventArgs(T.Rate.Index, 0))
        Dim Shown As New List(Of String)
        StockSteps.StkAnswering(Sub(D) StockSteps.StkMessage(D, Shown), Sub() StockSteps.StkPress(T.BTNPrint))
        StockSteps.StkAnswering(Sub(D) StockSteps.StkMessage(D, New List(Of String)), Sub() T.Close())
        ' The voucher is the third space-separated word. "Location Transfer" & vbCrLf & "Voucher
        ' LT-x …" splits into "Location", "Transfer" joined to "Voucher" by the line break, and
        ' then "LT-x".
        Dim VNo = Shown.Single(Function(S) S.StartsWith("Location Transfer" & vbCrLf & "Voucher LT-")).Split(" "c)(2)
        Assert.Single(IO.Directory.GetFiles(PrintSupport.PrintsFolder(), "LOCATIONTRANSFER_" & VNo & "_*").Except(Pages))
        Dim Printed = Printing.PrintArea.Printed("LOCATIONTRANSFER", VNo)
        Assert.Contains("STK TEA", Printed)
        Assert.Contains("4.00", Printed)
        ' The net amount is 4 × 10 = 40.00.
        Assert.Contains("Net Amount: 40.00", Printed)
        ' STK STORE A keeps 10 − 4 = 6 and STK STORE B gains 4.
        Assert.Equal("6", StockSteps.StkLedger(Id, "STK STORE A"))
        Assert.Equal("4", StockSteps.StkLedger(Id, "STK STORE B"))
    End Sub

    ' Location transfer after a save: New shows the quantity and the value at 0.00, and Search (behind the admin
    ' password) lists the day's transfer, which loads with its line when picked.
    <Fact>
    Public Sub ASavedLocationTransferIsClearedByNewAndFoundBySearch()
        StockSteps.StkStockAt("STK SUGAR", "STK STORE E", 5)
        StockSteps.StkLocation("STK STORE F")
        Dim F = Program.MainForm()
        Session.Click(F.PR_LOCATIONTRANSFER)
        Dim T = F.MdiChildren.OfType(Of frmLocationTransfer)().Last()
        T.SCompany.Text = F.CompanyName.Caption
        T.SLocation.Text = "STK STORE F"
        T.TCode.Text = "STKSUGAR"
        T.BTN_Add.PerformClick()
        T.Pgrid.Rows(0).Cells(T.MQty.Name).Value = 2
        StockSteps.StkRaise(T.Pgrid, "OnCellEndEdit", New DataGridViewCellEventArgs(T.MQty.Index, 0))
        T.Pgrid.Rows(0).Cells(T.Rate.Name).Value = 10
        StockSteps.StkRaise(T.Pgrid, "OnCellEndEdit", New DataGridViewCellEventArgs(T.Rate.Index, 0))
        ' The voucher number is read before saving, so the search below can pick it.
        Dim VNo = T.TInvoice.Text
        StockSteps.StkAnswering(Sub(D) StockSteps.StkMessage(D, New List(Of String)), Sub() StockSteps.StkPress(T.BTNSave))
        ' Read right after the save, these show what the save left on the screen.
        Dim Cleared = {T.A_Qty.Text, T.LNetvalue.Text}
        Dim Listed As New List(Of String)
        StockSteps.StkAnswering(Sub(D)
                                    Dim S = TryCast(D, frmSearchdialog)
                                    ' Any dialog other than the search, such as the password
                                    ' prompt, is answered by PurAnswer.
                                    If S Is Nothing Then PurchaseScreen.PurAnswer(D) : Exit Sub
                                    ' The second cell of each search row holds the voucher number.
                                    Listed.AddRange(S.DGV.Rows.Cast(Of DataGridViewRow).Select(Function(R) CStr(R.Cells(1).Value)))
                                    StockSteps.StkPick(S, VNo)
                                End Sub, Sub() StockSteps.StkPress(T.BTNSearch))
        Dim Loaded = {T.TInvoice.Text, CStr(T.Pgrid.Rows(0).Cells(T.MProduct.Name).Value), CStr(T.Pgrid.Rows(0).Cells(T.MQty.Name).Value)}
        StockSteps.StkAnswering(Sub(D) StockSteps.StkMessage(D, New List(Of String)), Sub() T.Close())
        Assert.Equal({"0.00", "0.00"}, Cleared)
        Assert.Contains(VNo, Listed)
        ' The loaded quantity reads "2", the amount saved.
        Assert.Equal({VNo, "STK SUGAR", "2"}, Loaded)
    End Sub

    ' Location transfer: a saved transfer found by Search while another location is shown counts the stock at the
    ' transfer's own location.
    <Fact>
    Public Sub ALoadedLocationTransferCountsStockAtItsOwnLocation()
        StockSteps.StkStockAt("STK PEPPER", "STK STORE J", 5)
        StockSteps.StkLocation("STK STORE K")
        Dim F = Program.MainForm()
        Session.Click(F.PR_LOCATIONTRANSFER)
        Dim T = F.MdiChildren.OfType(Of frmLocationTransfer)().Last()
        T.SCompany.Text = F.CompanyName.Caption
        T.SLocation.Text = "STK STORE K"
        T.TCode.Text = "STKPEPPER"
        T.BTN_Add.PerformClick()
        T.Pgrid.Rows(0).Cells(T.MQty.Name).Value = 2
        StockSteps.StkRaise(T.Pgrid, "OnCellEndEdit", New DataGridViewCellEventArgs(T.MQty.Index, 0))
        T.Pgrid.Rows(0).Cells(T.Rate.Name).Value = 10
        StockSteps.StkRaise(T.Pgrid, "OnCellEndEdit", New DataGridViewCellEventArgs(T.Rate.Index, 0))
        Dim VNo = T.TInvoice.Text
        StockSteps.StkAnswering(Sub(D) StockSteps.StkMessage(D, New List(Of String)), Sub() StockSteps.StkPress(T.BTNSave))
        ' A different location is shown before searching, so the load has to work out stock for
        ' the transfer's own location.
        T.SLocation.Text = "STK STORE J"
        StockSteps.StkAnswering(Sub(D)
                                    Dim S = TryCast(D, frmSearchdialog)
                                    If S Is Nothing Then PurchaseScreen.PurAnswer(D) Else StockSteps.StkPick(S, VNo)
                                End Sub, Sub() StockSteps.StkPress(T.BTNSearch))
        ' TLStock shows 2, the pepper now at STK STORE K, not what remains at J.
        Dim AtTarget = CStr(T.Pgrid.Rows(0).Cells(T.TLStock.Name).Value)
        StockSteps.StkAnswering(Sub(D) StockSteps.StkMessage(D, New List(Of String)), Sub() T.Close())
        Assert.Equal("2", AtTarget)
    End Sub

    ' Internal transfer: stock issued from its location and received at the chosen one; Print saves the transfer and
    ' prints it by its default format (a page in Prints/).
    <Fact>
    Public Sub AnInternalTransferMovesStock()
        Dim Id = StockSteps.StkStockAt("STK COFFEE", "STK STORE C", 8)
        StockSteps.StkLocation("STK STORE D")
        Dim Pages = IO.Directory.GetFiles(PrintSupport.PrintsFolder())
        Dim F = Program.MainForm()
        Session.Click(F.PR_INTERNALTRANSFER)
        Dim T = F.MdiChildren.OfType(Of frmInternaltransfer)().Last()
        T.SCompany.Text = F.CompanyName.Caption
        T.SLocation.Text = "STK STORE D"
        T.TCode.Text = "STKCOFFEE"
        T.BTN_Add.PerformClick()
        Dim Row = T.Pgrid.Rows(0)
        Row.Cells(T.MQty.Name).Value = 3
        StockSteps.StkRaise(T.Pgrid, "OnCellEndEdit", New DataGridViewCellEventArgs(T.MQty.Index, 0))
        Dim Shown As New List(Of String)
        StockSteps.StkAnswering(Sub(D) StockSteps.StkMessage(D, Shown), Sub() StockSteps.StkPress(T.BTNPrint))
        StockSteps.StkAnswering(Sub(D) StockSteps.StkMessage(D, New List(Of String)), Sub() T.Close())
        ' The internal transfer's save message starts like a production's, with a job number that
        ' begins IT-.
        Assert.Single(Shown, Function(S) S.StartsWith("Production" & vbCrLf & "Job IT-"))
        ' Exactly one new page starts INTERNALTRANSFER_IT-.
        Assert.Single(IO.Directory.GetFiles(PrintSupport.PrintsFolder(), "INTERNALTRANSFER_IT-*").Except(Pages))
        ' STK STORE C keeps 8 − 3 = 5 and STK STORE D gains 3.
        Assert.Equal("5", StockSteps.StkLedger(Id, "STK STORE C"))
        Assert.Equal("3", StockSteps.StkLedger(Id, "STK STORE D"))
        ' The lines keep no batch, as the counted stock, so the next transfer's Add shows what is left.
        Session.Click(F.PR_INTERNALTRANSFER)
        T = F.MdiChildren.OfType(Of frmInternaltransfer)().Last()
        T.SCompany.Text = F.CompanyName.Caption
        T.SLocation.Text = "STK STORE D"
        T.TCode.Text = "STKCOFFEE"
        T.BTN_Add.PerformClick()
        ' The new transfer's Add lists the coffee at STK STORE C with the 5 left there.
        Assert.Equal("5", CStr(T.Pgrid.Rows.Cast(Of DataGridViewRow).Single(Function(R) CStr(R.Cells(T.MLocation.Name).Value) = "STK STORE C").Cells(T.MStock.Name).Value))
        T.Close()
    End Sub

    ' Internal transfer: Add finds a product whose code holds a comma by the whole code.
    <Fact>
    Public Sub AnInternalTransferAddsAProductWhoseCodeHoldsAComma()
        Dim Id = StockSteps.StkStockAt("STK COCOA", "STK STORE G", 6)
        StockSteps.StkLocation("STK STORE H")
        ' The barcode is given a comma directly in the table.
        Sql_Execute(SqlOnError.Raise, "Update Master_Product Set Barcode=@P0 Where ID=@P1", "STK,COCOA", Id)
        Dim F = Program.MainForm()
        Session.Click(F.PR_INTERNALTRANSFER)
        Dim T = F.MdiChildren.OfType(Of frmInternaltransfer)().Last()
        T.SCompany.Text = F.CompanyName.Caption
        T.SLocation.Text = "STK STORE H"
        T.TCode.Text = "STK,COCOA"
        T.BTN_Add.PerformClick()
        Dim Added = T.Pgrid.Rows.Cast(Of DataGridViewRow).Where(Function(R) Not R.IsNewRow).Select(Function(R) CStr(R.Cells(T.MProduct.Name).Value)).ToArray()
        StockSteps.StkAnswering(Sub(D) StockSteps.StkMessage(D, New List(Of String)), Sub() T.Close())
        ' Only the cocoa is added, so the comma was not taken as a break between two codes.
        Assert.Equal({"STK COCOA"}, Added)
    End Sub

    ' The sales invoice's product lookup (PRODUCTSEARCH) lists a product made on the product master.
    <Fact>
    Public Sub ANewProductIsListedByTheSalesProductLookup()
        Dim Id = StockSteps.StkProduct("STK DAL", 70, 90)
        Dim F = Program.MainForm()
        ' The MDI children are listed before opening, so the new sales screen can be told apart
        ' from any open one.
        Dim Before = F.MdiChildren.ToList()
        ' Messages shown while the invoice opens are answered with OK.
        StockSteps.StkAnswering(Sub(D) StockSteps.StkMessage(D, New List(Of String), "OK"), Sub() Session.Click(F.SI_SALES_INVOICE))
        Dim S = F.MdiChildren.OfType(Of MASTER_AGENCY_SALES)().Last(Function(X) Not Before.Contains(X))
        Dim Listed As New List(Of String)
        StockSteps.StkAnswering(Sub(D)
                                    Dim Search = TryCast(D, frmSearchdialog)
                                    If Search Is Nothing Then StockSteps.StkMessage(D, New List(Of String)) : Exit Sub
                                    Search.SEARCHTXT.Text = "STK DAL"
                                    Listed.AddRange(Search.DGV.Rows.Cast(Of DataGridViewRow).Select(Function(R) CStr(R.Cells("ID").Value) & " " & CStr(R.Cells("Name").Value)))
                                    Search.DialogResult = DialogResult.Cancel
                                End Sub, Sub() S.PRODUCTSEARCH("", "Grid"))
        StockSteps.StkAnswering(Sub(D) StockSteps.StkMessage(D, New List(Of String)), Sub() S.Close())
        ' One row is expected, with the ID returned by StkProduct and the name.
        Assert.Equal({Id & " STK DAL"}, Listed.ToArray())
        ' After Close the sales screen is no longer an MDI child.
        Assert.DoesNotContain(S, F.MdiChildren)
    End Sub

    ' A product added to the web-shop list with its rate, then removed after the question.
    <Fact>
    Public Sub ECommerceItemsAreAddedAndRemoved()
        Dim Id = StockSteps.StkProduct("STK JAM", 50, 60)
        Dim F = Program.MainForm()
        Session.Click(F.PR_ECOMMERCE_ITEMS)
        Dim E = F.MdiChildren.OfType(Of eCommerceITEMS)().Last()
        Dim Shown As New List(Of String)
        StockSteps.StkAnswering(Sub(D)
                                    ' The search picks STK JAM; any other dialog is treated as a
                                    ' message box.
                                    If TypeOf D Is frmSearchdialog Then StockSteps.StkPick(CType(D, frmSearchdialog), "STK JAM") Else StockSteps.StkMessage(D, Shown)
                                End Sub, Sub() E.BTN_Add_Items.PerformClick())
        Dim Row = E.DGV.Rows.Cast(Of DataGridViewRow).Single(Function(R) CStr(R.Cells("Product").Value) = "STK JAM")
        ' The list takes the product's sales rate, 60.
        Assert.Equal(60D, CDec(Row.Cells("SalesRate").Value))
        E.DGV.CurrentCell = Row.Cells("Product")
        ' Remove acts on the current row, made current above. Its question is answered Yes.
        StockSteps.StkAnswering(Sub(D) StockSteps.StkMessage(D, Shown), Sub() E.BTN_Remove.PerformClick())
        StockSteps.StkAnswering(Sub(D) StockSteps.StkMessage(D, New List(Of String)), Sub() E.Close())
        Assert.Equal({"Remove STK JAM From E Commerce?"}, Shown.ToArray())
        Assert.DoesNotContain(E.DGV.Rows.Cast(Of DataGridViewRow), Function(R) CStr(R.Cells("Product").Value) = "STK JAM")
        ' The product's ECA flag is 0 after the removal.
        Assert.Equal("0", StockSteps.StkValue("Select ECA From Master_Product Where ID=" & Id))
    End Sub

    ' An indent (requisition) is stored and moves no stock.
    <Fact>
    Public Sub AnIndentEntryIsSavedWithoutMovingStock()
        Dim Id = StockSteps.StkProduct("STK RAGI", 30, 36)
        Dim F = Program.MainForm()
        Session.Click(F.PR_INDENT_ENTRY)
        Dim P = F.MdiChildren.OfType(Of Master_Physicalstock2)().Last()
        StockSteps.StkCell(P.PGrid, 0, "Product", "STK RAGI")
        StockSteps.StkCell(P.PGrid, 0, "Quantity", "7")
        Dim Shown As New List(Of String)
        ' Messages from both the save and the close go into Shown.
        StockSteps.StkAnswering(Sub(D) StockSteps.StkMessage(D, Shown), Sub()
                                                                        StockSteps.StkPress(P.BTNSave)
                                                                        P.Close()
                                                                    End Sub)
        Assert.Empty(Shown)
        ' The indent's 7 is stored in INDENTENTRY_Body.
        Assert.Equal("7", StockSteps.StkValue("Select Convert(Int,Sum(Quantity)) From INDENTENTRY_Body Where Product=" & Id))
        ' No ledger rows exist for the product, so the sum comes back as empty text.
        Assert.Equal("", StockSteps.StkValue("Select Sum(Receipt-Issued) From StockLedger Where Product=" & Id))
    End Sub

End Class

' Steps the stock tests share: the product master opened from the ribbon, dialogs answered as a user answers them.
Public Module StockSteps

    ' Logged in as ADMIN (a login only when another user or none is logged in).
    Public Sub StkLogin()
        Dim F = Program.MainForm()
        ' A login happens when Logout is hidden (no one is logged in) or when the caption names
        ' another user.
        If F.Menu_Logout.Visibility <> DevExpress.XtraBars.BarItemVisibility.Always OrElse F.Username.Caption <> "ADMIN" Then Session.Login("ADMIN", "admin")
    End Sub

    ''' <summary>
    ''' Each step logs in first, so the ribbon's product menu is there to click.
    ''' </summary>
    Public Function StkProductMaster() As Master_Products_Inventory
        StkLogin()
        Dim F = Program.MainForm()
        Session.Click(F.PR_PRODUCT_MASTER)
        ' Last is taken because an earlier product master may still be open among the MDI
        ' children.
        Return F.MdiChildren.OfType(Of Master_Products_Inventory)().Last()
    End Function

    ' Program.Answering, where a dialog the answer leaves open is closed, so that a failing step ends the test
    ' instead of leaving a modal window open.
    Public Sub StkAnswering(ByVal Answer As Action(Of Form), ByVal Action As Action)
        Program.Answering(Sub(D)
                              Answer(D)
                              ' Whatever the answer leaves visible is closed, so the modal loop
                              ' returns even after an assertion fails inside the answer.
                              If D.Visible Then D.Close()
                          End Sub, Action)
    End Sub

    ' Calls a control's protected On… method, as Windows Forms does when the user acts on it.
    Public Sub StkRaise(ByVal Target As Object, ByVal Name As String, ByVal E As EventArgs)
        ' Instance methods of any visibility are searched for the name with one parameter that
        ' accepts E. For OnMouseClick only the overload taking a MouseEventArgs-compatible type
        ' matches. No match throws from First.
        Dim M = Target.GetType().GetMethods(Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public) _
            .First(Function(X) X.Name = Name AndAlso X.GetParameters().Length = 1 AndAlso X.GetParameters()(0).ParameterType.IsInstanceOfType(E))
        M.Invoke(Target, {E})
    End Sub

    Public Sub StkPress(ByVal C As Control)
        ' StkPress clicks any control through its OnClick, even one whose PerformClick is not
        ' available.
        StkRaise(C, "OnClick", EventArgs.Empty)
    End Sub

    ' A message box: its text is kept and Yes (or OK) pressed. False when D is no message box.
    Public Function StkMessage(ByVal D As Form, ByVal Shown As List(Of String), Optional ByVal Answer As String = "Yes") As Boolean
        ' MessageText returns Nothing for a form that is not a message box, and that case returns
        ' False.
        Dim Text = Session.MessageText(D)
        If Text Is Nothing Then Return False
        Shown.Add(Text)
        ' Access-key ampersands are stripped, so "&Yes" matches "Yes". A box without the wanted
        ' button gets OK.
        If Program.Controls(D).OfType(Of Button)().Any(Function(B) B.Text.Replace("&", "") = Answer) Then Program.Press(D, Answer) Else Program.Press(D, "OK")
        Return True
    End Function

    ' Types Text into a search dialog, takes its first row and presses OK.
    Public Sub StkPick(ByVal D As frmSearchdialog, ByVal Text As String)
        D.SEARCHTXT.Text = Text
        If D.DGV.Rows.Count > 0 Then
            ' The first visible cell is used, because a DataGridView refuses a hidden cell as
            ' CurrentCell.
            D.DGV.CurrentCell = D.DGV.Rows(0).Cells.Cast(Of DataGridViewCell)().First(Function(C) C.Visible)
            ' The click is raised on the grid, as a user's click on the row would be.
            StkRaise(D.DGV, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0))
        End If
        StkPress(D.BTN_OK)
    End Sub

    ' A tax made on the tax master, which the product screens list (the product master hides its Tax
    ' button; Restaurant ▸ KOT Product shows it).
    Public Sub StkTax(ByVal Name As String, ByVal Rate As Decimal)
        StkLogin()
        ' The tax is made only when none of that name and account type exists, so repeated calls
        ' do not duplicate it.
        If StkValue("Select Count(*) From Master_Account Where AccountType=50 And Name='" & Name & "'") <> "0" Then Exit Sub
        Dim F = Program.MainForm()
        Session.Click(F.RT_KOT_PRODUCT)
        Dim Hub = F.MdiChildren.OfType(Of KOT_MASTER)().Last()
        Hub.BTN_Product.PerformClick()
        ' The KOT product screen is a control inside the hub, found by its type, and its Tax
        ' button opens MASTER_TAX.
        Dim Kot = Program.Controls(Hub).OfType(Of MASTER_Kotproduct)().First()
        StockSteps.StkAnswering(Sub(D)
                                    If StkMessage(D, New List(Of String)) Then Exit Sub
                                    Dim T = TryCast(D, MASTER_TAX)
                                    If T Is Nothing Then Exit Sub
                                    T.NameTxt.Text = Name
                                    T.TaxRateTxt.Text = Rate.ToString()
                                    T.BTNSave.PerformClick()
                                    T.BTNClose.PerformClick()
                                End Sub, Sub() StkPress(Kot.BTN_Tax))
        Hub.Close()
    End Sub

    Public Sub StkUnit(ByVal Name As String)
        StkLogin()
        ' The unit is made only when missing. Its quantity is 1.
        If StkValue("Select Count(*) From Master_Unit Where Name='" & Name & "'") <> "0" Then Exit Sub
        Dim Master = StkProductMaster()
        StockSteps.StkAnswering(Sub(D)
                                    If StkMessage(D, New List(Of String)) Then Exit Sub
                                    Dim U = TryCast(D, MASTER_UNIT)
                                    If U Is Nothing Then Exit Sub
                                    StkPress(U.BTNNEW)
                                    U.NameTxt.Text = Name
                                    U.QtyTxt.Text = "1"
                                    StkPress(U.BTNSave)
                                    U.Close()
                                End Sub, Sub() Master.BTN_Unit.PerformClick())
        StockSteps.StkAnswering(Sub(D) StockSteps.StkMessage(D, New List(Of String)), Sub() Master.Close())
    End Sub

    ' A new product made on the product master's New screen: its group, tax (Tax; "" leaves it empty), unit
    ' (picked in the unit grid), purchase and sales rates and a photo picked in the file dialog. Returns its ID.
    Public Function StkProduct(ByVal Name As String, ByVal Purchase As Decimal, ByVal Sales As Decimal, Optional ByVal Location As String = "", Optional ByVal Batch As Boolean = False, Optional ByVal Tax As String = "STK GST 5", Optional ByVal Barcode As String = Nothing) As Integer
        StkLogin()
        ' An existing product of that name is returned as is, whatever rates, location or tax the
        ' call passes.
        If StkValue("Select Count(*) From Master_Product Where Name='" & Name & "'") <> "0" Then Return CInt(StkValue("Select ID From Master_Product Where Name='" & Name & "'"))
        ' The default tax and unit are made first, because the card refers to both.
        StkTax("STK GST 5", 5)
        StkUnit("STKNOS")
        Dim Photo = IO.Path.Combine(IO.Path.GetTempPath(), "stk-photo.png")
        ' An 8×8 PNG with one red pixel is written to the temp folder. Using disposes the bitmap
        ' after saving, so the file is not held open.
        Using B As New Bitmap(8, 8)
            B.SetPixel(1, 1, Color.Red)
            B.Save(Photo, Imaging.ImageFormat.Png)
        End Using
        Dim Master = StkProductMaster()
        StockSteps.StkAnswering(Sub(D)
                                    If StkMessage(D, New List(Of String)) Then Exit Sub
                                    If TypeOf D Is frmSearchdialog Then
                                        StkPick(CType(D, frmSearchdialog), "STKNOS")
                                    ElseIf Program.Controls(D).OfType(Of Button)().Any(Function(C) C.Text = "Open") Then
                                        Program.Controls(D).OfType(Of ComboBox)().First(Function(C) C.DropDownStyle = ComboBoxStyle.DropDown).Text = Photo
                                        Program.Press(D, "Open")
                                    ElseIf TypeOf D Is frm_Product_Inventory Then
                                        Dim P = CType(D, frm_Product_Inventory)
                                        P.NameTxt.Text = Name
                                        P.GroupNameTxt.Text = Name & " GROUP"
                                        P.TaxTxt.Text = Tax
                                        ' If replaces only Nothing, so the default barcode is the
                                        ' name without spaces ("STK RICE" gives "STKRICE"), while
                                        ' "" keeps the box empty.
                                        P.BarcodeTxt.Text = If(Barcode, Name.Replace(" ", ""))
                                        P.LocationTxt.Text = Location
                                        P.BatchChk.Checked = Batch
                                        ' Double-clicking the first line's UNIT cell opens the
                                        ' unit search, which the handler answers with STKNOS.
                                        StkRaise(P.DGV, "OnCellDoubleClick", New DataGridViewCellEventArgs(P.DGV.Columns("UNIT").Index, 0))
                                        P.DGV.Rows(0).Cells("PURCHASERATE").Value = Purchase
                                        P.DGV.Rows(0).Cells("SALESRATE").Value = Sales
                                        ' Clicking the image opens the file dialog answered above.
                                        ' Save follows once the photo is set.
                                        StkPress(P.TImage)
                                        StkPress(P.BTNSave)
                                    End If
                                End Sub, Sub() Master.BTN_Newproduct.PerformClick())
        StockSteps.StkAnswering(Sub(D) StockSteps.StkMessage(D, New List(Of String)), Sub() Master.Close())
        ' Val turns the empty result of a refused save into 0, which callers test for.
        Return CInt(Val(StkValue("Select ID From Master_Product Where Name='" & Name & "'")))
    End Function

    ' A product typed into an entry grid's new row (its search dialog answered with Name, a batch dialog with a new
    ' batch), then its quantity.
    Public Sub StkGridRow(ByVal Grid As DataGridView, ByVal ProductColumn As String, ByVal QtyColumn As String, ByVal Name As String, ByVal Qty As Decimal)
        ' The grid's new-entry row is where a new line starts.
        Dim Row = Grid.NewRowIndex
        Grid.CurrentCell = Grid.Rows(Row).Cells(ProductColumn)
        StockSteps.StkAnswering(Sub(D)
                                    If TypeOf D Is frmSearchdialog Then StkPick(CType(D, frmSearchdialog), Name) Else PurchaseScreen.PurAnswer(D)
                                End Sub, Sub()
                                             ' The batch number for any batch dialog is set before
                                             ' typing, so PurAnswer can answer that dialog with a
                                             ' new batch.
                                             PurchaseScreen.PurSetBatch(PurchaseScreen.PurNewBatchNo())
                                             ' The name's first character is raised as a key
                                             ' press, which opens the search dialog answered with
                                             ' the full name.
                                             StkRaise(Grid, "OnKeyPress", New KeyPressEventArgs(Name(0)))
                                         End Sub)
        Grid.Rows(Row).Cells(QtyColumn).Value = Qty
        ' OnCellEndEdit runs after the quantity is set, so the line is worked out.
        StkRaise(Grid, "OnCellEndEdit", New DataGridViewCellEventArgs(Grid.Columns(QtyColumn).Index, Row))
    End Sub

    ' A production from the Product ribbon: Raw issued, Made received; the voucher number is returned.
    Public Function StkProduce(ByVal Raw As String, ByVal RawQty As Decimal, ByVal Made As String, ByVal MadeQty As Decimal, ByVal Shown As List(Of String)) As String
        Dim F = Program.MainForm()
        Session.Click(F.PR_Production)
        Dim P = F.MdiChildren.OfType(Of Master_Productions)().Last()
        StkGridRow(P.RGrid, "RProduct", "RQuantity", Raw, RawQty)
        ' Raw material is entered before the made product.
        StkGridRow(P.PGrid, "PProduct", "PQuantity", Made, MadeQty)
        ' The voucher number is read before saving and returned to the caller.
        Dim VNo = P.TInvoice.Text
        StkAnswering(Sub(D) StkMessage(D, Shown), Sub() StkPress(P.BTNSave))
        StkAnswering(Sub(D) StkMessage(D, New List(Of String)), Sub() P.Close())
        Return VNo
    End Function

    ' Types Value into a cell of a grid whose lookup runs as the cell is entered, then leaves the cell.
    Public Sub StkCell(ByVal Grid As DataGridView, ByVal Row As Integer, ByVal Column As String, ByVal Value As String)
        ' Rows are added until Row sits above the new-entry row, so the target row is a real line.
        While Row >= Grid.NewRowIndex : Grid.Rows.Add() : End While
        ' Another visible cell is made current first, so making the target current afterwards
        ' counts as entering it.
        Grid.CurrentCell = Grid.Rows(Row).Cells.Cast(Of DataGridViewCell)().First(Function(C) C.Visible AndAlso Grid.Columns(C.ColumnIndex).Name <> Column)
        Grid.Rows(Row).Cells(Column).Value = Value
        Grid.CurrentCell = Grid.Rows(Row).Cells(Column)
        StkRaise(Grid, "OnCellEndEdit", New DataGridViewCellEventArgs(Grid.Columns(Column).Index, Row))
        ' DoEvents lets work the grid queued during the edit run before the next step.
        Application.DoEvents()
    End Sub

    Public Sub StkLocation(ByVal Name As String)
        StkLogin()
        If StkValue("Select Count(*) From Master_Location Where Name='" & Name & "'") <> "0" Then Exit Sub
        Dim Master = StkProductMaster()
        StockSteps.StkAnswering(Sub(D)
                                    If StkMessage(D, New List(Of String)) Then Exit Sub
                                    Dim L = TryCast(D, MASTER_LOCATION)
                                    If L Is Nothing Then Exit Sub
                                    L.NameTxt.Text = Name
                                    L.BTNSave.PerformClick()
                                    L.BTNClose.PerformClick()
                                End Sub, Sub() Master.BTN_Location.PerformClick())
        StockSteps.StkAnswering(Sub(D) StockSteps.StkMessage(D, New List(Of String)), Sub() Master.Close())
    End Sub

    ' A product kept at Location, counted there on Physical Stock: Qty found, entered as its variance.
    Public Function StkStockAt(ByVal Name As String, ByVal Location As String, ByVal Qty As Decimal) As Integer
        StkLocation(Location)
        Dim Id = StkProduct(Name, 10, 12, Location)
        Dim F = Program.MainForm()
        Session.Click(F.PR_PHYSICAL_STOCK)
        Dim P = F.MdiChildren.OfType(Of Master_Physicalstock2)().Last()
        StkCell(P.PGrid, 0, "Product", Name)
        StkCell(P.PGrid, 0, "Quantity", Qty.ToString())
        StkCell(P.PGrid, 0, "Variance", Qty.ToString())
        StkAnswering(Sub(D) StkMessage(D, New List(Of String)), Sub()
                                                                           StkPress(P.BTNSave)
                                                                           P.Close()
                                                                       End Sub)
        Return Id
    End Function

    ' The product's stock at a location as the stock ledger shows it.
    Public Function StkLedger(ByVal Product As Integer, ByVal Location As String) As String
        ' The location is found by name in a subquery. Receipt minus Issued is summed and cast to
        ' an integer, so 6.00 reads "6".
        Return StkValue("Select Convert(Int,Sum(Receipt-Issued)) From StockLedger Where Product=" & Product & " And Location=(Select ID From Master_Location Where Name='" & Location & "')")
    End Function

    Public Function StkValue(ByVal Qry As String) As String
        ' Every database check in these tests goes through SingleString and compares the text it
        ' returns.
        Return General_Class.SingleString(Qry)
    End Function
End Module
