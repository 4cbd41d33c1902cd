' Turns a scanned or typed code into rows of the purchase grid PGrid, for both batch-tracked and
' plain products. BARCODESEARCH reads the BARCODESEARCH option and resolves the code against
' product or batch tables through SingleInteger lookups. It then hands off to BATCHSEARCH (batch
' picker dialog), BATCHIDSEARCH (known batch), ALTERNATEBARCODE_PRODUCTSEARCH or PRODUCTSEARCH,
' and these finally call Grid_Row_BatchAdd_Only or Grid_Row_Product_Only. BATCHEXIST and
' PRODUCTEXIST look up rows already in PGrid. CGrid_KeyDown copies the chosen lookup row into the
' current PGrid row according to the shared PGridSearch mode.
Partial Public Class frmPurchaseinfo
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Variables"

    ''' <summary>
    ''' Opens the batch dialog for a product found through a batch barcode, passing the scanned code
    ''' on. It returns False only when the product is batch-tracked and the dialog is cancelled. A
    ''' product without batches returns True and adds nothing to the grid.
    ''' </summary>
    Public Function ALTERNATEBARCODE_PRODUCTSEARCH(ByVal SearchPID As String, ByVal Barcode As String, ByVal INDEXFROM As String) As Boolean
        ' Single quotes are doubled so the ID can sit inside the quoted SQL literals below.
        Dim QuotedPID As String = Replace(SearchPID, "'", "''")
        Dim PID As String = SingleString("Select Name from master_product where id='" & QuotedPID & "'")
        ' The dialog is set up as a new-batch entry ("NEW") for this voucher number, with the
        ' product ID in Tag, the product name in AccessibleName and the scanned code as its
        ' barcode.
        Dim ANEW_BATCH As New MASTER_BATCH
        ANEW_BATCH.CompanyID = Val(BTN_Local_CompanyID_Tag)
        ANEW_BATCH.UserID = Val(BTN_Local_UserID_Tag)
        ANEW_BATCH.VNo = TInvoice.Text
        ANEW_BATCH.GridName = "MASTERBATCH_PURCHASE"
        ANEW_BATCH.AccessibleDescription = "NEW"
        ANEW_BATCH.Tag = SearchPID
        ANEW_BATCH.AccessibleName = PID
        ANEW_BATCH.AccessibleDefaultActionDescription = Barcode
        ANEW_BATCH.DUPLICATEBATCH = True
        ANEW_BATCH.BARCODESTRING = Barcode

        ' The dialog is shown only when the product's Batch flag equals 1.
        If SingleInteger("Select Batch From Master_Product Where ID='" & QuotedPID & "'", False) = 1 Then

            If ANEW_BATCH.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Dim Batchqty As Decimal = 0
                Try
                    ' Reads the quantity from the dialog's first batch row, and Val turns
                    ' non-numeric text into 0. Any error, such as an empty grid, leaves the
                    ' quantity at 0.
                    Batchqty = Val(ANEW_BATCH.DGV.Rows(0).Cells("BQty").Value)
                Catch ex As Exception

                End Try
                ' BATCHTXT.Tag carries the batch the dialog chose or created.
                Grid_Row_BatchAdd_Only(ANEW_BATCH.BATCHTXT.Tag, INDEXFROM, Batchqty)
            Else
                Return False
            End If
        End If
        Return True
    End Function
#End Region

#Region "BARCODE"
    ''' <summary>
    ''' Returns True when a row was added or a picker was handled, and False for an empty code, an
    ''' unknown code, a cancelled dialog or an unrecognised search mode.
    ''' </summary>
    Public Function BARCODESEARCH(ByVal BARCODEVALUE As String, ByVal Indexfrom As String) As Boolean
        Dim TempBarCode, BARCODETYPE As String
        Dim TEMPID, TEMPCOUNT As Integer
        If BARCODEVALUE = "" Then

            Return False
        End If
        ' The option chooses the strategy: match a product column directly, or search batch
        ' barcodes first.
        BARCODETYPE = MAINFORM.GENERAL_OPTIONS_1.Item("BARCODESEARCH")
        If BARCODETYPE = "BARCODE" Or BARCODETYPE = "SHORTNAME" Then
            TempBarCode = Replace(BARCODEVALUE, "'", "''")
            ' The option value itself becomes the column name, so "SHORTNAME" runs WHERE
            ' SHORTNAME='code'. An unmatched code gives an ID of 0.
            TEMPID = SingleInteger("SELECT ID FROM MASTER_PRODUCT WHERE " & BARCODETYPE & "='" & TempBarCode & "'", False)
            ' A batch-tracked product cannot be added without picking a batch, so it goes to the
            ' batch picker, and only when at least one batch row exists for it.
            If SingleInteger("Select Batch From Master_Product Where ID='" & TEMPID & "'", False) = 1 Then
                TEMPCOUNT = SingleInteger("Select Count(*) From Master_BatchList Where Product='" & TEMPID & "'", False)
                If TEMPCOUNT = 0 Then
                    MsgBox("No Batch Found")
                    Return False
                Else
                    Return BATCHSEARCH("NEW", TEMPID, Indexfrom)
                End If
            Else
                ' Reached for plain products and for unmatched codes. An ID of 0 means nothing
                ' matched.
                If Val(TEMPID) = 0 Then
                    Return False
                Else
                    ' Row index 0 is passed together with Indexfrom, and Grid_Row_Product_Only
                    ' places the product.
                    Grid_Row_Product_Only(0, Indexfrom, TEMPID)
                    Return True
                End If
            End If
        ElseIf BARCODETYPE = "BATCH/PRODUCT" Then
            TempBarCode = Replace(BARCODEVALUE, "'", "''")
            ' A lone "." opens the batch search dialog instead of doing a lookup.
            If TempBarCode = "." Then
                SEARCHBATCH_INFO("TBatchNo")
            Else
                ' One lookup covers three places a batch code can live: the barcode list table,
                ' the batch's ALTERNATEBARCODE and its BATCHNO.
                TEMPID = SingleInteger("SELECT ID FROM MASTER_BATCHLIST WHERE  ID In (Select BatchID from Master_Batchlist_Barcode Where Barcode='" & TempBarCode & "') Or ( (ALTERNATEBARCODE='" & TempBarCode & "' Or BATCHNO='" & TempBarCode & "'))", False)
                If TEMPID <> 0 Then
                    ' Counts rows for the ID just found. A zero count leads to the NEW path of
                    ' BATCHIDSEARCH, and any other count leads to the option check below.
                    TEMPCOUNT = SingleInteger("Select Count(*) From Master_BatchList Where ID='" & TEMPID & "'", False)
                    If TEMPCOUNT = 0 Then
                        Return BATCHIDSEARCH("NEW", TEMPID, Indexfrom)
                    Else
                        ' With ALTERNATEBARCODE set to 1, the matched batch only identifies its
                        ' product, and the user then records a new batch for that product through
                        ' the dialog.
                        If MAINFORM.GENERAL_OPTIONS_1.Item("ALTERNATEBARCODE") = 1 Then
                            ' Uses the same match conditions as the ID lookup, but returns the
                            ' batch's Product column.
                            TEMPID = SingleInteger("SELECT Product FROM MASTER_BATCHLIST WHERE  ID In (Select BatchID from Master_Batchlist_Barcode Where Barcode='" & TempBarCode & "') Or (ALTERNATEBARCODE='" & TempBarCode & "' Or BATCHNO='" & TempBarCode & "')", False)
                            Return ALTERNATEBARCODE_PRODUCTSEARCH(TEMPID, BARCODEVALUE, Indexfrom)
                        Else
                            ' Otherwise the matched batch itself is added to the grid.
                            Return BATCHIDSEARCH("SELECT", TEMPID, Indexfrom)
                        End If

                    End If
                Else
                    If TEMPID = 0 Then
                        ' The code then falls back to a plain product whose BARCODE matches and
                        ' whose Batch flag is 0.
                        TEMPID = SingleInteger("SELECT ID FROM MASTER_PRODUCT WHERE BARCODE='" & TempBarCode & "' AND BATCH=0", False)
                        If TEMPID = 0 Then
                            ' As a last resort the general product search gets the original,
                            ' unescaped code and decides the result.
                            If PRODUCTSEARCH(BARCODEVALUE, Indexfrom) = False Then
                                Return False
                            Else
                                Return True
                            End If
                        Else
                            Grid_Row_Product_Only(0, Indexfrom, TEMPID)
                            Return True
                        End If
                    Else
                    End If
                End If
            End If
        Else
            ' Any other BARCODESEARCH option value is treated as no match.
            Return False
        End If
    End Function

#End Region

#Region "F3BATCH"
    ''' <summary>
    ''' Acts only for "TBatchNo". Any exception, for example a non-numeric dialog tag in CInt, is
    ''' swallowed.
    ''' </summary>
    Public Function SEARCHBATCH_INFO(ByVal Str_Name As String) As Integer
        Try
            Dim Tempid As Integer = 0
            Dim SVALUE As String = ""
            If Str_Name = "TBatchNo" Then
                Dim A As Object
                ' Text and tag are read inside the Using block, before the dialog is disposed.
                Using BATCHSEARCH As New frmSearchdialog
                    BATCHSEARCH.Tag = "BATCHINFO"
                    A = BATCHSEARCH.ShowDialog()
                    SVALUE = BATCHSEARCH.SEARCHTXT.Text
                    Tempid = CInt(BATCHSEARCH.SEARCHTXT.Tag)
                End Using

                ' A is the boxed DialogResult returned by ShowDialog.
                If A = Windows.Forms.DialogResult.OK Then
                    Try
                        Grid_Row_BatchAdd_Only(Tempid, "Grid", 0)
                        ' After the batch row is added, the typed search text is written into the
                        ' current row's Barcode column.
                        PGrid.CurrentRow.Cells(Barcode.Name).Value = SVALUE
                        PGrid.Focus()
                    Catch ex As Exception
                    End Try
                End If
            End If
        Catch ex As Exception

        End Try

    End Function

    ''' <summary>
    ''' Looks up BatchNo among the PGrid rows, matched by the Tag of the BatchNo cell. "Qty" and
    ''' "FQty" return QTY plus the quantity or free quantity of the first matching row. "ExistQty"
    ''' returns that row's index. An unknown TYPE returns QTY unchanged.
    ''' </summary>
    Function BATCHEXIST(ByVal BatchNo As Integer, ByVal QTY As Double, ByVal TYPE As String) As Double
        Dim FLAG_ADD As Boolean = False
        If TYPE = "Qty" Then
            Dim ReturnQty As Double = QTY
            ' Stops at Count - 2, so the grid's last row is never examined.
            For a = 0 To PGrid.Rows.Count - 2
                If Val(PGrid.Rows(a).Cells("BatchNo").Tag) = BatchNo Then
                    ' Example: QTY 2 with an existing row quantity of 5 returns 7.
                    ReturnQty = QTY + Val(PGrid.Rows(a).Cells("Quantity").Value)
                    FLAG_ADD = True
                    Exit For
                End If
            Next
            If FLAG_ADD = True Then Return ReturnQty
        ElseIf TYPE = "FQty" Then
            Dim ReturnQty As Double = QTY
            ' Free quantities are merged only while the FreeProduct column is visible. Otherwise
            ' QTY comes back unchanged.
            If FreeProduct.Visible Then
                For a = 0 To PGrid.Rows.Count - 2
                    If Val(PGrid.Rows(a).Cells("BatchNo").Tag) = BatchNo Then
                        ReturnQty = QTY + Val(PGrid.Rows(a).Cells("FreeProductQty").Value)
                        FLAG_ADD = True
                        Exit For
                    End If
                Next
                If FLAG_ADD = True Then Return ReturnQty
            End If
        ElseIf TYPE = "ExistQty" Then
            Dim ReturnQty As Double = QTY
            For a = 0 To PGrid.Rows.Count - 2
                ' The index of the first matching row is returned as a Double.
                If Val(PGrid.Rows(a).Cells("BatchNo").Tag) = BatchNo Then Return a
            Next
            ' 10001 is returned when no row matches, so callers can tell "absent" apart from row
            ' 0.
            Return 10001
        End If

        Return QTY
    End Function
    ''' <summary>
    ''' Same as BATCHEXIST, but rows are matched on the Product cell's Tag instead of the batch.
    ''' </summary>
    Function PRODUCTEXIST(ByVal ProductID As Integer, ByVal QTY As Double, ByVal TYPE As String) As Double
        Dim FLAG_ADD As Boolean = False
        If TYPE = "Qty" Then
            Dim ReturnQty As Double = QTY
            For a = 0 To PGrid.Rows.Count - 2
                If Val(PGrid.Rows(a).Cells("Product").Tag) = ProductID Then
                    ReturnQty = QTY + Val(PGrid.Rows(a).Cells("Quantity").Value)
                    FLAG_ADD = True
                    Exit For
                End If
            Next
            If FLAG_ADD = True Then Return ReturnQty
        ElseIf TYPE = "FQty" Then
            Dim ReturnQty As Double = QTY
            If FreeProduct.Visible Then
                For a = 0 To PGrid.Rows.Count - 2
                    If Val(PGrid.Rows(a).Cells("Product").Tag) = ProductID Then
                        ReturnQty = QTY + Val(PGrid.Rows(a).Cells("FreeProductQty").Value)
                        FLAG_ADD = True
                        Exit For
                    End If
                Next
                If FLAG_ADD = True Then Return ReturnQty
            End If
        ElseIf TYPE = "ExistQty" Then
            Dim ReturnQty As Double = QTY
            For a = 0 To PGrid.Rows.Count - 2
                If Val(PGrid.Rows(a).Cells("Product").Tag) = ProductID Then Return a
            Next
            Return 10001
        End If

        Return QTY
    End Function
    ''' <summary>
    ''' Adds a known batch to the grid after checking that the batch exists, the expiry rule and the
    ''' stock rule. AccessDesc is not read.
    ''' </summary>
    Public Function BATCHIDSEARCH(ByVal AccessDesc As String, ByVal BatchID As Integer, ByVal Indexfrom As String) As Boolean
        Try
            If SingleInteger("Select Count(*) From Master_BatchList Where ID='" & BatchID & "'", False) = 0 Then
                Return False
            End If
            ' Under "NOT ALLOW", a batch whose ExpiryDate is before today is refused.
            If MAINFORM.GENERAL_OPTIONS_1.Item("EXPIRYPRODUCT") = "NOT ALLOW" Then
                If SingleInteger("Select Count(*) From Master_BatchList Where ID='" & BatchID & "' and ExpiryDate<'" & Format(Now, "yyyy-MM-dd") & "'", False) = 1 Then
                    MsgBox("Expiry stock not allowed")
                    Return False
                End If
            End If
            ' Exit Function in a Boolean function returns False, so a failed stock check adds
            ' nothing.
            If NEGATIVESTOCK("Master_BatchList", BatchID) = False Then Exit Function
            Grid_Row_BatchAdd_Only(BatchID, Indexfrom, 0)
            ' The grid takes focus only when the call came from the grid.
            If Indexfrom = "Grid" Then PGrid.Focus()
            Return True
        Catch ex As Exception
            Return False
        Finally

        End Try

    End Function

    ''' <summary>
    ''' Opens the batch dialog for a batch-tracked product and adds the chosen batch. AccessDesc
    ''' sets the dialog's mode, such as "NEW" or "SELECT".
    ''' </summary>
    Public Function BATCHSEARCH(ByVal AccessDesc As String, ByVal ProductID As Integer, ByVal Indexfrom As String) As Boolean
        ' Products whose Batch flag is not 1 are rejected before the dialog opens. CGrid_KeyDown
        ' relies on this False to fall back to a plain product row.
        If SingleInteger("Select count(*) From Master_Product Where Batch=1 and ID='" & ProductID & "'", False) = 0 Then
            Return False
        End If
        Dim ANEW_BATCH As New MASTER_BATCH
        ANEW_BATCH.CompanyID = Val(BTN_Local_CompanyID_Tag)
        ANEW_BATCH.UserID = Val(BTN_Local_UserID_Tag)
        ANEW_BATCH.VNo = TInvoice.Text
        ANEW_BATCH.GridName = "MASTERBATCH_PURCHASE"
        ANEW_BATCH.AccessibleDescription = AccessDesc
        ANEW_BATCH.Tag = ProductID
        ANEW_BATCH.AccessibleName = SingleString("Select Name From Master_Product Where ID='" & ProductID & "'")
        Try
            If ANEW_BATCH.ShowDialog() = Windows.Forms.DialogResult.OK Then

                ' The dialog can close with OK without a valid batch, so the chosen ID is checked
                ' again against the table.
                If SingleInteger("Select Count(*) From Master_BatchList Where ID='" & ANEW_BATCH.BATCHTXT.Tag & "'", False) = 0 Then Return False

                If MAINFORM.GENERAL_OPTIONS_1.Item("EXPIRYPRODUCT") = "NOT ALLOW" Then
                    If SingleInteger("Select Count(*) From Master_BatchList Where ID='" & ANEW_BATCH.BATCHTXT.Tag & "' and ExpiryDate<'" & Format(DateValue, "yyyy-MM-dd") & "'", False) = 1 Then
                        MsgBox("Expiry stock not allowed")
                        Return False
                    End If
                End If
                ' Negative-stock checking applies only when TABLE is "PURCHASERETURN", so plain
                ' purchases may add batches without it.
                If TABLE = "PURCHASERETURN" Then
                    If NEGATIVESTOCK("Master_BatchList", ANEW_BATCH.BATCHTXT.Tag) = False Then Return False
                End If
                ' A Nothing name is turned into an empty string, so the Contains call below does
                ' not throw.
                If (ANEW_BATCH.BATCHTXT.AccessibleName) Is Nothing Then ANEW_BATCH.BATCHTXT.AccessibleName = ""
                ' A comma in AccessibleName marks a list of several batches, and that list is
                ' passed on in place of the single Tag ID.
                If ANEW_BATCH.BATCHTXT.AccessibleName.Contains(",") Then
                    Grid_Row_BatchAdd_Only(ANEW_BATCH.BATCHTXT.AccessibleName, Indexfrom, 0)
                Else
                    Grid_Row_BatchAdd_Only(ANEW_BATCH.BATCHTXT.Tag, Indexfrom, 0)
                End If

                If Indexfrom = "Grid" Then PGrid.Focus()
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        Finally

        End Try

    End Function
#End Region

    ''' <summary>
    ''' Enter in the lookup grid CGrid commits the selected row into the current PGrid row. Which
    ''' columns are filled depends on PGridSearch.
    ''' </summary>
    Private Sub CGrid_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CGrid.KeyDown
        If e.KeyCode = Keys.Enter Then

            C_E_i_t = 0
            If Grid_Search_By = "Body" Then
                ' Lets the grid's later key handling know the value was committed by Enter.
                TAB_Enter_By = True

                If CGrid Is Nothing = False Then
                    ' An empty lookup has nothing to copy, so the method exits.
                    If CGrid.RowCount = 0 Then Exit Sub
                    If PGridSearch = "BENEFIT" Then
                        PGrid.CurrentRow.Cells("BENEFIT").Tag = CGrid.CurrentRow.Cells("ID").Value
                        PGrid.CurrentRow.Cells("BENEFIT").Value = CGrid.CurrentRow.Cells("Name").Value
                        PGrid.Focus()
                    ElseIf PGridSearch = "Product" Then
                        ' Cell values hold the display name and Tags hold the IDs, a pattern the
                        ' lookups above use on the BatchNo and Product cells.
                        PGrid.CurrentRow.Cells("Product").Tag = CGrid.CurrentRow.Cells("ID").Value
                        PGrid.CurrentRow.Cells("Product").Value = CGrid.CurrentRow.Cells("Name").Value
                        Dim ValuePID As Integer = 0
                        Try
                            ValuePID = Val(PGrid.CurrentRow.Cells("Product").Tag)
                        Catch ex As Exception

                        End Try
                        ' The location name is resolved through a subquery on the product's
                        ' Location column.
                        PGrid.CurrentRow.Cells("Location").Value = SingleString("Select Name From Master_Location Where ID=(Select Location From Master_Product Where ID='" & PGrid.CurrentRow.Cells("Product").Tag & "')")
                        PGrid.Focus()

                        ' A batch product goes through the picker. On False, covering both a
                        ' cancelled dialog and a non-batch product, the row is rebuilt as a
                        ' product-only row.
                        If BATCHSEARCH("SELECT", Val(PGrid.CurrentRow.Cells("Product").Tag), "Grid") = False Then
                            ' The product's Batch flag is stored in the row Tag before the row is
                            ' cleared, and the Unit branch reads it later.
                            PGrid.CurrentRow.Tag = SingleInteger("Select Batch From Master_Product Where ID='" & Val(PGrid.CurrentRow.Cells("Product").Tag) & "'", False)
                            Grid_Row_Clear(PGrid.CurrentRow.Index)
                            Grid_Row_Product_Only(PGrid.CurrentRow.Index, "Grid", ValuePID)
                            Check_Error_Grid(PGrid.CurrentRow.Index)
                        End If

                    ElseIf PGridSearch = "FreeProduct" Then
                        PGrid.CurrentRow.Cells("FreeProduct").Tag = CGrid.CurrentRow.Cells("ID").Value
                        PGrid.CurrentRow.Cells("FreeProduct").Value = CGrid.CurrentRow.Cells("Name").Value
                        PGrid.Focus()
                    ElseIf PGridSearch = "BatchNO" Then
                        ' Only the first column of the chosen batch row is copied.
                        PGrid.CurrentRow.Cells("BatchNO").Value = CGrid.CurrentRow.Cells(0).Value
                        PGrid.Focus()
                    ElseIf PGridSearch = "Unit" Then
                        ' The cell order assumed is ID, name, unit quantity, discount, then rate
                        ' columns.
                        PGrid.CurrentRow.Cells("Unit").Tag = CGrid.CurrentRow.Cells(0).Value
                        PGrid.CurrentRow.Cells("Unit").Value = CGrid.CurrentRow.Cells(1).Value
                        PGrid.CurrentRow.Cells("UnitQty").Tag = CGrid.CurrentRow.Cells(2).Value
                        ' Rates and free-product defaults are copied from the unit row only when
                        ' the row Tag is 0, the value the Product branch stores for a product
                        ' whose Batch flag is 0.
                        If PGrid.CurrentRow.Tag = 0 Then
                            PGrid.CurrentRow.Cells("DiscountRate").Value = CGrid.CurrentRow.Cells(3).Value
                            PGrid.CurrentRow.Cells("Purchaserate").Value = CGrid.CurrentRow.Cells("PurchaseRate").Value
                            PGrid.CurrentRow.Cells("Salesrate").Value = CGrid.CurrentRow.Cells("Salesrate").Value
                            PGrid.CurrentRow.Cells("MRPRate").Value = CGrid.CurrentRow.Cells(5).Value
                            PGrid.CurrentRow.Cells("FreeProduct").Tag = CGrid.CurrentRow.Cells("FP").Value
                            PGrid.CurrentRow.Cells("FreeProduct").Value = SingleString("Select Name From Master_Product Where ID='" & CGrid.CurrentRow.Cells("fp").Value & "'")
                            PGrid.CurrentRow.Cells("FreeProductQty").Tag = Val(CGrid.CurrentRow.Cells("FPQty").Value)
                        End If
                        PGrid.Focus()
                    ElseIf PGridSearch = "TAX" Then
                        PGrid.CurrentRow.Cells("TAX").Tag = CGrid.CurrentRow.Cells(0).Value
                        ' The tax name goes in the cell value, and the third column goes into the
                        ' TAXAmount Tag.
                        PGrid.CurrentRow.Cells("TAX").Value = CGrid.CurrentRow.Cells(1).Value
                        PGrid.CurrentRow.Cells("TAXAmount").Tag = CGrid.CurrentRow.Cells(2).Value
                        PGrid.Focus()
                    End If
                End If
            End If
        End If
    End Sub
End Class
