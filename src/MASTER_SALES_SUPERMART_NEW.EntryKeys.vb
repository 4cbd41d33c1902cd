' Handles keys pressed in the sales entry boxes (barcode, cash receipt, discount, rate, quantity,
' MRP) and turns them into grid actions: adding products or batches, searching, deleting rows and
' setting row discounts. Data_KeyDown runs in stages: suggestion-grid handling, Enter shortcuts,
' F5 search dialogs, Up/Down movement through PGrid, a duplicate-barcode check, then barcode-box
' actions (Delete, Enter, Ctrl+K). Found items go to Grid_Row_BatchAdd_Only or
' Grid_Row_Product_Only, and totals are recomputed with RowSummations and Summations. Form fields
' such as TABLE, BarcodeTxt, DeleteAL and the MAINFORM option flags are shared with other form
' methods and decide which branches run.
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraPrinting

Partial Public Class MASTER_SALES_SUPERMART_NEW
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' Doubles each single quote so the value can sit inside a quoted SQL literal, e.g. it's
    ''' becomes it''s; a Nothing value becomes an empty string through Convert.ToString.
    ''' </summary>
    Private Function Sql_Text(ByVal Value As Object) As String
        Return Convert.ToString(Value).Replace("'", "''")
    End Function

    ''' <summary>
    ''' One handler for all six entry boxes; SENDER_NAME decides which stages apply, and several
    ''' stages end the handler early with Exit Sub.
    ''' </summary>
    Private Sub Data_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBatchNo.KeyDown, TCashreceipt.KeyDown, TDiscount.KeyDown, TRate.KeyDown, TQuantity.KeyDown, TMrp.KeyDown
        Dim SEARCHING As Object
        ' Read late-bound from the sender, so the comparisons below depend on the control names
        ' matching these strings exactly.
        Dim SENDER_NAME As String = sender.name
        ' Set only by the duplicate-barcode check further down; it then makes the batch dialog
        ' open in duplicate mode with the scanned text.
        Dim DOUBLE_BARCODE_ENTER As Boolean = False    'FOR SUPERMART -15-JULY-2019
        Dim EXIST_BARCODE As Integer = 0
        Dim EXIST_Product As String = ""
        ' Filled from the search dialogs after they close; nothing later in this handler reads it.
        Dim DGV_Enter As Boolean = False 'USE IN PRODUCT SEARCHING IN CLOSE TIME CALL THIS
        Try
            ' Down moves focus into the visible suggestion grid when the grid-search option is on,
            ' instead of moving through PGrid below.
            If e.KeyCode = Keys.Down = True Then
                If MAINFORM.GENERAL_OPTIONS_1("SUPER_SALES_GRID_FOR_SEARCH") = 1 Then
                    If CGrid.Visible = True Then
                        CGrid.Focus()
                        Exit Sub
                    End If
                End If
            End If
            If e.KeyCode = Keys.Enter = True Then
                If CGrid.Visible = True Then
                    If MAINFORM.GENERAL_OPTIONS_1("SUPER_SALES_GRID_FOR_SEARCH") = 1 Then
                        ' Val keeps only the leading number, so text like "12345678" (length 8)
                        ' skips the grid pick, while "abc" becomes "0" (length 1) and uses the
                        ' selected grid row.
                        If Val(TBatchNo.Text).ToString.Length >= 8 Then

                        Else
                            ' A False result from the grid pick stops all further handling of this
                            ' key.
                            If SUPER_SALES_GRID(CGrid.CurrentRow.Index) = False Then
                                Exit Sub
                            End If

                        End If
                    End If
                End If

            End If

        Catch ex As Exception

        End Try

        ' Enter always hides the suggestion grid, and a cash receipt box is cleared straight away.
        If e.KeyCode = Keys.Enter = True Then
            CGrid.Visible = False
            If SENDER_NAME = "TCashreceipt" Then TCashreceipt.Text = ""
            ' The check ignores case, so text containing "Discount$" is handed whole to the
            ' discount routine instead of being treated as a barcode.
            If TBatchNo.Text.ToString.ToLower.Contains("discount$") = True Then
                LDiscount_II_Click(sender, e, TBatchNo.Text)
                TBatchNo.Text = ""
                Exit Sub
            End If
        End If

        If e.KeyCode = Keys.F5 Then
            ' In sales-return mode with a bill number loaded, F5 searches only that bill's items
            ' and skips the general search below.
            If TABLE = "SALESRETURN" Then
                If Salesbill_VNO <> "" Then
                    Dim SALESRETrACK As New frmSearchdialog
                    SALESRETrACK.Tag = "SALESRETURN_BILL"
                    ' The bill number goes to the dialog wrapped in single quotes, ready for use
                    ' in its query.
                    SALESRETrACK.AccessibleDescription = "  '" & Salesbill_VNO & "'"
                    If SALESRETrACK.ShowDialog = Windows.Forms.DialogResult.OK Then
                        TBatchNo.Text = SALESRETrACK.SEARCHTXT.Text
                        TBatchNo.Tag = SALESRETrACK.SEARCHTXT.Tag
                        TBatchNo.Focus()

                        ' Decides whether the chosen item is a batch (tag is a batch ID with that
                        ' batch number) or a plain product matched by ID and barcode.
                        Dim CHECKCOMBO_BATCH As Integer = SingleInteger("Select ID from Master_batchlist where id='" & Sql_Text(TBatchNo.Tag) & "' and batchno='" & Sql_Text(TBatchNo.Text) & "'", False)
                        If CHECKCOMBO_BATCH <> 0 Then
                            Grid_Row_BatchAdd_Only(TBatchNo.Tag, "Textbox", "ExistQty")
                        Else
                            Dim PRODUCT As Integer = SingleInteger("Select ID from Master_Product where id='" & Sql_Text(TBatchNo.Tag) & "' and Barcode='" & Sql_Text(TBatchNo.Text) & "'", False)
                            Grid_Row_Product_Only(0, "Textbox", PRODUCT, 0)
                        End If
                    End If
                    Exit Sub

                End If
            End If
            Dim NO_PRODUCT_SEARCH As Boolean = False
            Try
                ' If reading the list throws, the flag stays False and search remains available.
                NO_PRODUCT_SEARCH = NO_NEED_SALES.Contains("F5.SEARCH")
            Catch ex As Exception

            End Try
            If NO_PRODUCT_SEARCH = True Then
                Exit Sub
            End If

            ' Option 0 searches products first and then asks for a batch; option 1 (next block)
            ' searches batches directly.
            Dim BATCH_SEARCH_SALES As Integer = Val(MAINFORM.GENERAL_OPTIONS_1("BATCH_SEARCH_SALES"))
            If BATCH_SEARCH_SALES = 0 Then
                If SENDER_NAME = "TBatchNo" Then
                    Using SMALLFORM As New frmSearchdialog
                        ' With location-wise stock on, the dialog is limited to the location held
                        ' in LLocation's tag.
                        If LOCATION_WISE_STOCK_MAINTAIN = 1 Then SMALLFORM.LocationID = Val(LLocation.Tag)
                        SMALLFORM.NegativeStock = NEGATIVE_STOCK
                        SMALLFORM.Tag = "PRODUCT"
                        SEARCHING = SMALLFORM.ShowDialog
                        EXIST_Product = SMALLFORM.SEARCHTXT.Text
                        DGV_Enter = SMALLFORM.DGV_Enter
                    End Using
                    If SEARCHING = Windows.Forms.DialogResult.OK Then
                        SEARCHING = Windows.Forms.DialogResult.None
                        ' The dialog returns the product name, which is turned back into its ID
                        ' here.
                        EXIST_BARCODE = General_Class.Get_TableID("Master_Product", "Name", (EXIST_Product))
