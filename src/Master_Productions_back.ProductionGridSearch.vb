' Handles keyboard, focus and highlight behaviour for the form's two item grids, PGrid and RGrid,
' and turns a typed barcode or product name into grid rows. pBARCODESEARCH picks a lookup path
' from the BARCODESEARCH general option and hands off to pBATCHSEARCH, pBATCHIDSEARCH,
' ALTERNATEBARCODE_PRODUCTSEARCH or pPRODUCTSEARCH. Those paths open the MASTER_BATCH or
' frmSearchdialog dialogs and end in PGrid_Row_BatchAdd_Only or PGrid_Row_Product_Only. Cell
' highlighting keeps the last painted cell in p_OPRIndex/p_OPCIndex. The Enter-key handler reads
' and clears the p_C_E_i_t flag, and CellEnter sets GridName to mark PGrid as the active grid.
Imports System.Data.SqlClient

Partial Public Class Master_Productions_back
    Inherits DevExpress.XtraEditors.XtraForm

    Public WithEvents RGrid As LanvaTec.MyDataGridView
    Public WithEvents PGrid As LanvaTec.MyDataGridView


    ''' <summary>
    ''' Resets the entry cells of row RN to blank or zero values. The "BASE" batch number depends on
    ''' the Tag of PGrid's current row, not on row RN, so the result depends on which row is current
    ''' when this is called.
    ''' </summary>
    Sub PGrid_Row_Clear(ByVal RN As Integer)
        PGrid.Rows(RN).Cells("PBatchNO").Value = ""
        If (PGrid.CurrentRow.Tag = 0) Then PGrid.Rows(RN).Cells("PBatchNO").Value = "BASE"
        PGrid.Rows(RN).Cells("PQuantity").Value = 0
        PGrid.Rows(RN).Cells("PUnitQty").Value = 0
        PGrid.Rows(RN).Cells("PUnitQty").Tag = 0
        PGrid.Rows(RN).Cells("PUnit").Value = ""
        PGrid.Rows(RN).Cells("PUnit").Tag = ""
        PGrid.Rows(RN).Cells("PSalesRate").Value = ""
        PGrid.Rows(RN).Cells("PPurchaseRate").Value = 0
        PGrid.Rows(RN).Cells("PNetAmount").Value = 0
    End Sub
    '**************************************************************************************************************************
    'PURCHASE GRID COLOR INDICATION
    '***************************************************************************************************************************
    Public Sub PGridcellenter()
        Try
            ' The row-count check skips restoring the old cell when its row no longer exists, for
            ' example after rows were deleted. Any other failure, such as there being no current
            ' cell, is swallowed by the Catch.
            If PGrid.Rows.Count > p_OPRIndex Then
                ' Returns the previously highlighted cell to the row's normal selection colour, so
                ' only one cell at a time shows the Goldenrod marker.
                PGrid.Rows(p_OPRIndex).Cells(p_OPCIndex).Style.SelectionBackColor = PGrid.CurrentRow.DefaultCellStyle.SelectionBackColor
            End If
            PGrid.CurrentCell.Style.SelectionBackColor = Color.Goldenrod
            ' The stored indices let the next call find and un-highlight this cell.
            p_OPCIndex = PGrid.CurrentCell.ColumnIndex
            p_OPRIndex = PGrid.CurrentCell.RowIndex
        Catch ex As Exception
        End Try
    End Sub

#Region "GRID SHORTKEY"
    '**************************************************************************************************************************
    ' PGRID SHORTKEY
    '***************************************************************************************************************************
    Private Sub PGrid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

        Try
            ' Pressing Enter in an empty product or barcode cell sends a Left key to undo the
            ' grid's move to the next cell, keeping the user on the cell that still needs a value.
            If e.KeyCode = Keys.Enter Then
                Select Case PGrid.Columns(PGrid.CurrentCell.ColumnIndex).Name
                    Case "PProduct", "PBarcode"
                        If (PGrid.CurrentCell.Value = "") Then
                            SendKeys.Send("{Left}")
                            ' Clearing the flag here keeps the second Left below from firing as
                            ' well, which would move the caret two cells.
                            p_C_E_i_t = 0
                            Exit Sub
                        End If
                End Select
            End If
        Catch ex As Exception
        End Try

        ' This runs outside the Try, so it still acts when the column check above threw. A
        ' p_C_E_i_t of 1, set by other code in the class, asks for one Left step back, and the
        ' flag is reset so the step happens only once.
        If e.KeyCode = Keys.Enter Then
            If p_C_E_i_t = 1 Then SendKeys.Send("{Left}") : p_C_E_i_t = 0
        End If
    End Sub
    ''' <summary>
    ''' Marks RGrid as the active grid with a green background and a bold, dark-green header, and
    ''' dims PGrid to yellow with a regular brown header. PGrid_GotFocus does the mirror image.
    ''' </summary>
    Private Sub rGrid_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        PGrid.BackgroundColor = Color.LightYellow
        RGrid.BackgroundColor = Color.LightGreen
        RGrid.ColumnHeadersDefaultCellStyle.ForeColor = Color.DarkGreen
        PGrid.ColumnHeadersDefaultCellStyle.ForeColor = Color.Brown
        ' Both header fonts are built from PGrid's header font, so the two grids share one font
        ' family and size and differ only in weight.
        RGrid.ColumnHeadersDefaultCellStyle.Font = New System.Drawing.Font(PGrid.ColumnHeadersDefaultCellStyle.Font, FontStyle.Bold)
        PGrid.ColumnHeadersDefaultCellStyle.Font = New System.Drawing.Font(PGrid.ColumnHeadersDefaultCellStyle.Font, FontStyle.Regular)
        Try
            RGridcellenter()
            ' Removes PGrid's Goldenrod marker so only the focused grid shows a highlighted cell.
            ' The Try covers the case where PGrid has no current cell.
            PGrid.CurrentCell.Style.SelectionBackColor = PGrid.CurrentRow.DefaultCellStyle.SelectionBackColor
        Catch ex As Exception

        End Try
    End Sub
    Private Sub PGrid_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        RGrid.BackgroundColor = Color.LightYellow
        PGrid.BackgroundColor = Color.LightGreen
        PGrid.ColumnHeadersDefaultCellStyle.ForeColor = Color.DarkGreen
        RGrid.ColumnHeadersDefaultCellStyle.ForeColor = Color.Brown
        PGrid.ColumnHeadersDefaultCellStyle.Font = New System.Drawing.Font(PGrid.ColumnHeadersDefaultCellStyle.Font, FontStyle.Bold)
        RGrid.ColumnHeadersDefaultCellStyle.Font = New System.Drawing.Font(PGrid.ColumnHeadersDefaultCellStyle.Font, FontStyle.Regular)
        Try
            PGridcellenter()
            ' The colour used is PGrid's row default, not RGrid's own. A missing current cell in
            ' either grid is swallowed by the Catch.
            RGrid.CurrentCell.Style.SelectionBackColor = PGrid.CurrentRow.DefaultCellStyle.SelectionBackColor
        Catch ex As Exception
        End Try
    End Sub
    Private Sub PGridInvoice_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        PGridcellenter()
        ' GridName "P" tells the rest of the form that later actions target PGrid.
        GridName = "P"
    End Sub
#End Region
#Region "SEARCH GRID VALUE ENTRY"
    ''' <summary>
    ''' Returns False only when the batch dialog is cancelled. A product that is not batch-tracked
    ''' returns True without adding a row. The dialog opens in "NEW" mode with DUPLICATEBATCH set
    ''' and the scanned code passed as the barcode string.
    ''' </summary>
    Public Function ALTERNATEBARCODE_PRODUCTSEARCH(ByVal SearchPID As String, ByVal Barcode As String, ByVal INDEXFROM As String, ByVal r As Integer) As Boolean
        Dim PName As String = SingleString("Select Name from master_product where id='" & Replace(SearchPID, "'", "''") & "'")
        Dim ADV_ALTERNATEBARCODE_PRODUCTSEARCH As New MASTER_BATCH
        ADV_ALTERNATEBARCODE_PRODUCTSEARCH.CompanyID = Val(MAINFORM.CompanyName.Tag)
        ADV_ALTERNATEBARCODE_PRODUCTSEARCH.UserID = Val(MAINFORM.Username.Tag)
        ADV_ALTERNATEBARCODE_PRODUCTSEARCH.VNo = TInvoice.Text
        ADV_ALTERNATEBARCODE_PRODUCTSEARCH.GridName = "MASTERBATCH_PURCHASE"
        ADV_ALTERNATEBARCODE_PRODUCTSEARCH.AccessibleDescription = "NEW"
        ADV_ALTERNATEBARCODE_PRODUCTSEARCH.Tag = SearchPID
        ADV_ALTERNATEBARCODE_PRODUCTSEARCH.AccessibleName = PName
        ADV_ALTERNATEBARCODE_PRODUCTSEARCH.AccessibleDefaultActionDescription = Barcode
        ADV_ALTERNATEBARCODE_PRODUCTSEARCH.DUPLICATEBATCH = True
        ADV_ALTERNATEBARCODE_PRODUCTSEARCH.BARCODESTRING = Barcode
        ' The Batch column of Master_Product decides whether a batch has to be chosen. Only a
        ' value of 1 opens the dialog.
        If SingleInteger("Select Batch From Master_Product Where ID='" & Replace(SearchPID, "'", "''") & "'", False) = 1 Then
            If ADV_ALTERNATEBARCODE_PRODUCTSEARCH.ShowDialog = Windows.Forms.DialogResult.OK Then
                Dim AQty As Decimal = 0
                Try
                    AQty = Val(ADV_ALTERNATEBARCODE_PRODUCTSEARCH.DGV.Rows(0).Cells("BQty").Value)
                Catch ex As Exception
                End Try
                ' The chosen batch ID comes back in the dialog's BATCHTXT.Tag and is added to
                ' PGrid at the position given by INDEXFROM and r.
                PGrid_Row_BatchAdd_Only(ADV_ALTERNATEBARCODE_PRODUCTSEARCH.BATCHTXT.Tag, INDEXFROM, r, 0, 0)
            Else
                Return False
            End If
        End If
        Return True
    End Function

    Public Function pBARCODESEARCH(BARCODEVALUE As String, ByVal Indexfrom As String, r As Integer) As Boolean

        ' An empty code leaves the function with its default result of False.
        If BARCODEVALUE = "" Then Exit Function
        Dim Barcode_Mehod As String = MAINFORM.GENERAL_OPTIONS_1.Item("BARCODESEARCH")
        ' The option value itself is used as the column name in the query. The check on this line
        ' limits it to BARCODE or SHORTNAME.
        If Barcode_Mehod = "BARCODE" Or Barcode_Mehod = "SHORTNAME" Then
            Dim P_ID As Integer = SingleInteger("SELECT ID FROM MASTER_PRODUCT WHERE " & Barcode_Mehod & "='" & Replace(BARCODEVALUE, "'", "''") & "'", False)
            ' When no product matches, P_ID is 0 and the lookups use ID 0. Unless such a row
            ' exists, control reaches the Else branch and returns False.
            If SingleInteger("Select Batch From Master_Product Where ID='" & P_ID & "'", False) = 1 Then 'PANEL SEARCH FOR ACCESS METHOD
                Dim Barcodecount As Integer = SingleInteger("Select Count(*) From Master_BatchList Where Product='" & P_ID & "'", False)
                ' A batch-tracked product that has no batches cannot be added, so the user is told
                ' and nothing changes.
                If Barcodecount = 0 Then
                    MsgBox("No Batch Found") : Return False
                Else
                    Return pBATCHSEARCH("SELECT", P_ID, Indexfrom, r)
                End If
            Else
                ' Passes 0 as the first argument to PGrid_Row_Product_Only, unlike pPRODUCTSEARCH,
                ' which passes the current row index.
                If Val(P_ID) = 0 Then Return False Else PGrid_Row_Product_Only(0, Indexfrom, P_ID) : Return True
            End If
        ElseIf Barcode_Mehod = "BATCH/PRODUCT" Then
            Dim BarcodeID As Integer = SingleInteger("SELECT ID FROM MASTER_BATCHLIST WHERE BATCHNO='" & Replace(BARCODEVALUE, "'", "''") & "'", False)
            If BarcodeID <> 0 Then
                If SingleInteger("Select Count(*) From Master_BatchList Where ID='" & BarcodeID & "'", False) = 0 Then
                    Return pBATCHIDSEARCH("NEW", BarcodeID, Indexfrom, r)
                Else
                    ' With ALTERNATEBARCODE set to 1, the batch number is mapped to its product ID
                    ' and the alternate-barcode dialog opens for that product instead of taking
                    ' the batch directly.
                    If MAINFORM.GENERAL_OPTIONS_1.Item("ALTERNATEBARCODE") = 1 Then
                        BarcodeID = SingleInteger("SELECT Product FROM MASTER_BATCHLIST WHERE BATCHNO='" & Replace(BARCODEVALUE, "'", "''") & "'", False)

                        Return ALTERNATEBARCODE_PRODUCTSEARCH(BarcodeID, BARCODEVALUE, Indexfrom, r)
                    Else
                        Return pBATCHIDSEARCH("SELECT", BarcodeID, Indexfrom, r)
                    End If
                End If
            Else
                If BarcodeID = 0 Then
                    ' AND BATCH=0 limits this fallback to products that are not batch-tracked.
                    ' Batch products must be reached through a batch number.
                    Dim ProductID As Integer = SingleInteger("SELECT ID FROM MASTER_PRODUCT WHERE BARCODE='" & Replace(BARCODEVALUE, "'", "''") & "' AND BATCH=0", False)
                    If ProductID = 0 Then
                        ' Passes the scanned code as BARCODE, so pPRODUCTSEARCH opens the batch
                        ' dialog in purchase "NEW" mode, unless the code is ".".
                        If pPRODUCTSEARCH(BARCODEVALUE, Indexfrom, r) = False Then
                            Return False
                        Else
                            Return True
                        End If
                    Else
                        PGrid_Row_Product_Only(0, Indexfrom, ProductID) : Return True
                    End If
                End If
            End If
            ' Reached only when no branch above returned. Option values other than the three
            ' handled also end with the default False.
            Return False
        End If
    End Function

    ''' <summary>
    ''' RGrid counterpart of pPRODUCTSEARCH. It always opens the batch dialog in purchase "SELECT"
    ''' mode and adds rows to RGrid. It returns False only when the search or batch dialog is
    ''' cancelled.
    ''' </summary>
    Function rPRODUCTSEARCH(ByVal BARCODE As String, ByVal INDEXFROM As String, r As Integer) As Boolean
        Dim rPRODUCT As New frmSearchdialog
        rPRODUCT.Tag = "PRODUCT"
        rPRODUCT.AccessibleDescription = "STOPENTER"
        rPRODUCT.Text = "PRODUCT NAME"
        If rPRODUCT.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' The '#' characters are stripped before the name is used in the Master_Product
            ' lookups below.
            rPRODUCT.SEARCHTXT.Text = rPRODUCT.SEARCHTXT.Text.Replace("#", "")
            ' When the dialog returned no ID in its Tag, the Master_Product row of the typed name is
            ' taken; a product is created only when there is none.
            If Val(rPRODUCT.SEARCHTXT.Tag) = 0 Then rPRODUCT.SEARCHTXT.Tag = SingleInteger("Select ID From Master_Product Where Name='" & Replace(rPRODUCT.SEARCHTXT.Text, "'", "''") & "'", False)
            If Val(rPRODUCT.SEARCHTXT.Tag) = 0 Then
                ' The product is created from the typed name. The name EDIT_PRODUCT returns is
                ' then looked up again to get the new ID.
                Dim Name As String = EDIT_PRODUCT(0, rPRODUCT.SEARCHTXT.Text)
                rPRODUCT.SEARCHTXT.Text = Name
                rPRODUCT.SEARCHTXT.Tag = SingleInteger("Select Id from Master_product where name='" & Replace(rPRODUCT.SEARCHTXT.Text, "'", "''") & "'", False)
                ' Jumping to SKIP leaves without adding a row but still returns True, because the
                ' search dialog itself was confirmed.
                If Val(rPRODUCT.SEARCHTXT.Tag) = 0 Then GoTo SKIP
            End If
            Dim PID As Integer = rPRODUCT.SEARCHTXT.Tag
            Dim PName As String = rPRODUCT.SEARCHTXT.Text
            Dim ADV_BATCH As New MASTER_BATCH
            ADV_BATCH.CompanyID = Val(MAINFORM.CompanyName.Tag)
            ADV_BATCH.UserID = Val(MAINFORM.Username.Tag)
            ADV_BATCH.VNo = TInvoice.Text
            ADV_BATCH.GridName = "MASTERBATCH_PURCHASE"
            ADV_BATCH.AccessibleDescription = "SELECT"
            ADV_BATCH.Tag = PID
            ADV_BATCH.AccessibleName = PName
            ADV_BATCH.AccessibleDefaultActionDescription = BARCODE
            If SingleInteger("Select Batch From Master_Product Where ID='" & PID & "'", False) = 1 Then
                If ADV_BATCH.ShowDialog = Windows.Forms.DialogResult.OK Then
                    RGrid_Row_BatchAdd_Only(ADV_BATCH.BATCHTXT.Tag, INDEXFROM, r, 0, 0)
                Else
                    Return False
                End If
            Else
                ' A product that is not batch-tracked goes straight into RGrid's current row.
                ' INDEXFROM and r are not used on this path.
                rGrid_Row_Product_Only(RGrid.CurrentRow.Index, INDEXFROM, PID)
            End If
SKIP:
        Else
            Return False
        End If
        Return True
    End Function
    ''' <summary>
    ''' Flow as in rPRODUCTSEARCH, but rows go into PGrid. The returned flag follows the same rules:
    ''' False on a cancelled dialog, True otherwise, including when no product could be resolved.
    ''' </summary>
    Function pPRODUCTSEARCH(ByVal BARCODE As String, ByVal INDEXFROM As String, r As Integer) As Boolean
        Dim pPRODUCT As New frmSearchdialog
        pPRODUCT.Tag = "PRODUCT"
        pPRODUCT.AccessibleDescription = "STOPENTER"
        pPRODUCT.Text = "PRODUCT NAME"
        If pPRODUCT.ShowDialog = Windows.Forms.DialogResult.OK Then
            pPRODUCT.SEARCHTXT.Text = pPRODUCT.SEARCHTXT.Text.Replace("#", "")
            ' When the dialog returned no ID in its Tag, the Master_Product row of the typed name is
            ' taken; a product is created only when there is none.
            If Val(pPRODUCT.SEARCHTXT.Tag) = 0 Then pPRODUCT.SEARCHTXT.Tag = SingleInteger("Select ID From Master_Product Where Name='" & Replace(pPRODUCT.SEARCHTXT.Text, "'", "''") & "'", False)
            If Val(pPRODUCT.SEARCHTXT.Tag) = 0 Then
                Dim Name As String = EDIT_PRODUCT(0, pPRODUCT.SEARCHTXT.Text)
                pPRODUCT.SEARCHTXT.Text = Name
                pPRODUCT.SEARCHTXT.Tag = SingleInteger("Select Id from Master_product where name='" & Replace(pPRODUCT.SEARCHTXT.Text, "'", "''") & "'", False)
                If Val(pPRODUCT.SEARCHTXT.Tag) = 0 Then GoTo SKIP
            End If
            Dim PID As Integer = pPRODUCT.SEARCHTXT.Tag
            Dim PName As String = pPRODUCT.SEARCHTXT.Text
            Dim ADV_BATCH As New MASTER_BATCH
            ADV_BATCH.CompanyID = Val(MAINFORM.CompanyName.Tag)
            ADV_BATCH.UserID = Val(MAINFORM.Username.Tag)
            ADV_BATCH.VNo = TInvoice.Text
            ' A BARCODE of "." switches the batch dialog to the sales batch grid in "SELECT" mode,
            ' called from "Sales". Any other value opens the purchase batch grid in "NEW" mode.
            If BARCODE = "." Then ADV_BATCH.GridName = "MASTERBATCH_SALES" : ADV_BATCH.AccessibleDescription = "SELECT" : ADV_BATCH.Callbatchfrom = "Sales" Else ADV_BATCH.GridName = "MASTERBATCH_PURCHASE" : ADV_BATCH.AccessibleDescription = "NEW"
            ADV_BATCH.Tag = PID
            ADV_BATCH.AccessibleName = pPRODUCT.SEARCHTXT.Text
            ADV_BATCH.AccessibleDefaultActionDescription = BARCODE
            If SingleInteger("Select Batch From Master_Product Where ID='" & PID & "'", False) = 1 Then
                If ADV_BATCH.ShowDialog = Windows.Forms.DialogResult.OK Then
                    PGrid_Row_BatchAdd_Only(ADV_BATCH.BATCHTXT.Tag, INDEXFROM, r, 0, 0)
                Else
                    Return False
                End If
            Else
                ' A product that is not batch-tracked is written into PGrid's current row,
                ' ignoring r.
                PGrid_Row_Product_Only(PGrid.CurrentRow.Index, INDEXFROM, PID)
            End If
SKIP:
        Else
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Adds the batch with this ID straight to PGrid without showing a dialog. It returns False
    ''' when the ID has no Master_BatchList row or when adding the row throws.
    ''' </summary>
    Function pBATCHIDSEARCH(ByVal AccessDesc As String, ByVal BatchID As Integer, ByVal Indexfrom As String, r As Integer) As Boolean
        Try
            If SingleInteger("Select Count(*) From Master_BatchList Where ID='" & BatchID & "'", False) = 0 Then Return False
            PGrid_Row_BatchAdd_Only(BatchID, Indexfrom, r, 0, 0)
            ' Focus goes back to PGrid only when the search started from the grid, so other entry
            ' points keep their own focus.
            If Indexfrom = "Grid" Then PGrid.Focus()
            Return True
        Catch ex As Exception
            Return False
        Finally
        End Try
    End Function
    ''' <summary>
    ''' Shows the batch picker for a product in the given access mode, with automatic batch
    ''' assignment on, and adds the chosen batch to PGrid. Cancel, a product without batches, or a
    ''' chosen ID that does not exist all return False.
    ''' </summary>
    Function pBATCHSEARCH(ByVal AccessDesc As String, ByVal ProductID As Integer, ByVal Indexfrom As String, r As Integer) As Boolean
        Dim ADV_BATCH As New MASTER_BATCH
        ADV_BATCH.AccessibleDescription = AccessDesc
        ADV_BATCH.GridName = "MASTERBATCH_PURCHASE"
        ADV_BATCH.Tag = ProductID
        ADV_BATCH.Autobatch_Assign = True
        ADV_BATCH.AccessibleName = SingleString("SELECT NAME FROM MASTER_PRODUCT WHERE ID='" & ProductID & "'")
        ' This check runs before the dialog is shown, so a product without batches never opens an
        ' empty picker.
        If SingleInteger("Select Count(*) From Master_BatchList Where Product='" & ProductID & "'", False) = 0 Then Return False
        Try
            If ADV_BATCH.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' Confirms the ID returned in BATCHTXT.Tag is a real batch before it is written to
                ' the grid.
                If SingleInteger("Select Count(*) From Master_BatchList Where ID='" & ADV_BATCH.BATCHTXT.Tag & "'", False) = 0 Then Return False
                PGrid_Row_BatchAdd_Only(ADV_BATCH.BATCHTXT.Tag, Indexfrom, r, 0, 0)
                If Indexfrom = "Grid" Then PGrid.Focus()
                Return True
            End If
            Return False
        Catch ex As Exception
            Return False
        End Try
    End Function

#End Region
End Class
