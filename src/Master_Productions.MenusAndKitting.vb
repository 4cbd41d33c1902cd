' Menu, button and grid handlers for a production form with two grids: PGrid for items produced
' and RGrid for raw materials used. GridName, "P" or "R", picks which grid the edit and
' grid-adjust menus act on. Column layouts of both grids are saved as templates in GridAdjustment.
' When a row is deleted, the Idv of its stored body row is added to PGrid_UP_Deleted or
' RGrid_UP_Deleted. The kitting flow fills RGrid from a chosen product's stock and PGrid from that
' product's sub-products, creating a new batch for each sub-product kept by batch.
Imports System.Drawing.Printing
Imports System.Drawing.RectangleF
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraReports.Parameters
Partial Public Class Master_Productions
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Handles both menu items. It exits when the current row is the uncommitted new row. Goto_Info
    ''' gets the cell's displayed Value. For EditBatch, the row is then rebuilt through the
    ''' BatchAdd_Only helper from the batch id held in the cell's Tag, with the row index and its
    ''' current quantity.
    ''' </summary>
    Private Sub EditProduct_Click(ByVal sender As Object, ByVal e As EventArgs) Handles EditProduct.Click, EditBatch.Click
        If GridName = "P" Then
            Try
                ' CurrentRow is Nothing when nothing is selected; the exception this raises is
                ' caught below and also ends the handler.
                If PGrid.NewRowIndex = PGrid.CurrentRow.Index Then
                    Exit Sub
                Else

                End If
            Catch ex As Exception
                Exit Sub
            End Try
            ' sender.Name is late bound; the control's name tells which of the two handled menu
            ' items fired.
            Select Case sender.Name

                Case "EditProduct"
                    Goto_Info("EditProduct", PGrid.CurrentRow.Cells("pProduct").Value, Val(MAINFORM.Username.Tag), 0)
                Case "EditBatch"
                    Goto_Info("EditBatch", PGrid.CurrentRow.Cells("pBatchNo").Value, Val(MAINFORM.Username.Tag), 0)
                    PGrid_Row_BatchAdd_Only(PGrid.CurrentRow.Cells("pBatchNo").Tag, "Grid", PGrid.CurrentRow.Index, Val(PGrid.CurrentRow.Cells("PQuantity").Value), 0)
            End Select

        ElseIf GridName = "R" Then

            Try
                If RGrid.NewRowIndex = RGrid.CurrentRow.Index Then
                    Exit Sub
                Else

                End If
            Catch ex As Exception
                Exit Sub
            End Try
            Select Case sender.Name
                Case "EditProduct"
                    Goto_Info("EditProduct", RGrid.CurrentRow.Cells("rProduct").Value, Val(MAINFORM.Username.Tag), 0)
                Case "EditBatch"
                    Goto_Info("EditBatch", RGrid.CurrentRow.Cells("rBatchNo").Value, Val(MAINFORM.Username.Tag), 0)
                    RGrid_Row_BatchAdd_Only(RGrid.CurrentRow.Cells(RBatchNO.Name).Tag, "Grid", RGrid.CurrentRow.Index, Val(RGrid.CurrentRow.Cells(RQuantity.Name).Value), 0)
            End Select

        End If

    End Sub
    ''' <summary>
    ''' For each grid, the old template rows are deleted, then one GridAdjustment row is inserted
    ''' per column with its name, width, header, display index and visibility. Single quotes in
    ''' names and headers are doubled so they stay inside the SQL literals.
    ''' </summary>
    Private Sub TEMPLATEToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TEMPLATEToolStripMenuItem.Click
        Dim ReturnValue As Boolean = False
        Dim AllSaved As Boolean = True
        Cmd_Execute("Delete From GridAdjustment Where GridName='RAWMATERIAL'")
        For i = 0 To RGrid.ColumnCount - 1
            ReturnValue = Cmd_Execute("Insert Into GridAdjustment(GridName,Field,Width,LabelName,Display_at,Visiblity)Values('RAWMATERIAL','" & Replace(RGrid.Columns(i).Name, "'", "''") & "','" & RGrid.Columns(i).Width & "','" & Replace(RGrid.Columns(i).HeaderText, "'", "''") & "','" & RGrid.Columns(i).DisplayIndex & "','" & RGrid.Columns(i).Visible & "')")
            ' AllSaved is the AND of every insert result, while ReturnValue keeps only the latest
            ' one.
            AllSaved = AllSaved And ReturnValue
        Next

        Dim repon As String = ""
        ' At this point ReturnValue reflects only the last raw-material insert. It stays False if
        ' RGrid has no columns, and then repon stays empty.
        If ReturnValue = True Then
            If ReturnValue = True Then
                repon = " Both"
            End If
        End If

        ' Same delete-then-insert sequence for the production grid, under the name PRODUCTION.
        Cmd_Execute("Delete From GridAdjustment Where GridName='PRODUCTION'")
        For i = 0 To PGrid.ColumnCount - 1
            ReturnValue = Cmd_Execute("Insert Into GridAdjustment(GridName,Field,Width,LabelName,Display_at,Visiblity)Values('PRODUCTION','" & Replace(PGrid.Columns(i).Name, "'", "''") & "','" & PGrid.Columns(i).Width & "','" & Replace(PGrid.Columns(i).HeaderText, "'", "''") & "','" & PGrid.Columns(i).DisplayIndex & "','" & PGrid.Columns(i).Visible & "')")
            AllSaved = AllSaved And ReturnValue
        Next

        ' The saved message depends on every insert in both loops.
        If ReturnValue = True And AllSaved Then
            MsgBox(repon & "Template Saved")
        Else
            MsgBox("Try Again! Failed")
        End If
    End Sub
    ''' <summary>
    ''' Deletion is cancelled in read mode or when the user answers No. Otherwise the stored
    ''' PRODUCTION_body row is found by voucher number, product id, batch and location, all taken
    ''' from cell Tags. Its Idv is queued in PGrid_UP_Deleted; a result of 0 is not queued.
    ''' </summary>
    Private Sub PGrid_UserDeletingRow(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowCancelEventArgs) Handles PGrid.UserDeletingRow
        If lstatus.Text = "READ MODE" Then
            e.Cancel = True
            Exit Sub
        End If
        If MsgBox("Confirm To Delete This Row?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            e.Cancel = True
            Exit Sub
        End If
        Dim QRY As String = ""
        ' A DBNull batch Tag is replaced with 0 so the batch filter below is built from a number.
        If IsDBNull(PGrid.Rows(e.Row.Index).Cells(PBatchNO.Name).Tag) Then PGrid.Rows(e.Row.Index).Cells(PBatchNO.Name).Tag = 0
        ' The batch filter treats a NULL BatchNo as 0, so batch 0 matches BatchNo values that
        ' are NULL or 0.
        QRY = "  And isnull(BatchNo,0)=" & Val(PGrid.Rows(e.Row.Index).Cells(PBatchNO.Name).Tag)
        Dim n As Integer = SingleInteger("Select Idv from PRODUCTION_body where vno='" & Replace(TInvoice.Text, "'", "''") & "' and Product='" & PGrid.Rows(e.Row.Index).Cells(PProduct.Name).Tag & "' " & QRY & " And Location=" & PGrid.Rows(e.Row.Index).Cells(PLOCATION.Name).Tag & "", False)
        If n <> 0 Then PGrid_UP_Deleted.Add(n)
    End Sub
    ''' <summary>
    ''' Mirror of the production-grid handler, for rawmaterial_Body and RGrid_UP_Deleted.
    ''' </summary>
    Private Sub RGrid_UserDeletingRow(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowCancelEventArgs) Handles RGrid.UserDeletingRow
        If lstatus.Text = "READ MODE" Then
            e.Cancel = True
            Exit Sub
        End If
        If MsgBox("Confirm To Delete This Row?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            e.Cancel = True
            Exit Sub
        End If
        Dim QRY As String = ""
        ' A DBNull batch Tag becomes 0 before it goes into the filter.
        If IsDBNull(RGrid.Rows(e.Row.Index).Cells(RBatchNO.Name).Tag) Then RGrid.Rows(e.Row.Index).Cells(RBatchNO.Name).Tag = 0
        ' Same rule as the production grid: the batch filter treats a NULL BatchNo as 0.
        QRY = "  And isNull(BatchNo,0)=" & Val(RGrid.Rows(e.Row.Index).Cells(RBatchNO.Name).Tag) & ""
        Dim n As Integer = SingleInteger("Select Idv from rawmaterial_Body where vno='" & Replace(TInvoice.Text, "'", "''") & "' and Product='" & RGrid.Rows(e.Row.Index).Cells(RProduct.Name).Tag & "' " & QRY & " And Location=" & RGrid.Rows(e.Row.Index).Cells(RLOCATION.Name).Tag & "", False)
        If n <> 0 Then RGrid_UP_Deleted.Add(n)
    End Sub
    Private Sub Master_Sales_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Closing goes ahead only when neither grid holds a data row; the uncommitted new row
        ' does not count.
        If (PGrid.RowCount = 0 Or PGrid.NewRowIndex = 0) And (RGrid.RowCount = 0 Or RGrid.NewRowIndex = 0) Then Exit Sub
        ' Any data row left in either grid cancels the close, shows a notice and puts focus on
        ' PGrid.
        e.Cancel = True
        MsgBox("Please data not cleared in " & Text)
        PGrid.Focus()

    End Sub
    ''' <summary>
    ''' Shared hover style for the five label buttons: brown, bold, built on BTNDelete's font. A
    ''' sender that is not a Label makes CType throw, and the empty Catch ignores that.
    ''' </summary>
    Private Sub BTNDelete_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles BTNEdit.MouseHover, BTNPrint.MouseHover, BTNSearch.MouseHover, BTNDelete.MouseHover, BTNNew.MouseHover
        Try
            CType(sender, Label).ForeColor = Color.Brown
            CType(sender, Label).Font = New Font(BTNDelete.Font, FontStyle.Bold)
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Restores black and regular style on the same base font, undoing the hover handler.
    ''' </summary>
    Private Sub BTNDelete_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles BTNEdit.MouseLeave, BTNPrint.MouseLeave, BTNSearch.MouseLeave, BTNDelete.MouseLeave, BTNNew.MouseLeave
        Try
            CType(sender, Label).ForeColor = Color.Black
            CType(sender, Label).Font = New Font(BTNDelete.Font, FontStyle.Regular)
        Catch ex As Exception

        End Try
    End Sub
    Private Sub BTNMessage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label13.Click
        ' InputBox returns an empty string on Cancel as well as on empty input; in both cases the
        ' current message is kept.
        Dim Received As String = InputBox("Enter Message:", "Message", LMessage.Text)
        If Received <> "" Then LMessage.Text = Received
    End Sub
    ''' <summary>
    ''' Asks for the left panel's width and stores it with Settings_Update under PRODUCTIONWIDTH.
    ''' Val turns non-numeric input into 0.
    ''' </summary>
    Private Sub ProductWidthToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ProductWidthToolStripMenuItem.Click
        Try
            Dim MSG As New Message_Box
            MSG.TxtBOX.Text = Val(pnl_LEFT.Width)
            MSG.TxtBOX.Visible = True
            MSG.Tag = "INPUTOKCANCEL"
            MSG.Label1.Text = "Enter Production Width"
            If MSG.ShowDialog() = Windows.Forms.DialogResult.OK Then
                pnl_LEFT.Width = Val(MSG.TxtBOX.Text)
                Settings_Update("PRODUCTIONWIDTH", Val(pnl_LEFT.Width), "", "", "")
            End If
            MSG.Dispose()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Opens the grid-adjustment dialog titled PRODUCTION when GridName is "P" and RAWMATERIAL for
    ''' any other value. Its rights-load and show handlers are called directly before ShowDialog,
    ''' and the dialog result is not used.
    ''' </summary>
    Private Sub GridAdjustmentToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GridAdjustmentToolStripMenuItem.Click
        Dim MSG As New Rep_Gridadjust
        Dim GridTitle As String = ""
        If GridName = "P" Then
            GridTitle = "PRODUCTION"
        Else
            GridTitle = "RAWMATERIAL"
        End If
        MSG.GridName.Text = GridTitle
        MSG.Rep_Type = "Rep_Grid."
        MSG.Tag = "grid"
        MSG.USER_RIGHTS_Load(sender, e)
        MSG.BTN_SHOW_Click(sender, e)
        If MSG.ShowDialog() = Windows.Forms.DialogResult.OK Then
        End If
        MSG.Dispose()
    End Sub
    ''' <summary>
    ''' Kitting flow. The user picks a product, and a location when location-wise stock is on.
    ''' frmProductionItems then lists stock rows to issue. Each listed row goes into RGrid. Next,
    ''' each sub-product from Master_Sub_Product goes into PGrid, and sub-products kept by batch get
    ''' a new batch first.
    ''' </summary>
    Private Sub Label1_Click(sender As Object, e As EventArgs) Handles Label1.Click
        Dim Product As Integer = 0
        Dim Batch As Integer = 0
        Dim Location As Integer = 0
        Dim Qty As Decimal = 0
        Dim Search As New frmSearchdialog
        Try
            Search.NegativeStock = NEGATIVE_STOCK
            Search.Tag = "PRODUCT"
            ' Location 0 means no location was chosen; it stays 0 when location-wise stock is off
            ' or the location search is cancelled.
            Location = 0
            If Search.ShowDialog = Windows.Forms.DialogResult.OK Then
                If LOCATION_WISE_STOCK_MAINTAIN = 1 Then
                    Dim SearchLocation As New frmSearchdialog
                    SearchLocation.Tag = "Location"
                    If SearchLocation.ShowDialog = Windows.Forms.DialogResult.OK Then
                        Location = Val(SearchLocation.SEARCHTXT.Tag)
                    End If
                    SearchLocation.Dispose()
                End If
                Dim frmProductionItems As New frmProductionItems
                Product = Val(Search.SEARCHTXT.Tag)
                frmProductionItems.SProduct = Product
                frmProductionItems.SLocation = Val(Location)
                ' Without location-wise stock the product's stock at every location is listed.
                If LOCATION_WISE_STOCK_MAINTAIN <> 1 Then frmProductionItems.ByLocationWise = 1
                If frmProductionItems.ShowDialog = Windows.Forms.DialogResult.OK Then
                    For ROW As Integer = 0 To frmProductionItems.DGV.Rows.Count - 1
                        ' A nonzero batch Tag means the stock row is batch-kept. Batch ends up
                        ' holding the last such batch id, and its rates drive the new sub-product
                        ' batches below.
                        If Val(frmProductionItems.DGV.Rows(ROW).Cells("Batch").Tag) <> 0 Then
                            RGrid_Row_BatchAdd_Only(frmProductionItems.DGV.Rows(ROW).Cells("Batch").Tag, "Kitting", ROW, Val(frmProductionItems.DGV.Rows(ROW).Cells("Qty").Value), Location)
                            Batch = Val(frmProductionItems.DGV.Rows(ROW).Cells("Batch").Tag)
                        Else
                            ' Stock kept without a batch is issued as the product itself, on the row
                            ' a batch would take.
                            If ROW = 0 Then RGrid.Rows.Clear()
                            ' With RGrid cleared at dialog row 0, each Rows.Add here gives RGrid a
                            ' row at index ROW, the row that rGrid_Row_Product_Only fills.
                            RGrid.Rows.Add()
                            rGrid_Row_Product_Only(ROW, "Kitting", Product)
                            ' The product's own location is overwritten only when one was chosen.
                            If Location <> 0 Then RGrid.Rows(ROW).Cells(RLOCATION.Name).Tag = Location
                            RGrid.Rows(ROW).Cells(RQuantity.Name).Value = Val(frmProductionItems.DGV.Rows(ROW).Cells("Qty").Value)
                            ' Recomputes the row's totals now that its quantity is set.
                            RGrid_RowSummations(ROW)
                        End If

                        Qty += Val(frmProductionItems.DGV.Rows(ROW).Cells("Qty").Value)
                    Next
                    If (Val(Search.SEARCHTXT.Tag) <> 0) Then
                        Dim DTSUBPRODUCT As New DataTable
                        ' The columns come out in the order Product, ProductName, Qty, Production,
                        ' and the code reads them by index 0 to 3.
                        DTSUBPRODUCT = Get_Datatable("select SubProduct as Product,(Select Name from Master_Product Where ID=M.SubProduct ) as ProductName,Qty,Production  from Master_Sub_Product M where Product =" & Product)

                        For SUBPRO As Integer = 0 To DTSUBPRODUCT.Rows.Count - 1
                            Dim PRODID As Integer = Val(DTSUBPRODUCT.Rows(SUBPRO).Item(0))
                            ' A sub-product kept without batches is received as the product itself,
                            ' at its own rates; no batch is made for it.
                            If Val(Sql_Scalar("Select Batch From Master_Product Where ID=@P0", PRODID)) = 0 Then
                                ' Same pattern as RGrid: the grid is cleared on the first
                                ' sub-product, so PGrid row SUBPRO is the one just added. The
                                ' quantity comes from the Production column, index 3.
                                If SUBPRO = 0 Then PGrid.Rows.Clear()
                                PGrid.Rows.Add()
                                PGrid_Row_Product_Only(SUBPRO, "Kitting", PRODID)
                                PGrid.Rows(SUBPRO).Cells(PQuantity.Name).Value = Val(DTSUBPRODUCT.Rows(SUBPRO).Item(3))
                                PGrid_RowSummations(SUBPRO)
                                Continue For
                            End If
                            ' The next batch number is one more than the highest numeric Batchno.
                            ' For example, a highest value of 1045 gives 1046, and with no numeric
                            ' batch numbers the result is 1.
                            Dim BatchNo As String = SingleString("Select IsNull((Select convert(decimal(15,0),Max(Batchno)) from Master_BatchList Where ISNUMERIC (Batchno)=1),0)+1")
                            Dim QTY2CRE As Decimal = SingleDecimal("Select Qty from Master_Sub_Product Where Product='" & Product & "' And SubProduct='" & PRODID & "' ")
                            ' Rates come from the source batch's PurchaseRate and the
                            ' sub-product's Qty. The sales rates and MRP use tax and the matching
                            ' margin, PRate uses the purchase rate alone, and each is rounded by
                            ' decimal(15,0). Example: a purchase rate of 100, tax 5, margin 20 and
                            ' Qty 2 gives a sales rate of 100×1.05×1.2×2 = 252, a PRate of 200 and
                            ' an SPLInclRate of 100×1.05×2 = 210.
                            Cmd_Execute("INSERT INTO Master_BatchList(WSQty,BATCHNO,PRODUCT,PACKAGE,BDescription,SALESRATE,SALESRATE1,SALESRATE2,SALESRATE3,PURCHASERATE,MRP,EXPIRYDATE,STAX,PTAX,DISCOUNT,MANUFACTURER,SIZE,COLOR,PATTERN,STYLE,FREEPRODUCT,FREEPRODUCTQTY,COMMENT1,COMMENT2,COMMENT3,CompanyName,UserName,VNo,BWeight,Alternatebarcode,Freedescriptions,BatchDate,FreeManualQty,SPLInclRate,Cess,GMonth,DMonth,SMonth,WarrantyDetails,Location,PackQty) Select '0','" & BatchNo & "' as Batchno ,'" & PRODID & "' as Product,'','',convert(decimal(15,0),(Select PurchaseRate*(Select TaxRate*(.01)+1 from Master_Account Where M.PTAX=ID )  from Master_BatchList M  Where id ='" & Batch & "')*(Select (Salesmargin*(.01)+1)*Qty  from Master_Sub_Product Where Product='" & Product & "' And SubProduct='" & PRODID & "' )) as SRate,convert(decimal(15,0),(Select PurchaseRate*(Select TaxRate*(.01)+1 from Master_Account Where M.PTAX=ID )  from Master_BatchList M  Where id ='" & Batch & "')*(Select (Salesmargin1*(.01)+1)*Qty from Master_Sub_Product Where Product='" & Product & "' And SubProduct='" & PRODID & "' )) as SRate1,convert(decimal(15,0),(Select PurchaseRate*(Select TaxRate*(.01)+1 from Master_Account Where M.PTAX=ID )  from Master_BatchList M  Where id ='" & Batch & "')*(Select (Salesmargin2*(.01)+1)*Qty from Master_Sub_Product Where Product='" & Product & "' And SubProduct='" & PRODID & "' )) as SRate2,convert(decimal(15,0),(Select PurchaseRate*(Select TaxRate*(.01)+1 from Master_Account Where M.PTAX=ID )  from Master_BatchList M  Where id ='" & Batch & "')*(Select (Salesmargin3*(.01)+1)*Qty from Master_Sub_Product Where Product='" & Product & "' And SubProduct='" & PRODID & "' )) as SRate3,convert(decimal(15,0),(Select PurchaseRate  from Master_BatchList M  Where id ='" & Batch & "')*(Select Qty from Master_Sub_Product Where Product='" & Product & "' And SubProduct='" & PRODID & "' )) as PRate,convert(decimal(15,0),(Select PurchaseRate*(Select TaxRate*(.01)+1 from Master_Account Where M.PTAX=ID )  from Master_BatchList M  Where id ='" & Batch & "')*(Select (Salesmargin*(.01)+1)*Qty  from Master_Sub_Product Where Product='" & Product & "' And SubProduct='" & PRODID & "' )) as MRP,Null,(Select PTax  from Master_BatchList M  Where id ='" & Batch & "') as PTax,(Select PTax  from Master_BatchList M  Where id ='" & Batch & "') as STax,'0',Null,Null,Null,Null,Null,Null,0,convert(decimal(15,0),(Select PurchaseRate*(Select TaxRate*(.01)+1 from Master_Account Where M.PTAX=ID )  from Master_BatchList M  Where id ='" & Batch & "')*(Select (Salesmargin*(.01)+1)*Qty  from Master_Sub_Product Where Product='" & Product & "' And SubProduct='" & PRODID & "' )) as DLSRateCommt1,'',''," & Val(MAINFORM.CompanyName.Tag) & "," & Val(MAINFORM.Username.Tag) & ",'PRO VNO','','',N'',Convert(Date,Getdate()),'0',convert(decimal(15,0),(Select PurchaseRate*(Select TaxRate*(.01)+1 from Master_Account Where M.PTAX=ID )  from Master_BatchList M  Where id ='" & Batch & "')*(Select Qty  from Master_Sub_Product Where Product='" & Product & "' And SubProduct='" & PRODID & "' )),Null,0,0,0,'',Null,0")

                            ' Reads back the new batch's ID by the batch number just inserted.
                            Dim NewBatchId As Integer = SingleInteger("Select ID from Master_BatchList Where Batchno='" & BatchNo & "'", False)
                            ' Assigning Val's Double to an Integer rounds, so a production
                            ' quantity of 2.5 becomes 2.
                            Dim QNT As Integer = Val(DTSUBPRODUCT.Rows(SUBPRO).Item(3))
                            PGrid_Row_BatchAdd_Only(NewBatchId, "Kitting", SUBPRO, QNT, Location)

                        Next

                    End If
                End If
                frmProductionItems.Dispose()

            End If
        Finally
            ' Finally disposes the product search on every exit, including an exception.
            ' frmProductionItems is disposed only on the normal path above.
            If Not Search Is Nothing Then Search.Dispose()
        End Try

    End Sub
End Class