' Also reached by GoTo from the duplicate-barcode check, with EXIST_BARCODE already holding the
' product ID.
LINE_1:
                        ' Products whose Batch column is 1 need a batch picked; others are added
                        ' directly as a product row.
                        If SingleInteger("Select Batch From Master_Product Where ID='" & EXIST_BARCODE & "'", False) = 1 Then
                            Dim BATCH_CHECKING As Integer = SingleInteger("Select Count(*) From Master_BatchList Where Product='" & EXIST_BARCODE & "'", False)
                            ' A batch-tracked product with zero batches shows a message and adds
                            ' nothing.
                            If BATCH_CHECKING = 0 Then MsgBox("No Batch Found") : Exit Sub
                            Using BATCHBARCODEENTRY As New MASTER_BATCH
                                BATCHBARCODEENTRY.Panel_Search_V = False
                                BATCHBARCODEENTRY.BTN_New.Visible = False
                                BATCHBARCODEENTRY.GridName = "MASTERBATCH_SALES"
                                BATCHBARCODEENTRY.AccessibleDescription = "SELECT"
                                BATCHBARCODEENTRY.Tag = EXIST_BARCODE
                                Try
                                    BATCHBARCODEENTRY.Callbatchfrom = "Sales"
                                Catch ex As Exception
                                End Try
                                BATCHBARCODEENTRY.Cancel_Stop_Enter = True  'SALES ONLY
                                If DOUBLE_BARCODE_ENTER = True Then  '-15-jul-2019
                                    'IF DOUBLE BARCODE ENTER ONLY THIS
                                    BATCHBARCODEENTRY.double_batch_from_sales = True
                                    ' In duplicate mode the batch form gets the scanned text so it
                                    ' can offer only the batches sharing that barcode.
                                    BATCHBARCODEENTRY.DUPLICATEBATCH = DOUBLE_BARCODE_ENTER
                                    BATCHBARCODEENTRY.BARCODESTRING = TBatchNo.Text
                                End If

                                BATCHBARCODEENTRY.DialogResult = Windows.Forms.DialogResult.None
                                BATCHBARCODEENTRY.AccessibleName = SingleString("Select Name From Master_Product Where ID='" & EXIST_BARCODE & "'")
                                Try

                                    ' Errors from the batch dialog or from adding the row are
                                    ' ignored, leaving the grid as it was.
                                    If BATCHBARCODEENTRY.ShowDialog = Windows.Forms.DialogResult.OK Then
                                        TBatchNo.Text = BATCHBARCODEENTRY.BATCHTXT.Text
                                        TBatchNo.Tag = BATCHBARCODEENTRY.BATCHTXT.Tag

                                        TBatchNo.Focus()
                                        Grid_Row_BatchAdd_Only(TBatchNo.Tag, "Textbox", "ExistQty")
                                    End If
                                Catch ex As Exception
                                End Try
                            End Using
                        Else
                            Grid_Row_Product_Only(0, "Textbox", EXIST_BARCODE, 0)
                        End If

                    End If
                    Exit Sub
                End If
            End If
        End If

        If e.KeyCode = Keys.F5 Then 'SEARCHING
            Try
                Dim BATCH_SEARCH_SALES As Integer = Val(MAINFORM.GENERAL_OPTIONS_1("BATCH_SEARCH_SALES"))

                ' Batch search mode: the dialog returns batch number text and a batch ID in its
                ' tag.
                If BATCH_SEARCH_SALES = 1 Then
                    Dim SEARCH_ALL_BATCH_ID As Integer = 0
                    Dim SEARCH_ALL_TEXT As String = ""
                    If SENDER_NAME = "TBatchNo" Then
                        Using SMALLFORM As New frmSearchdialog
                            If LOCATION_WISE_STOCK_MAINTAIN = 1 Then SMALLFORM.LocationID = Val(LLocation.Tag)
                            SMALLFORM.NegativeStock = NEGATIVE_STOCK
                            SMALLFORM.Tag = "BATCHINFO"
                            SMALLFORM.Searchfrom = TABLE
                            SEARCHING = SMALLFORM.ShowDialog
                            SEARCH_ALL_TEXT = SMALLFORM.SEARCHTXT.Text
                            SEARCH_ALL_BATCH_ID = SMALLFORM.SEARCHTXT.Tag
                            ' Yields 1 when the ID and batch number name an existing batch, 0
                            ' otherwise, choosing which table's stock is checked.
                            Dim BATCH_EXISTS As Integer = SingleInteger("Select case when isnull((SELECT ID FROM MASTER_BATCHLIST WHERE ID='" & SEARCH_ALL_BATCH_ID & "' AND BATCHNO='" & Sql_Text(SEARCH_ALL_TEXT) & "'),0)<>0 then 1 else 0 end ", False)
                            Dim STOCK_TABLE As String = "Master_BatchList"
                            If BATCH_EXISTS = 0 Then STOCK_TABLE = "Master_Product"
                            ' When the stock check fails the handler leaves here, inside the Using
                            ' block, so the dialog is still disposed and nothing is added.
                            If NEGATIVESTOCK(STOCK_TABLE, SEARCH_ALL_BATCH_ID, 0) = False Then Exit Sub
                            DGV_Enter = SMALLFORM.DGV_Enter
                        End Using
                        If SEARCHING = Windows.Forms.DialogResult.OK Then
                            Try
                                TBatchNo.Text = SEARCH_ALL_TEXT
                                TBatchNo.Tag = SEARCH_ALL_BATCH_ID
                                TBatchNo.Focus()
                                'Barcode Format
                                Dim CHECKCOMBO_BATCH As Integer = SingleInteger("Select ID from Master_batchlist where id='" & Sql_Text(TBatchNo.Tag) & "' and batchno='" & Sql_Text(TBatchNo.Text) & "'", False)
                                ' Same batch-or-product decision as in sales-return mode.
                                If CHECKCOMBO_BATCH <> 0 Then
                                    Grid_Row_BatchAdd_Only(TBatchNo.Tag, "Textbox", "ExistQty")
                                Else
                                    Dim PRODUCT As Integer = SingleInteger("Select ID from Master_Product where id='" & Sql_Text(TBatchNo.Tag) & "' and Barcode='" & Sql_Text(TBatchNo.Text) & "'", False)
                                    Grid_Row_Product_Only(0, "Textbox", PRODUCT, 0)
                                End If
                            Catch ex As Exception
                            End Try

                        End If
                    End If

                End If
            Catch ex As Exception

            End Try
        End If
        'SALES SRILANKA END
        If SENDER_NAME = "TBatchNo" Or SENDER_NAME = "TQuantity" Or SENDER_NAME = "TRate" Or SENDER_NAME = "TDiscount" Or SENDER_NAME = "TMrp" Then
            ' Up and Down from these boxes move PGrid's current row while keeping the column,
            ' stopping at the first and last rows; the cash receipt box is left out.
            If Not PGrid.Rows.Count = 0 Then
                Try
                    ' With no current row, the first row's Product cell is selected so the index
                    ' arithmetic below has a row.
                    If PGrid.CurrentRow Is Nothing Then PGrid.CurrentCell = PGrid.Rows(0).Cells("Product")
                    If e.KeyCode = Keys.Down Then
                        If Not (PGrid.CurrentRow.Index + 1 = PGrid.RowCount) Then
                            PGrid.CurrentCell = PGrid.Rows(PGrid.CurrentRow.Index + 1).Cells(PGrid.CurrentCell.ColumnIndex)
                        End If
                    ElseIf e.KeyCode = Keys.Up Then
                        If Not PGrid.CurrentRow.Index = 0 Then
                            PGrid.CurrentCell = PGrid.Rows(PGrid.CurrentRow.Index - 1).Cells(PGrid.CurrentCell.ColumnIndex)
                        End If

                    End If
                Catch ex As Exception
                End Try
            End If
        End If
        Dim DETECT As String = SENDER_NAME
        ' Enter or Tab checks whether the scanned text matches more than one sellable batch; Tab
        ' is handled only here.
        If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Tab = True Then

            ' Blank or space-only text stops here, so later Enter steps, including clearing the
            ' box, do not run.
            If TBatchNo.Text.Replace(" ", "") = "" Then Exit Sub  'IF BARCODE ENTER EMPTY EXIT -25-JULY-2019
            ' Finds the product for the text, either through the extra barcode table or by batch
            ' number or alternate barcode among batches not stopped for sale.
            Dim STR_CHECK As String = "Select product From Master_batchlist Where ID In (Select BatchID from Master_Batchlist_Barcode Where Barcode='" & Sql_Text(TBatchNo.Text) & "') Or ( (BatchNo ='" & Sql_Text(TBatchNo.Text) & "' or AlternateBarcode='" & Sql_Text(TBatchNo.Text) & "') And IsNull(Stopsales,0)=0)"
            EXIST_BARCODE = SingleInteger(STR_CHECK, False)
            ' Counts matching batches of that product; batch numbers are compared with "#"
            ' removed, so "A#1" matches a scan of "A1".
            Dim STR As String = "Select count(*) From Master_batchlist Where  ID In (Select BatchID from Master_Batchlist_Barcode Where Barcode='" & Sql_Text(TBatchNo.Text) & "') Or (((Replace(batchno,'#','') ='" & Sql_Text(TBatchNo.Text) & "' or Alternatebarcode='" & Sql_Text(TBatchNo.Text) & "')) and product='" & EXIST_BARCODE & "'  And IsNull(Stopsales,0)=0)"
            Dim BATCH_COUNT As Integer = SingleInteger(STR, False)


            ' Two or more matches send control back to the batch-selection step with duplicate
            ' mode on, e.g. two batches both labelled 1001.
            If BATCH_COUNT >= 2 Then  'BARCODE DUBLICATE PROBLEM
                DOUBLE_BARCODE_ENTER = True
                GoTo LINE_1
            End If

        End If
        If DETECT = "TBatchNo" Then
            If e.KeyCode = Keys.Delete Then
                If Not PGrid.Rows.Count = 0 Then
                    Try
                        ' The prompt shows product, ID, description, batch description and
                        ' quantity so the user confirms the exact row.
                        If MsgBox("""DELETE"" " & PGrid.CurrentRow.Cells("Product").Value & "(" & PGrid.CurrentRow.Cells(ID.Name).Value & ")(" & PGrid.CurrentRow.Cells("Description").Value & ")-" & PGrid.CurrentRow.Cells("BDescription").Value & " " & PGrid.CurrentRow.Cells("Quantity").Value & "?", MsgBoxStyle.YesNo, "DELETE") = MsgBoxResult.Yes Then
                            Dim BATCH As Integer = PGrid.CurrentRow.Cells(ID.Name).Value
                            ' Rows with a nonzero ID are remembered in DeleteAL so their saved
                            ' records can be removed later; unsaved rows are simply dropped.
                            If Val(BATCH) <> 0 Then DeleteAL.Add(BATCH)
                            PGrid.Rows.RemoveAt(PGrid.CurrentRow.Index)
                            Summations("")

                        End If
                    Catch ex As Exception
                    End Try
                End If
            End If

            If e.KeyCode = Keys.Enter Then
                If TBatchNo.Text <> "" Then
                    If IsNumeric(TBatchNo.Text) Then
                        ' Only all-numeric text keeps its value here; this value drives the jump
                        ' to quantity further down.
                        BarcodeTxt = Val(TBatchNo.Text)
                    Else
                        BarcodeTxt = 0
                    End If
                    ' Weighing stickers carry barcode and weight split by Barcode_Sep; text
                    ' without the separator falls through to normal scanning.
                    If Barcode_Weighing_Sticker = 1 Then
                        Try
                            If TBatchNo.Text.ToString.Contains(Barcode_Sep) Then
                                Dim Barcode_NEW() As String
                                Barcode_NEW = TBatchNo.Text.ToString.Split(Barcode_Sep)
                                Dim GET_BARCODE As String = Barcode_NEW(0).Replace(vbCrLf, "")
                                ' The weight part is read in thousandths, e.g. 1250 after the
                                ' separator gives a quantity of 1.25.
                                Dim BARCODE_QTY As Decimal = Val(Val(Barcode_NEW(1)) * 0.001)
                                Dim GET_ID As Integer = SingleInteger("SELECT ID FROM MASTER_BATCHLIST WHERE  (BATCHNO='" & Sql_Text(GET_BARCODE) & "' or Alternatebarcode='" & Sql_Text(GET_BARCODE) & "') AND ISNULL(StopSales,0)=0", False)
                                Dim GETTING As String = "ExistQty"
                                ' Wei_Sep_Scan_Sticker switches the row-adding mode from ExistQty
                                ' to SEP.
                                If Wei_Sep_Scan_Sticker = 1 Then GETTING = "SEP"

                                Grid_Row_BatchAdd_Only(GET_ID, "Textbox", GETTING)
                                ' The new row is taken to be the last row, which then gets the
                                ' sticker quantity, row and grand totals and an error check.
                                Dim INDEX As Integer = PGrid.Rows.Count - 1
                                PGrid.Rows(INDEX).Cells(Quantity.Name).Value = BARCODE_QTY

                                RowSummations(INDEX, "")
                                Summations("")
                                Check_Error_Grid(INDEX)
                                TBatchNo.Text = ""
                                Exit Sub
                            End If
                        Catch ex As Exception
                        End Try
                    End If
                    'Barcode Scanning Option
                    Dim BARCODESEARCH_AVAILABLE As Boolean = BARCODESEARCH(TBatchNo.Text, "Textbox")
                    If Not BARCODESEARCH_AVAILABLE Then
                        MsgBox(TBatchNo.Text & " Not Available!", , TBatchNo.Text)
                    Else

                        If BARCODE_TO_QTY_999 = 1 Or ALL_BARCODE_FOCUS_QTY = 1 Then 'FOR SRILANKA TO BARCODE TO QTY
                            ' And binds tighter than Or, so ALL_BARCODE_FOCUS_QTY = 1 always moves
                            ' to quantity; otherwise only codes from 1 to 999 do, e.g. 25 but not
                            ' 1000.
                            If Val(BarcodeTxt) > 0 And Val(BarcodeTxt) < 1000 Or ALL_BARCODE_FOCUS_QTY = 1 Then
                                TQuantity.Focus()
                                BarcodeTxt = 0
                            End If

                        End If
                    End If

                End If
                ' The box is cleared after every Enter, found or not, ready for the next scan.
                TBatchNo.Text = ""
            End If


            ' Ctrl+K edits the current row's discount percent unless product discounts are
            ' disabled for sales.
            If My.Computer.Keyboard.CtrlKeyDown And e.KeyCode = Keys.K Then
                Try
                    If SALES_DISABLE_OPTIONS.Contains("ProductDiscount") Then Exit Sub
                    Using SMALLER As New frmdiscount
                    SMALLER.TopMost = True
                    ' The box is pre-filled like "10%"; Val reads back the leading number, so
                    ' "12.5%" stores 12.5.
                    SMALLER.Nametxt.Text = PGrid.CurrentRow.Cells(DiscountRate.Name).Value & "%"
                    If SMALLER.ShowDialog = Windows.Forms.DialogResult.OK Then
                        PGrid.CurrentRow.Cells(DiscountRate.Name).Value = Val(SMALLER.Nametxt.Text)
                        RowSummations(PGrid.CurrentRow.Index, "")
                        Summations("")
                    End If
                    SMALLER.Close()
                    End Using
                Catch ex As Exception
                End Try
            End If
        End If

        ' Enter clears whichever box raised it; errors from the late-bound Text are ignored.
        If e.KeyCode = Keys.Enter Then
            Try
                sender.Text = ""
            Catch ex As Exception
            End Try
        End If
    End Sub


End Class
