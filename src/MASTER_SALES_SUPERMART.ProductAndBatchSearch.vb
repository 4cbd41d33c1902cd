' Turns a scanned code, or a pick made in a search dialog, into a product or batch row on the
' sales grid PGrid. BARCODESEARCH reads the BARCODESEARCH option to decide whether the code is
' matched against products, batches or both. Batch-tracked products go through BATCHSEARCH, which
' shows a batch dialog, or through BATCHIDSEARCH, which uses a known batch ID. Both check that the
' batch exists, check the expiry option and call NEGATIVESTOCK before Grid_Row_BatchAdd_Only adds
' the row. BATCHEXIST and PRODUCTEXIST scan the grid rows either to merge a quantity into an
' existing row or to find that row's index.
Imports DevExpress.Spreadsheet
Partial Public Class MASTER_SALES_SUPERMART
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows the product search dialog and reads the chosen product ID back from SEARCHTXT.Tag.
    ''' Returns False if either dialog is cancelled and True once a row has been added.
    ''' </summary>
    Public Function PRODUCTSEARCH(ByVal BARCODETEXT As String, ByVal INDEXFROM As String) As Boolean
        Using SEARCH As New frmSearchdialog
            Dim PRODUCTS As Integer
            SEARCH.Tag = "PRODUCT"
            SEARCH.AccessibleDescription = "STOPENTER"
            If SEARCH.ShowDialog() = Windows.Forms.DialogResult.OK Then
                PRODUCTS = CType(SEARCH.SEARCHTXT.Tag, Integer)
                Using BATCH As New MASTER_BATCH
                    BATCH.Panel_Search_V = False
                    BATCH.AccessibleDescription = "NEW"
                    BATCH.GridName = "MASTERBATCH_SALES"
                    BATCH.Tag = PRODUCTS
                    BATCH.AccessibleName = SEARCH.SEARCHTXT.Text
                    BATCH.AccessibleDefaultActionDescription = BARCODETEXT
                    ' A Batch value of 1 marks a batch-tracked product, so a batch must be picked
                    ' before adding. Other products go straight onto the grid's current row index.
                    If General_Class.SingleInteger("Select Batch From Master_Product Where ID='" & PRODUCTS & "'", False) = 1 Then
                        If BATCH.ShowDialog() = Windows.Forms.DialogResult.OK Then
                            Call Grid_Row_BatchAdd_Only(BATCH.BATCHTXT.Tag, INDEXFROM, "ExistQty")
                        Else
                            Return False
                        End If
                    Else
                        Call Grid_Row_Product_Only(PGrid.CurrentRow.Index, INDEXFROM, PRODUCTS, 0)
                    End If
                End Using
            Else
                Return False
            End If
        End Using
        Return True

    End Function

    ''' <summary>
    ''' Returns True only when a product or batch was added to the grid. An empty code leaves
    ''' through Exit Function, which returns the Boolean default, False.
    ''' </summary>
    Public Function BARCODESEARCH(ByVal BARCODEVALUE As String, ByVal Indexfrom As String) As Boolean
        If BARCODEVALUE = "" Then Exit Function
        Dim SEARCHMODE As String = MAINFORM.GENERAL_OPTIONS_1("BARCODESEARCH")
        If SEARCHMODE = "BARCODE" Or SEARCHMODE = "SHORTNAME" Then
            ' The option value is itself the column name, BARCODE or SHORTNAME. A result of 0 is
            ' treated below as no matching product.
            Dim PRODUCTID As Integer = General_Class.SingleInteger("SELECT ID FROM MASTER_PRODUCT WHERE " & SEARCHMODE & "='" & BARCODEVALUE.Replace("'", "''") & "'", False)
            If General_Class.SingleInteger("Select Batch From Master_Product Where ID='" & PRODUCTID & "'", False) = 1 Then
                ' A batch-tracked product with no batch rows shows a message and returns False
                ' through Exit Function.
                Dim IDs As Integer = General_Class.SingleInteger("Select Count(*) From Master_BatchList Where Product='" & PRODUCTID & "'", False)
                If IDs = 0 Then MsgBox("No Batch Found") : Exit Function
                Return BATCHSEARCH("SELECT", PRODUCTID, Indexfrom)
            Else
                ' A non-batch product is added at index 0 rather than at the current row.
                If Val(PRODUCTID) = 0 Then Return (False)
                Call Grid_Row_Product_Only(0, Indexfrom, PRODUCTID, 0)
                Return True
            End If

        ElseIf SEARCHMODE = "BATCH/PRODUCT" Then
            ' Batch barcodes, batch number and alternate barcode are matched against BARCODEVALUE.
            ' Batches with StopSales set are never returned.
            Dim BATCHID As Integer = General_Class.SingleInteger("SELECT ID FROM MASTER_BATCHLIST WHERE  (ID In (Select BatchID from Master_Batchlist_Barcode Where Barcode='" & BARCODEVALUE.Replace("'", "''") & "') Or ( (BATCHNO='" & BARCODEVALUE.Replace("'", "''") & "' or Alternatebarcode='" & BARCODEVALUE.Replace("'", "''") & "') ))  AND ISNULL(StopSales,0)=0", False)
            If BATCHID <> 0 Then
                ' The batch is counted again by its ID; a count of 0 gives a message and returns
                ' False.
                Dim ID As Integer = General_Class.SingleInteger("Select Count(*) From Master_BatchList Where ID='" & BATCHID & "'", False)
                If ID = 0 Then MsgBox("No Batch Found") : Exit Function
                Return BATCHIDSEARCH("SELECT", BATCHID, Indexfrom)
            Else
                ' This condition is always true in this branch. When no batch matches, the same
                ' code is tried as a product barcode.
                If BATCHID = 0 Then
                    Dim PRODUCTID As Integer = General_Class.SingleInteger("SELECT ID FROM MASTER_PRODUCT WHERE BARCODE='" & BARCODEVALUE.Replace("'", "''") & "'", False)
                    If PRODUCTID = 0 Then Return (False)
                    Call Grid_Row_Product_Only(0, Indexfrom, PRODUCTID, 0)
                    Return True
                End If
            End If
        ElseIf SEARCHMODE = "BATCH" Then
            ' This mode ignores Master_Batchlist_Barcode and matches only the batch number or the
            ' alternate barcode. Stopped batches are still excluded.
            Dim BATCHID As Integer = General_Class.SingleInteger("SELECT ID FROM MASTER_BATCHLIST WHERE  (BATCHNO='" & BARCODEVALUE.Replace("'", "''") & "' or Alternatebarcode='" & BARCODEVALUE.Replace("'", "''") & "') AND ISNULL(StopSales,0)=0", False)
            If BATCHID = 0 Then : Return (False)
            Else
                Call Grid_Row_BatchAdd_Only(BATCHID, Indexfrom, "ExistQty")
                Return True
            End If
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' TYPE selects the result. "Qty" and "FQty" add QTY to the matching batch row's existing
    ''' amount: QTY 2 plus a row showing 3 gives 5, and with no matching row QTY comes back
    ''' unchanged. "ExistQty" returns that row's index or 10001, "SEP" always returns 10001, and any
    ''' other TYPE returns QTY.
    ''' </summary>
    Public Function BATCHEXIST(ByVal BatchNo As Integer, ByVal QTY As Double, ByVal TYPE As String) As Double
        Dim exists As Boolean = False
        If TYPE = "Qty" Then
            Dim SQTY As Double = QTY
            For I As Integer = 0 To PGrid.Rows.Count - 1
                Try
                    ' Only rows whose Tag evaluates to 1 are compared. An exception while reading
                    ' a row is swallowed, so the scan moves on to the next row.
                    If Val(PGrid.Rows(I).Tag) = 1 Then
                        ' Jumps to the label just before Next, which skips rows whose batch cell
                        ' has no tag.
                        If IsDBNull(PGrid.Rows(I).Cells("BatchNo").Tag) Then GoTo E
                        If Val(PGrid.Rows(I).Cells("BatchNo").Tag) = BatchNo Then
                            SQTY = QTY + Val(PGrid.Rows(I).Cells("Quantity").Value)
                            exists = True
                            Exit For
                        End If
                    End If
                Catch ex As Exception

                End Try
