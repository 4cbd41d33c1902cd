Partial Public Class MASTER_SALES_SUPERMART_NEW
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' SALESGRIDBODYFONT is read as "name,size,style". For example, "Arial,10,1" gives Arial 10
    ''' point Bold, because FontStyle 1 is Bold.
    ''' </summary>
    Sub SetFont()
        Try
            Dim fontval As String() = MAINFORM.GENERAL_OPTIONS_1.Item("SALESGRIDBODYFONT").ToString.Split(",")
            If fontval.Length = 3 Then
                Dim fontname As String = fontval(0)
                Dim fontsize As Single = Val(fontval(1))
                Dim fontstyleid As FontStyle = Val(fontval(2))
                BFont = New Font(fontname, fontsize, fontstyleid)
                PGrid.DefaultCellStyle.Font = BFont

            Else
                ' Any text that does not split into exactly three parts sets BFont to Nothing and
                ' leaves the grid's current font in place.
                BFont = Nothing
            End If
        Catch ex As Exception
            ' A failure while reading the option or building the font also leaves BFont as
            ' Nothing.
            BFont = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Opens the product picker and then, for a batch-tracked product, the batch picker. Either
    ''' dialog being cancelled returns False. Otherwise the chosen item is added and True is
    ''' returned.
    ''' </summary>
    Function PRODUCTSEARCH(BARCODEVALUE As String, INDEXFROM As String) As Boolean
        Using SEARCH As New frmSearchdialog
            SEARCH.Tag = "PRODUCT"
            If LOCATION_WISE_STOCK_MAINTAIN = 1 Then SEARCH.LocationID = Val(LLocation.Tag)
            SEARCH.NegativeStock = NEGATIVE_STOCK
            SEARCH.AccessibleDescription = "STOPENTER"
            If SEARCH.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' The picker returns the product ID in the search box's Tag. The same ID goes to
                ' the batch dialog's Tag, and the product name and the scanned value go to its
                ' AccessibleName and AccessibleDefaultActionDescription.
                Dim SEARCHID As Integer = SEARCH.SEARCHTXT.Tag
                Using BATCHSEARCH As New MASTER_BATCH
                    BATCHSEARCH.Panel_Search_V = False
                    BATCHSEARCH.AccessibleDescription = "NEW"
                    BATCHSEARCH.GridName = "MASTERBATCH_SALES"
                    BATCHSEARCH.Tag = SEARCHID
                    BATCHSEARCH.AccessibleName = SEARCH.SEARCHTXT.Text
                    BATCHSEARCH.AccessibleDefaultActionDescription = BARCODEVALUE
                    ' A product with Batch = 1 must go through the batch dialog. Any other product
                    ' is placed at the grid's current row.
                    If SingleInteger("Select Batch From Master_Product Where ID='" & SEARCHID & "'", False) = 1 Then
                        If BATCHSEARCH.ShowDialog() = Windows.Forms.DialogResult.OK Then
                            Grid_Row_BatchAdd_Only(BATCHSEARCH.BATCHTXT.Tag, INDEXFROM, "ExistQty")
                        Else
                            Return False
                        End If
                    Else
                        Grid_Row_Product_Only(PGrid.CurrentRow.Index, INDEXFROM, SEARCHID, 0)
                    End If
                End Using
            Else
                Return False
            End If
        End Using
        Return True
    End Function
    ''' <summary>
    ''' The BARCODESEARCH option chooses which field the scanned value is matched against. An empty
    ''' value, or a mode not handled below, returns False.
    ''' </summary>
    Function BARCODESEARCH(BARCODEVALUE As String, Indexfrom As String) As Boolean
        If BARCODEVALUE = "" Then Exit Function
        Dim BARCODESEARCHMODE As String = MAINFORM.GENERAL_OPTIONS_1.Item("BARCODESEARCH")
        If BARCODESEARCHMODE = "BARCODE" Or BARCODESEARCHMODE = "SHORTNAME" Then
            ' The mode text itself names the column, so only BARCODE and SHORTNAME reach this
            ' query. With no match, SingleInteger yields 0, and the product-ID check further down
            ' returns False.
            Dim PRODUCTID As Integer = SingleInteger("SELECT ID FROM MASTER_PRODUCT WHERE " & BARCODESEARCHMODE & "='" & BARCODEVALUE.Replace("'", "''") & "'", False)

            If SingleInteger("Select Batch From Master_Product Where ID='" & PRODUCTID & "'", False) = 1 Then
                Dim CountBatchID As Integer = SingleInteger("Select Count(*) From Master_BatchList Where Product='" & PRODUCTID & "'", False)
                ' A batch-tracked product with no batches shows a message and falls through to the
                ' end of the function, which returns False.
                If CountBatchID = 0 Then
                    MsgBox("No Batch Found")
                Else
                    Return BATCHSEARCH("SELECT", PRODUCTID, Indexfrom)
                End If
            Else
                If Val(PRODUCTID) = 0 Then
                    Return False
                Else
                    Grid_Row_Product_Only(0, Indexfrom, PRODUCTID, 0)
                End If
                Return True
            End If
        ElseIf BARCODESEARCHMODE = "BATCH/PRODUCT" Then
            ' The value is tried first against extra barcodes in Master_Batchlist_Barcode, then
            ' against the batch number or alternate barcode. Batches marked StopSales are skipped.
            Dim BATCHID As Integer = SingleInteger("SELECT ID FROM MASTER_BATCHLIST WHERE  (ID In (Select BatchID from Master_Batchlist_Barcode Where Barcode='" & BARCODEVALUE.Replace("'", "''") & "') Or ( (BATCHNO='" & BARCODEVALUE.Replace("'", "''") & "' or Alternatebarcode='" & BARCODEVALUE.Replace("'", "''") & "') ))  AND ISNULL(StopSales,0)=0", False)
            If BATCHID <> 0 Then
                Dim COUNTBATCH As Integer = SingleInteger("Select Count(*) From Master_BatchList Where ID='" & BATCHID & "'", False)
                If COUNTBATCH = 0 Then
                    MsgBox("No Batch Found")
                Else
                    Return BATCHIDSEARCH("SELECT", BATCHID, Indexfrom)
                End If
            ElseIf BATCHID = 0 Then
                ' With no batch match, the value is tried as a product barcode, limited to
                ' products without batch tracking.
                BATCHID = SingleInteger("SELECT ID FROM MASTER_PRODUCT WHERE BARCODE='" & BARCODEVALUE.Replace("'", "''") & "' and IsNull(Batch,0)=0", False)
                If BATCHID = 0 Then
                    Return False
                Else
                    Grid_Row_Product_Only(0, Indexfrom, BATCHID, 0)
                End If
                Return True
            Else
                Exit Function
            End If
        ElseIf BARCODESEARCHMODE = "BATCH" Then
            ' BATCH mode adds the batch directly, without the expiry or negative-stock checks that
            ' BATCHIDSEARCH applies.
            Dim BATCHID As Integer = SingleInteger("SELECT ID FROM MASTER_BATCHLIST WHERE  (BATCHNO='" & BARCODEVALUE.Replace("'", "''") & "' or Alternatebarcode='" & BARCODEVALUE.Replace("'", "''") & "') AND ISNULL(StopSales,0)=0", False)
            If BATCHID = 0 Then
                Return False
            Else
                Grid_Row_BatchAdd_Only(BATCHID, Indexfrom, "ExistQty")
                Return True
            End If
        Else
            Return False
        End If 'CHECK BARCODE OR SHORTNAME OR BATCHNO
    End Function


    ''' <summary>
    ''' Looks in the grid for the batch. Only rows whose Tag is 1 and whose BatchNo cell Tag equals
    ''' BatchNo are considered, and the first such row wins. What comes back depends on TYPE.
    ''' </summary>
    Function BATCHEXIST(BatchNo As Integer, QTY As Double, TYPE As String) As Double
        Dim found As Boolean = False
        If TYPE = "Qty" Then
            Dim value As Double = QTY

            Dim i As Integer
            For i = 0 To PGrid.Rows.Count - 1

                Try

                    ' For Qty, the result is the new quantity added to that row's existing
                    ' Quantity. For example, QTY 2 with a row holding 3 gives 5. With no matching
                    ' row, QTY comes back unchanged from the final Return.
                    If Val(PGrid.Rows(i).Tag) = 1 Then
                        If IsDBNull(PGrid.Rows(i).Cells("BatchNo").Tag) Then
                            Continue For
                        ElseIf Val(PGrid.Rows(i).Cells("BatchNo").Tag) = BatchNo Then
                            value = QTY + Val(PGrid.Rows(i).Cells("Quantity").Value)
                            found = True
                            Exit For
                        End If
                    End If
                Catch ex As Exception

                End Try

            Next

            If found = True Then Return value
        ElseIf TYPE = "FQty" Then
            Dim FValue As Double = QTY
            ' FQty adds to FreeProductQty in the same way, but only while the free-product column
            ' is visible. Otherwise QTY is returned as given.
            If FreeProduct.Visible = True Then
                Dim i As Integer
                For i = 0 To PGrid.Rows.Count - 1

                    If Val(PGrid.Rows(i).Tag) = 1 AndAlso Not IsDBNull(PGrid.Rows(i).Cells("BatchNo").Tag) AndAlso Val(PGrid.Rows(i).Cells("BatchNo").Tag) = BatchNo Then
                        FValue = QTY + Val(PGrid.Rows(i).Cells("FreeProductQty").Value)
                        found = True
                        Exit For
                    End If

                Next


                If found = True Then Return FValue
            End If
        ElseIf TYPE = "ExistQty" Then
            ' ExistQty returns the matching row's index, or 10001 when no row matches. SEP always
            ' returns 10001. Rows whose cells throw are skipped.
            Dim FValue As Double = QTY
            Dim i As Integer
            For i = 0 To PGrid.Rows.Count - 1
                Try
                    If Val(PGrid.Rows(i).Tag) = 1 Then
                        If IsDBNull(PGrid.Rows(i).Cells("BatchNo").Tag) Then
                            Continue For
                        ElseIf Val(PGrid.Rows(i).Cells("BatchNo").Tag) = BatchNo Then
                            Return i
                        End If
                    End If
                Catch ex As Exception

                End Try
            Next
            Return 10001
        ElseIf TYPE = "SEP" Then
            Return 10001
        End If


        Return QTY
    End Function

    ''' <summary>
    ''' Same scheme as BATCHEXIST, but matched on the Product cell's Tag. Rows are not filtered by
    ''' their Tag here.
    ''' </summary>
    Function PRODUCTEXIST(ProductID As Integer, QTY As Double, TYPE As String) As Double
        Dim found As Boolean = False
        If TYPE = "Qty" Then
            Dim value As Double = QTY

            Dim i As Integer
            For i = 0 To PGrid.Rows.Count - 1

                If Val(PGrid.Rows(i).Cells("Product").Tag) = ProductID Then
                    value = QTY + Val(PGrid.Rows(i).Cells("Quantity").Value)
                    found = True
                    Exit For
                End If

            Next

            If found = True Then Return value
        ElseIf TYPE = "FQty" Then
            Dim FValue As Double = QTY
            If FreeProduct.Visible = True Then
                Dim i As Integer
                For i = 0 To PGrid.Rows.Count - 1

                    If Val(PGrid.Rows(i).Cells("Product").Tag) = ProductID Then
                        FValue = QTY + Val(PGrid.Rows(i).Cells("FreeProductQty").Value)
                        found = True
                        Exit For
                    End If

                Next


                If found = True Then Return FValue
            End If
        ElseIf TYPE = "ExistQty" Then
            Dim FValue As Double = QTY
            Dim i As Integer
            For i = 0 To PGrid.Rows.Count - 1

                ' Returns the first row index whose product matches, or 10001 when none does.
                If Val(PGrid.Rows(i).Cells("Product").Tag) = ProductID Then Return i

            Next
            Return 10001
        End If


        Return QTY
    End Function

    ''' <summary>
    ''' Adds an already-identified batch after checking that it exists, expiry and stock. Every
    ''' failed check, and any exception, returns False.
    ''' </summary>
    Function BATCHIDSEARCH(AccessDesc As String, BatchID As Integer, Indexfrom As String) As Boolean
        Try
            Dim COUNTBATCH As Integer = SingleInteger("Select Count(*) From Master_BatchList Where ID='" & BatchID & "'", False)
            If COUNTBATCH = 0 Then
                Return False
            Else
                ' Under NOT ALLOW, a batch whose ExpiryDate is before the bill date is refused.
                ' For example, a batch expiring 2 days before the bill date is blocked, while one
                ' expiring on the bill date passes.
                If MAINFORM.GENERAL_OPTIONS_1.Item("EXPIRYPRODUCT") = "NOT ALLOW" Then
                    If SingleInteger("Select Count(*) From Master_BatchList Where ID='" & BatchID & "' and ExpiryDate<'" & Format(DateValue, "yyyy-MM-dd") & "'", False) = 1 Then
                        MsgBox("Expiry stock not allowed")
                        Return False
                    End If
                End If
                ' Exit Function here returns False, because the function's default Boolean value
                ' is False.
                If NEGATIVESTOCK("Master_BatchList", BatchID) = False Then Exit Function
                Grid_Row_BatchAdd_Only(BatchID, Indexfrom, "ExistQty")
                TBatchNo.Focus()
                Return True
            End If
        Catch EX As Exception
            Return False
        Finally

        End Try
    End Function
    ''' <summary>
    ''' Same checks as BATCHIDSEARCH, but the batch comes from the batch dialog for the product. The
    ''' dialog's BATCHTXT.Tag holds the chosen batch ID.
    ''' </summary>
    Function BATCHSEARCH(AccessDesc As String, ProductID As Integer, Indexfrom As String) As Boolean
        Dim BatchDialog As New MASTER_BATCH
        BatchDialog.Panel_Search_V = False
        BatchDialog.AccessibleDescription = AccessDesc
        BatchDialog.GridName = "MASTERBATCH_SALES"
        BatchDialog.Tag = ProductID
        BatchDialog.AccessibleName = SingleString("SELECT NAME FROM MASTER_PRODUCT WHERE ID='" & ProductID & "'")
        ' A product with no batches never shows the dialog. It is disposed here because the
        ' Try/Finally below is not yet entered.
        If SingleInteger("Select Count(*) From Master_BatchList Where Product='" & ProductID & "'", False) = 0 Then

            BatchDialog.Dispose()
            Return False

        End If
        Try
            If BatchDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
                If SingleInteger("Select Count(*) From Master_BatchList Where ID='" & BatchDialog.BATCHTXT.Tag & "'", False) = 0 Then
                    Return False
                End If


                If MAINFORM.GENERAL_OPTIONS_1.Item("EXPIRYPRODUCT") = "NOT ALLOW" Then
                    If SingleInteger("Select Count(*) From Master_BatchList Where ID='" & BatchDialog.BATCHTXT.Tag & "' and ExpiryDate<'" & Format(DateValue, "yyyy-MM-dd") & "'", False) = 1 Then
                        MsgBox("Expiry stock not allowed")
                        Return False
                    End If
                End If
                If NEGATIVESTOCK("Master_BatchList", BatchDialog.BATCHTXT.Tag) = False Then Return False
                Grid_Row_BatchAdd_Only(BatchDialog.BATCHTXT.Tag, Indexfrom, "ExistQty")
                ' Focus returns to wherever the search started: the grid for "Grid" and the batch
                ' box for "Textbox".
                If Indexfrom = "Grid" Then
                    PGrid.Focus()
                ElseIf Indexfrom = "Textbox" Then
                    TBatchNo.Focus()
                End If
                Return True
            Else
                Return False
            End If
        Catch EX As Exception
            MsgBox(EX.Message)
            Return False
        Finally
            ' Disposes the dialog on every path that reaches the Try, including the early returns.
            BatchDialog.Dispose()
        End Try
    End Function
    ''' <summary>
    ''' Returns False and shows a message when adding the item would leave stock below 0.01. The
    ''' check runs only on a sales bill in NEW mode with NEGATIVE_STOCK set to NOT ALLOW, so every
    ''' other case returns True.
    ''' </summary>
    Public Function NEGATIVESTOCK(TABLEs As String, STOCKID As Integer, Optional qty As Decimal = 0) As Boolean
        Dim STOCK As Decimal = 0
        Dim Itemlocationwise As String = ""
        ' Each filter ends in "And", so the location and company conditions can be placed directly
        ' in front of the BatchNo or Product condition.
        If LOCATION_WISE_STOCK_MAINTAIN = 1 Then
            Itemlocationwise = " Location='" & LLocation.Tag & "' And "
        End If
        If CompanyWise = 1 Then
            Itemlocationwise &= " Company='" & MAINFORM.CompanyName.Tag & "' And "
        End If

        ' TABLE is the form's table name, not the TABLEs parameter. TABLEs only chooses between
        ' matching on batch and matching on product.
        If TABLE.ToLower = "sales" And MODE = "NEW" Then

            If NEGATIVE_STOCK = "NOT ALLOW" Then
                If TABLEs = "Master_BatchList" Then
                    ' Stock is receipts minus issues plus qty. For example, receipts 10, issues 10
                    ' and qty 0 give 0, which is refused. Receipts 10 and issues 9 give 1, which
                    ' passes.
                    If Convert.ToDouble(SingleDecimal("Select Sum(receipt)-Sum(issued) From StockLedger Where " + Itemlocationwise + "  BatchNo='" & STOCKID & "' ") + qty) < 0.01 Then
                        MsgBox("Negative stock not allowed")
                        Return False
                    End If
                Else
                    If Convert.ToDouble(SingleDecimal("Select Sum(receipt)-Sum(issued) From StockLedger Where " + Itemlocationwise + " Product='" & STOCKID & "' ") + qty) < 0.01 Then
                        MsgBox("Negative stock not allowed")
                        Return False
                    End If
                End If


            End If
        End If
        Return True
    End Function
End Class
