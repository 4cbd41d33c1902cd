' Turns keyboard and text input from the sales screen's barcode/batch, cash-receipt and quantity
' boxes into product rows in PGrid, and keeps row and bill totals current through RowSummations
' and Summations. Data_KeyDown branches on the key and on the sender's Name. Down and Enter can
' hand control to the CGrid suggestion grid. F5 opens a product or batch search, depending on the
' BATCH_SEARCH_SALES option. Enter or Tab resolves a typed or scanned code, including
' weighing-sticker codes, and opens a batch picker when one code matches two or more batches.
' Data_TextChanged writes quantity edits into the current row, and the Load routine resets the
' form, optionally opens an invoice for viewing, and tints the grid by TABLE.
Imports system.Data.SqlClient
Imports System
Imports DevExpress.XtraReports.UI
Imports System.Drawing.Printing
Partial Public Class MASTER_SALES_SUPERMART
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Blocks run one after another, so a single key press can pass through several of them unless
    ''' an Exit Sub ends the handler first.
    ''' </summary>
    Private Sub Data_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TCashreceipt.KeyDown, TBatchNo.KeyDown, TQuantity.KeyDown
        Dim Tbox As String = sender.Name
        ' Set only when the Enter/Tab lookup finds two or more batches for one code; it then makes
        ' the batch picker open in duplicate mode with the scanned text.
        Dim BarcodeOkayFlag As Boolean = False
        Dim pid As Integer = 0
        Dim PINFO As String = ""
        Dim msg As Object
        Dim DGVentersearch As Boolean = False
        Try
            If e.KeyCode = Keys.Down Then
                ' With the search-grid option at 1, Down moves focus into the visible CGrid
                ' instead of stepping PGrid rows further below.
                If MAINFORM.GENERAL_OPTIONS_1("SUPER_SALES_GRID_FOR_SEARCH") = 1 Then
                    If CGrid.Visible = True Then
                        CGrid.Focus()
                        Exit Sub
                    End If
                End If
            End If
            If e.KeyCode = Keys.Enter Then
                If CGrid.Visible = True Then
                    If MAINFORM.GENERAL_OPTIONS_1("SUPER_SALES_GRID_FOR_SEARCH") = 1 Then
                        ' An entry whose numeric value has eight or more digits counts as a
                        ' barcode and skips grid selection; "12345678" gives length 8, while
                        ' "123", or text such as "ABC" (Val gives 0, length 1), goes to
                        ' SUPER_SALES_GRID.
                        Dim barval As Double = Val(TBatchNo.Text)
                        If barval.ToString.Length >= 8 Then
                        Else
                            ' A False result ends the handler; the surrounding Catch also swallows
                            ' errors such as CGrid having no current row.
                            If SUPER_SALES_GRID(CGrid.CurrentRow.Index) = False Then
                                Exit Sub
                            End If
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
        End Try
        ' Any Enter hides the suggestion grid, whether or not it was used above.
        If e.KeyCode = Keys.Enter Then
            CGrid.Visible = False
            If Tbox = "TCashreceipt" Then TCashreceipt.Text = ""
        End If
        If e.KeyCode = Keys.F5 Then
            ' At 0, F5 in TBatchNo searches by product name; the value 1 is handled by the next F5
            ' block, which searches batches directly.
            Dim BAToW As Integer = Val(MAINFORM.GENERAL_OPTIONS_1("BATCH_SEARCH_SALES"))
            If BAToW = 0 Then
                If Tbox = "TBatchNo" Then
                    Using F As New frmSearchdialog
                        F.Tag = "PRODUCT"
                        msg = F.ShowDialog()
                        PINFO = F.SEARCHTXT.Text
                        DGVentersearch = F.DGV_Enter
                    End Using
                    If msg = DialogResult.OK Then
                        msg = DialogResult.None
                        pid = General_Class.Get_TableID("Master_Product", "Name", PINFO)