E:
            Next
            If exists Then Return SQTY
        ElseIf TYPE = "FQty" Then
            Dim SQTY As Double = QTY
            If FreeProduct.Visible Then
                For I As Integer = 0 To PGrid.Rows.Count - 1
                    ' As in the "Qty" branch, only rows tagged 1 with a batch are matched. It runs
                    ' only while the FreeProduct column is visible; otherwise QTY comes back unchanged.
                    If Val(PGrid.Rows(I).Tag) = 1 AndAlso Not IsDBNull(PGrid.Rows(I).Cells("BatchNo").Tag) AndAlso Val(PGrid.Rows(I).Cells("BatchNo").Tag) = BatchNo Then
                        SQTY = QTY + Val(PGrid.Rows(I).Cells("FreeProductQty").Value)
                        exists = True
                        Exit For
                    End If
                Next
                If exists Then Return SQTY
            End If
        ElseIf TYPE = "ExistQty" Then
            Dim SQTY As Double = QTY
            For I As Integer = 0 To PGrid.Rows.Count - 1
                Try
                    If Val(PGrid.Rows(I).Tag) = 1 Then
                        If IsDBNull(PGrid.Rows(I).Cells("BatchNo").Tag) Then GoTo E1
                        If Val(PGrid.Rows(I).Cells("BatchNo").Tag) = BatchNo Then
                            ' The Double result carries the row index, for example 2 when the
                            ' third row holds this batch.
                            Return I
                        End If
                    End If
                Catch ex As Exception

                End Try
