' Handles editing and lookups for the two item grids of Master_Productions. RGrid rows are priced
' and totalled into RawAmount. PGrid rows are filled from a barcode, batch number or product
' search. A finished PGrid edit either recomputes the row or, for the barcode column, runs
' pBARCODESEARCH, which picks a path by the BARCODESEARCH option and ends in a row-add helper,
' sometimes after a product or batch dialog. When location-wise stock is on, the found row also
' gets a location and its ledger balance, while focus and cell-enter handlers recolour whichever
' grid is active and track the marked PGrid cell in p_OPRIndex and p_OPCIndex.
Imports DevExpress.XtraSpreadsheet.Commands
Imports DevExpress.Utils.Paint
Partial Public Class Master_Productions
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Recomputes row RN of RGrid and then the grand total. The unit quantity is rQuantity times
    ''' the factor kept in the rUnitQty cell's Tag. When the row's own Tag is 1, the price applies
    ''' to that unit quantity; otherwise it applies to rQuantity. Example: quantity 2, factor 12 and
    ''' rate 1.5 give a unit quantity of 24. With row Tag 1 the net is 36; with any other row Tag it
    ''' is 3.
    ''' </summary>
    Public Sub RGrid_RowSummations(RN As Integer, Optional ByVal Sender As String = "")
        Dim RUnitQty As Decimal = 0, RQuantity As Decimal = 0
        Dim RNetAmount, Rpurchaserate As Decimal
        Dim TotalNetAmount, NetElseAmount As Decimal
        Try
            RGrid.Rows(RN).Cells("rUnitQty").Value = Val(RGrid.Rows(RN).Cells("rQuantity").Value) * Val(RGrid.Rows(RN).Cells("rUnitQty").Tag)
            Rpurchaserate = Val(RGrid.Rows(RN).Cells("rPurchaserate").Value)
            ' A factor of 0 or blank is treated as 1, so a row without a pack size has a unit
            ' quantity equal to its quantity.
            If Val(RGrid.Rows(RN).Cells("RUnitQty").Tag) = 0 Then RGrid.Rows(RN).Cells("RUnitQty").Tag = 1
            RGrid.Rows(RN).Cells("rUnitQty").Value = Val(RGrid.Rows(RN).Cells("rQuantity").Value) * Val(RGrid.Rows(RN).Cells("rUnitQty").Tag)
            RUnitQty = Val(RGrid.Rows(RN).Cells("rUnitQty").Value)
            If RGrid.Rows(RN).Tag = 1 Then
                RQuantity = Val(RGrid.Rows(RN).Cells("rUnitQty").Value)
            Else
                RQuantity = Val(RGrid.Rows(RN).Cells("rQuantity").Value)
            End If
            RNetAmount = RQuantity * Rpurchaserate
            RGrid.Rows(RN).Cells("rNetAmount").Value = RNetAmount

        Catch ex As Exception

        Finally
            ' Runs whether or not the row calculation failed, so RawAmount always shows the sum of
            ' every row's rNetAmount. Blank cells count as 0 through Val.
            RNetAmount = 0
            For I As Integer = 0 To RGrid.Rows.Count - 1
                RNetAmount += Val(RGrid.Rows(I).Cells("rNetAmount").Value)
            Next
            RawAmount.Text = RNetAmount
        End Try
    End Sub
    ''' <summary>
    ''' Sets C_E_i_t to 1 first. Price-related columns then re-run PGrid_RowSummations and
    ''' ErrorCheck. The barcode column resolves the typed code into a row through pBARCODESEARCH.
    ''' </summary>
    Public Sub PGrid_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles PGrid.CellEndEdit
        C_E_i_t = 1
        Select Case PGrid.Columns(e.ColumnIndex).Name
            Case "PQuantity", "PPurchaseRate", "PNetAmount"
                PGrid_RowSummations(e.RowIndex, "")
                ErrorCheck("p", 0, 0)

            Case "PBarcode"

                ' The row index comes from CurrentRow, and the later product, batch and location
                ' lookups also read their Tags from CurrentRow.
                Dim RN As Integer = PGrid.CurrentRow.Index
                Dim A As Boolean = pBARCODESEARCH(PGrid.Rows(RN).Cells("PBarcode").Value, "Grid", RN)
                If A = True Then


                    ' Only when location-wise stock is on does a found row get a location and
                    ' stock balance. A nonzero UserLocation is applied directly. Otherwise the
                    ' user picks a location from Location for unbatched rows or from
                    ' Location_Batch2 for batched ones, keyed by the product or batch id.
                    If LOCATION_WISE_STOCK_MAINTAIN = 1 Then
                        If UserLocation <> 0 Then
                            PGrid.Rows(RN).Cells(PLOCATION.Name).Tag = Val(UserLocation)
                            PGrid.Rows(RN).Cells(PLOCATION.Name).Value = General_Class.SingleString("Select Name from Master_Location Where ID='" & UserLocation & "'")
                        Else
                            Dim SF As New frmSearchdialog
                            SF.AccessibleDescription = "STOPENTER" : SF.Text = PGrid.Rows(RN).Cells("pBarcode").Value
                            If Val(PGrid.CurrentRow.Cells(PBatchNO.Name).Tag) = 0 Then
                                SF.AccessibleName = PGrid.CurrentRow.Cells(PProduct.Name).Tag : SF.Tag = "Location" : SF.TABLENAME = "Location"
                            Else
                                SF.AccessibleName = PGrid.CurrentRow.Cells(PBatchNO.Name).Tag : SF.Tag = "Location_Batch2" : SF.TABLENAME = "Location_Batch2"
                            End If
                            If SF.ShowDialog = Windows.Forms.DialogResult.OK Then
                                PGrid.Rows(RN).Cells(PLOCATION.Name).Tag = Val(SF.SEARCHTXT.Tag)
                                PGrid.Rows(RN).Cells(PLOCATION.Name).Value = SF.SEARCHTXT.Text
                            Else
                                ' Cancelling the location picker jumps past the balance lookup,
                                ' leaving PLOCATION and PBALANCEQTY as they were.
                                GoTo Ex1
                            End If
                        End If
                        Try
                            Dim CQty As Decimal = 0, STR_LOCATION As String = ""
                            ' The location id stored in the PLOCATION Tag filters StockLedger, so
                            ' the balance is counted per location.
                            STR_LOCATION = "" : STR_LOCATION = " Location='" & PGrid.Rows(RN).Cells(PLOCATION.Name).Tag & "' And "
                            Try
                                ' The balance is total Receipt minus total Issued, and IsNull
                                ' makes a product or batch with no ledger rows give 0. Rows
                                ' without a batch Tag are summed by product, others by batch. For
                                ' example, receipts of 50 and issues of 18 for the batch give 32.
                                If Val(PGrid.CurrentRow.Cells(PBatchNO.Name).Tag) = 0 Then
                                    CQty = General_Class.SingleDecimal("Select IsNull(Sum(Receipt),0)-IsNull(Sum(Issued),0) from StockLedger Where " _
                                                                       & STR_LOCATION & " Product='" & PGrid.CurrentRow.Cells(PProduct.Name).Tag & "' ")
                                Else
                                    CQty = General_Class.SingleDecimal("Select IsNull(Sum(Receipt),0)-IsNull(Sum(Issued),0) from StockLedger Where " _
                                                                          & STR_LOCATION & " BatchNo='" & PGrid.CurrentRow.Cells(PBatchNO.Name).Tag & "' ")
                                End If

                                PGrid.Rows(RN).Cells(PBALANCEQTY.Name).Value = Val(CQty)
                            Catch ex As Exception

                            End Try

                        Catch ex As Exception

                        End Try
Ex1:
                    End If

                    ' Sent whether or not the search found anything, pressing Left once after the
                    ' edit.
                    SendKeys.Send("{Left}")
                Else
                    SendKeys.Send("{Left}")
                End If
                ErrorCheck("p", 0, 0)
        End Select
    End Sub
    ''' <summary>
    ''' Blanks the editable values of row RN. PBatchNO becomes empty, or BASE when the Tag of the
    ''' grid's current row, which is not necessarily row RN, is 0. Quantity, rate and net become 0,
    ''' unit and sales rate become empty, and the unit-quantity factor Tag resets to 0.
    ''' </summary>
    Public Sub PGrid_Row_Clear(RN As Integer)
        PGrid.Rows(RN).Cells("PBatchNO").Value = ""
        If PGrid.CurrentRow.Tag = 0 Then PGrid.Rows(RN).Cells("PBatchNO").Value = "BASE"
        PGrid.Rows(RN).Cells("PQuantity").Value = 0
        PGrid.Rows(RN).Cells("PUnitQty").Value = 0
        PGrid.Rows(RN).Cells("PUnitQty").Tag = 0
        PGrid.Rows(RN).Cells("PUnit").Value = ""
        PGrid.Rows(RN).Cells("PUnit").Tag = ""
        PGrid.Rows(RN).Cells("PSalesRate").Value = ""
        PGrid.Rows(RN).Cells("PPurchaseRate").Value = 0
        PGrid.Rows(RN).Cells("PNetAmount").Value = 0
    End Sub

    ''' <summary>
    ''' Every cell entry moves the highlight and records P in GridName as the grid last entered.
    ''' </summary>
    Private Sub PGridInvoice_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles PGrid.CellEnter
        PGridcellenter()
        GridName = "P"
    End Sub


    ''' <summary>
    ''' Moves a Goldenrod mark. The cell remembered in p_OPRIndex and p_OPCIndex gets back its row's
    ''' normal selection colour, the new current cell turns Goldenrod, and its position is stored
    ''' for the next call.
    ''' </summary>
    Public Sub PGridcellenter()

        Try
            ' The row-count test skips the restore when the remembered row no longer exists, for
            ' example index 5 after the grid shrank to 3 rows. Other failures, such as having no
            ' current cell, are swallowed by the Catch.
            If PGrid.Rows.Count > p_OPRIndex Then
                PGrid.Rows(p_OPRIndex).Cells(p_OPCIndex).Style.SelectionBackColor = PGrid.CurrentRow.DefaultCellStyle.SelectionBackColor
            End If
            PGrid.CurrentCell.Style.SelectionBackColor = Color.Goldenrod
            p_OPCIndex = PGrid.CurrentCell.ColumnIndex
            p_OPRIndex = PGrid.CurrentCell.RowIndex

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Shows PGrid as the active grid with a green background and bold dark green headers, while
    ''' RGrid turns light yellow with regular brown headers. Both header fonts are built from
    ''' PGrid's header font, changing only the style.
    ''' </summary>
    Private Sub PGrid_GotFocus(sender As Object, e As EventArgs) Handles PGrid.GotFocus
        RGrid.BackgroundColor = Color.LightYellow
        PGrid.BackgroundColor = Color.LightGreen
        PGrid.ColumnHeadersDefaultCellStyle.ForeColor = Color.DarkGreen
        RGrid.ColumnHeadersDefaultCellStyle.ForeColor = Color.Brown
        PGrid.ColumnHeadersDefaultCellStyle.Font = New Font(PGrid.ColumnHeadersDefaultCellStyle.Font, FontStyle.Bold)
        RGrid.ColumnHeadersDefaultCellStyle.Font = New Font(PGrid.ColumnHeadersDefaultCellStyle.Font, FontStyle.Regular)
        Try
            PGridcellenter()

            ' RGrid's current cell takes PGrid's row selection colour, so only the focused grid
            ' keeps a Goldenrod cell.
            RGrid.CurrentCell.Style.SelectionBackColor = PGrid.CurrentRow.DefaultCellStyle.SelectionBackColor
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Mirror of PGrid_GotFocus with the roles swapped. PGrid's current cell is then given its
    ''' row's plain selection colour.
    ''' </summary>
    Private Sub rGrid_GotFocus(sender As Object, e As EventArgs) Handles RGrid.GotFocus
        PGrid.BackgroundColor = Color.LightYellow
        RGrid.BackgroundColor = Color.LightGreen
        RGrid.ColumnHeadersDefaultCellStyle.ForeColor = Color.DarkGreen
        PGrid.ColumnHeadersDefaultCellStyle.ForeColor = Color.Brown
        RGrid.ColumnHeadersDefaultCellStyle.Font = New Font(PGrid.ColumnHeadersDefaultCellStyle.Font, FontStyle.Bold)
        PGrid.ColumnHeadersDefaultCellStyle.Font = New Font(PGrid.ColumnHeadersDefaultCellStyle.Font, FontStyle.Regular)
        Try
            RGridcellenter()
            PGrid.CurrentCell.Style.SelectionBackColor = PGrid.CurrentRow.DefaultCellStyle.SelectionBackColor

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Enter on an empty PProduct or PBarcode cell sends Left, clears p_C_E_i_t and stops.
    ''' Otherwise, when p_C_E_i_t is 1, Enter sends Left once and clears the flag, so each setting
    ''' of the flag yields at most one extra Left.
    ''' </summary>
    Private Sub PGrid_KeyDown(sender As Object, e As KeyEventArgs) Handles PGrid.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                Select Case PGrid.Columns(PGrid.CurrentCell.ColumnIndex).Name
                    Case "PProduct", "PBarcode"
                        ' In Visual Basic a Nothing value compares equal to an empty string, so a
                        ' never-filled cell counts as empty. A missing current cell is caught by
                        ' the Try.
                        If PGrid.CurrentCell.Value = "" Then
                            SendKeys.Send("{Left}")
                            p_C_E_i_t = 0
                            Exit Sub
                        End If
                End Select
            End If
        Catch ex As Exception

        End Try
        If e.KeyCode = Keys.Enter Then
            If p_C_E_i_t = 1 Then
                SendKeys.Send("{Left}")
                p_C_E_i_t = 0
            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens the MASTER_BATCH dialog in NEW mode for product SearchPID, pre-filled with the barcode
    ''' and allowed to duplicate a batch number. Only a product flagged Batch=1 shows the dialog. OK
    ''' adds the chosen batch to PGrid and Cancel returns False. An unbatched product returns True
    ''' without adding anything.
    ''' </summary>
    Public Function ALTERNATEBARCODE_PRODUCTSEARCH(ByVal SearchPID As String, Barcode As String, ByVal INDEXFROM As String, ByVal r As Integer) As Boolean
        Dim xPName As String
        xPName = General_Class.SingleString("Select Name from master_product where id='" & SearchPID & "'")
        Dim SB As New MASTER_BATCH
        SB.CompanyID = Val(MAINFORM.CompanyName.Tag)
        SB.UserID = Val(MAINFORM.Username.Tag)
        SB.VNo = TInvoice.Text
        SB.GridName = "MASTERBATCH_PURCHASE"
        SB.AccessibleDescription = "NEW" : SB.Tag = SearchPID : SB.AccessibleName = xPName
        SB.AccessibleDefaultActionDescription = Barcode
        SB.DUPLICATEBATCH = True : SB.BARCODESTRING = Barcode
        If General_Class.SingleInteger("Select Batch From Master_Product Where ID='" & SearchPID & "'", False) = 1 Then
            If SB.ShowDialog = Windows.Forms.DialogResult.OK Then
                Dim BQC As Decimal = 0
                Try
                    ' Read inside its own Try, so a dialog with no rows leaves BQC at 0.
                    BQC = Val(SB.DGV.Rows(0).Cells("BQty").Value)
                Catch ex As Exception

                End Try


                PGrid_Row_BatchAdd_Only(SB.BATCHTXT.Tag, INDEXFROM, r, 0, 0)
            Else
                Return False
            End If
        End If
        Return True
    End Function
    ''' <summary>
    ''' Resolves a scanned or typed code into a PGrid row according to the BARCODESEARCH option,
    ''' returning True when a row was filled or a dialog was accepted. An empty code, or an option
    ''' value other than the three handled, returns False. Exit Function also yields False, the
    ''' Boolean default.
    ''' </summary>
    Public Function pBARCODESEARCH(ByVal BARCODEVALUE As String, Indexfrom As String, ByVal r As Integer) As Boolean
        If BARCODEVALUE = "" Then Exit Function

        Dim SPLITTER As String
        SPLITTER = MAINFORM.GENERAL_OPTIONS_1("BARCODESEARCH")
        ' With BARCODE or SHORTNAME, the option value itself is the Master_Product column matched.
        ' A batched product goes to pBATCHSEARCH in SELECT mode, or shows No Batch Found and
        ' returns False when it has no batches. An unbatched product is added directly, and an
        ' unknown code (id 0) returns False.
        If SPLITTER = "BARCODE" Or SPLITTER = "SHORTNAME" Then
            Dim P_id_Bar As Integer = General_Class.SingleInteger("SELECT ID FROM MASTER_PRODUCT WHERE " & SPLITTER & "='" & BARCODEVALUE.Replace("'", "''") & "'", False)
            If General_Class.SingleInteger("Select Batch From Master_Product Where ID='" & P_id_Bar & "'", False) = 1 Then
                Dim Bcc As Integer = General_Class.SingleInteger("Select Count(*) From Master_BatchList Where Product='" & P_id_Bar & "'", False)
                If Bcc = 0 Then
                    MsgBox("No Batch Found")
                Else
                    Return pBATCHSEARCH("SELECT", P_id_Bar, Indexfrom, r)
                End If
            Else
                If Val(P_id_Bar) = 0 Then Return False
                PGrid_Row_Product_Only(0, Indexfrom, P_id_Bar)
                Return True
            End If
            Exit Function
        End If
        ' With BATCH/PRODUCT, the code is first tried as a BatchNo. A match is checked again by
        ' ID: a missing row goes to pBATCHIDSEARCH in NEW mode. Otherwise the ALTERNATEBARCODE
        ' option decides between the product's batch dialog and adding that batch directly.
        If SPLITTER = "BATCH/PRODUCT" Then
            Dim BatchID As Integer = General_Class.SingleInteger("SELECT ID FROM MASTER_BATCHLIST WHERE BATCHNO='" & BARCODEVALUE.Replace("'", "''") & "'", False)
            If BatchID <> 0 Then

                Dim C As Integer = General_Class.SingleInteger("Select Count(*) From Master_BatchList Where ID='" & BatchID & "'", False)
                If C = 0 Then
                    Return pBATCHIDSEARCH("NEW", BatchID, Indexfrom, r)
                Else
                    If MAINFORM.GENERAL_OPTIONS_1("ALTERNATEBARCODE") = 1 Then
                        ' From here BatchID holds the product id of the matched batch, not a batch
                        ' id.
                        BatchID = General_Class.SingleInteger("SELECT Product FROM MASTER_BATCHLIST WHERE BATCHNO='" & BARCODEVALUE.Replace("'", "''") & "'", False)
                        Return ALTERNATEBARCODE_PRODUCTSEARCH(BatchID, BARCODEVALUE, Indexfrom, r)
                    Else
                        Return pBATCHIDSEARCH("SELECT", BatchID, Indexfrom, r)
                    End If
                End If
            Else
                ' No batch matched, so the code is tried as the barcode of a product with BATCH=0.
                ' Failing that, the product search dialog opens and its result is returned.
                If BatchID = 0 Then
                    BatchID = General_Class.SingleInteger("SELECT ID FROM MASTER_PRODUCT WHERE BARCODE='" & BARCODEVALUE.Replace("'", "''") & "' AND BATCH=0", False)
                    If BatchID = 0 Then
                        If pPRODUCTSEARCH(BARCODEVALUE, Indexfrom, r) = False Then
                            Return False
                        Else : Return True
                        End If
                    Else
                        PGrid_Row_Product_Only(0, Indexfrom, BatchID)
                        Return True
                    End If
                End If
                Exit Function
            End If
        Else
            Return False
        End If
        Return True
    End Function
    ''' <summary>
    ''' Product lookup for RGrid. A search dialog picks a product; a batched product then opens
    ''' MASTER_BATCH in SELECT mode and adds the chosen batch at row r. An unbatched product fills
    ''' RGrid's current row instead. Cancelling either dialog returns False.
    ''' </summary>
    Public Function rPRODUCTSEARCH(ByVal BARCODE As String, ByVal INDEXFROM As String, ByVal r As Integer) As Boolean
        Dim S As New frmSearchdialog
        S.Tag = "PRODUCT" : S.AccessibleDescription = "STOPENTER"
        S.Text = "PRODUCT NAME"
        If S.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' Any '#' characters are stripped before the name is used in lookups.
            S.SEARCHTXT.Text = S.SEARCHTXT.Text.Replace("#", "")
            ' If nothing was picked (Tag 0), the Master_Product of the typed name is taken. If there
            ' is none, the text is passed to EDIT_PRODUCT and the id is looked up again by the
            ' returned name. If that id is still 0, the method returns True and the row is left
            ' unchanged.
            If Val(S.SEARCHTXT.Tag) = 0 Then S.SEARCHTXT.Tag = General_Class.SingleInteger("Select ID From Master_Product Where Name='" & S.SEARCHTXT.Text.Replace("'", "''") & "'", False)
            If Val(S.SEARCHTXT.Tag) = 0 Then
                Dim S1 As String
                S1 = General_Class.EDIT_PRODUCT(0, S.SEARCHTXT.Text)
                S.SEARCHTXT.Text = S1
                S.SEARCHTXT.Tag = General_Class.SingleInteger("Select Id from Master_product where name='" & S.SEARCHTXT.Text.Replace("'", "''") & "'", False)
                If (Val(S.SEARCHTXT.Tag) <> 0) Then
                Else
                    Return True
                End If
            End If
            ' Reaching here means the Tag holds a nonzero product id.
            Dim PID As Integer = S.SEARCHTXT.Tag
            Dim SB As New MASTER_BATCH
            SB.CompanyID = Val(MAINFORM.CompanyName.Tag)
            SB.UserID = Val(MAINFORM.Username.Tag)
            SB.VNo = TInvoice.Text
            SB.GridName = "MASTERBATCH_PURCHASE"
            SB.AccessibleDescription = "SELECT" : SB.Callbatchfrom = "Sales"
            SB.Tag = PID : SB.AccessibleName = S.SEARCHTXT.Text
            SB.AccessibleDefaultActionDescription = BARCODE
            If General_Class.SingleInteger("Select Batch From Master_Product Where ID='" & PID & "'", False) = 1 Then
                If SB.ShowDialog = Windows.Forms.DialogResult.OK Then
                    rGrid_Row_BatchAdd_Only(SB.BATCHTXT.Tag, INDEXFROM, r, 0, 0)
                Else
                    Return False
                End If
            Else
                rGrid_Row_Product_Only(RGrid.CurrentRow.Index, INDEXFROM, PID, "")
            End If
        Else
            Return False
        End If
        Return True
    End Function
    ''' <summary>
    ''' PGrid counterpart of rPRODUCTSEARCH, with the same name fallback through EDIT_PRODUCT. A
    ''' BARCODE of '.' opens MASTER_BATCH in SELECT mode on the sales batch grid. Any other value,
    ''' including the scanned code passed by pBARCODESEARCH, opens it in NEW mode on the purchase
    ''' grid.
    ''' </summary>
    Public Function pPRODUCTSEARCH(ByVal BARCODE As String, ByVal INDEXFROM As String, ByVal r As Integer) As Boolean
        Dim S As New frmSearchdialog
        S.Tag = "PRODUCT" : S.AccessibleDescription = "STOPENTER"
        S.Text = "PRODUCT NAME"
        If S.ShowDialog = Windows.Forms.DialogResult.OK Then
            S.SEARCHTXT.Text = S.SEARCHTXT.Text.Replace("#", "")
            If Val(S.SEARCHTXT.Tag) = 0 Then S.SEARCHTXT.Tag = General_Class.SingleInteger("Select ID From Master_Product Where Name='" & S.SEARCHTXT.Text.Replace("'", "''") & "'", False)
            If Val(S.SEARCHTXT.Tag) = 0 Then
                Dim S1 As String
                S1 = General_Class.EDIT_PRODUCT(0, S.SEARCHTXT.Text)
                S.SEARCHTXT.Text = S1
                S.SEARCHTXT.Tag = General_Class.SingleInteger("Select Id from Master_product where name='" & S.SEARCHTXT.Text.Replace("'", "''") & "'", False)
                If (Val(S.SEARCHTXT.Tag) <> 0) Then
                Else
                    Return True
                End If
            End If
            Dim PID As Integer = S.SEARCHTXT.Tag
            Dim SB As New MASTER_BATCH
            SB.CompanyID = Val(MAINFORM.CompanyName.Tag)
            SB.UserID = Val(MAINFORM.Username.Tag)
            SB.VNo = TInvoice.Text
            If BARCODE = "." Then
                SB.GridName = "MASTERBATCH_SALES"
                SB.AccessibleDescription = "SELECT" : SB.Callbatchfrom = "Sales"
            Else
                SB.GridName = "MASTERBATCH_PURCHASE"
                SB.AccessibleDescription = "NEW"
            End If

            SB.Tag = PID : SB.AccessibleName = S.SEARCHTXT.Text
            SB.AccessibleDefaultActionDescription = BARCODE
            If General_Class.SingleInteger("Select Batch From Master_Product Where ID='" & PID & "'", False) = 1 Then
                If SB.ShowDialog = Windows.Forms.DialogResult.OK Then
                    PGrid_Row_BatchAdd_Only(SB.BATCHTXT.Tag, INDEXFROM, r, 0, 0)
                Else
                    Return False
                End If
            Else
                ' Unbatched products fill PGrid's current row, not row r.
                PGrid_Row_Product_Only(PGrid.CurrentRow.Index, INDEXFROM, PID)
            End If
        Else
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Adds batch BatchID to PGrid at row r after confirming it exists in Master_BatchList. A
    ''' missing batch or any exception returns False. When Indexfrom is Grid, focus goes back to
    ''' PGrid after the row is added.
    ''' </summary>
    Public Function pBATCHIDSEARCH(ByVal AccessDesc As String, ByVal BatchID As Integer, ByVal Indexfrom As String, ByVal r As Integer) As Boolean
        Try


            If General_Class.SingleInteger("Select Count(*) From Master_BatchList Where ID='" & BatchID & "'", False) = 0 Then
                Return False
            End If
            PGrid_Row_BatchAdd_Only(BatchID, Indexfrom, r, 0, 0)


            If Indexfrom = "Grid" Then
                PGrid.Focus()
            End If
            Return True
        Catch ex As Exception
            Return False
        Finally

        End Try

    End Function

End Class