' Also reached by GoTo from the Enter/Tab barcode lookup, with pid taken from that lookup and
' BarcodeOkayFlag set to True.
Label222:
                        ' A Batch value of 1 makes the product batch-tracked, so a batch must be
                        ' picked; any other value adds the product row directly through
                        ' Grid_Row_Product_Only.
                        If General_Class.SingleInteger("Select Batch From Master_Product Where ID='" & pid & "'", False) = 1 Then
                            Dim batid As Integer = General_Class.SingleInteger("Select Count(*) From Master_BatchList Where Product='" & pid & "'", False)
                            If batid = 0 Then
                                MsgBox("No Batch Found")
                            Else
                                Using bat As New MASTER_BATCH
                                    bat.Panel_Search_V = False
                                    bat.BTN_New.Visible = False
                                    bat.GridName = "MASTERBATCH_SALES"
                                    bat.AccessibleDescription = "SELECT"
                                    bat.Tag = pid
                                    Try
                                        bat.Callbatchfrom = "Sales"
                                    Catch ex As Exception
                                    End Try
                                    bat.Cancel_Stop_Enter = True
                                    ' In duplicate mode the picker receives the scanned text so
                                    ' the user can choose among the batches that share it.
                                    If BarcodeOkayFlag = True Then
                                        bat.double_batch_from_sales = True
                                        bat.DUPLICATEBATCH = BarcodeOkayFlag
                                        bat.BARCODESTRING = TBatchNo.Text
                                    End If
                                    bat.DialogResult = Windows.Forms.DialogResult.None
                                    ' The picker gets the product's name through AccessibleName.
                                    bat.AccessibleName = General_Class.SingleString("Select Name From Master_Product Where ID='" & pid & "'")
                                    Try
                                        ' On OK the chosen batch text and ID go into TBatchNo, and
                                        ' the row is added with "ExistQty".
                                        If bat.ShowDialog = Windows.Forms.DialogResult.OK Then
                                            TBatchNo.Text = bat.BATCHTXT.Text
                                            TBatchNo.Tag = bat.BATCHTXT.Tag
                                            TBatchNo.Focus()
                                            Grid_Row_BatchAdd_Only(TBatchNo.Tag, "Textbox", "ExistQty")
                                        End If
                                    Catch ex As Exception
                                    End Try
                                End Using
                            End If
                        Else
                            Grid_Row_Product_Only(Nothing, "Textbox", pid, Nothing)
                        End If
                    End If
                    ' Ends the handler after a product search in TBatchNo, whatever the dialog
                    ' result, so no later block handles this F5.
                    Exit Sub
                End If
            End If
        End If
        If e.KeyCode = Keys.F5 Then
            Try
                Dim BAToW As Integer = Val(MAINFORM.GENERAL_OPTIONS_1("BATCH_SEARCH_SALES"))
                If BAToW = 1 Then
                    Dim BATID As Integer = 0
                    Dim BATNO As String = ""
                    If Tbox = "TBatchNo" Then
                        Using F As New frmSearchdialog
                            F.Tag = "BATCHINFO"
                            F.Searchfrom = TABLE
                            msg = F.ShowDialog()
                            BATNO = F.SEARCHTXT.Text
                            BATID = F.SEARCHTXT.Tag
                            ' If the stock check on the chosen batch returns False the handler
                            ' exits; leaving the Using block still disposes the dialog.
                            If NEGATIVESTOCK("Master_BatchList", BATID, 0) = False Then Exit Sub
                            DGVentersearch = F.DGV_Enter
                        End Using
                        ' Only an OK result copies the chosen batch into TBatchNo and adds its
                        ' row.
                        If msg = DialogResult.OK Then
                            Try
                                TBatchNo.Text = BATNO
                                TBatchNo.Tag = BATID
                                TBatchNo.Focus()
                                Grid_Row_BatchAdd_Only(TBatchNo.Tag, "Textbox", "ExistQty")
                            Catch ex As Exception
                            End Try
                        End If
                    End If
                End If
            Catch ex As Exception
            End Try
        End If
        ' Up and Down in these boxes move the PGrid selection while keeping the column; if no row
        ' is current, the Product cell of row 0 is selected first.
        If Tbox = "TBatchNo" Or Tbox = "TQuantity" Or Tbox = "TRate" Or Tbox = "TDiscount" Or Tbox = "TMRP" Then
            If PGrid.Rows.Count <> 0 Then
                Try
                    If PGrid.CurrentRow Is Nothing Then PGrid.CurrentCell = PGrid.Rows(0).Cells("Product")
                    If e.KeyCode = Keys.Down Then
                        ' Stops at the last row (and at row 0 for Up) instead of wrapping.
                        If PGrid.CurrentRow.Index + 1 = PGrid.RowCount Then Exit Sub
                        PGrid.CurrentCell = PGrid.Rows(PGrid.CurrentRow.Index + 1).Cells(PGrid.CurrentCell.ColumnIndex)
                    ElseIf e.KeyCode = Keys.Up Then
                        If PGrid.CurrentRow.Index = 0 Then Exit Sub
                        PGrid.CurrentCell = PGrid.Rows(PGrid.CurrentRow.Index - 1).Cells(PGrid.CurrentCell.ColumnIndex)
                    End If
                Catch ex As Exception
                End Try
            End If
        End If
        If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Tab Then
            If Tbox = "TRate" Then
                ' The cost is taken from SPLInclrate when non-zero, otherwise from PurchaseRate;
                ' e.g. SPLInclrate 0, PurchaseRate 50, SalesRate 45 sets the row error and shows
                ' the message, and a cost of 0 skips the check.
                If ALERT_PURCHASERATE_LESS_SALESRATE = 1 Then
                    Try
                        Dim pr As Decimal = 0.00
                        If Val(PGrid.CurrentRow.Cells(SPLInclrate.Name).Value) <> 0 Then
                            pr = Val(PGrid.CurrentRow.Cells(SPLInclrate.Name).Value)
                        Else
                            pr = Val(PGrid.CurrentRow.Cells(PurchaseRate.Name).Value)
                        End If
                        If pr <> 0 Then
                            If Val(pr) > Val(PGrid.CurrentRow.Cells(SalesRate.Name).Value) Then
                                PGrid.CurrentRow.ErrorText = "Salesrate Less Than Purchaserate"
                                MsgBox("Salesrate Less Than Purchaserate")
                            Else
                                PGrid.CurrentRow.ErrorText = ""
                            End If
                        End If
                    Catch ex As Exception
                    End Try
                End If
            End If
            ' A box holding only spaces stops here, before any lookup.
            If TBatchNo.Text.Replace(" ", "") = "" Then
                Exit Sub
            End If
            ' Doubling single quotes keeps a quote inside the code from ending the SQL string
            ' literal.
            Dim SqlBarcode As String = TBatchNo.Text.Replace("'", "''")
            ' Finds the product through the barcode table, or through a batch number or alternate
            ' barcode on a batch not stopped for sale.
            pid = General_Class.SingleInteger("Select product From Master_batchlist Where ID In (Select BatchID from Master_Batchlist_Barcode Where Barcode='" & SqlBarcode & "') Or ( (BatchNo ='" & SqlBarcode & "' or AlternateBarcode='" & SqlBarcode & "') And IsNull(Stopsales,0)=0)", False)
            ' Counts batch-table rows for the barcode-table match, plus batch-number matches
            ' (ignoring '#') or alternate-barcode matches of that product; two or more jump back
            ' to the batch picker.
            Dim BBP As Integer = General_Class.SingleInteger("Select count(*) From Master_batchlist Where  ID In (Select BatchID from Master_Batchlist_Barcode Where Barcode='" & SqlBarcode & "') Or (((Replace(batchno,'#','') ='" & SqlBarcode & "' or Alternatebarcode='" & SqlBarcode & "')) and product='" & pid & "'  And IsNull(Stopsales,0)=0)", False)
            If BBP >= 2 Then
                BarcodeOkayFlag = True
                GoTo Label222
            End If
        End If
        Select Case Tbox
            Case "TBatchNo"
                ' Delete asks for confirmation, naming the row's product, description, batch
                ' description and quantity, then removes the row and recomputes totals; the grid's
                ' new-row placeholder is never removed.
                If e.KeyCode = Keys.Delete Then
                    If PGrid.Rows.Count = 0 Then Exit Sub
                    Try
                        If MsgBox("""DELETE"" " & PGrid.CurrentRow.Cells("Product").Value & "(" & PGrid.CurrentRow.Cells("Description").Value & ")-" & PGrid.CurrentRow.Cells("BDescription").Value & " " & PGrid.CurrentRow.Cells("Quantity").Value & "?", MsgBoxStyle.YesNo, "DELETE") = MsgBoxResult.Yes Then
                            If PGrid.NewRowIndex <> PGrid.CurrentRow.Index Then
                                PGrid.Rows.RemoveAt(PGrid.CurrentRow.Index)
                                Summations("")
                            End If
                        End If
                    Catch ex As Exception
                    End Try
                End If
                If e.KeyCode = Keys.Enter Then
                    If TBatchNo.Text <> "" Then
                        ' BarcodeTxt keeps the numeric value of the entry, 0 for non-numeric text,
                        ' and later decides whether focus moves to quantity.
                        If IsNumeric(TBatchNo.Text) = True Then
                            BarcodeTxt = Val(TBatchNo.Text)
                        Else
                            BarcodeTxt = 0.000
                        End If
                        If Barcode_Weighing_Sticker = 1 Then
                            Try
                                ' A weighing sticker carries the code before Barcode_Sep and the
                                ' weight in grams after it; e.g. a weight part of 1250 becomes a
                                ' quantity of 1.25.
                                If TBatchNo.Text.ToString.Contains(Barcode_Sep) Then
                                    Dim bat() As String = TBatchNo.Text.ToString.Split(Barcode_Sep)
                                    Dim v As String = bat(0).Replace(vbCrLf, "")
                                    Dim weig As Decimal = Val(Val(bat(1)) * 0.001)
                                    Dim SqlV As String = v.Replace("'", "''")
                                    Dim pid1 As Integer = General_Class.SingleInteger("SELECT ID FROM MASTER_BATCHLIST WHERE  (BATCHNO='" & SqlV & "' or Alternatebarcode='" & SqlV & "') AND ISNULL(StopSales,0)=0", False)
                                    Dim warr As String = "ExistQty"
                                    ' With Wei_Sep_Scan_Sticker at 1, "SEP" is passed instead of
                                    ' "ExistQty", so the weighed item is added under that mode.
                                    If Wei_Sep_Scan_Sticker = 1 Then warr = "SEP"
                                    Grid_Row_BatchAdd_Only(pid1, "Textbox", warr)
                                    ' The weight is written to the last grid row, on the basis
                                    ' that the row just added is last; that row and the bill
                                    ' totals are then recomputed.
                                    Dim RCo As Integer = PGrid.Rows.Count - 1
                                    PGrid.Rows(RCo).Cells(Quantity.Name).Value = weig
                                    RowSummations(RCo, "")
                                    Summations("")
                                    TBatchNo.Text = ""
                                    Exit Sub
                                End If
                            Catch ex As Exception
                            End Try
                        End If
                        ' Sticker entries that did not return above, and all plain codes, are
                        ' resolved by BARCODESEARCH.
                        Dim Barcodeflag As Boolean = BARCODESEARCH(TBatchNo.Text, "Textbox")
                        If Barcodeflag = False Then
                            MsgBox(TBatchNo.Text & " Not Available!", , TBatchNo.Text)
                        Else
                            If BARCODE_TO_QTY_999 = 1 Or ALL_BARCODE_FOCUS_QTY = 1 Then
                                ' And binds tighter than Or, so focus moves when the value lies
                                ' strictly between 0 and 1000 (e.g. "25"), or always when
                                ' ALL_BARCODE_FOCUS_QTY is 1.
                                If Val(BarcodeTxt) > 0.000 And Val(BarcodeTxt) < 1000.000 Or ALL_BARCODE_FOCUS_QTY = 1 Then
                                    TQuantity.Focus()
                                    BarcodeTxt = 0.000
                                End If
                            End If
                        End If
                    End If
                    TBatchNo.Text = ""
                End If
                ' Ctrl+K opens the discount dialog with the current row's percentage; Val reads
                ' the leading number of the reply, so "10%" stores 10.
                If My.Computer.Keyboard.CtrlKeyDown And e.KeyCode = Keys.K Then
                    Try
                        Using BDF As New frmdiscount
                        BDF.TopMost = True
                        BDF.Nametxt.Text = PGrid.CurrentRow.Cells(DiscountRate.Name).Value & "%"
                        If BDF.ShowDialog = Windows.Forms.DialogResult.OK Then
                            PGrid.CurrentRow.Cells(DiscountRate.Name).Value = Val(BDF.Nametxt.Text)
                            RowSummations(PGrid.CurrentRow.Index, "")
                            Summations("")
                        End If
                        BDF.Close()
                        End Using
                    Catch ex As Exception
                    End Try
                End If
        End Select
        ' Enter clears whichever box raised it; any error from that is swallowed.
        If e.KeyCode = Keys.Enter Then
            Try
                sender.Text = ""
            Catch ex As Exception
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Copies the edited value into the current PGrid row and then recomputes that row and the bill
    ''' totals; a quantity of 0 or non-numeric text returns early, so the row keeps its previous
    ''' quantity.
    ''' </summary>
    Private Sub Data_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TQuantity.TextChanged
        Try
            Dim TB As TextBox = sender
            Dim Tbox As String = TB.Name
            Dim Value As String = TB.Text
            If Tbox = "TQuantity" Or Tbox = "TRate" Or Tbox = "TMrp" Or Tbox = "TDiscount" Then
                If Tbox = "TQuantity" Then
                    If Val(TQuantity.Text) = 0 Then Exit Sub
                    PGrid.CurrentRow.Cells("Quantity").Value = Val(TQuantity.Text)
                End If
                If Tbox = "TMrp" And Val(TMrp.Text) > 0 Then PGrid.CurrentRow.Cells("MRPRate").Value = Val(TMrp.Text)
                ' When the Inclrate cell's Tag is 1, the MRP warning compares against that cell's
                ' ToolTipText rather than SalesRate; either warning only sets LStatus.
                If Val(PGrid.CurrentRow.Cells("Inclrate").Tag) = 1 Then
                    If Tbox = "TRate" And Val(TRate.Text) > 0 Then
                        PGrid.CurrentRow.Cells("SalesRate").Value = Val(TRate.Text)
                        If Val(PGrid.CurrentRow.Cells("MRPRate").Value) < Val(PGrid.CurrentRow.Cells("Inclrate").ToolTipText) Then
                            LStatus.Text = (PGrid.CurrentRow.Cells(Product.Name).Value) & "MRP:" & PGrid.CurrentRow.Cells("MRPRate").Value & " exceeded than Salesrate:" & PGrid.CurrentRow.Cells("Inclrate").ToolTipText
                        End If
                    End If
                Else
                    If Tbox = "TRate" And Val(TRate.Text) > 0 Then
                        PGrid.CurrentRow.Cells("SalesRate").Value = Val(TRate.Text)
                        If Val(PGrid.CurrentRow.Cells("MRPRate").Value) < Val(PGrid.CurrentRow.Cells("SalesRate").Value) Then
                            LStatus.Text = (PGrid.CurrentRow.Cells(Product.Name).Value) & "MRP:" & PGrid.CurrentRow.Cells("MRPRate").Value & " exceeded than Salesrate:" & PGrid.CurrentRow.Cells("SalesRate").Value
                        End If
                    End If
                End If
                If Tbox = "TDiscount" And TDiscount.Text <> "" Then
                    ' "10%" sets a 10 percent DiscountRate, while "10" sets a DiscountAmount of 10
                    ' and then calls Grid_Row_Batch_Less for it.
                    If TDiscount.Text.Contains("%") Then
                        PGrid.CurrentRow.Cells("DiscountRate").Value = Val(TDiscount.Text)
                    Else
                        PGrid.CurrentRow.Cells("DiscountAmount").Value = Val(TDiscount.Text)
                        Grid_Row_Batch_Less("DiscountAmount")
                    End If
                End If
                Dim RC As Integer = 0
                Try
                    RowSummations(PGrid.CurrentRow.Index, "")
                    Summations("")
                Catch ex As Exception
                End Try
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Template runs first, then BTNNew_Click resets the form to a new entry before account and
    ''' hold data load, so a VIEW open replaces that blank state with the invoice numbered Editvno.
    ''' </summary>
    Private Sub MASTER_SALES_SUPERMART_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        Template()
        DateValue = Now
        TDate.Text = Format(DateValue, "dddd,  dd , MMMM,  yyyy")
        BTNNew_Click(sender, e)
        Accountinfor("")
        Holdinformation()
        Try
            If Editmode = "VIEW" Then
                ' AccessibleName is "VIEW" only while Goto_Edit runs and is cleared right after
                ' it.
                Me.AccessibleName = "VIEW"
                MODE = "VIEW"
                Me.AccessibleDescription = Editvno
                TInvoice.Text = Editvno
                Goto_Edit(sender, e)
                BTNDELETE.Visible = True
                Me.AccessibleName = ""
            End If
        Catch ex As Exception
            Editmode = ""
            Editvno = ""
        End Try
        ' Clearing both values on every path, including failure, makes the next open start as a
        ' new entry.
        Editmode = ""
        Editvno = ""
        ' The grid colour marks the voucher type: returns, orders, and sales for the user "sales".
        If TABLE.ToLower = "salesreturn" Then PGrid.BackgroundColor = Color.LightGreen
        If TABLE.ToLower = "salesorder" Then PGrid.BackgroundColor = Color.Turquoise
        If TABLE.ToLower = "sales" And MAINFORM.Username.Caption.ToLower = "sales" Then PGrid.BackgroundColor = Color.Tan
    End Sub

    Private Sub MASTER_SALES_SUPERMART_Shown(sender As Object, e As EventArgs)
        ' Focus starts in the barcode box so scanning can begin at once.
        TBatchNo.Focus()
    End Sub
End Class