E1:
            Next
            ' 10001 means no row holds this batch.
            Return 10001
        ElseIf TYPE = "SEP" Then
            Return 10001
        End If
        Return QTY
    End Function
    ''' <summary>
    ''' Works like BATCHEXIST but matches the Product cell's tag on every row, whatever the row's
    ''' Tag is. It has no "SEP" case and no exception handling.
    ''' </summary>
    Public Function PRODUCTEXIST(ByVal ProductID As Integer, ByVal QTY As Double, ByVal TYPE As String) As Double
        Dim exists As Boolean = False
        If TYPE = "Qty" Then
            Dim SQTY As Double = QTY
            For I As Integer = 0 To PGrid.Rows.Count - 1
                If Val(PGrid.Rows(I).Cells("Product").Tag) = ProductID Then
                    SQTY = QTY + Val(PGrid.Rows(I).Cells("Quantity").Value)
                    exists = True
                    Exit For
                End If
            Next
            If exists Then Return SQTY
        ElseIf TYPE = "FQty" Then
            Dim SQTY As Double = QTY
            If FreeProduct.Visible Then
                For I As Integer = 0 To PGrid.Rows.Count - 1
                    If Val(PGrid.Rows(I).Cells("Product").Tag) = ProductID Then
                        SQTY = QTY + Val(PGrid.Rows(I).Cells("FreeProductQty").Value)
                        exists = True
                        Exit For
                    End If
                Next
                If exists Then Return SQTY
            End If
        ElseIf TYPE = "ExistQty" Then
            Dim SQTY As Double = QTY
            For I As Integer = 0 To PGrid.Rows.Count - 1
                If Val(PGrid.Rows(I).Cells("Product").Tag) = ProductID Then
                    Return I
                End If
            Next
            ' As in BATCHEXIST, 10001 means no row holds this product.
            Return 10001
        End If
        Return QTY
    End Function
    ''' <summary>
    ''' Adds a batch whose ID is already known, without showing a dialog. Returns False if the batch
    ''' is missing, expired while expiry is not allowed, blocked by NEGATIVESTOCK, or if any step
    ''' throws.
    ''' </summary>
    Public Function BATCHIDSEARCH(ByVal AccessDesc As String, ByVal BatchID As Integer, ByVal Indexfrom As String) As Boolean
        Try
            Dim exists_product As Integer = General_Class.SingleInteger("Select Count(*) From Master_BatchList Where ID='" & BatchID & "'", False)
            If exists_product = 0 Then Return False
            If MAINFORM.GENERAL_OPTIONS_1("EXPIRYPRODUCT") = "NOT ALLOW" Then
                ' ExpiryDate is compared with DateValue formatted as yyyy-MM-dd. A count of 1
                ' means the batch has expired.
                If General_Class.SingleInteger("Select Count(*) From Master_BatchList Where ID='" & BatchID & "' and ExpiryDate<'" & Format(DateValue, "yyyy-MM-dd") & "'", False) = 1 Then
                    MsgBox("Expiry stock not allowed") : Return False
                End If
            End If
            ' Exit Function here returns False.
            If Not NEGATIVESTOCK("Master_BatchList", BatchID) Then Exit Function
            Call Grid_Row_BatchAdd_Only(BatchID, Indexfrom, "ExistQty")

            ' Focus returns to the batch number box whatever Indexfrom was.
            TBatchNo.Focus()
            Return True
        Catch ex As Exception
            Return False
        Finally
        End Try
    End Function
    ''' <summary>
    ''' Opens MASTER_BATCH for ProductID, with its name as the caption text, and then checks the
    ''' chosen batch (BATCHTXT.Tag) the same way BATCHIDSEARCH does. Focus then goes to the grid or
    ''' to the batch box according to Indexfrom.
    ''' </summary>
    Public Function BATCHSEARCH(ByVal AccessDesc As String, ByVal ProductID As Integer, ByVal Indexfrom As String) As Boolean
        Using BATCH As New MASTER_BATCH
        BATCH.Panel_Search_V = False
        BATCH.AccessibleDescription = AccessDesc
        BATCH.GridName = "MASTERBATCH_SALES"
        BATCH.Tag = ProductID
        BATCH.AccessibleName = General_Class.SingleString("SELECT NAME FROM MASTER_PRODUCT WHERE ID='" & ProductID & "'")
        ' Returns False before showing the dialog when the product has no batches. The Using block
        ' still disposes the form.
        If General_Class.SingleInteger("Select Count(*) From Master_BatchList Where Product='" & ProductID & "'", False) = 0 Then Return False
        Try
            If BATCH.ShowDialog() = Windows.Forms.DialogResult.OK Then
                If General_Class.SingleInteger("Select Count(*) From Master_BatchList Where ID='" & BATCH.BATCHTXT.Tag & "'", False) = 0 Then Return False
                If MAINFORM.GENERAL_OPTIONS_1("EXPIRYPRODUCT") = "NOT ALLOW" Then
                    If General_Class.SingleInteger("Select Count(*) From Master_BatchList Where ID='" & BATCH.BATCHTXT.Tag & "' and ExpiryDate<'" & Format(DateValue, "yyyy-MM-dd") & "'", False) = 1 Then
                        MsgBox("Expiry stock not allowed") : Return False
                    End If
                End If
                If Not NEGATIVESTOCK("Master_BatchList", BATCH.BATCHTXT.Tag) Then Return False
                Call Grid_Row_BatchAdd_Only(BATCH.BATCHTXT.Tag, Indexfrom, "ExistQty")
                If Indexfrom = "Grid" Then
                    Call PGrid.Focus()
                ElseIf Indexfrom = "Textbox" Then
                    TBatchNo.Focus()
                End If
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
        End Using
    End Function
    ''' <summary>
    ''' Returns False only when the form's TABLE is "sales", MODE is "NEW", the NEGATIVESTOCK option
    ''' is "NOT ALLOW", and the stock would fall below 0.01. In every other case it returns True.
    ''' </summary>
    Public Function NEGATIVESTOCK(ByVal TABLEs As String, ByVal STOCKID As Integer, Optional ByVal qty As Decimal = 0) As Boolean
        Dim PSTOCK As Decimal = 0
        If TABLE.ToLower = "sales" And MODE = "NEW" Then
            If MAINFORM.GENERAL_OPTIONS_1("NEGATIVESTOCK") = "NOT ALLOW" Then
                ' Stored Quantity plus qty is compared with 0.01. Quantity 0 with qty 0 gives 0,
                ' which is refused, while 0.5 passes.
                If Convert.ToDouble(General_Class.SingleDecimal("Select Quantity From " & TABLEs & " Where ID='" & STOCKID & "' ") + qty) < 0.01 Then
                    MsgBox("Negative stock not allowed")
                    Return False
                End If
            End If
        End If
        Return True
    End Function

End Class
