' Finds a product or batch for the sales grid PGrid from a scanned code, a search dialog or a
' batch dialog, and hands the chosen ID to Grid_Row_Product_Only or Grid_Row_BatchAdd_Only to fill
' a row. BARCODESEARCH is the entry point. The BARCODESEARCH general option decides whether the
' code is matched as a product barcode or short name, or first as a batch number and then as the
' barcode of a non-batch product. Batch-tracked products go through BATCHSEARCH or BATCHIDSEARCH,
' which refuse missing batches, expired stock when the EXPIRYPRODUCT option is NOT ALLOW, and
' stock that NEGATIVESTOCK rejects. BATCHEXIST and PRODUCTEXIST scan the rows already in the grid
' to merge quantities or find a matching row.
Imports System.Drawing.Drawing2D
Imports System.Data.SqlClient
Partial Public Class MASTER_AGENCY_SALES_old
    Inherits DevExpress.XtraEditors.XtraForm

    Public WithEvents PGrid As MyDataGridView
    Private WithEvents Label50 As System.Windows.Forms.Label
    ''' <summary>
    ''' Its Tag carries the location ID given to the product search when stock is kept per location.
    ''' </summary>
    Public WithEvents LLocation As System.Windows.Forms.Label
    Public WithEvents Label56 As System.Windows.Forms.Label
    ''' <summary>
    ''' Its text is passed to the batch dialog as the voucher number.
    ''' </summary>
    Public WithEvents TInvoice As System.Windows.Forms.Label

    ''' <summary>
    ''' Returns False on cancel, on blank search text or when no product ID is found, since Exit
    ''' Function leaves the Boolean default. Returns True once a row has been added, either from the
    ''' batch dialog or straight from the product.
    ''' </summary>
    Public Function PRODUCTSEARCH(ByVal BarcodeText As String, ByVal INDEXFROM As String) As Boolean
        Using SearchDialog = New frmSearchdialog
        SearchDialog.Tag = "PRODUCT"
        If LOCATION_WISE_STOCK_MAINTAIN = 1 Then
            SearchDialog.LocationID = Val(LLocation.Tag)
        End If
        SearchDialog.AccessibleDescription = "STOPENTER"
        If SearchDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' Removing spaces first means text made only of spaces counts as empty.
            If SearchDialog.SEARCHTXT.Text.Replace(" ", "") = "" Then Exit Function

            SearchDialog.SEARCHTXT.Text = SearchDialog.SEARCHTXT.Text.Replace("#", "")
            ' Text that matches no product and carries no ID opens the product editor with it. The
            ' name returned there is then looked up again.
            If SingleInteger("Select ID From Master_Product Where Name='" & SearchDialog.SEARCHTXT.Text.Replace("'", "''") & "'", False) = 0 And Val(SearchDialog.SEARCHTXT.Tag) = 0 Then
                Dim Str_Text As String = EDIT_PRODUCT(0, SearchDialog.SEARCHTXT.Text)
                If Str_Text = "" Then Exit Function
                SearchDialog.SEARCHTXT.Text = Str_Text
                SearchDialog.SEARCHTXT.Tag = SingleInteger("Select Id from Master_product where name='" & SearchDialog.SEARCHTXT.Text.Replace("'", "''") & "'", False)
                ' A name that still has no product ID returns False without adding a row.
                If Val(SearchDialog.SEARCHTXT.Tag) = 0 Then Return False
            End If
            ' A typed name of an existing product, with no row picked, takes that product's ID.
            If Val(SearchDialog.SEARCHTXT.Tag) = 0 Then SearchDialog.SEARCHTXT.Tag = SingleInteger("Select Id from Master_product where name='" & SearchDialog.SEARCHTXT.Text.Replace("'", "''") & "'", False)
            Dim I As Integer
            ' The Tag now holds the product ID, either from the row picked in the dialog or from a
            ' lookup by name.
            I = SearchDialog.SEARCHTXT.Tag
            Using BATCHINFO As New MASTER_BATCH
            BATCHINFO.VNo = TInvoice.Text
            BATCHINFO.GridName = "MASTERBATCH_SALES"
            BATCHINFO.AccessibleDescription = "NEW"
            BATCHINFO.Tag = I
            BATCHINFO.AccessibleName = SearchDialog.SEARCHTXT.Text
            BATCHINFO.AccessibleDefaultActionDescription = BarcodeText
            ' Only products whose Batch flag is 1 go through the batch dialog, which gets the
            ' product ID, its name and the scanned text.
            If SingleInteger("Select Batch From Master_Product Where ID='" & I & "'", False) = 1 Then
                If BATCHINFO.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim Quantity As Decimal = 0
                    Try
                        ' The quantity comes from the first row of the dialog's grid. If that cell
                        ' can't be read, the quantity stays 0.
                        Quantity = Val(BATCHINFO.DGV.Rows(0).Cells("BQty").Value)
                    Catch BATCHINFOExceptionError As Exception
                    End Try
                    Grid_Row_BatchAdd_Only(BATCHINFO.BATCHTXT.Tag, INDEXFROM, Quantity)
                Else
                    Return False
                End If
            Else
                ' Products without batches fill the grid's current row directly.
                Grid_Row_Product_Only(PGrid.CurrentRow.Index, INDEXFROM, I, 0)
            End If
            End Using
        Else
            Return False
        End If
        End Using
        Return True
    End Function
    ''' <summary>
    ''' Acts only when Str_Name is TBatchNo. No path assigns a result, so callers always get 0. Any
    ''' exception is swallowed.
    ''' </summary>
    Public Function SEARCHBATCH_INFO(ByVal Str_Name As String) As Integer
        Try
            Dim BATCHID As Integer = 0
            Dim BATCHINFO As String = ""
            If Str_Name = "TBatchNo" Then
                Dim result As Object
                Using SearchDialog = New frmSearchdialog
                    SearchDialog.Tag = "BATCHINFO"
                    SearchDialog.Searchfrom = "SALES"
                    result = SearchDialog.ShowDialog()
                    BATCHINFO = SearchDialog.SEARCHTXT.Text
                    ' The text and Tag are read before the Using block disposes the dialog. The
                    ' dialog result is kept so it can be checked afterwards.
                    BATCHID = SearchDialog.SEARCHTXT.Tag
                End Using

                If result = Windows.Forms.DialogResult.OK Then
                    Try
                        Grid_Row_BatchAdd_Only(BATCHID, "Grid", 0)
                        ' The chosen batch text is also written into the current row's Barcode
                        ' cell.
                        PGrid.CurrentRow.Cells(Barcode.Name).Value = BATCHINFO
                        PGrid.Focus()
                    Catch ex As Exception
                    End Try
                End If
            End If
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Blank input, an unmatched code or an unknown option value ends with False, either explicitly
    ''' or as the Boolean default.
    ''' </summary>
    Public Function BARCODESEARCH(ByVal BARCODEVALUE As String, ByVal Indexfrom As String, ByVal I As Integer) As Boolean
        If BARCODEVALUE = "" Then
        Else

            Dim MAINFORM_General_Options_1 As String = MAINFORM.GENERAL_OPTIONS_1.Item("BARCODESEARCH")
            ' Only these two option values reach the next query, where the option names the column
            ' to match.
            If MAINFORM_General_Options_1 = "BARCODE" Or MAINFORM_General_Options_1 = "SHORTNAME" Then
                Dim PRODUCTID As Integer = SingleInteger("SELECT ID FROM MASTER_PRODUCT WHERE " & MAINFORM_General_Options_1 & "='" & BARCODEVALUE.Replace("'", "''") & "'", False)
                If SingleInteger("Select Batch From Master_Product Where ID='" & PRODUCTID & "'", False) = 1 Then
                    Dim RecordCount As Integer = SingleInteger("Select Count(*) From Master_BatchList Where Product='" & PRODUCTID & "'", False)
                    ' A batch product with no batch rows shows a message and returns False.
                    If RecordCount = 0 Then
                        MsgBox("No Batch Found")
                    Else
                        Return BATCHSEARCH("NEW", PRODUCTID, Indexfrom, I)
                    End If
                Else
                    If Val(PRODUCTID) = 0 Then
                        Return False
                    Else
                        ' A non-batch product found by code fills grid row 0.
                        Grid_Row_Product_Only(0, Indexfrom, PRODUCTID, 0)
                        Return True
                    End If
                End If
            ElseIf MAINFORM_General_Options_1 = "BATCH/PRODUCT" Then

                ' A single dot opens the batch search dialog instead of matching a code. That path
                ' returns False.
                If BARCODEVALUE = "." Then
                    SEARCHBATCH_INFO("TBatchNo")
                Else
                    Dim BATCHID As Integer = SingleInteger("SELECT ID FROM MASTER_BATCHLIST WHERE BATCHNO='" & BARCODEVALUE.Replace("'", "''") & "'", False)
                    If BATCHID <> 0 Then
                        ' The ID was just read from this same table, so the count is normally 1
                        ' and the SELECT branch is taken.
                        Dim Exists As Integer = SingleInteger("Select Count(*) From Master_BatchList Where ID='" & BATCHID & "'", False)
                        If Exists = 0 Then
                            Return BATCHIDSEARCH("NEW", BATCHID, Indexfrom, I)
                        Else
                            Return BATCHIDSEARCH("SELECT", BATCHID, Indexfrom, I)
                        End If
                    ElseIf BATCHID = 0 Then
                        ' A code that isn't a batch number is tried as the barcode of a product
                        ' with no batches. Failing that, it goes to the product search dialog.
                        Dim PRODUCTID As Integer = SingleInteger("SELECT ID FROM MASTER_PRODUCT WHERE BARCODE='" & BARCODEVALUE.Replace("'", "''") & "' AND BATCH=0", False)
                        If PRODUCTID = 0 Then
                            If PRODUCTSEARCH(BARCODEVALUE, Indexfrom) = False Then
                                Return False
                            Else
                                Return True
                            End If
                        Else
                            Grid_Row_Product_Only(0, Indexfrom, PRODUCTID, 0)
                            Return True
                        End If
                    Else
                    End If
                End If
            Else
                Return False
            End If
        End If
    End Function
    ''' <summary>
    ''' Looks for BatchNo among the Tags of the BatchNo cells in the grid. For Qty, it returns QTY
    ''' plus the first matching row's Quantity, for example QTY 2 with an existing 5 gives 7. FQty
    ''' does the same with FreeProductQty, but only while FreeProduct is visible. ExistQty returns
    ''' the matching row index, or 10001 when none matches. Any other TYPE, or no match, returns
    ''' QTY.
    ''' </summary>
    Public Function BATCHEXIST(ByVal BatchNo As Integer, ByVal QTY As Double, ByVal TYPE As String) As Double
        Dim IsUpdated As Boolean = False
        If TYPE = "Qty" Then
            BATCHEXIST = QTY
            ' Stops at Count - 2, so the grid's last row is never checked. A grid with one row or
            ' none runs no iterations.
            For k As Integer = 0 To PGrid.Rows.Count - 2
                If Val(PGrid.Rows(k).Cells("BatchNo").Tag) = BatchNo Then
                    BATCHEXIST = QTY + Val(PGrid.Rows(k).Cells("Quantity").Value)
                    IsUpdated = True
                    Exit For
                End If
            Next
            If IsUpdated Then Exit Function
        ElseIf TYPE = "FQty" Then
            BATCHEXIST = QTY
            If FreeProduct.Visible Then
                For k As Integer = 0 To PGrid.Rows.Count - 2
                    If Val(PGrid.Rows(k).Cells("BatchNo").Tag) = BatchNo Then

                        BATCHEXIST = QTY + Val(PGrid.Rows(k).Cells("FreeProductQty").Value)
                        IsUpdated = True
                        Exit For
                    End If
                Next
                If IsUpdated Then Exit Function
            End If
        ElseIf TYPE = "ExistQty" Then
            BATCHEXIST = QTY
            For k As Integer = 0 To PGrid.Rows.Count - 2
                If Val(PGrid.Rows(k).Cells("BatchNo").Tag) = BatchNo Then
                    Return k
                Else
                End If
            Next
            ' 10001 is returned in place of a row index to signal that no row matched.
            Return (10001)
        End If
        Return QTY
    End Function
    ''' <summary>
    ''' Works like BATCHEXIST, but matches ProductID against the Tags of the Product cells. It also
    ''' returns 10001 when ExistQty finds no row.
    ''' </summary>
    Public Function PRODUCTEXIST(ByVal ProductID As Integer, ByVal QTY As Double, ByVal TYPE As String) As Double
        Dim IsUpdated As Boolean = False
        If TYPE = "Qty" Then
            PRODUCTEXIST = QTY
            For k As Integer = 0 To PGrid.Rows.Count - 2
                If Val(PGrid.Rows(k).Cells("Product").Tag) = ProductID Then
                    PRODUCTEXIST = QTY + Val(PGrid.Rows(k).Cells("Quantity").Value)
                    IsUpdated = True
                    Exit For
                End If
            Next
            If IsUpdated Then Exit Function
        ElseIf TYPE = "FQty" Then
            PRODUCTEXIST = QTY
            If FreeProduct.Visible Then
                For k As Integer = 0 To PGrid.Rows.Count - 2
                    If Val(PGrid.Rows(k).Cells("Product").Tag) = ProductID Then
                        PRODUCTEXIST = QTY + Val(PGrid.Rows(k).Cells("FreeProductQty").Value)
                        IsUpdated = True
                        Exit For
                    End If
                Next
                If IsUpdated Then Exit Function
            End If
        ElseIf TYPE = "ExistQty" Then
            PRODUCTEXIST = QTY
            For k As Integer = 0 To PGrid.Rows.Count - 2
                If Val(PGrid.Rows(k).Cells("Product").Tag) = ProductID Then
                    Return k
                Else
                End If
            Next
            Return (10001)
        End If
        Return QTY
    End Function
    ''' <summary>
    ''' Returns False if the batch ID is absent, if the batch has expired while the expiry option
    ''' forbids it, if NEGATIVESTOCK refuses the stock, or if an exception occurs. Otherwise it adds
    ''' the batch row with quantity 0 and returns True.
    ''' </summary>
    Public Function BATCHIDSEARCH(ByVal AccessDesc As String, ByVal BatchID As Integer, ByVal Indexfrom As String, ByVal I As Integer) As Boolean
        Try
            If SingleInteger("Select Count(*) From Master_BatchList Where ID='" & BatchID & "'", False) = 0 Then Return False
            If MAINFORM.GENERAL_OPTIONS_1.Item("EXPIRYPRODUCT") = "NOT ALLOW" Then
                ' The expiry date is compared with today's date, written as an MM/dd/yyyy string.
                If SingleInteger("Select Count(*) From Master_BatchList Where ID='" & BatchID & "' and ExpiryDate<'" & Format(Now, "MM/dd/yyyy") & "'", False) = 1 Then
                    MsgBox("Expiry stock not allowed")
                    Return False
                End If
            End If

            ' Exit Function here returns False, the Boolean default, so no row is added.
            If NEGATIVESTOCK("Master_BatchList", BatchID, I) = False Then Exit Function
            Grid_Row_BatchAdd_Only(BatchID, Indexfrom, 0)
            If Indexfrom = "Grid" Then PGrid.Focus()
            Return True
        Catch ex As Exception
            Return False
        Finally

        End Try
    End Function
    ''' <summary>
    ''' When a product has exactly one batch whose StopSales is unset, that batch is used without a
    ''' dialog. Otherwise the batch dialog decides, and cancelling it returns False. The chosen
    ''' batch is then checked and added with PurchaseQty as the quantity.
    ''' </summary>
    Public Function BATCHSEARCH(ByVal AccessDesc As String, ByVal ProductID As Integer, ByVal Indexfrom As String, ByVal I As Integer, Optional ByVal PurchaseQty As Integer = 0) As Boolean
        Dim BatchID As Integer = 0
        Dim STR_Batch As String = ""
        ' IsNull treats a missing StopSales as 0, so that batch still counts as open for sale.
        If SingleInteger("Select Count(*) From Master_BatchList Where Product='" & ProductID & "' And IsNull(StopSales,0)=0", False) = 1 Then
            BatchID = SingleInteger("Select ID From Master_BatchList Where Product='" & ProductID & "' And IsNull(StopSales,0)=0", False)
        Else
            ' A product without the Batch flag returns False before any dialog is shown.
            If SingleInteger("Select count(*) From Master_Product Where Batch=1 and ID='" & ProductID & "'", False) = 0 Then Return False
            Using BATCHINFO As New MASTER_BATCH
            BATCHINFO.VNo = TInvoice.Text
            BATCHINFO.GridName = "MASTERBATCH_SALES"
            BATCHINFO.AccessibleDescription = AccessDesc
            BATCHINFO.Tag = ProductID
            BATCHINFO.AccessibleName = SingleString("Select Name From Master_Product Where ID='" & ProductID & "'")
            If BATCHINFO.ShowDialog = Windows.Forms.DialogResult.OK Then
                BatchID = BATCHINFO.BATCHTXT.Tag
                STR_Batch = BATCHINFO.BATCHTXT.AccessibleName
            Else
                Return False
            End If
            End Using
        End If
        Try
            If SingleInteger("Select Count(*) From Master_BatchList Where ID='" & BatchID & "'", False) = 0 Then Return False
            If MAINFORM.GENERAL_OPTIONS_1.Item("EXPIRYPRODUCT") = "NOT ALLOW" Then
                ' Unlike BATCHIDSEARCH, expiry here is measured against DateValue rather than Now.
                If SingleInteger("Select Count(*) From Master_BatchList Where ID='" & BatchID & "' and ExpiryDate<'" & Format(DateValue, "MM/dd/yyyy") & "'", False) = 1 Then
                    MsgBox("Expiry stock not allowed")
                    Return False
                End If
            End If
            ' The stock check runs only when TABLE is SALESRETURN. Other tables skip it.
            If TABLE = "SALESRETURN" Then
                If NEGATIVESTOCK("Master_BatchList", BatchID, I) = False Then Exit Function
            End If
            If IsNothing(STR_Batch) Then STR_Batch = ""
            ' When the dialog's batch text contains a comma, that text is passed to
            ' Grid_Row_BatchAdd_Only instead of the ID. A batch picked without the dialog leaves
            ' the text empty, so the ID is used.
            If STR_Batch.Contains(",") Then
                Grid_Row_BatchAdd_Only(STR_Batch, Indexfrom, PurchaseQty)
            Else
                Grid_Row_BatchAdd_Only(BatchID, Indexfrom, PurchaseQty)
            End If
            If Indexfrom = "Grid" Then PGrid.Focus()
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
End Class
