' Turns a scanned or typed value into a purchase grid row, either a batch row or a product-only
' row, with the BARCODESEARCH general option choosing how the value is matched. BARCODESEARCH is
' the entry point: it runs SingleInteger lookups against MASTER_PRODUCT and MASTER_BATCHLIST, then
' hands off to BATCHSEARCH (batch picker dialog), BATCHIDSEARCH (known batch id), PRODUCTSEARCH or
' Grid_Row_Product_Only. Both batch paths run expiry and stock checks before
' Grid_Row_BatchAdd_Only writes the row. BATCHEXIST and PRODUCTEXIST scan PGrid for a row already
' holding a batch or product, either to add quantities to it or to find its index.
Partial Public Class MASTER_PURCHASE_GST_NEW
    Inherits System.Windows.Forms.Form

    Function BARCODESEARCH(ByVal BARCODEVALUE As String, ByVal Indexfrom As String) As Boolean
        ' An empty value leaves the function with its default result of False, so nothing is
        ' added.
        If BARCODEVALUE = "" Then Exit Function
        ' Quotes are doubled so the value stays inside the quoted SQL literal. For example, O'Neil
        ' becomes O''Neil.
        Dim SqlValue As String = Replace(BARCODEVALUE, "'", "''")
        Dim prodid, bid As Integer

        ' For BARCODE and SHORTNAME, the option value is also used as the column name in the
        ' product lookup below.
        Select Case CStr(MAINFORM.GENERAL_OPTIONS_1("BARCODESEARCH"))
            Case "BARCODE", "SHORTNAME"
                prodid = SingleInteger("SELECT ID FROM MASTER_PRODUCT WHERE " & MAINFORM.GENERAL_OPTIONS_1("BARCODESEARCH") & "='" & SqlValue & "'", False)
                ' Batch-tracked products must go through the batch picker. If the product has no
                ' batches, the user is told and the function returns False.
                If SingleInteger("Select Batch From Master_Product Where ID='" & prodid & "'", False) = 1 Then
                    Dim IDBTH As Integer = SingleInteger("Select Count(*) From Master_BatchList Where Product='" & prodid & "'", False)
                    If IDBTH = 0 Then
                        MsgBox("No Batch Found")
                        Exit Function
                    Else
                        BARCODESEARCH = BATCHSEARCH("NEW", prodid, Indexfrom)
                    End If
                Else
                    ' A product id of 0 is treated as no match.
                    If Val(prodid) = 0 Then
                        BARCODESEARCH = False
                    Else
                        Grid_Row_Product_Only(0, Indexfrom, prodid)
                        BARCODESEARCH = True
                    End If
                End If
            Case "BATCH/PRODUCT"
                ' A lone "." opens the batch info search dialog instead of running a lookup, and
                ' the function returns False.
                If BARCODEVALUE = "." Then SEARCHBATCH_INFO("TBatchNo") : Exit Function
                ' A batch matches by its batch number, its alternate barcode, or any extra barcode
                ' listed in Master_Batchlist_Barcode.
                bid = SingleInteger("SELECT ID FROM MASTER_BATCHLIST WHERE (BATCHNO='" & SqlValue & "' or alternatebarcode='" & SqlValue & "') or Id in (select BatchID  from Master_Batchlist_Barcode where Barcode ='" & SqlValue & "') ", False)
                If Not (bid = 0) Then
                    Dim BatchCount As Integer = SingleInteger("Select Count(*) From Master_BatchList Where ID='" & bid & "' or Id in (select BatchID  from Master_Batchlist_Barcode where Barcode ='" & SqlValue & "') ", False)
                    If BatchCount = 0 Then
                        BARCODESEARCH = BATCHIDSEARCH("NEW", bid, Indexfrom)
                    Else
                        ' When ALTERNATEBARCODE is 1, bid is reused to hold the matched batch's
                        ' product id. That product id is then resolved together with the raw
                        ' scanned value.
                        If MAINFORM.GENERAL_OPTIONS_1("ALTERNATEBARCODE") = 1 Then
                            bid = SingleInteger("SELECT Product FROM MASTER_BATCHLIST WHERE (BATCHNO='" & SqlValue & "' or alternatebarcode='" & SqlValue & "') or Id in (select BatchID  from Master_Batchlist_Barcode where Barcode ='" & SqlValue & "')", False)
                            BARCODESEARCH = ALTERNATEBARCODE_PRODUCTSEARCH(bid, BARCODEVALUE, Indexfrom)
                        Else
                            BARCODESEARCH = BATCHIDSEARCH("SELECT", bid, Indexfrom)
                        End If
                    End If
                Else
                    If bid = 0 Then
                        ' If no batch matched, fall back to a non-batch product with the same
                        ' barcode. If there is none, PRODUCTSEARCH gets the unescaped value.
                        bid = SingleInteger("SELECT ID FROM MASTER_PRODUCT WHERE BARCODE='" & SqlValue & "' AND BATCH=0", False)
                        If bid = 0 Then
                            If PRODUCTSEARCH(BARCODEVALUE, Indexfrom) = False Then
                                BARCODESEARCH = False
                            Else
                                BARCODESEARCH = True
                            End If
                        Else
                            Grid_Row_Product_Only(0, Indexfrom, bid)
                            BARCODESEARCH = True
                        End If
                    End If
                End If
            ' Any other option value adds nothing.
            Case Else
                BARCODESEARCH = False
        End Select
    End Function
    ''' <summary>
    ''' Acts only for "TBatchNo" and always returns 0. When the dialog closes with OK, the chosen
    ''' batch id, read from the dialog's SEARCHTXT.Tag, is added to the grid, and the search text is
    ''' written into the Barcode cell of the current row. Errors are swallowed.
    ''' </summary>
    Function SEARCHBATCH_INFO(ByVal Str_Name As String) As Integer ' Batch search Id and Value
        Dim intd As Integer
        Dim str As String
        Try
            SEARCHBATCH_INFO = 0
            str = ""
            If Str_Name = "TBatchNo" Then
                Dim dlgres As Windows.Forms.DialogResult
                Using VN As New frmSearchdialog
                    VN.Tag = "BATCHINFO"
                    dlgres = VN.ShowDialog
                    ' Text and tag are read inside the Using block, before the dialog is disposed.
                    str = VN.SEARCHTXT.Text
                    intd = VN.SEARCHTXT.Tag
                End Using
                If dlgres = Windows.Forms.DialogResult.OK Then
                    Try
                        Grid_Row_BatchAdd_Only(intd, "Grid", 0)
                        PGrid.CurrentRow.Cells(Barcode.Name).Value = str
                        PGrid.Focus()
                    Catch ex As Exception
                    End Try

                End If
            End If

        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Has three modes. "Qty" and "FQty" return QTY plus the Quantity or FreeProductQty of the
    ''' first row whose BatchNo tag matches. For example, QTY 5 with an existing row holding 3
    ''' returns 8. "ExistQty" returns the matching row index. An unknown TYPE returns QTY unchanged.
    ''' </summary>
    Function BATCHEXIST(ByVal BatchNo As Integer, ByVal QTY As Double, ByVal TYPE As String) As Double
        Dim IS_EXIST As Boolean = False
        If TYPE = "Qty" Then
            BATCHEXIST = QTY
            ' The loop stops before the final grid row, which in a DataGridView that allows adding
            ' rows is the uncommitted new row.
            For I = 0 To PGrid.Rows.Count - 2
                If Val(PGrid.Rows(I).Cells("BatchNo").Tag) = BatchNo Then
                    BATCHEXIST = QTY + Val(PGrid.Rows(I).Cells("Quantity").Value)
                    IS_EXIST = True
                    Exit For
                End If
            Next
            If IS_EXIST Then Exit Function
        ElseIf TYPE = "FQty" Then
            BATCHEXIST = QTY
            ' Free quantities are only summed while the FreeProduct column is visible; otherwise
            ' QTY comes back as is.
            If FreeProduct.Visible Then
                For I = 0 To PGrid.Rows.Count - 2
                    If Val(PGrid.Rows(I).Cells("BatchNo").Tag) = BatchNo Then
                        BATCHEXIST = QTY + Val(PGrid.Rows(I).Cells("FreeProductQty").Value)
                        IS_EXIST = True
                        Exit For
                    End If
                Next
                If IS_EXIST Then Exit Function
            End If
        ElseIf TYPE = "ExistQty" Then
            BATCHEXIST = QTY
            For I = 0 To PGrid.Rows.Count - 2
                If Val(PGrid.Rows(I).Cells("BatchNo").Tag) = BatchNo Then
                    Return I
                End If
            Next
            ' Returned when no row holds this batch, so callers compare against it instead of a
            ' row index.
            Return 10001
        End If
        BATCHEXIST = QTY
    End Function
    ''' <summary>
    ''' Works exactly like BATCHEXIST, but matches rows on the Product cell's tag instead of the
    ''' BatchNo tag.
    ''' </summary>
    Function PRODUCTEXIST(ByVal ProductID As Integer, ByVal QTY As Double, ByVal TYPE As String) As Double
        Dim IS_EXIST As Boolean = False
        If TYPE = "Qty" Then
            PRODUCTEXIST = QTY
            For I = 0 To PGrid.Rows.Count - 2
                If Val(PGrid.Rows(I).Cells("Product").Tag) = ProductID Then
                    PRODUCTEXIST = QTY + Val(PGrid.Rows(I).Cells("Quantity").Value)
                    IS_EXIST = True
                    Exit For
                End If
            Next
            If IS_EXIST Then Exit Function
        ElseIf TYPE = "FQty" Then
            PRODUCTEXIST = QTY
            If FreeProduct.Visible Then
                For I = 0 To PGrid.Rows.Count - 2
                    If Val(PGrid.Rows(I).Cells("Product").Tag) = ProductID Then
                        PRODUCTEXIST = QTY + Val(PGrid.Rows(I).Cells("FreeProductQty").Value)
                        IS_EXIST = True
                        Exit For
                    End If
                Next
                If IS_EXIST Then Exit Function
            End If
        ElseIf TYPE = "ExistQty" Then
            PRODUCTEXIST = QTY
            For I = 0 To PGrid.Rows.Count - 2
                If Val(PGrid.Rows(I).Cells("Product").Tag) = ProductID Then
                    Return I
                End If
            Next
            ' Same not-found value as BATCHEXIST, returned when no row holds this product.
            Return 10001
        End If
        PRODUCTEXIST = QTY
    End Function
    ''' <summary>
    ''' Adds a known batch id directly. The batch must exist, must pass the expiry rule when that
    ''' rule is on, and must pass NEGATIVESTOCK. Any exception gives False.
    ''' </summary>
    Function BATCHIDSEARCH(ByVal AccessDesc As String, ByVal BatchID As Integer, ByVal Indexfrom As String) As Boolean
        Try
            If SingleInteger("Select Count(*) From Master_BatchList Where ID='" & BatchID & "'", False) = 0 Then Return False
            If MAINFORM.GENERAL_OPTIONS_1("EXPIRYPRODUCT") = "NOT ALLOW" Then
                ' The date is formatted as yyyy-MM-dd, so comparing it as text orders it
                ' correctly. Only batches that expired before today are rejected; a batch expiring
                ' today still passes.
                If SingleInteger("Select Count(*) From Master_BatchList Where ID='" & BatchID & "' and ExpiryDate<'" & Format(Now, "yyyy-MM-dd") & "'", False) = 1 Then
                    MsgBox("Expiry stock not allowed")
                    Return False
                End If
            End If
            If NEGATIVESTOCK("Master_BatchList", BatchID) = False Then Return False
            Grid_Row_BatchAdd_Only(BatchID, Indexfrom, 0)
            ' Focus goes back to the grid only when the row was requested from the grid.
            If Indexfrom = "Grid" Then PGrid.Focus()
            Return True
        Catch ex As Exception
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Opens the MASTER_BATCH picker for a batch-tracked product and passes it the company, user,
    ''' invoice number, mode and product. On OK, the selected batch id is read from BATCHTXT.Tag.
    ''' The dialog is disposed in Finally on every exit path.
    ''' </summary>
    Function BATCHSEARCH(ByVal AccessDesc As String, ByVal ProductID As Integer, ByVal Indexfrom As String) As Boolean
        If SingleInteger("Select count(*) From Master_Product Where Batch=1 and ID='" & ProductID & "'", False) = 0 Then Return False
        Dim BatchDialog As New MASTER_BATCH
        BatchDialog.CompanyID = Val(BTN_Local_CompanyID.Tag)
        BatchDialog.UserID = Val(BTN_Local_UserID.Tag)
        BatchDialog.VNo = TInvoice.Text
        BatchDialog.GridName = "MASTERBATCH_PURCHASE"
        BatchDialog.AccessibleDescription = AccessDesc
        BatchDialog.Tag = ProductID
        BatchDialog.AccessibleName = SingleString("Select Name From Master_Product Where ID='" & ProductID & "'")
        Try
            If BatchDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
                If SingleInteger("Select Count(*) From Master_BatchList Where ID='" & BatchDialog.BATCHTXT.Tag & "'", False) = 0 Then Return False
                If MAINFORM.GENERAL_OPTIONS_1("EXPIRYPRODUCT") = "NOT ALLOW" Then
                    ' Unlike BATCHIDSEARCH, expiry here is compared against the form's DateValue
                    ' rather than the current clock.
                    If SingleInteger("Select Count(*) From Master_BatchList Where ID='" & BatchDialog.BATCHTXT.Tag & "' and ExpiryDate<'" & Format(DateValue, "yyyy-MM-dd") & "'", False) = 1 Then
                        MsgBox("Expiry stock not allowed")
                        Return False
                    End If
                End If
                ' The stock check runs only when TABLE is PURCHASERETURN.
                If TABLE = "PURCHASERETURN" Then
                    If NEGATIVESTOCK("Master_BatchList", BatchDialog.BATCHTXT.Tag) = False Then Return False
                End If
                ' Nothing is replaced with an empty string so the Contains check below cannot
                ' throw.
                If BatchDialog.BATCHTXT.AccessibleName Is Nothing Then BatchDialog.BATCHTXT.AccessibleName = ""
                ' A comma in AccessibleName means several batches were picked. The whole list is
                ' then passed on instead of the single tag id.
                If BatchDialog.BATCHTXT.AccessibleName.Contains(",") = True Then
                    Grid_Row_BatchAdd_Only(BatchDialog.BATCHTXT.AccessibleName, Indexfrom, 0)
                Else
                    Grid_Row_BatchAdd_Only(BatchDialog.BATCHTXT.Tag, Indexfrom, 0)
                End If
                If Indexfrom = "Grid" Then PGrid.Focus()
                Return True
            End If
            Return False
        Catch ex As Exception
            Return False
        Finally
            BatchDialog.Dispose()
        End Try
    End Function


End Class
