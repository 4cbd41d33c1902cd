' The production screen's buttons (barcode print included), save (SaveHeader, SqlText), clear, enabling, template,
' load and checks, and the finished goods (PGrid) and raw material (RGrid) line routines: batch and product lines,
' batch and barcode searches, cell entry and keys.
Partial Public Class Master_Productions

    ''' <summary>
    ''' Saving goes through the three-argument SaveHeader with an empty print flag. A successful
    ''' save shows the confirmation and resets the form without printing anything.
    ''' </summary>
    Private Sub BTNSave_Click(sender As Object, e As EventArgs) Handles BTNSave.Click
        SaveHeader("", sender, e)
    End Sub

    ''' <summary>
    ''' Cancelling the date dialog leaves both the label and DateValue as they were. A confirmed
    ''' pick updates both. SaveHeader writes DateValue as the voucher date, and the voucher search
    ''' filters on the same value.
    ''' </summary>
    Private Sub TDate_Click(sender As Object, e As EventArgs) Handles TDate.Click
        ' Non-admin users cannot change the date while this option is 1.
        If MAINFORM.Usertype.Caption <> "ADMIN" Then
            If MAINFORM.GENERAL_OPTIONS_1("SET_DISABLE_USERDATE_CHANGE_ONLY_CASHIER") = 1 Then Exit Sub
        End If
        ' The picked day replaces only the date part. Other fields of the open voucher are left
        ' alone, so the new date is stored only by a later save.
        Dim ds As New DATESEARCH
        If ds.ShowDialog = Windows.Forms.DialogResult.OK Then
            TDate.Text = Format(ds.MCalender.SelectionStart.Date, "dd/MM/yyyy")
            ' DateValue is kept apart from the label text because barcode printing formats it in
            ' two patterns.
            Me.DateValue = ds.MCalender.SelectionStart.Date
        End If
    End Sub

    ''' <summary>
    ''' Takes the same save path as the Save button but passes "Print". After a successful save,
    ''' Set_PrintInfo runs for the saved voucher number, and only then is the form cleared.
    ''' </summary>
    Private Sub BTNPrint_Click(sender As Object, e As EventArgs) Handles BTNPrint.Click
        SaveHeader("Print", sender, e)
    End Sub

    ''' <summary>
    ''' Opening an existing voucher needs an admin password. The typed text, with its quotes
    ''' doubled, is counted against Master_User rows of type ADMIN, and any nonzero count lets the
    ''' search open. A cancelled or wrong password does nothing and shows no message.
    ''' </summary>
    Private Sub BTNSearch_Click(sender As Object, e As EventArgs) Handles BTNSearch.Click
        Dim PASSWORD As Boolean = False
        Using Y As New PASSWORDFORM
            If Y.ShowDialog() = Windows.Forms.DialogResult.OK Then
                If 0 <> SingleInteger("select Count(*) from Master_User Where UserType IN ('ADMIN') And Password='" & Y.TextBox1.Text.Replace("'", "''") & "'", False) Then
                    Using _Seach As New frmSearchdialog
                        ' The dialog is pointed at PRODUCTION_HEADER. AccessibleDescription
                        ' carries an AND-prefixed filter for type Production on the date held in
                        ' DateValue, written as yyyy-MM-dd. A voucher of another day is reached by
                        ' changing TDate first.
                        _Seach.Table_Name = "PRODUCTION_HEADER"
                        _Seach.Tag = "INVOICE"
                        _Seach.AccessibleDescription = " aND Type='Production' AND DATE='" & Format(DateValue, "yyyy-MM-dd") & "'"
                        If _Seach.ShowDialog = Windows.Forms.DialogResult.OK Then
                            ' The text the dialog leaves in SEARCHTXT is used as the voucher
                            ' number. Loaddata then refills both grids and puts the form into read
                            ' mode.
                            Loaddata(_Seach.SEARCHTXT.Text)
                        End If
                    End Using
                End If
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Uses the same admin-password gate as the search button. It then asks for confirmation naming
    ''' the voucher number shown in TInvoice, and deletes by that number.
    ''' </summary>
    Private Sub BTNDelete_Click(sender As Object, e As EventArgs) Handles BTNDelete.Click
        Dim PASSWORD As Boolean = False
        Using Y As New PASSWORDFORM
            If Y.ShowDialog() = Windows.Forms.DialogResult.OK Then
                If 0 <> SingleInteger("select Count(*) from Master_User Where UserType IN ('ADMIN') And Password='" & Y.TextBox1.Text.Replace("'", "''") & "'", False) Then
                    If MsgBox("Confirm To Delete This " & TInvoice.Text & " Voucher?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        ' Both body tables are deleted before the header. Each call overwrites the
                        ' flag, so only the result of the header delete decides whether the form
                        ' is reset.
                        PASSWORD = Cmd_Execute("Delete From Rawmaterial_Body Where VNo='" & TInvoice.Text.Replace("'", "''") & "'")
                        PASSWORD = Cmd_Execute("Delete From Production_Body Where VNo='" & TInvoice.Text.Replace("'", "''") & "'")
                        PASSWORD = Cmd_Execute("Delete From Production_Header Where VNo='" & TInvoice.Text.Replace("'", "''") & "'")
                        If PASSWORD = True Then
                            ' After the header is gone, the form moves to a fresh voucher through
                            ' the New button's handler.
                            BTNNew_Click(sender, e)

                        End If
                    End If
                End If
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Unlocks the grids of a loaded voucher. Loaddata left Mode as "VIEW" and ID_V nonzero, so the
    ''' next save keeps the voucher number and takes the UPDATE branch of SaveHeader.
    ''' </summary>
    Private Sub BTNEdit_Click(sender As Object, e As EventArgs) Handles BTNEdit.Click
        EnabledData()
    End Sub

    ''' <summary>
    ''' Clear resets the form to an empty new voucher with a freshly generated number.
    ''' </summary>
    Private Sub BTNNew_Click(sender As Object, e As EventArgs) Handles BTNNew.Click
        Clear()
    End Sub

    Private Sub PGrid_KeyPress(sender As Object, e As KeyPressEventArgs) Handles PGrid.KeyPress
        ' Read mode blocks the product search.
        If lstatus.Text = "READ MODE" Then Exit Sub
        ' The test compares character codes, so digits, letters and symbols such as ':', '@', '['
        ' and '_' open the search; space, backspace and control keys do not.
        If (e.KeyChar >= "0"c And e.KeyChar <= "z"c) Then
            ' Any exception in the search path, such as having no current cell, is swallowed. The
            ' error check below still runs.
            Try
                ' Only the PProduct column opens the product search. Keys typed in other columns
                ' reach the grid's normal editing.
                If PGrid.Columns(PGrid.CurrentCell.ColumnIndex).Name = "PProduct" Then
                    ' The row index is saved first because adding a row moves the new row further
                    ' down. The current cell is then set back to the same index.
                    Dim CurRow As Integer = PGrid.CurrentRow.Index
                    ' A product picked on the grid's new row makes it a row of its own, as typing does.
                    If PGrid.CurrentRow.IsNewRow Then PGrid.Rows.Add() : PGrid.CurrentCell = PGrid.Rows(CurRow).Cells("PProduct")
                    ' The dialog is created per key press and given the "GPRODUCT" tag. Its picked
                    ' name and product ID come back through SEARCHTXT's Text and Tag.
                    Dim DIALOG As New frmSearchdialog
                    DIALOG.Tag = "GPRODUCT"
                    ' The cell is made read-only so the typed key cannot edit it directly. Its
                    ' text only comes from the search dialog.
                    PGrid.CurrentCell.ReadOnly = True
                    PGrid.CurrentCell.ReadOnly = True
                    ' An empty cell seeds the search with the key just typed; otherwise the cell's
                    ' current text is searched.
                    If PGrid.CurrentCell.Value Is Nothing Then
                        DIALOG.SearchValue = e.KeyChar
                    Else
                        DIALOG.SearchValue = PGrid.CurrentCell.Value
                    End If
                    ' On OK the product name goes into the cell Value and the product ID into its
                    ' Tag. The Catch repeats the same two assignments.
                    If DIALOG.ShowDialog = Windows.Forms.DialogResult.OK Then
                        Try
                            PGrid.CurrentCell.Value = DIALOG.SEARCHTXT.Text
                            PGrid.CurrentCell.Tag = DIALOG.SEARCHTXT.Tag
                        Catch ex As Exception
                            PGrid.CurrentCell.Value = DIALOG.SEARCHTXT.Text
                            PGrid.CurrentCell.Tag = DIALOG.SEARCHTXT.Tag
                        End Try
                    End If

                    ' The row Tag takes the product's Batch flag: 1 sends the row to batch
                    ' selection, 0 gives it the fixed BASE batch. A cancelled search keeps the
                    ' cell's previous Tag, so the flag is read for the earlier product.
                    PGrid.CurrentRow.Tag = SingleInteger("Select Batch From Master_product Where ID='" & Val(PGrid.CurrentCell.Tag) & "'", False)
                    ' For a batch product, pBATCHSEARCH opens the batch dialog for this row's
                    ' product ID. On success PGrid_Row_BatchAdd_Only has already filled the row
                    ' from the chosen batch.
                    If PGrid.CurrentRow.Tag = 1 Then
                        Dim BATCHOK As Boolean = pBATCHSEARCH("SELECT", Val(PGrid.CurrentRow.Cells("pProduct").Tag), "Grid", PGrid.CurrentCell.RowIndex)

                        ' A failed batch pick clears the batch cell and the row, and Exit Try
                        ' skips the BASE branch so only the error check runs.
                        If BATCHOK = False Then
                            PGrid.CurrentRow.Cells("PBatchNO").Value = ""
                            PGrid.CurrentRow.Cells("PBatchNO").Tag = ""
                            PGrid_Row_Clear(PGrid.CurrentRow.Index)
                            Exit Try
                        End If
                    End If
                    ' A row whose flag is neither 0 nor 1 takes neither branch and keeps whatever
                    ' the earlier steps left in it.
                    If PGrid.CurrentRow.Tag = 0 Then
                        PGrid.CurrentRow.Cells("PBatchNO").Value = "BASE"
                        ' The batch Tag is 0 here, but SaveHeader and ErrorCheck replace a BASE
                        ' row's batch Tag with the word Null. The BatchNo column is then written
                        ' as SQL NULL.
                        PGrid.CurrentRow.Cells("PBatchNO").Tag = 0

                        ' The product ID in the cell Tag drives the fill. PGrid_Row_Product_Only
                        ' looks up the unit, pack quantity and price-list rates, then recomputes
                        ' the net amount and the form total.
                        PGrid_Row_Product_Only(PGrid.CurrentRow.Index, "Grid", PGrid.CurrentRow.Cells("PProduct").Tag)

                    End If
                End If
            Catch ex As Exception

            End Try
            ' This runs for every key in range, even when the search threw or was cancelled.
            ErrorCheck("p", 1, 0)
        End If
    End Sub

    ''' <summary>
    ''' Mirrors the finished-goods key handler for raw materials, with two differences. rBATCHSEARCH
    ''' refuses a batch product that has no batches yet, so such a row is cleared. The BASE branch
    ''' also clears the row before filling it.
    ''' </summary>
    Private Sub RGrid_KeyPress(sender As Object, e As Windows.Forms.KeyPressEventArgs) Handles RGrid.KeyPress
        If lstatus.Text = "READ MODE" Then
            Exit Sub
        End If
        ' Uses the same character-code range as the finished-goods grid, so digits, letters and
        ' the symbols between them start a search.
        If e.KeyChar >= "0"c And e.KeyChar <= "z"c Then

            Try
                If RGrid.Columns(RGrid.CurrentCell.ColumnIndex).Name = "RProduct" Then
                    Dim _Row As Integer = RGrid.CurrentRow.Index
                    ' A product picked on the new row makes it a real row. The current cell is
                    ' then put back on the same index.
                    If RGrid.CurrentRow.IsNewRow Then RGrid.Rows.Add() : RGrid.CurrentCell = RGrid.Rows(_Row).Cells("RProduct")

                    Dim _SearchData As New frmSearchdialog
                    _SearchData.Tag = "GPRODUCT"
                    ' Read-only for the same reason as in the finished-goods grid: the cell's text
                    ' comes only from the dialog.
                    RGrid.CurrentCell.ReadOnly = True
                    If RGrid.CurrentCell.Value Is Nothing Then
                        _SearchData.SearchValue = e.KeyChar
                    Else
                        _SearchData.SearchValue = RGrid.CurrentCell.Value
                    End If
                    ' On OK the product name goes into the cell Value and the product ID into its
                    ' Tag. A cancel leaves both as they were.
                    If _SearchData.ShowDialog = Windows.Forms.DialogResult.OK Then
                        Try
                            RGrid.CurrentCell.Value = _SearchData.SEARCHTXT.Text
                            RGrid.CurrentCell.Tag = _SearchData.SEARCHTXT.Tag
                        Catch ex As Exception
                            RGrid.CurrentCell.Value = _SearchData.SEARCHTXT.Text
                            RGrid.CurrentCell.Tag = _SearchData.SEARCHTXT.Tag
                        End Try
                    End If
                    ' The row Tag gets the Batch flag of the product whose ID is in the cell Tag.
                    ' After a cancelled search, that is still the earlier product.
                    RGrid.CurrentRow.Tag = SingleInteger("Select Batch From Master_product Where ID='" & Val(RGrid.CurrentCell.Tag) & "'", False)
                    If RGrid.CurrentRow.Tag = 1 Then
                        ' A False result covers a cancelled dialog, a batch ID no longer in
                        ' Master_BatchList, and a product with no batches at all. In each case the
                        ' batch cells and the row's values are wiped.
                        If rBATCHSEARCH("SELECT", Val(RGrid.CurrentRow.Cells("RProduct").Tag), "Grid", RGrid.CurrentCell.RowIndex) = False Then
                            RGrid.CurrentRow.Cells("RBatchNO").Value = ""
                            RGrid.CurrentRow.Cells("RBatchNO").Tag = ""
                            RGrid_Row_Clear(RGrid.CurrentRow.Index)
                            Exit Try
                        End If
                    End If

                    ' For a product without batches, RGrid_Row_Clear first drops any unit, rates
                    ' and amounts left from an earlier product. Because the row Tag is 0, it puts
                    ' BASE back into RBatchNO before the product fill.
                    If RGrid.CurrentRow.Tag = 0 Then
                        RGrid.CurrentRow.Cells("RBatchNO").Value = "BASE"
                        RGrid.CurrentRow.Cells("RBatchNO").Tag = 0
                        RGrid_Row_Clear(RGrid.CurrentRow.Index)
                        rGrid_Row_Product_Only(RGrid.CurrentRow.Index, "Grid", RGrid.CurrentRow.Cells("RProduct").Tag)
                    End If
                End If
            Catch ex As Exception

            End Try

            ' With gridcheck "r" only the raw-material grid is checked. R = 1 extends the loop by
            ' one row, so the row at the grid's last index is visited as well.
            ErrorCheck("r", 0, 1)


        End If
    End Sub

    ''' <summary>
    ''' Validates both grids, writes the header by insert or update, then rewrites every
    ''' raw-material line and every finished-goods line. It returns True only when the header and
    ''' all lines were stored. Callers reset the form on True.
    ''' </summary>
    Public Function SaveHeader() As Boolean
        ' The no-argument ErrorCheck covers both grids and skips each grid's new row.
        If ErrorCheck() <> "" Then MsgBox("Check the error") : Return False
        Dim TEXT_DESCRIPTION As String = "", ACTION As String = "", SUCCESS As Boolean = False
        ' DueDate is the voucher date from DateValue, written as yyyy-MM-dd for the SQL literal.
        Dim DueDate = Format(DateValue, "yyyy-MM-dd")
        ' BillTime is the clock time of this save on a 12-hour clock with an AM/PM marker. An
        ' update overwrites the stored time with the time of the update.
        Dim BillTime = Format(Now, "hh:mm tt")
        ' ID_V is 0 for a voucher started by Clear. Loaddata sets it to the header ID, which
        ' routes a save to the UPDATE branch.
        If ID_V = 0 Then
            ' The number shown on screen is replaced with one generated by InvoiceID at the moment
            ' of the insert.
            TInvoice.Text = General_Class.InvoiceID("PRODUCTION_19", "Production_Header", "", "", 0, "", "")
            SUCCESS = General_Class.Cmd_Execute("INSERT INTO PRODUCTION_Header(VNo,Date,BillTime,Message,Type,Company)Values('" & TInvoice.Text & "' ,'" & DueDate & "' ,'" & BillTime & "','" & LMessage.Text.Replace("'", "''") & "','" & "Production" & "','" & Val(MAINFORM.CompanyName.Tag) & "')")
            ' The new header's ID is read back by voucher number. Another save from this form
            ' without a reset would then take the UPDATE branch.
            ID_V = General_Class.SingleInteger("Select ID from Production_Header where vno= '" & TInvoice.Text & "'", False)
            If SUCCESS = False Then MsgBox(TInvoice.Text & " storing failed, please check the error") : Return False
            ACTION = "insert"
        Else
            Dim Updatemsg As String = ""
            ' The update matches the header by voucher number, not by ID_V, so TInvoice must still
            ' hold the loaded number.
            SUCCESS = General_Class.Cmd_Execute("UPDATE PRODUCTION_Header SET Date='" & DueDate & "',BillTime='" & BillTime & "',Message='" & LMessage.Text.Replace("'", "''") & "',Type='" & "Production" & "',Company='" & Val(MAINFORM.CompanyName.Tag) & "' Where VNo='" & TInvoice.Text & "'")

            ' The old lines are deleted only after the header update succeeds. The loops below
            ' rewrite them from the grids, so a line removed on screen disappears from the
            ' database.
            If SUCCESS = True Then
                General_Class.Cmd_Execute("delete from Rawmaterial_body where vno='" & TInvoice.Text & "'")
                General_Class.Cmd_Execute("delete from Production_body where vno='" & TInvoice.Text & "'")
            End If
            ACTION = "update"
        End If
        ' Each loop stops at RowCount - 2 to skip the grid's new row. Four grid rows, the new row
        ' included, give indexes 0 to 2.
        If SUCCESS = True Then
            For A As Integer = 0 To RGrid.RowCount - 2
                ' A BASE line gets the literal word Null in its batch Tag. BatchNo is spliced into
                ' the INSERT without quotes, so it is stored as SQL NULL.
                If RGrid.Rows(A).Cells("rBatchNO").Value.ToString.ToLower = "base" Then
                    RGrid.Rows(A).Cells("rBatchNO").Tag = "Null"
                End If
                ' A line with no location picked takes its product's own location, as the purchase screen does.
                If Val(RGrid.Rows(A).Cells(RLOCATION.Name).Tag) = 0 Then RGrid.Rows(A).Cells(RLOCATION.Name).Tag = Val(Sql_Scalar("Select Location From Master_Product Where ID=@P0", Val(RGrid.Rows(A).Cells("rProduct").Tag)))
                ' When the product has no location either, the Tag becomes the word Null. The
                ' unquoted Location value then stores SQL NULL.
                If Val(RGrid.Rows(A).Cells(RLOCATION.Name).Tag) = 0 Then
                    RGrid.Rows(A).Cells(RLOCATION.Name).Tag = "Null"
                End If
                ' Most values are quoted, but BatchNo and Location are spliced bare, so they must
                ' be numbers or Null. ID is the 1-based line position, which Loaddata's ORDER BY
                ' ID uses to restore screen order. Raw-material lines store an empty Package and 0
                ' for MRPRate and Gross.
                TEXT_DESCRIPTION = "INSERT INTO rawmaterial_Body (VNo,Product,Package,BatchNo,SalesRate,MRPRate,Purchaserate,Gross,Quantity,UnitQty,Unit,NetAmount,Tax,ID,Location,cOMPANY) VALUES ('" & TInvoice.Text & "','" & SqlText(RGrid.Rows(A).Cells("rProduct").Tag) & "','" & "" & "'," & RGrid.Rows(A).Cells("rBatchNO").Tag & ",'" & Val(RGrid.Rows(A).Cells("rSalesrate").Value) & _
                "','" & "0" & "' ,'" & Val(RGrid.Rows(A).Cells("rPurchaserate").Value) & "','" & "0" & "','" & Val(RGrid.Rows(A).Cells("rQuantity").Value) & "','" & SqlText(RGrid.Rows(A).Cells("rUnitQty").Value) & "','" & SqlText(RGrid.Rows(A).Cells("rUnit").Tag) & "','" & Val(RGrid.Rows(A).Cells("RNetAmount").Value) & "'," & "Null" & "," & A + 1 & "," & RGrid.Rows(A).Cells(RLOCATION.Name).Tag & ",'" & Val(MAINFORM.CompanyName.Tag) & "' )"
                ' One failed line insert deletes the header and both line tables for this voucher
                ' number, then returns False. For an existing voucher, the whole voucher is
                ' removed, not just the new lines.
                If General_Class.Cmd_Execute(TEXT_DESCRIPTION) = False Then
                    SUCCESS = General_Class.Cmd_Execute("Delete from PRODUCTION_Header where vno='" & TInvoice.Text & "'")
                    SUCCESS = General_Class.Cmd_Execute("Delete from PRODUCTION_body where vno='" & TInvoice.Text & "'")
                    SUCCESS = General_Class.Cmd_Execute("Delete from rawmaterial_body where vno='" & TInvoice.Text & "'")
                    MsgBox(TInvoice.Text & " failed, please check the error") : Return False
                End If
            Next
            ' Finished-goods lines are written the same way, after all raw-material lines have
            ' been stored.
            For A As Integer = 0 To PGrid.RowCount - 2
                If PGrid.Rows(A).Cells("pBatchNO").Value.ToString.ToLower = "base" Then
                    PGrid.Rows(A).Cells("pBatchNO").Tag = "Null"
                End If
                ' A line with no location picked takes its product's own location, as the purchase screen does.
                If Val(PGrid.Rows(A).Cells(PLOCATION.Name).Tag) = 0 Then PGrid.Rows(A).Cells(PLOCATION.Name).Tag = Val(Sql_Scalar("Select Location From Master_Product Where ID=@P0", Val(PGrid.Rows(A).Cells("pProduct").Tag)))
                If Val(PGrid.Rows(A).Cells(PLOCATION.Name).Tag) = 0 Then
                    PGrid.Rows(A).Cells(PLOCATION.Name).Tag = "Null"
                End If
                ' This differs from the raw-material insert in several ways. Package and MRPRate
                ' come from the grid. The purchase rate is passed as quoted text through SqlText
                ' rather than through Val. ID is quoted, and Variance is added.
                TEXT_DESCRIPTION = "INSERT INTO production_Body (VNo,Product,Package,BatchNo,SalesRate,MRPRate,Purchaserate,Gross,Quantity,UnitQty,Unit,NetAmount,Tax,ID,Location,COMPANY,Variance) VALUES ('" & TInvoice.Text & "','" & SqlText(PGrid.Rows(A).Cells("pProduct").Tag) & "','" & SqlText(PGrid.Rows(A).Cells("ppackagename").Value) & "'," & PGrid.Rows(A).Cells("pBatchNO").Tag & ",'" & Val(PGrid.Rows(A).Cells("pSalesrate").Value) & "','" & Val(PGrid.Rows(A).Cells("pmrprate").Value) & _
                "' ,'" & SqlText(PGrid.Rows(A).Cells("pPurchaserate").Value) & "','" & "0" & "','" & Val(PGrid.Rows(A).Cells("pQuantity").Value) & "','" & SqlText(PGrid.Rows(A).Cells("pUnitQty").Value) & "','" & SqlText(PGrid.Rows(A).Cells("pUnit").Tag) & "','" & Val(PGrid.Rows(A).Cells("pNetAmount").Value) & "',Null,'" & A + 1 & "'," & PGrid.Rows(A).Cells(PLOCATION.Name).Tag & ",'" & Val(MAINFORM.CompanyName.Tag) & "','" & Val(PGrid.Rows(A).Cells(PVariance.Name).Value) & "')"
                ' A failure here also undoes the raw-material lines already written in the loop
                ' above, because all three deletes use this voucher number.
                If General_Class.Cmd_Execute(TEXT_DESCRIPTION) = False Then
                    SUCCESS = General_Class.Cmd_Execute("Delete from PRODUCTION_Header where vno='" & TInvoice.Text & "'")
                    SUCCESS = General_Class.Cmd_Execute("Delete from PRODUCTION_body where vno='" & TInvoice.Text & "'")
                    SUCCESS = General_Class.Cmd_Execute("Delete from rawmaterial_body where vno='" & TInvoice.Text & "'")
                    MsgBox(TInvoice.Text & " failed, please check the error") : Return False
                End If
            Next
            ' SUCCESS still holds the header result here, because the line loops only assign it on
            ' the failure path, and that path returns.
            If SUCCESS = True Then
                Return True
            Else
                MsgBox(TInvoice.Text & " failed, please check the error")
                Return False
            End If
        Else
            ' A failed insert has already returned earlier, so only a failed header UPDATE reaches
            ' this branch. In that case no lines were deleted.
            MsgBox(TInvoice.Text & " failed, please check the error")
            Return False
        End If
    End Function

    ''' <summary>
    ''' Locks both grids and swaps the buttons for read mode. The status text "READ MODE" is what
    ''' the grid key handlers test, so the label also serves as the mode flag.
    ''' </summary>
    Sub DisabledData()
        RGrid.ReadOnly = True
        PGrid.ReadOnly = True
        BTNSave.Visible = False
        BTNEdit.Visible = True
        BTNPrint.Visible = False
        lstatus.Text = "READ MODE"
    End Sub

    ''' <summary>
    ''' Makes both grids editable, but the product, unit and batch columns stay read-only. Those
    ''' cells are filled only through the search dialogs and the row-fill routines.
    ''' </summary>
    Sub EnabledData()
        RGrid.ReadOnly = False
        PGrid.ReadOnly = False
        PProduct.ReadOnly = True
        PUnit.ReadOnly = True
        PBatchNO.ReadOnly = True
        RProduct.ReadOnly = True
        RUnit.ReadOnly = True
        RBatchNO.ReadOnly = True


        BTNPrint.Visible = True
        BTNSave.Visible = True
        BTNEdit.Visible = False
        lstatus.Text = "WRITE MODE"
        ' The current cell is moved to the product column of each new row, so the next key typed
        ' starts a new line. If either grid has no new row, the exception is ignored.
        Try
            PGrid.CurrentCell = PGrid.Rows(PGrid.NewRowIndex).Cells("PProduct")
            RGrid.CurrentCell = RGrid.Rows(RGrid.NewRowIndex).Cells("RProduct")
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Puts the form into new-voucher state. Mode "NEW" and ID_V 0 make the next save generate a
    ''' number and insert a header. Both grids and both totals are emptied, and the grids are
    ''' unlocked.
    ''' </summary>
    Sub Clear()
        Mode = "NEW"
        ID_V = 0
        ' The number is shown now for reference. The three-argument SaveHeader and the insert
        ' branch generate it again at save time.
        TInvoice.Text = (InvoiceID("PRODUCTION_19", "Production_Header", "", "", 0, "", ""))
        PGrid.Rows.Clear()
        RGrid.Rows.Clear()
        TDate.Text = Format(Now.Date, "dd/MM/yyyy")
        ' DateValue is reset together with the label, so a save without touching TDate uses
        ' today's date.
        DateValue = Now.Date
        ' The totals are otherwise kept by the row summation routines and by Loaddata.
        RawAmount.Text = 0
        ProAmount.Text = 0
        ' EnabledData places the current cells on the new rows. The highlight below relies on
        ' those cells.
        EnabledData()
        Try
            ' The raw-material cell gets the Goldenrod active marker and the finished-goods cell
            ' is reset to its row default, so only one grid shows the marker. Focus then goes to
            ' the raw-material grid.
            RGrid.CurrentCell.Style.SelectionBackColor = Color.Goldenrod
            PGrid.CurrentCell.Style.SelectionBackColor = PGrid.CurrentRow.DefaultCellStyle.SelectionBackColor
            RGrid.Focus()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Button-level save wrapper. It refuses an empty grid, reports the first line error in the
    ''' status label, calls the Boolean SaveHeader, prints when asked, and resets the form after a
    ''' successful save.
    ''' </summary>
    Sub SaveHeader(ByVal PrintStr As String, ByVal sender As Object, ByVal e As Object)
        ' Only a new voucher has its number refreshed here. A loaded voucher keeps its number, so
        ' the update finds its header.
        If Mode = "NEW" Then
            TInvoice.Text = InvoiceID("PRODUCTION_19", "Production_Header", "", "", 0, "", "")
        End If
        ' A count of 1 means the grid holds only its new row, that is, no lines.
        If PGrid.RowCount = 1 Then
            lstatus.Text = "Production Empty"
            Exit Sub
        End If
        If RGrid.RowCount = 1 Then
            lstatus.Text = "Rawmaterial Empty"
            Exit Sub
        End If
        ' The first line error goes to the status label, and the save stops before the Boolean
        ' SaveHeader would check again.
        Dim Errormsg As String = ErrorCheck("", 0, 0)
        If Not Errormsg = "" Then
            lstatus.Text = Errormsg
            Exit Sub
        End If
        Dim _name As String = sender.Name.ToString.ToUpper.Replace("BTN", "")
        ' The message says the job was created, whether the save inserted or updated the voucher.
        If SaveHeader() = True Then
            MsgBox("Production" & vbCrLf & "Job " & (TInvoice.Text) & " Created")
            If PrintStr = "Print" Then
                ' Printing uses the form's Salestype and the saved voucher number. It happens
                ' before the reset below clears TInvoice.
                Set_PrintInfo(Salestype, TInvoice.Text, False, "", 0, "")
            End If
            ' Every successful save, printed or not, ends with a fresh voucher.
            BTNNew_Click(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Convert.ToString turns Nothing and DBNull into an empty string before single quotes are
    ''' doubled. For example, O'Brien becomes O''Brien, which stays inside a quoted SQL literal.
    ''' </summary>
    Private Shared Function SqlText(value As Object) As String
        Return Convert.ToString(value).Replace("'", "''")
    End Function

    ''' <summary>
    ''' Hands the finished-goods grid itself to the barcode dialog, together with the voucher date.
    ''' Nothing is saved here, and the dialog's result is not used.
    ''' </summary>
    Private Sub BTNBarcodePrint_Click(sender As Object, e As EventArgs) Handles BTNBarcodePrint.Click
        Using bdc As New BARCODE_PRINT
            With bdc
                .DGV = PGrid
                Try
                    ' The same DateValue is passed as a four-digit-year and a two-digit-year
                    ' day/month text. A failure leaves both dialog properties unset.
                    .Packingdate = Format(DateValue, "dd/MM/yyyy")
                    .Pkdate = Format(DateValue, "dd/MM/yy")
                Catch ex As Exception

                End Try
                ' The title shows the same series name that is passed to InvoiceID for production
                ' numbers.
                .TITLELabel.Text = "PRODUCTION_19"
                If .ShowDialog = Windows.Forms.DialogResult.OK Then
                End If
            End With
        End Using
    End Sub

    ''' <summary>
    ''' Reads the general options into form fields and lays out both grids from GridAdjustment. It
    ''' must run before lines are entered, because ErrorCheck and the batch fills read the stock
    ''' options it sets.
    ''' </summary>
    Sub TEMPLATE()
        '******************************GENERAL OPTION************************************
        Try
            ' ErrorCheck compares NEGATIVE_STOCK with "NOT ALLOW". A LOCATION_WISE_STOCK_MAINTAIN
            ' of 1 makes the batch fills read balances from StockLedger. If reading fails, both
            ' keep their earlier values.
            NEGATIVE_STOCK = MAINFORM.GENERAL_OPTIONS_1("NEGATIVESTOCK")
            LOCATION_WISE_STOCK_MAINTAIN = Val(MAINFORM.GENERAL_OPTIONS_1("LOCATION_WISE_STOCK_MAINTAIN"))
        Catch ex As Exception

        End Try

        Try
            ' Non-admin users lose the search button when this option is 1.
            If MAINFORM.Usertype.Caption <> "ADMIN" Then
                If MAINFORM.GENERAL_OPTIONS_1("DISABLE_SEARCH_EXCEPT_ADMIN") = 1 Then
                    BTNSearch.Enabled = False
                End If
            End If
        Catch ex As Exception

        End Try
        ' UserLocation is the location stored on the logged-in user, whose ID is held in
        ' MAINFORM.Username.Tag.
        UserLocation = SingleInteger("Select Location from Master_User Where Id='" & Val(MAINFORM.Username.Tag) & "'", False)

        Dim PWIDTH As Integer
        Try
            ' A missing or non-numeric option gives 0 through Val, which selects the half-width
            ' fallback.
            PWIDTH = Val(MAINFORM.GENERAL_OPTIONS_1("PRODUCTIONWIDTH"))

            ' Zero or a missing option falls back to half the form width less 100, so a 1200-wide
            ' form gives 500.
            If PWIDTH <> 0 Then
                pnl_LEFT.Width = PWIDTH
            Else
                pnl_LEFT.Width = (Me.Width / 2) - 100
            End If
        Catch ex As Exception

        End Try
        '****************************************GRD ADJUST********************************************
        Dim gdt As New DataTable
        Dim gdt1 As New DataTable
        ' In Fill mode the FillWeight values set below share out the grid width. For example,
        ' weights 100 and 50 give two-thirds and one-third.
        PGrid.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        RGrid.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill

        ' Every column is hidden first, so only fields listed in GridAdjustment end up visible.
        For jj As Integer = 0 To RGrid.ColumnCount - 1
            Try
                RGrid.Columns(jj).Visible = False
            Catch ex As Exception

            End Try
        Next
        ' A null Visiblity counts as visible. Rows come in Display_At order, so DisplayIndex
        ' values are set from lowest to highest.
        gdt = Get_Datatable("Select Field,Width,ISNull(Visiblity,'True') As Visiblity,LabelName,Display_At,Readonlyfield From GridAdjustment Where GridName='RAWMATERIAL' And (Visiblity='True' Or IsNull(Visiblity,'True')='True') Order By Display_At")
        Dim hname As String
        For ii = 0 To gdt.Rows.Count - 1
            Try
                ' The saved Width is applied as FillWeight because both grids use Fill mode. A
                ' Field naming no grid column throws, and that row is skipped.
                RGrid.Columns(gdt.Rows(ii).Item(0)).fILLWEIGHT = Val(gdt.Rows(ii).Item(1))
                RGrid.Columns(gdt.Rows(ii).Item(0)).Visible = True
                RGrid.Columns(gdt.Rows(ii).Item(0)).SortMode = DataGridViewColumnSortMode.NotSortable
                ' The label is lowercased and then only its first letter raised, so "BATCH NO"
                ' becomes "Batch no"; a one-letter label stays lowercase.
                hname = gdt.Rows(ii).Item(3).ToString.ToLower
                Try
                    If hname.Length > 1 Then hname = hname.Substring(0, 1).ToUpper + hname.Substring(1)
                Catch ex As Exception

                End Try
                RGrid.Columns(gdt.Rows(ii).Item(0)).HeaderText = hname
                RGrid.Columns(gdt.Rows(ii).Item(0)).DisplayIndex = Val(gdt.Rows(ii).Item(4))
                ' Any nonzero Readonlyfield makes the column read-only.
                RGrid.Columns(gdt.Rows(ii).Item(0)).Readonly = Val(gdt.Rows(ii).Item(5))
            Catch ex As Exception

            End Try
        Next
        ' The finished-goods grid gets the same treatment: every column is hidden, then the listed
        ' ones are shown again.
        For jj As Integer = 0 To PGrid.ColumnCount - 1
            Try
                PGrid.Columns(jj).Visible = False
            Catch ex As Exception

            End Try
        Next

        ' These layout rows are read under the grid name PRODUCTION, separate from the
        ' raw-material layout.
        gdt = Get_Datatable("Select Field,Width,ISNull(Visiblity,'True') As Visiblity,LabelName,Display_At,Readonlyfield From GridAdjustment Where GridName='PRODUCTION' And (Visiblity='True' Or IsNull(Visiblity,'True')='True') Order By Display_At")
        Dim hname1 As String
        For ii = 0 To gdt.Rows.Count - 1
            Try

                ' The Width is applied as FillWeight, and a Field that names no column throws and
                ' is skipped, as for the raw-material grid.
                PGrid.Columns(gdt.Rows(ii).Item(0)).fILLWEIGHT = Val(gdt.Rows(ii).Item(1))
                PGrid.Columns(gdt.Rows(ii).Item(0)).Visible = True
                PGrid.Columns(gdt.Rows(ii).Item(0)).SortMode = DataGridViewColumnSortMode.NotSortable
                hname1 = gdt.Rows(ii).Item(3).ToString.ToLower
                Try
                    ' The same lowercase-then-capitalise header rule applies here.
                    If hname1.Length > 1 Then hname1 = hname1.Substring(0, 1).ToUpper + hname1.Substring(1)
                Catch ex As Exception

                End Try
                PGrid.Columns(gdt.Rows(ii).Item(0)).HeaderText = hname1
                PGrid.Columns(gdt.Rows(ii).Item(0)).DisplayIndex = Val(gdt.Rows(ii).Item(4))
                ' Any nonzero Readonlyfield locks the column.
                PGrid.Columns(gdt.Rows(ii).Item(0)).Readonly = Val(gdt.Rows(ii).Item(5))
            Catch ex As Exception

            End Try
        Next

    End Sub

    ''' <summary>
    ''' Loads a voucher by number. It fills the raw-material grid, then the finished-goods grid,
    ''' sets the header fields from the first line of each, switches to read mode and re-sums both
    ''' totals. Any exception stops the load silently and leaves what was already filled.
    ''' </summary>
    Sub Loaddata(ByVal VNo As String)
        Try
            ' The raw-material grid is emptied first, so a number with no lines leaves it empty.
            RGrid.Rows.Clear()
            ' Date and Message come from the header through a subquery on each line. A voucher
            ' with no raw-material lines therefore sets no header fields in this loop. A line
            ' without a location shows the name 0.
            Dim dttable As DataTable = Get_Datatable("Select VNo,Product,(Select Date from Production_Header where vno=mp.vno ) as Date,IsNull((Select Message from Production_Header where vno=mp.vno ),'') as Message, (Select Name from Master_Product where id=mp.Product ) as ProductName,BatchNo as BatchID,(Select BatchNo from Master_BatchList where id=mp.BatchNo ) as BatchNo,(Select (Select Name from Master_Unit Where ID=mpl.Unit ) From Master_Pricelist mpl where ID=mp.Unit ) as UnitName,Unit,UnitQty ,SalesRate,PurchaseRate,NetAmount,Quantity,IsNull(Location,0) as Location,IsNull((Select Name from Master_Location Where Mp.Location=ID),0) as LocationName  from Rawmaterial_Body mp where VNo ='" & Replace(VNo, "'", "''") & "' Order by ID ")
            For i As Integer = 0 To dttable.Rows.Count - 1
                ' Mode "VIEW" stops the three-argument SaveHeader from regenerating the number
                ' when the voucher is edited and saved.
                Mode = "VIEW"
                If i = 0 Then
                    ' ID_V is read only once, on the first line, and routes a later save to the
                    ' UPDATE branch.
                    ID_V = SingleInteger("Select ID from Production_Header Where VNo='" & Replace(VNo, "'", "''") & "'", False)
                    TDate.Text = Format(CDate(dttable.Rows(0).Item("Date")), "dd/MM/yyyy")
                    ' The formatted text is converted back to a date when it is stored in
                    ' DateValue.
                    DateValue = Format(CDate(dttable.Rows(0).Item("Date")), "yyyy-MM-dd")
                    TInvoice.Text = dttable.Rows(0).Item("vno")
                    LMessage.Text = dttable.Rows(0).Item("Message")
                End If
                RGrid.Rows.Add()
                RGrid.Rows(i).Cells("rProduct").Tag = dttable.Rows(i).Item("Product")
                RGrid.Rows(i).Cells("rProduct").Value = dttable.Rows(i).Item("ProductName")
                ' BASE lines were stored with a NULL BatchNo, so their Tag is DBNull and the text
                ' is replaced with BASE below.
                RGrid.Rows(i).Cells("rBatchNo").Tag = dttable.Rows(i).Item("BatchID")
                RGrid.Rows(i).Cells("rBatchNo").Value = dttable.Rows(i).Item("BatchNo")
                ' The barcode cell repeats the batch ID and batch number.
                RGrid.Rows(i).Cells(RBarcode.Name).Tag = dttable.Rows(i).Item("BatchID")
                RGrid.Rows(i).Cells(RBarcode.Name).Value = dttable.Rows(i).Item("BatchNo")
                If IsDBNull(RGrid.Rows(i).Cells("rBatchNo").Tag) = True Then
                    RGrid.Rows(i).Cells("rBatchNo").Value = "BASE"
                End If
                RGrid.Rows(i).Cells(RLOCATION.Name).Tag = dttable.Rows(i).Item("Location")
                RGrid.Rows(i).Cells(RLOCATION.Name).Value = dttable.Rows(i).Item("LocationName")
                RGrid.Rows(i).Cells("rUnit").Value = dttable.Rows(i).Item("UnitName")
                RGrid.Rows(i).Cells("rUnit").Tag = dttable.Rows(i).Item("Unit")
                RGrid.Rows(i).Cells("rUnitQty").Value = dttable.Rows(i).Item("UnitQty")
                RGrid.Rows(i).Cells("rQuantity").Value = dttable.Rows(i).Item("Quantity")


                ' A stored unit quantity of 0 gets pack quantity 1, and the quantity is shown as
                ' the unit quantity. This matches the fallback in the row summations.
                If Val(dttable.Rows(i).Item("UnitQty")) = 0 Then
                    RGrid.Rows(i).Cells("RUnitQty").Tag = 1
                    RGrid.Rows(i).Cells("RUnitQty").Value = dttable.Rows(i).Item("Quantity")
                End If
                RGrid.Rows(i).Cells("rSalesrate").Value = dttable.Rows(i).Item("Salesrate")
                RGrid.Rows(i).Cells("rPurchaseRate").Value = dttable.Rows(i).Item("PurchaseRate")
                RGrid.Rows(i).Cells("rNetamount").Value = dttable.Rows(i).Item("Netamount")
                Try
                    RGrid.Rows(i).Cells("RDESCRIPTION").Value = dttable.Rows(i).Item("BDESCRIPTION")
                    RGrid.Rows(i).Cells("RPACKAGE").Value = dttable.Rows(i).Item("BPACKAGE")
                    RGrid.Rows(i).Cells(RBALANCEQTY.Name).Tag = dttable.Rows(i).Item("Quantity")
                Catch ex As Exception

                End Try
            Next
            Try
                ' The current cell goes to the new row so the grid is ready for a further line
                ' once editing is enabled.
                RGrid.CurrentCell = RGrid.Rows(RGrid.NewRowIndex).Cells(0)
            Catch ex As Exception

            End Try

            ' The finished-goods grid is emptied before its lines are read.
            PGrid.Rows.Clear()

            ' This query also brings the batch description, package and weight, MRPRate, Package
            ' and Variance, with a NULL Variance read as 0.
            dttable = Get_Datatable("Select VNo,Product,(Select Date from Production_Header where vno=mp.vno ) as Date,(Select Message from Production_Header where vno=mp.vno ) as Message, (Select Name from Master_Product where id=mp.Product ) as ProductName,BatchNo as BatchID,(Select BDescription from Master_BatchList where id=mp.BatchNo ) AS BDescription,(Select Package from Master_BatchList where id=mp.BatchNo ) AS BPackage,isnull((Select BWeight from Master_BatchList where id=mp.BatchNo ),'') as BWeight,(Select BatchNo from Master_BatchList where id=mp.BatchNo ) as BatchNo,(Select (Select Name from Master_Unit Where ID=mpl.Unit ) From Master_Pricelist mpl where ID=mp.Unit ) as UnitName,Unit,UnitQty ,SalesRate,PurchaseRate,NetAmount,Quantity,Mrprate,Package,IsNull(Location,0) as Location,IsNull((Select Name from Master_Location Where Mp.Location=ID),0) as LocationName ,Isnull(Variance,0) As Variance from production_Body mp where VNo ='" & Replace(VNo, "'", "''") & "' Order by ID ")
            For i As Integer = 0 To dttable.Rows.Count - 1

                PGrid.Rows.Add()
                ' The header fields are read again from the first finished-goods line. They
                ' overwrite what the raw-material loop set.
                If i = 0 Then
                    TDate.Text = Format(CDate(dttable.Rows(0).Item("Date")), "dd/MM/yyyy")
                    DateValue = Format(CDate(dttable.Rows(0).Item("Date")), "yyyy-MM-dd")
                    TInvoice.Text = dttable.Rows(0).Item("vno")
                    LMessage.Text = dttable.Rows(0).Item("Message")
                End If
                PGrid.Rows(i).Cells("PProduct").Tag = dttable.Rows(i).Item("Product")
                PGrid.Rows(i).Cells("PProduct").Value = dttable.Rows(i).Item("ProductName")
                PGrid.Rows(i).Cells("PBatchNo").Tag = dttable.Rows(i).Item("BatchID")
                PGrid.Rows(i).Cells("PBatchNo").Value = dttable.Rows(i).Item("BatchNo")
                PGrid.Rows(i).Cells(PBarcode.Name).Tag = dttable.Rows(i).Item("BatchID")
                PGrid.Rows(i).Cells(PBarcode.Name).Value = dttable.Rows(i).Item("BatchNo")
                If IsDBNull(PGrid.Rows(i).Cells("PBatchNo").Tag) = True Then
                    PGrid.Rows(i).Cells("PBatchNo").Value = "BASE"
                End If
                PGrid.Rows(i).Cells(PLOCATION.Name).Tag = dttable.Rows(i).Item("Location")
                PGrid.Rows(i).Cells(PLOCATION.Name).Value = dttable.Rows(i).Item("LocationName")
                PGrid.Rows(i).Cells("PUnit").Value = dttable.Rows(i).Item("UnitName")
                PGrid.Rows(i).Cells("PUnit").Tag = dttable.Rows(i).Item("Unit")
                PGrid.Rows(i).Cells("PUnitQty").Value = dttable.Rows(i).Item("UnitQty")
                ' The same pack-of-1 fallback is used as for raw-material lines.
                If Val(dttable.Rows(i).Item("UnitQty")) = 0 Then
                    PGrid.Rows(i).Cells("PUnitQty").Tag = 1
                    PGrid.Rows(i).Cells("PUnitQty").Value = dttable.Rows(i).Item("Quantity")
                End If
                PGrid.Rows(i).Cells("PQuantity").Value = dttable.Rows(i).Item("Quantity")
                PGrid.Rows(i).Cells("PSalesrate").Value = dttable.Rows(i).Item("Salesrate")
                PGrid.Rows(i).Cells("PPurchaseRate").Value = dttable.Rows(i).Item("PurchaseRate")
                PGrid.Rows(i).Cells("PNetamount").Value = dttable.Rows(i).Item("Netamount")
                PGrid.Rows(i).Cells("PMrpRate").Value = dttable.Rows(i).Item("MRPRate")
                PGrid.Rows(i).Cells("PPackageName").Value = dttable.Rows(i).Item("Package")


                ' MRP gets the same small upward nudge as in PGrid_Row_BatchAdd_Only before
                ' rounding to 2 places, so exact halves round up.
                Dim mrpIncluded As Decimal = Val(dttable.Rows(i).Item("MRPRate")) * 1.00000001
                PGrid.Rows(i).Cells("PMRPRate").Value = Math.Round(mrpIncluded, 2)
                PGrid.Rows(i).Cells("PPurchaseRate").Value = dttable.Rows(i).Item("PurchaseRate")
                PGrid.Rows(i).Cells("PSalesRate").Value = dttable.Rows(i).Item("SalesRate")
                ' The manufacture date, included rate, expiry date and description are read from
                ' the line's batch record. Comment2 feeds the MFD column, and Comment1 feeds the
                ' included rate.
                PGrid.Rows(i).Cells("PMFDDate").Value = SingleString("Select Comment2 From Master_BatchList where ID='" & dttable.Rows(i).Item("BatchID") & "'")
                ' A blank Comment1 gives 0 through Val, so the included rate shows 0.
                Dim mfdIncluded As Decimal = Val(SingleString("Select Comment1 From Master_BatchList where ID='" & dttable.Rows(i).Item("BatchID") & "'")) * 1.0000001
                PGrid.Rows(i).Cells("PSalesIncluded").Value = Math.Round(mfdIncluded, 2)
                PGrid.Rows(i).Cells("PExpiryDate").Value = SingleString("Select Convert(Nvarchar(20),Expirydate,103) From Master_BatchList where ID='" & dttable.Rows(i).Item("BatchID") & "'")
                PGrid.Rows(i).Cells("PDescription").Value = SingleString("Select BDescription From Master_BatchList where ID='" & dttable.Rows(i).Item("BatchID") & "'")


                Try
                    RGrid.Rows(i).Cells(RBALANCEQTY.Name).Tag = dttable.Rows(i).Item("Quantity")
                    PGrid.Rows(i).Cells("BWeight").Value = dttable.Rows(i).Item("BWeight")
                    PGrid.Rows(i).Cells(PVariance.Name).Value = Val(dttable.Rows(i).Item("Variance"))
                Catch ex As Exception

                End Try
            Next
            Try
                PGrid.CurrentCell = PGrid.Rows(PGrid.NewRowIndex).Cells(0)
            Catch ex As Exception

            End Try
            ' Focus passes through both grids, and DisabledData then locks the form in read mode.
            RGrid.Focus()
            PGrid.Focus()
            DisabledData()
            Try
                Dim total As Decimal = 0

                ' The sums run over every row, the new row included. Blank amounts add 0 through
                ' Val.
                For i As Integer = 0 To RGrid.Rows.Count - 1
                    total += Val(RGrid.Rows(i).Cells("rNetAmount").Value)
                Next
                RawAmount.Text = total


                total = 0

                For i As Integer = 0 To PGrid.Rows.Count - 1
                    total += Val(PGrid.Rows(i).Cells("PNetAmount").Value)
                Next
                ProAmount.Text = total
            Catch ex As Exception

            End Try


        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Validates lines against the master tables. It returns "" when every checked row passes.
    ''' Otherwise it stops at the first row with an error, focuses that grid and returns the row's
    ''' combined message. gridcheck picks the grid: "" for both, "r" or "p" for one. P and R widen
    ''' each loop by one row.
    ''' </summary>
    Public Function ErrorCheck(Optional gridcheck As String = "", Optional P As Integer = 0, Optional R As Integer = 0) As String
        ' The loop bound is Count - 2 + R. With 3 lines plus the new row, Count is 4, so the loop
        ' covers 0 to 2, or 0 to 3 when R is 1.
        If gridcheck = "" Or gridcheck = "r" Then
            For IK As Integer = 0 To RGrid.Rows.Count - 2 + R
                Try
                    ' Old marks are cleared first, so a corrected cell loses its error mark.
                    RGrid.Rows(IK).Cells("rproduct").ErrorText = ""
                    RGrid.Rows(IK).Cells("rbatchno").ErrorText = ""
                    RGrid.Rows(IK).Cells("runit").ErrorText = ""
                    RGrid.Rows(IK).Cells("rnetamount").ErrorText = ""
                    RGrid.Rows(IK).Cells("RQuantity").ErrorText = ""
                    RGrid.Rows(IK).ErrorText = ""
                    ' The cell text must match, ignoring case, the Master_Product name for the ID
                    ' in the Tag. Text that no longer fits its ID is flagged. The message uses the
                    ' column's Name.
                    If RGrid.Rows(IK).Cells("rproduct").Value.ToString.ToLower <> General_Class.SingleString("Select Name from Master_Product Where ID='" & Val(RGrid.Rows(IK).Cells("RProduct").Tag) & "'").ToLower Then RGrid.Rows(IK).Cells("rproduct").ErrorText = "Invalid " & RGrid.Columns("rproduct").Name
                    ' A batch text that differs from the batch record is allowed only when it is
                    ' BASE. Its Tag is then set to the word Null, which SaveHeader writes unquoted
                    ' as SQL NULL.
                    If RGrid.Rows(IK).Cells("rbatchno").Value.ToString.ToLower <> General_Class.SingleString("Select BatchNo from Master_Batchlist Where ID='" & Val(RGrid.Rows(IK).Cells("rbatchno").Tag) & "'").ToLower Then
                        If RGrid.Rows(IK).Cells("rbatchno").Value.ToString.ToLower <> "base" Then
                            RGrid.Rows(IK).Cells("rbatchno").ErrorText = "Invalid " & RGrid.Columns("rbatchno").Name
                        Else
                            RGrid.Rows(IK).Cells("rbatchno").Tag = "Null"
                        End If
                    End If
                    ' The unit Tag holds a price-list ID, which is resolved through
                    ' Master_Pricelist to the unit name and compared with the cell text.
                    If RGrid.Rows(IK).Cells("runit").Value.ToString.ToLower <> General_Class.SingleString("Select (Select Name From Master_Unit Where ID=Mp.Unit) from Master_Pricelist mp Where ID='" & Val(RGrid.Rows(IK).Cells("RUnit").Tag) & "'").ToLower Then RGrid.Rows(IK).Cells("runit").ErrorText = "Invalid " & RGrid.Columns("runit").Name
                    ' A blank or zero net amount and a blank or zero quantity are both errors.
                    If Val(RGrid.Rows(IK).Cells("rnetamount").Value) = 0 Then RGrid.Rows(IK).Cells("rnetamount").ErrorText = "Invalid " & RGrid.Columns("rnetamount").Name
                    If Val(RGrid.Rows(IK).Cells("RQuantity").Value) = 0 Then RGrid.Rows(IK).Cells("RQuantity").ErrorText = "Invalid " & RGrid.Columns("RQuantity").Name
                    ' When negative stock is not allowed, the quantity may not exceed the balance
                    ' cell plus its Tag. For example, balance 8 and Tag 2 allow up to 10, so 12 is
                    ' flagged "Negative Stock".
                    If NEGATIVE_STOCK = "NOT ALLOW" Then
                        If Val(RGrid.Rows(IK).Cells(RBALANCEQTY.Name).Value) + Val(RGrid.Rows(IK).Cells(RBALANCEQTY.Name).Tag) < Val(RGrid.Rows(IK).Cells(RQuantity.Name).Value) Then RGrid.Rows(IK).Cells(RQuantity.Name).ErrorText = "Negative Stock" Else RGrid.Rows(IK).Cells(RQuantity.Name).ErrorText = ""
                    End If
                    ' The row message joins the cell messages with no separator, for example
                    ' "Invalid RUnitInvalid RQuantity".
                    RGrid.Rows(IK).ErrorText = RGrid.Rows(IK).Cells("rproduct").ErrorText + _
                                               RGrid.Rows(IK).Cells("rbatchno").ErrorText + _
                                               RGrid.Rows(IK).Cells("runit").ErrorText + _
                                               RGrid.Rows(IK).Cells("rnetamount").ErrorText + _
                                               RGrid.Rows(IK).Cells(RQuantity.Name).ErrorText
                    ' The first failing row returns at once. Later rows are neither checked nor
                    ' cleared.
                    If RGrid.Rows(IK).ErrorText <> "" Then RGrid.Focus() : Return RGrid.Rows(IK).ErrorText
                Catch ex As Exception
                End Try
            Next
        End If
        ' The finished-goods check matches the raw-material one, but it has no negative-stock
        ' test.
        If gridcheck = "" Or gridcheck = "p" Then
            ' P = 1 extends the loop by one row, as R does for the raw-material grid.
            For IK As Integer = 0 To PGrid.Rows.Count - 2 + P
                Try
                    PGrid.Rows(IK).Cells("pproduct").ErrorText = ""
                    PGrid.Rows(IK).Cells("pbatchno").ErrorText = ""
                    PGrid.Rows(IK).Cells("punit").ErrorText = ""
                    PGrid.Rows(IK).Cells("pnetamount").ErrorText = ""
                    PGrid.Rows(IK).Cells("PQuantity").ErrorText = ""
                    PGrid.Rows(IK).ErrorText = ""
                    If PGrid.Rows(IK).Cells("pproduct").Value.ToString.ToLower <> General_Class.SingleString("Select Name from Master_Product Where ID='" & Val(PGrid.Rows(IK).Cells("pProduct").Tag) & "'").ToLower Then PGrid.Rows(IK).Cells("pproduct").ErrorText = "Invalid " & PGrid.Columns("pproduct").Name
                    ' As for raw materials, only the text BASE may differ from the batch record,
                    ' and such a row's Tag becomes Null.
                    If PGrid.Rows(IK).Cells("pbatchno").Value.ToString.ToLower <> General_Class.SingleString("Select BatchNo from Master_Batchlist Where ID='" & Val(PGrid.Rows(IK).Cells("pbatchno").Tag) & "'").ToLower Then
                        If PGrid.Rows(IK).Cells("pbatchno").Value.ToString.ToLower <> "base" Then
                            PGrid.Rows(IK).Cells("pbatchno").ErrorText = "Invalid " & PGrid.Columns("pbatchno").Name
                        Else
                            PGrid.Rows(IK).Cells("pbatchno").Tag = "Null"
                        End If
                    End If
                    If PGrid.Rows(IK).Cells("punit").Value.ToString.ToLower <> General_Class.SingleString("Select (Select Name From Master_Unit Where ID=Mp.Unit) from Master_Pricelist mp Where ID='" & Val(PGrid.Rows(IK).Cells("pUnit").Tag) & "'").ToLower Then PGrid.Rows(IK).Cells("punit").ErrorText = "Invalid " & PGrid.Columns("punit").Name
                    If Val(PGrid.Rows(IK).Cells("pnetamount").Value) = 0 Then PGrid.Rows(IK).Cells("pnetamount").ErrorText = "Invalid " & PGrid.Columns("pnetamount").Name
                    If Val(PGrid.Rows(IK).Cells("PQuantity").Value) = 0 Then PGrid.Rows(IK).Cells("PQuantity").ErrorText = "Invalid " & PGrid.Columns("PQuantity").Name
                    PGrid.Rows(IK).ErrorText = PGrid.Rows(IK).Cells("pproduct").ErrorText + _
                                               PGrid.Rows(IK).Cells("pbatchno").ErrorText + _
                                               PGrid.Rows(IK).Cells("punit").ErrorText + _
                                               PGrid.Rows(IK).Cells("pnetamount").ErrorText + _
                                               PGrid.Rows(IK).Cells("PQuantity").ErrorText
                    ' The first failing finished-goods row stops the check and focuses this grid.
                    If PGrid.Rows(IK).ErrorText <> "" Then PGrid.Focus() : Return PGrid.Rows(IK).ErrorText
                Catch ex As Exception
                End Try
            Next
        End If
        Return ""
    End Function

    ''' <summary>
    ''' Net amount is purchase rate × quantity. Batch rows (Tag 1) multiply by the unit quantity
    ''' instead. For example, quantity 3, pack 12 and rate 5 give 180 for a batch row and 15
    ''' otherwise.
    ''' </summary>
    Public Sub PGrid_RowSummations(ByVal RN As Integer, Optional ByVal Sender As String = "")

        Dim TAX, SDiscount, NetAmount, NetTotal, UnitQty, InclRate As Decimal
        NetTotal = 0 : InclRate = 0 : SDiscount = 0 : UnitQty = 0 : NetAmount = 0 : TAX = 0
        Dim TR, TC As Decimal : TR = 0 : TC = 0
        Dim QTY As Decimal = 0

        Try
            ' This first pass uses the Tag as it stands. A Tag of 0 gives 0 here, and the value is
            ' recomputed after the fallback below.
            PGrid.Rows(RN).Cells("PUnitQty").Value = Val(PGrid.Rows(RN).Cells("PQuantity").Value) * Val(PGrid.Rows(RN).Cells("PUnitQty").Tag)

            ' Despite its name, NetAmount holds the row's purchase rate, which is the price per
            ' counted unit.
            NetAmount = Val(PGrid.Rows(RN).Cells("PPurchaserate").Value)
            ' A missing or zero pack quantity is treated as 1, so the unit quantity equals the
            ' quantity instead of collapsing to 0.
            If Val(PGrid.Rows(RN).Cells("PUnitQty").Tag) = 0 Then
                PGrid.Rows(RN).Cells("PUnitQty").Tag = 1
            End If
            PGrid.Rows(RN).Cells("PUnitQty").Value = Val(PGrid.Rows(RN).Cells("PQuantity").Value) * Val(PGrid.Rows(RN).Cells("PUnitQty").Tag)

            UnitQty = Val(PGrid.Rows(RN).Cells("PUnitQty").Value)
            ' The row Tag holds the product's Batch flag, set when the row was filled.
            If PGrid.Rows(RN).Tag = 1 Then
                QTY = Val(PGrid.Rows(RN).Cells("PUnitQty").Value)
            Else
                QTY = Val(PGrid.Rows(RN).Cells("PQuantity").Value)
            End If

            NetTotal = QTY * NetAmount

            ' The amount is written unrounded, so the summary's example of 3 × 12 at rate 5 stores
            ' 180.
            PGrid.Rows(RN).Cells("PNetAmount").Value = NetTotal
        Catch EX As Exception

        Finally
            ' This runs in Finally, so the form total is re-summed over all rows even when this
            ' row's calculation fails. Blank net amounts count as 0 through Val.
            NetTotal = 0
            For RW As Integer = 0 To PGrid.Rows.Count - 1
                NetTotal = NetTotal + Val(PGrid.Rows(RW).Cells("PNetAmount").Value)
            Next
            ProAmount.Text = NetTotal
        End Try
    End Sub

    ''' <summary>
    ''' Opens the batch dialog for one finished product and, on OK, fills row r from the chosen
    ''' batch. It returns True only when the dialog ends with OK and the chosen ID still exists in
    ''' Master_BatchList. Unlike rBATCHSEARCH, it opens even when the product has no batches.
    ''' </summary>
    Function pBATCHSEARCH(ByVal AccessDesc As String, ByVal ProductID As Integer, ByVal Indexfrom As String, r As Integer) As Boolean
        Dim ADV_BATCH As New MASTER_BATCH
        ' The callers pass "SELECT" here, which is replaced with "NEW" below when the product has
        ' no batches.
        ADV_BATCH.AccessibleDescription = AccessDesc
        ADV_BATCH.GridName = "MASTERBATCH_PURCHASE"
        ADV_BATCH.Tag = ProductID
        ' The dialog is given the product ID in its Tag, its name in AccessibleName, the grid name
        ' "MASTERBATCH_PURCHASE" and Autobatch_Assign set to True.
        ADV_BATCH.Autobatch_Assign = True
        ADV_BATCH.AccessibleName = SingleString("SELECT NAME FROM MASTER_PRODUCT WHERE ID='" & ProductID & "'")
        ' A product made here that has no batch yet gets its first batch made in the dialog.
        If Val(Sql_Scalar("Select Count(*) From Master_BatchList Where Product=@P0", ProductID)) = 0 Then ADV_BATCH.AccessibleDescription = "NEW"
        Try
            If ADV_BATCH.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' The selected batch ID is checked again before it is added to the row.
                If SingleInteger("Select Count(*) From Master_BatchList Where ID='" & ADV_BATCH.BATCHTXT.Tag & "'", False) = 0 Then Return False
                ' The batch is added with quantity 0 and location 0, so the quantity is typed
                ' afterwards. The location is stored only when location-wise stock is on.
                PGrid_Row_BatchAdd_Only(ADV_BATCH.BATCHTXT.Tag, Indexfrom, r, 0, 0)
                If Indexfrom = "Grid" Then PGrid.Focus()
                Return True
            End If
            ' A cancelled dialog returns False, and the key handler then clears the row.
            Return False
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Sub PGrid_Row_Product_Only(ByVal I As Integer, Optional ByVal Indexfrom As String = "", Optional ByVal ProductID As String = "")

        Try
            Dim PLID As Integer
            ' DT is a form-level table shared with the batch fill routines, so each call replaces
            ' its contents.
            DT = Get_Datatable("Select ID as Product,Name,Parent,Package ,IsNull(InclRate,0) As InclRate ,IsNull(Weightscale,0) As Weightscale,DiscountRate,MRP,SalesRate ,Tax,PurchaseRate ,0 as Code,IsNull((Select Freeproductqty from Master_PriceList Where ID=MP.DefaultUnit),0) As Freeproductqty,Description from Master_Product mp Where ID='" & Replace(ProductID, "'", "''") & "' ")
            If DT.Rows.Count = 0 Then
                Exit Sub
            End If


            Try

            Catch ex As Exception

            End Try


            PGrid.Rows(I).Cells("PProduct").Tag = DT.Rows(0).Item("Product")
            ' Setting the current cell raises the grid's cell-enter handling and moves the view to
            ' this row.
            PGrid.CurrentCell = PGrid.Rows(I).Cells("pProduct")
            PGrid.Rows(I).Cells("PProduct").Value = DT.Rows(0).Item("Name")
            PGrid.Rows(I).Cells("PPackageName").Value = DT.Rows(0).Item("Package")
            ' The Batch flag is read again here, so the row Tag is right even when this routine is
            ' called without the key handler.
            PGrid.Rows(I).Tag = SingleInteger("Select  Batch From Master_Product Where ID='" & DT.Rows(0).Item("Product") & "'", False)
            ' A Batch flag of 0 marks a product without batches, shown with the batch number
            ' "BASE".
            If PGrid.Rows(I).Tag = 0 Then
                PGrid.Rows(I).Cells("PBatchNO").Value = "BASE"
            End If
            ' The Tag holds the pack quantity of the product's default unit. It is multiplied by
            ' the row quantity to give the unit quantity.
            PGrid.Rows(I).Cells("PUnitQty").Tag = SingleDouble("Select Qty from  Master_Pricelist Where  ID=( Select DefaultUnit from Master_Product Where ID ='" & DT.Rows(0).Item("Product") & "')")
            ' The quantity starts at 0, so the unit quantity and net amount are 0 until a quantity
            ' is typed. ErrorCheck flags the row until then.
            PGrid.Rows(I).Cells("PQuantity").Value = 0
            Try
                ' The product's company ID and name go into PCompany. A failure leaves those cells
                ' as they were.
                PGrid.Rows(I).Cells("PCompany").Tag = SingleString("Select Company From Master_Product where ID='" & DT.Rows(0).Item("Product") & "'")
                PGrid.Rows(I).Cells("PCompany").Value = SingleString("Select Name From Master_Company where ID='" & Val(PGrid.Rows(I).Cells("PCompany").Tag) & "'")
            Catch ex As Exception

            End Try

            PGrid.Rows(I).Cells("PUnitQty").Value = PGrid.Rows(I).Cells("PQuantity").Value * PGrid.Rows(I).Cells("PUnitQty").Tag
            ' The unit is chosen in this order: the default unit, then the unit with pack quantity
            ' 1, then the lowest price list ID.
            PLID = SingleInteger("Select DefaultUnit from Master_Product Where ID ='" & DT.Rows(0).Item("Product") & "'", False)
            If PLID = 0 Then PLID = SingleInteger("Select ID From Master_Pricelist where ProductName='" & DT.Rows(0).Item("Product") & "' And Qty=1", False)
            If PLID = 0 Then PLID = SingleInteger("Select Min(ID) From Master_Pricelist where ProductName='" & DT.Rows(0).Item("Product") & "'", False)

            Dim DT1 As New System.Data.DataTable

            ' The cell shows the unit name, and its Tag keeps the price-list ID, which ErrorCheck
            ' resolves back to that name.
            PGrid.Rows(I).Cells("PUnit").Value = SingleString("Select (Select NAME From Master_Unit Where ID=P.Unit) from  Master_Pricelist P Where  ID=" & PLID)
            PGrid.Rows(I).Cells("PUnit").Tag = PLID

            DT1 = Get_Datatable("Select IsNull(SalesRate,0) As SalesRate,IsNull(SalesRate1,0) as SalesRate1,IsNull(SalesRate2,0) As SalesRate2,IsNull(SalesRate3,0) As SalesRate3,IsNull(PurchaseRate,0) As PurchaseRate,IsNull(MRPRate,0) AS MRPRate,IsNull(DiscountRate,0) AS DiscountRate,IsNull(Freeproduct,0) AS Freeproduct,IsNull(Freeproductqty,0) AS Freeproductqty  From Master_PriceList Where ID='" & PLID & "'")
            ' If no price list row is found, the rate cells keep whatever values they already
            ' held.
            For RowIndex As Integer = 0 To DT1.Rows.Count - 1

                ' The sales, MRP and purchase rates come from the chosen price-list row, rounded
                ' to 2 places. The purchase rate is the one the net amount uses.
                PGrid.Rows(I).Cells("PSalesRate").Value = Decimal.Round(CDec(Val(DT1.Rows(0).Item("SalesRate"))), 2)
                PGrid.Rows(I).Cells("PMRPRate").Value = Decimal.Round(CDec(Val(DT1.Rows(0).Item("MRPRate"))), 2)
                PGrid.Rows(I).Cells("PPurchaseRate").Value = Decimal.Round(CDec(Val(DT1.Rows(0).Item("PurchaseRate"))), 2)
            Next
            ' PGrid_RowSummations recomputes this row's unit quantity and net amount, then the
            ' form total.
            PGrid_RowSummations(PGrid.Rows(I).Index)

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Fills row r from one batch record. With "Kitting" the grid is cleared when r is 0 and a row
    ''' is appended, so r must equal the index of that new row. qty scales the unit quantity, and L
    ''' is a location ID that is read only when location-wise stock is on.
    ''' </summary>
    Public Sub PGrid_Row_BatchAdd_Only(ByVal BatchValue As String, ByVal Indexfrom As String, ByVal r As Integer, Optional ByVal qty As Decimal = 0, Optional ByVal L As Integer = 0)
        Try
            ' An empty batch value leaves the row unchanged.
            If BatchValue = "" Then Exit Sub

            ' Single quotes in the batch value are doubled so they stay inside the SQL literal.
            ' Only the first returned row is used.
            DT = Get_Datatable("Select B.ID as BatchID,B.Product,P.Name,P.Parent,B.Package,B.BatchNO,B.Discount,B.MRP,B.SalesRate,B.SalesRate1,B.SalesRate2,B.SalesRate3,B.STax,B.PurchaseRate,B.Code,B.FreeProduct,(Select Name From Master_Product Where ID=B.FreeProduct) AS FreeProductName,IsNull((Select Name From Master_Size Where ID=B.Size),'') AS BSize,IsNull(B.BWeight,'') AS BWeight,IsNull((Select Name From Master_Style Where ID=B.Style),'') AS BStyle,IsNull((Select Name From Master_Color Where ID=B.Color),'') AS BColor,IsNull((Select Name From Master_Pattern Where ID=B.Pattern),'') AS BPattern,B.FreeProductQty,B.Quantity From Master_BatchList B Left Join Master_Product P On B.Product=P.ID Where B.ID Like  '" & Replace(BatchValue, "'", "''") & "' ")
            If DT.Rows.Count = 0 Then Exit Sub
            Dim h As Integer = 0

            ' With "Kitting", r = 0 starts a fresh list. Each call then appends one row, and r
            ' must be that row's index, for example 0, 1, 2 for three successive calls.
            If Indexfrom = "Kitting" Then
                If r = 0 Then PGrid.Rows.Clear()
                PGrid.Rows.Add()
            End If
            h = r

            PGrid.Rows(h).Cells("PProduct").Tag = DT.Rows(0).Item("Product")
            ' The current cell moves to the filled row's product cell.
            PGrid.CurrentCell = PGrid.Rows(h).Cells("PProduct")
            PGrid.Rows(h).Cells("PProduct").Value = DT.Rows(0).Item("Name")
            PGrid.Rows(h).Cells("PPackageName").Value = DT.Rows(0).Item("Package")
            ' The batch number is shown and the batch ID kept in the Tag. ErrorCheck compares the
            ' two against Master_BatchList.
            PGrid.Rows(h).Cells("PBatchNO").Value = DT.Rows(0).Item("BatchNO")
            PGrid.Rows(h).Cells("PBatchNO").Tag = DT.Rows(0).Item("BatchID")
            ' The row Tag keeps the product's Batch flag. PGrid_RowSummations treats a Tag of 1 as
            ' "price on unit quantity".
            PGrid.Rows(h).Tag = SingleInteger("Select Batch From Master_Product Where ID='" & DT.Rows(0).Item("Product") & "'", False)
            ' Picks the smallest pack quantity in the price list, then the smallest unit among
            ' those, then that unit's price list ID.
            Dim MinQty As Integer = SingleInteger("Select MIN(Qty) From  Master_Pricelist Where ProductName ='" & PGrid.Rows(h).Cells("PProduct").Tag & "'", False)
            Dim MinUnit As Integer = SingleInteger("Select MIN(Unit) From  Master_Pricelist Where ProductName ='" & PGrid.Rows(h).Cells("PProduct").Tag & "' And Qty='" & MinQty & "'", False)
            Dim Unit As String = SingleString("Select Name From Master_Unit Where ID ='" & MinUnit & "'")
            Dim PLID As Integer = SingleInteger("Select ID From  Master_Pricelist Where ProductName ='" & PGrid.Rows(h).Cells("PProduct").Tag & "' And Unit='" & MinUnit & "'", False)
            ' The unit Tag stores the price-list ID, not the unit ID, which is what ErrorCheck and
            ' SaveHeader expect.
            PGrid.Rows(h).Cells("PUnit").Tag = PLID
            PGrid.Rows(h).Cells("PUnit").Value = Unit
            ' For example, MinQty 12 and qty 3 give a unit quantity of 36. The Tag keeps 12 so
            ' PGrid_RowSummations can recompute it when the quantity changes.
            PGrid.Rows(h).Cells("PUnitQty").Value = MinQty * qty
            PGrid.Rows(h).Cells("PUnitQty").Tag = MinQty

            Dim LocationID As String = ""
            Dim BatchQTY As Decimal = 0
            ' The location ID L is used only with location-wise stock. Otherwise the location
            ' cells are left as they were.
            If LOCATION_WISE_STOCK_MAINTAIN = 1 Then
                PGrid.Rows(h).Cells(PLOCATION.Name).Tag = L
                PGrid.Rows(h).Cells(PLOCATION.Name).Value = SingleString("Select Name from Master_Location Where ID='" & L & "'")
                ' This fragment ends in "And" because it is spliced in front of the BatchNo
                ' condition.
                LocationID = " Location='" & PGrid.Rows(h).Cells(PLOCATION.Name).Tag & "' And "
            End If

            Try
                If LOCATION_WISE_STOCK_MAINTAIN = 1 Then
                    ' The balance is receipts minus issues for this batch at this location. For
                    ' example, 50 in and 20 out gives 30.
                    BatchQTY = SingleDecimal("Select IsNull(Sum(Receipt),0)-IsNull(Sum(Issued),0) from StockLedger Where " & LocationID & " BatchNo='" & DT.Rows(0).Item("BatchID") & "' ")
                Else
                    ' Without location-wise stock, the balance is the quantity stored on the batch
                    ' itself.
                    BatchQTY = Val(DT.Rows(0).Item("Quantity"))
                End If
                ' The balance goes into PBALANCEQTY, and a failed lookup leaves it unchanged.
                PGrid.Rows(h).Cells(PBALANCEQTY.Name).Value = BatchQTY
            Catch ex As Exception

            End Try

            Try
                ' The tiny multiplier lifts exact halves so they round up. For example, 2.345
                ' becomes 2.3450000235 and rounds to 2.35, where Decimal.Round alone gives 2.34
                ' (banker's rounding).
                Dim M As Decimal = (Val(DT.Rows(0).Item("MRP")) * 1.00000001)
                PGrid.Rows(h).Cells("PMRPRate").Value = Decimal.Round(M, 2)

            Catch ex As Exception

            End Try

            PGrid.Rows(h).Cells(PQuantity.Name).Value = qty
            ' The variance starts equal to the entered quantity.
            PGrid.Rows(h).Cells(PVariance.Name).Value = qty
            ' The purchase rate is stored as read from the batch, without rounding. It is the rate
            ' the net amount uses.
            PGrid.Rows(h).Cells("PPurchaseRate").Value = DT.Rows(0).Item("PurchaseRate")
            ' The sales rate gets the upward nudge before rounding to 2 places, as MRP does.
            Dim t As Decimal = (Val(DT.Rows(0).Item("SalesRate")) * 1.00000001)
            PGrid.Rows(h).Cells("PSalesRate").Value = Math.Round(t, 2)
            ' The manufacture date shown comes from the batch's Comment2 text.
            PGrid.Rows(h).Cells("PMFDDate").Value = SingleString("Select Comment2 From Master_BatchList where ID='" & DT.Rows(0).Item("BatchID") & "'")
            ' The same upward nudge is applied before rounding to 2 places.
            Dim SalesIncluded As Decimal = Val(SingleString("Select Comment1 From Master_BatchList where ID='" & DT.Rows(0).Item("BatchID") & "'")) * 1.0000001
            PGrid.Rows(h).Cells("PSalesIncluded").Value = Math.Round(SalesIncluded, 2)
            ' Style 103 renders the expiry date as dd/mm/yyyy text.
            PGrid.Rows(h).Cells("PExpiryDate").Value = SingleString("Select Convert(Nvarchar(20),Expirydate,103) From Master_BatchList where ID='" & DT.Rows(0).Item("BatchID") & "'")
            PGrid.Rows(h).Cells("PDescription").Value = SingleString("Select BDescription From Master_BatchList where ID='" & DT.Rows(0).Item("BatchID") & "'")

            Try
                ' BWeight is set separately, so a grid without that column loses only this value.
                PGrid.Rows(h).Cells("BWeight").Value = DT.Rows(0).Item("BWeight")
            Catch ex As Exception

            End Try
            ' Recomputes this row's net amount and the form total.
            PGrid_RowSummations(h)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Opens the batch dialog for one raw material and, on OK, fills row r from the chosen batch.
    ''' It returns True only after OK with a batch ID that still exists. A product with no batch at
    ''' all returns False without opening the dialog.
    ''' </summary>
    Function rBATCHSEARCH(ByVal AccessDesc As String, ByVal ProductID As Integer, ByVal Indexfrom As String, r As Integer) As Boolean
        Dim ADV_BATCH As New MASTER_BATCH
        ADV_BATCH.AccessibleDescription = AccessDesc
        ADV_BATCH.GridName = "MASTERBATCH_PURCHASE"
        ADV_BATCH.Tag = ProductID
        ADV_BATCH.Autobatch_Assign = True
        ' The dialog is given the product ID in its Tag, its name in AccessibleName, the grid name
        ' "MASTERBATCH_PURCHASE" and Autobatch_Assign set to True.
        ADV_BATCH.AccessibleName = SingleString("SELECT NAME FROM MASTER_PRODUCT WHERE ID='" & ProductID & "'")
        ' Checked before the dialog opens, so a product with no batches shows no dialog.
        If SingleInteger("Select Count(*) From Master_BatchList Where Product='" & ProductID & "'", False) = 0 Then Return False
        Try
            If ADV_BATCH.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' The selected batch ID is checked again before it is added to the row.
                If SingleInteger("Select Count(*) From Master_BatchList Where ID='" & ADV_BATCH.BATCHTXT.Tag & "'", False) = 0 Then Return False
                ' The batch is added with quantity 0 and location 0, as on the finished-goods
                ' side.
                RGrid_Row_BatchAdd_Only(ADV_BATCH.BATCHTXT.Tag, Indexfrom, r, 0, 0)
                If Indexfrom = "Grid" Then RGrid.Focus()
                Return True
            End If
            ' A cancelled dialog returns False, and the key handler then clears the row.
            Return False
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Sub rGrid_Row_Product_Only(ByVal I As Integer, Optional ByVal Indexfrom As String = "", Optional ByVal ProductID As String = "", Optional ByVal Sender As String = "")

        Try
            Dim PLID As Integer
            ' The same product query as on the finished-goods side, stored in the shared DT table.
            DT = Get_Datatable("Select ID as Product,Name,Parent,Package ,IsNull(InclRate,0) As InclRate ,IsNull(Weightscale,0) As Weightscale,DiscountRate,MRP,SalesRate ,Tax,PurchaseRate ,0 as Code,IsNull((Select Freeproductqty from Master_PriceList Where ID=MP.DefaultUnit),0) As Freeproductqty,Description from Master_Product mp Where ID='" & Replace(ProductID, "'", "''") & "' ")
            If DT.Rows.Count = 0 Then
                Exit Sub
            End If


            Try

            Catch ex As Exception

            End Try


            RGrid.Rows(I).Cells("RProduct").Tag = DT.Rows(0).Item("Product")
            RGrid.CurrentCell = RGrid.Rows(I).Cells("RProduct")
            RGrid.Rows(I).Cells("RProduct").Value = DT.Rows(0).Item("Name")
            RGrid.Rows(I).Cells("RPACKAGE").Value = DT.Rows(0).Item("Package")
            ' The flag is read through the parameterised helper and converted with CInt. A missing
            ' product gives 0, which marks the row BASE.
            RGrid.Rows(I).Tag = CInt(Sql_Decimal("Select Batch From Master_Product Where ID=@P0", DT.Rows(0).Item("Product")))
            ' A Batch flag of 0 marks a product without batches, shown with the batch number
            ' "BASE".
            If RGrid.Rows(I).Tag = 0 Then
                RGrid.Rows(I).Cells("RBatchNO").Value = "BASE"
            End If
            ' The Tag holds the pack quantity of the product's default unit. It is multiplied by
            ' the row quantity to give the unit quantity.
            RGrid.Rows(I).Cells("RUnitQty").Tag = CDbl(Sql_Decimal("Select Qty from Master_Pricelist Where ID=(Select DefaultUnit from Master_Product Where ID=@P0)", DT.Rows(0).Item("Product")))
            ' The quantity starts at 0, so the unit quantity below is 0 until a quantity is typed.
            RGrid.Rows(I).Cells("RQuantity").Value = 0
            Try
                ' The product's company ID and name go into RCompany, and a failure leaves them as
                ' they were.
                RGrid.Rows(I).Cells("RCompany").Tag = Sql_String("Select Company From Master_Product where ID=@P0", DT.Rows(0).Item("Product"))
                RGrid.Rows(I).Cells("RCompany").Value = Sql_String("Select Name From Master_Company where ID=@P0", Val(RGrid.Rows(I).Cells("RCompany").Tag))
            Catch ex As Exception

            End Try

            RGrid.Rows(I).Cells("RUnitQty").Value = RGrid.Rows(I).Cells("RQuantity").Value * RGrid.Rows(I).Cells("RUnitQty").Tag
            ' The unit is chosen in this order: the default unit, then the unit with pack quantity
            ' 1, then the lowest price list ID.
            PLID = SingleInteger("Select DefaultUnit from Master_Product Where ID ='" & DT.Rows(0).Item("Product") & "'", False)
            If PLID = 0 Then PLID = SingleInteger("Select ID From Master_Pricelist where ProductName='" & DT.Rows(0).Item("Product") & "' And Qty=1", False)
            If PLID = 0 Then PLID = SingleInteger("Select Min(ID) From Master_Pricelist where ProductName='" & DT.Rows(0).Item("Product") & "'", False)

            Dim DT1 As New System.Data.DataTable

            ' The cell shows the unit name for the chosen price-list row, and its Tag keeps that
            ' row's ID.
            RGrid.Rows(I).Cells("RUnit").Value = Sql_String("Select (Select NAME From Master_Unit Where ID=P.Unit) from Master_Pricelist P Where ID=@P0", PLID)
            RGrid.Rows(I).Cells("RUnit").Tag = PLID

            DT1 = Get_Datatable("Select IsNull(SalesRate,0) As SalesRate,IsNull(SalesRate1,0) as SalesRate1,IsNull(SalesRate2,0) As SalesRate2,IsNull(SalesRate3,0) As SalesRate3,IsNull(PurchaseRate,0) As PurchaseRate,IsNull(MRPRate,0) AS MRPRate,IsNull(DiscountRate,0) AS DiscountRate,IsNull(Freeproduct,0) AS Freeproduct,IsNull(Freeproductqty,0) AS Freeproductqty  From Master_PriceList Where ID='" & PLID & "'")
            ' If no price list row is found, the rate cells keep whatever values they already
            ' held.
            For RowIndex As Integer = 0 To DT1.Rows.Count - 1

                ' Only the sales and purchase rates are copied for raw materials, each rounded to
                ' 2 places.
                RGrid.Rows(I).Cells("RSalesRate").Value = Decimal.Round(CDec(Val(DT1.Rows(0).Item("SalesRate"))), 2)
                RGrid.Rows(I).Cells("RPurchaseRate").Value = Decimal.Round(CDec(Val(DT1.Rows(0).Item("PurchaseRate"))), 2)
            Next
            RGrid_RowSummations(RGrid.Rows(I).Index)

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Fills row r of the raw-material grid from one batch record. It follows
    ''' PGrid_Row_BatchAdd_Only but uses parameterised lookups, and it sets no MRP, manufacture
    ''' date, expiry or variance. Kitting mode clears the grid at r = 0 and appends a row on each
    ''' call.
    ''' </summary>
    Public Sub RGrid_Row_BatchAdd_Only(ByVal BatchValue As String, ByVal Indexfrom As String, ByVal r As Integer, Optional ByVal qty As Decimal = 0, Optional ByVal L As Integer = 0)
        Try
            ' An empty batch value leaves the row unchanged.
            If BatchValue = "" Then Exit Sub

            ' Single quotes in the batch value are doubled so they stay inside the SQL literal.
            ' Only the first returned row is used.
            DT = Get_Datatable("Select B.ID as BatchID,B.Product,P.Name,P.Parent,B.Package,B.BatchNO,B.Discount,B.MRP,B.SalesRate,B.SalesRate1,B.SalesRate2,B.SalesRate3,B.STax,B.PurchaseRate,B.Code,B.FreeProduct,(Select Name From Master_Product Where ID=B.FreeProduct) AS FreeProductName,IsNull((Select Name From Master_Size Where ID=B.Size),'') AS BSize,IsNull(B.BWeight,'') AS BWeight,IsNull((Select Name From Master_Style Where ID=B.Style),'') AS BStyle,IsNull((Select Name From Master_Color Where ID=B.Color),'') AS BColor,IsNull((Select Name From Master_Pattern Where ID=B.Pattern),'') AS BPattern,B.FreeProductQty,B.Quantity From Master_BatchList B Left Join Master_Product P On B.Product=P.ID Where B.ID Like  '" & Replace(BatchValue, "'", "''") & "' ")
            If DT.Rows.Count = 0 Then Exit Sub
            Dim h As Integer = 0

            ' With "Kitting", r must equal the index of the row appended here.
            If Indexfrom = "Kitting" Then
                If r = 0 Then RGrid.Rows.Clear()
                RGrid.Rows.Add()
            End If
            h = r

            RGrid.Rows(h).Cells("RProduct").Tag = DT.Rows(0).Item("Product")
            RGrid.CurrentCell = RGrid.Rows(h).Cells("RProduct")
            RGrid.Rows(h).Cells("RProduct").Value = DT.Rows(0).Item("Name")
            RGrid.Rows(h).Cells("RPACKAGE").Value = DT.Rows(0).Item("Package")
            RGrid.Rows(h).Cells("RBatchNO").Value = DT.Rows(0).Item("BatchNO")
            ' The batch number is shown and its ID kept in the Tag, for ErrorCheck and for the
            ' unquoted BatchNo in the insert.
            RGrid.Rows(h).Cells("RBatchNO").Tag = DT.Rows(0).Item("BatchID")
            ' The row Tag keeps the product's Batch flag. RGrid_RowSummations treats a Tag of 1 as
            ' "price on unit quantity".
            RGrid.Rows(h).Tag = CInt(Sql_Decimal("Select Batch From Master_Product Where ID=@P0", DT.Rows(0).Item("Product")))
            ' Picks the smallest pack quantity in the price list, then the smallest unit among
            ' those, then that unit's price list ID.
            Dim MinQty As Integer = CInt(Sql_Decimal("Select MIN(Qty) From Master_Pricelist Where ProductName=@P0", RGrid.Rows(h).Cells("RProduct").Tag))
            Dim MinUnit As Integer = CInt(Sql_Decimal("Select MIN(Unit) From Master_Pricelist Where ProductName=@P0 And Qty=@P1", RGrid.Rows(h).Cells("RProduct").Tag, MinQty))
            Dim Unit As String = SingleString("Select Name From Master_Unit Where ID ='" & MinUnit & "'")
            Dim PLID As Integer = CInt(Sql_Decimal("Select ID From Master_Pricelist Where ProductName=@P0 And Unit=@P1", RGrid.Rows(h).Cells("RProduct").Tag, MinUnit))
            RGrid.Rows(h).Cells("RUnit").Tag = PLID
            RGrid.Rows(h).Cells("RUnit").Value = Unit
            ' For example, MinQty 12 and qty 3 give a unit quantity of 36. The Tag keeps 12 so
            ' RGrid_RowSummations can recompute it when the quantity changes.
            RGrid.Rows(h).Cells("RUnitQty").Value = MinQty * qty
            RGrid.Rows(h).Cells("RUnitQty").Tag = MinQty

            Dim LocationID As String = ""
            Dim BatchQTY As Decimal = 0
            ' The location is stored only when location-wise stock is on, and L is the location ID
            ' passed in.
            If LOCATION_WISE_STOCK_MAINTAIN = 1 Then
                RGrid.Rows(h).Cells(RLOCATION.Name).Tag = L
                RGrid.Rows(h).Cells(RLOCATION.Name).Value = Sql_String("Select Name from Master_Location Where ID=@P0", L)
                ' This fragment ends in "And" because it is spliced in front of the BatchNo
                ' condition.
                LocationID = " Location=@P1 And "
            End If

            Try
                If LOCATION_WISE_STOCK_MAINTAIN = 1 Then
                    ' The balance is receipts minus issues for this batch at this location. For
                    ' example, 50 in and 20 out gives 30.
                    BatchQTY = Sql_Decimal("Select IsNull(Sum(Receipt),0)-IsNull(Sum(Issued),0) from StockLedger Where " & LocationID & " BatchNo=@P0", DT.Rows(0).Item("BatchID"), RGrid.Rows(h).Cells(RLOCATION.Name).Tag)
                Else
                    ' Without location-wise stock, the balance is the quantity stored on the batch
                    ' itself.
                    BatchQTY = Val(DT.Rows(0).Item("Quantity"))
                End If
                ' The balance goes into RBALANCEQTY, which the negative-stock test in ErrorCheck
                ' reads.
                RGrid.Rows(h).Cells(RBALANCEQTY.Name).Value = BatchQTY
            Catch ex As Exception

            End Try

            ' No variance is set on raw-material lines.
            RGrid.Rows(h).Cells(RQuantity.Name).Value = qty
            RGrid.Rows(h).Cells("RPurchaseRate").Value = DT.Rows(0).Item("PurchaseRate")
            Dim t As Decimal = (Val(DT.Rows(0).Item("SalesRate")) * 1.00000001)
            ' The sales rate gets the same upward nudge before rounding to 2 places.
            RGrid.Rows(h).Cells("RSalesRate").Value = Math.Round(t, 2)
            RGrid.Rows(h).Cells("RDESCRIPTION").Value = Sql_String("Select BDescription From Master_BatchList where ID=@P0", DT.Rows(0).Item("BatchID"))

            ' Recomputes this row's net amount and the form total.
            RGrid_RowSummations(h)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Resets row RN to an empty line but keeps its product cells. It empties the batch text, unit,
    ''' sales rate, quantities and net amount. It runs after a failed batch pick and before a BASE
    ''' product fill.
    ''' </summary>
    Public Sub RGrid_Row_Clear(RN As Integer)
        RGrid.Rows(RN).Cells("RBatchNO").Value = ""
        ' The BASE default is taken from the Tag of the grid's current row, not from row RN.
        If RGrid.CurrentRow.Tag = 0 Then RGrid.Rows(RN).Cells("RBatchNO").Value = "BASE"
        ' Zero quantity and unit quantity make ErrorCheck flag the row until it is filled again.
        RGrid.Rows(RN).Cells("RQuantity").Value = 0
        RGrid.Rows(RN).Cells("RUnitQty").Value = 0
        RGrid.Rows(RN).Cells("RUnitQty").Tag = 0
        RGrid.Rows(RN).Cells("RUnit").Value = ""
        ' An empty unit Tag gives 0 through Val, so ErrorCheck marks the unit invalid until a new
        ' fill sets it.
        RGrid.Rows(RN).Cells("RUnit").Tag = ""
        RGrid.Rows(RN).Cells("RSalesRate").Value = ""
        RGrid.Rows(RN).Cells("RPurchaseRate").Value = 0
        RGrid.Rows(RN).Cells("RNetAmount").Value = 0
    End Sub

    ''' <summary>
    ''' Moves the Goldenrod active-cell marker in the raw-material grid. OPRIndex and OPCIndex
    ''' remember the cell marked last, so its colour can be reset before the new cell is marked.
    ''' </summary>
    Public Sub RGridcellenter()

        Try
            ' Skips the reset if the stored row no longer exists. Other failures, such as having
            ' no current cell, are swallowed.
            If RGrid.Rows.Count > OPRIndex Then
                RGrid.Rows(OPRIndex).Cells(OPCIndex).Style.SelectionBackColor = RGrid.CurrentRow.DefaultCellStyle.SelectionBackColor
            End If
            ' Goldenrod marks the single active cell; the previously marked cell was reset to the
            ' row default above.
            RGrid.CurrentCell.Style.SelectionBackColor = Color.Goldenrod
            ' The current cell is remembered only after it has been marked, so the next call
            ' resets this cell.
            OPCIndex = RGrid.CurrentCell.ColumnIndex
            OPRIndex = RGrid.CurrentCell.RowIndex

        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Runs on every cell entry, including those caused by code setting CurrentCell, as the row
    ''' fill routines do.
    ''' </summary>
    Private Sub RGridInvoice_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles RGrid.CellEnter
        RGridcellenter()
        GridName = "R"
    End Sub

    ''' <summary>
    ''' Enter on an empty product or barcode cell queues a Left key press and sets C_E_i_t to 0.
    ''' Otherwise Enter queues Left only when C_E_i_t is 1.
    ''' </summary>
    Private Sub RGrid_KeyDown(sender As Object, e As KeyEventArgs) Handles RGrid.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                Select Case RGrid.Columns(RGrid.CurrentCell.ColumnIndex).Name
                    Case "RProduct", "RBarcode"
                        ' A cell whose Value is Nothing also counts as equal to "" under VB
                        ' comparison, so a fresh row takes this branch.
                        If RGrid.CurrentCell.Value = "" Then
                            ' SendKeys queues the key to the active window, so it is handled after
                            ' the grid has processed Enter.
                            SendKeys.Send("{Left}")
                            C_E_i_t = 0
                            Exit Sub
                        End If
                End Select
            End If
        Catch ex As Exception

        End Try
        ' Any exception in the check above, such as no current cell, is ignored, and this flag
        ' test still runs.
        If e.KeyCode = Keys.Enter Then
            If C_E_i_t = 1 Then
                SendKeys.Send("{Left}")
                C_E_i_t = 0
            End If
        End If
    End Sub

    ''' <summary>
    ''' Turns a typed or scanned code into a raw-material line on row r. The BARCODESEARCH option
    ''' picks how the code is matched. A blank code, an unknown option value or no match returns
    ''' False.
    ''' </summary>
    Public Function rBARCODESEARCH(ByVal BARCODEVALUE As String, Indexfrom As String, ByVal r As Integer) As Boolean
        If BARCODEVALUE = "" Then Return False
        Dim SPLITTER As String = MAINFORM.GENERAL_OPTIONS_1("BARCODESEARCH")
        ' The option value becomes the column name in the query. The test limits it to BARCODE or
        ' SHORTNAME, and the code itself goes in as a parameter.
        If SPLITTER = "BARCODE" Or SPLITTER = "SHORTNAME" Then
            Dim R_id_Bar As Integer = CInt(Sql_Decimal("SELECT ID FROM MASTER_PRODUCT WHERE " & SPLITTER & "=@P0", BARCODEVALUE))
            If R_id_Bar = 0 Then Return False
            ' A batch product needs a batch pick. With no batches a message is shown and False
            ' returned. Otherwise the dialog's result is returned.
            If Sql_Decimal("Select Batch From Master_Product Where ID=@P0", R_id_Bar) = 1 Then
                If Sql_Decimal("Select Count(*) From Master_BatchList Where Product=@P0", R_id_Bar) = 0 Then
                    MsgBox("No Batch Found")
                    Return False
                End If
                Return rBATCHSEARCH("SELECT", R_id_Bar, Indexfrom, r)
            End If
            ' A product without batches is filled straight onto row r from its price list.
            rGrid_Row_Product_Only(r, Indexfrom, R_id_Bar)
            Return True
        End If
        If SPLITTER = "BATCH/PRODUCT" Then
            ' In BATCH/PRODUCT mode a batch-number match comes first, and its ID is passed as the
            ' batch value.
            Dim BatchID As Integer = General_Class.SingleInteger("SELECT ID FROM MASTER_BATCHLIST WHERE BATCHNO='" & BARCODEVALUE.Replace("'", "''") & "'", False)
            If BatchID <> 0 Then
                RGrid_Row_BatchAdd_Only(BatchID, Indexfrom, r, 0, 0)
                Return True
            End If
            ' Next, only products without batches are matched by barcode.
            Dim ProductID As Integer = CInt(Sql_Decimal("SELECT ID FROM MASTER_PRODUCT WHERE BARCODE=@P0 AND BATCH=0", BARCODEVALUE))
            If ProductID <> 0 Then
                rGrid_Row_Product_Only(r, Indexfrom, ProductID)
                Return True
            End If
            ' Otherwise the code goes to rPRODUCTSEARCH with the same row, and its result is
            ' returned.
            Return rPRODUCTSEARCH(BARCODEVALUE, Indexfrom, r)
        End If
        Return False
    End Function

End Class
