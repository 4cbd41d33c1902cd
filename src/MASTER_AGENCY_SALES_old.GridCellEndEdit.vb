' Finishes a cell edit in the sales line grid PGrid. It looks at which column was edited and
' copies the chosen entry from CGrid into that cell. A cell's Tag holds the record ID and its
' Value holds the displayed name. It then fetches product, location, batch and rate data by inline
' SQL, recalculates the row and form totals, checks the row for errors and moves the cursor with
' SendKeys. The row's own Tag holds the product's Batch flag, and later cases read it.
' KeyEnterMove steers the cursor by column header markers, and SqlLiteral quotes values for the
' queries.
#Region "Imports"

Imports System
Imports System.Data.SqlClient
Imports System.Math

#End Region

Partial Public Class MASTER_AGENCY_SALES_old
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Every Exit Sub below also skips the shared tail after the Select: Grid_Row_Batch_Less,
    ''' RowSummations, Summations, Check_Error_Grid and KeyEnterMove. Cases that exit early
    ''' therefore leave the totals as they were.
    ''' </summary>
    Private Sub PGrid_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        C_E_i_t = 1
        Dim SUPF As Boolean
        HeaderIn = False
        Grid_Search_By = "Body"
        ' Clear_Un_Releted_GridValue gets the edited row, the edited column and the mode "E"
        ' before any case fills in new values.
        Clear_Un_Releted_GridValue(e.RowIndex, e.ColumnIndex, "E")
        Select Case PGrid.Columns(e.ColumnIndex).Name
            Case "BENEFIT"
                ' BENEFIT reads CGrid.CurrentRow, unlike the other cases, which read
                ' CGrid.Rows(0). With no current row the method returns before anything is
                ' recalculated.
                If CGrid.CurrentRow Is Nothing Then Exit Sub
                PGrid.CurrentRow.Cells("BENEFIT").Tag = CGrid.CurrentRow.Cells("ID").Value
                PGrid.CurrentRow.Cells("BENEFIT").Value = CGrid.CurrentRow.Cells("Name").Value
            Case "Barcode"
                ' When BARCODESEARCH returns True and the SALESBARCODEDOWN option is 1, the cursor
                ' goes down a row and one column left. On a failed search only Left is sent.
                If BARCODESEARCH(PGrid.CurrentRow.Cells("Barcode").Value, "Grid", PGrid.CurrentRow.Index) = True Then
                    If MAINFORM.GENERAL_OPTIONS_1("SALESBARCODEDOWN") = 1 Then
                        SendKeys.Send("{Down}")
                        SendKeys.Send("{Left}")
                    End If
                Else
                    SendKeys.Send("{Left}")
                End If
            Case "Product"
                ' With no match in CGrid the row is wiped and F2 reopens the product cell for
                ' editing.
                If CGrid.RowCount = 0 Then
                    Grid_Row_Clear(PGrid.CurrentRow.Index)
                    PGrid.CurrentRow.Cells("Product").Value = ""
                    PGrid.CurrentRow.Cells("Product").Tag = ""
                    SendKeys.Send("{Left}")
                    SendKeys.Send("{F2}")
                    Exit Sub
                End If
                ' Empty product text also reopens the cell instead of taking the first match.
                If PGrid.CurrentRow.Cells("Product").Value = "" Then
                    SendKeys.Send("{Left}")
                    SendKeys.Send("{F2}")
                    Exit Sub
                End If
                ' The first CGrid row counts as the chosen product. Its ID goes to Tag, and the
                ' queries that follow use that ID.
                PGrid.CurrentRow.Cells("Product").Tag = CGrid.Rows(0).Cells("ID").Value
                PGrid.CurrentRow.Cells("Product").Value = CGrid.Rows(0).Cells("Name").Value
                PGrid.CurrentRow.Cells("Locations").Value = General_Class.SingleString("Select Name From Master_Location Where ID=(Select Location From Master_Product Where ID='" & SqlLiteral(PGrid.CurrentRow.Cells("Product").Tag) & "')")
                ' The row Tag now holds the product's Batch flag: 1 sends it through the batch
                ' branches below, 0 through the plain-product branch.
                PGrid.CurrentRow.Tag = General_Class.SingleInteger("Select Batch From Master_Product Where ID='" & SqlLiteral(PGrid.CurrentRow.Cells("Product").Tag) & "'", False)

                Dim BNO As String = ""
                ' Bno may not be present in CGrid; the empty catch then leaves BNO as an empty
                ' string.
                Try
                    BNO = CGrid.Rows(0).Cells("Bno").Value
                Catch ex As Exception

                End Try

                Try
                    ' When stock is kept per location, a batch product is filled from the batch
                    ' matching BNO. This branch runs its own error check and totals because its
                    ' Exit Sub skips the shared tail.
                    If LOCATION_WISE_STOCK_MAINTAIN = 1 Then
                        PGrid.CurrentRow.Tag = General_Class.SingleInteger("Select Batch From Master_Product Where ID='" & Val(PGrid.CurrentRow.Cells("Product").Tag) & "'", False)
                        If PGrid.CurrentRow.Tag = 1 Then
                            Dim BATCHID As String = General_Class.SingleInteger("Select id From Master_batchlist Where batchno='" & Replace(BNO, "'", "''") & "'", False)
                            Grid_Row_Clear(PGrid.CurrentRow.Index)
                            Grid_Row_BatchAdd_Only(BATCHID, "Grid", 0)
                            Check_Error_Grid(PGrid.CurrentRow.Index)
                            RowSummations(PGrid.CurrentRow.Index)
                            Summations()
                            Exit Sub
                        End If
                    End If
                Catch ex As Exception

                End Try


                If PGrid.CurrentRow.Tag = 1 Then
                    ' With Purchase_KeyDN off, a batch must be picked through BATCHSEARCH. If it
                    ' returns False, the batch cells and the row are cleared and the cursor steps
                    ' left.
                    If CBool(My.Settings.Purchase_KeyDN) = False Then
                        SUPF = BATCHSEARCH("SELECT", Val(PGrid.CurrentRow.Cells("Product").Tag), "Grid", PGrid.CurrentRow.Index, 0)
                        If SUPF = False Then
                            PGrid.CurrentRow.Cells("BatchNO").Value = ""
                            PGrid.CurrentRow.Cells("BatchNO").Tag = ""
                            Check_Error_Grid(PGrid.CurrentRow.Index)
                            Grid_Row_Clear(PGrid.CurrentRow.Index)
                            SendKeys.Send("{Left}")
                            Exit Sub
                        End If
                    End If
                End If
                ' A product without batches gets the batch text "BASE" with Tag 0, and
                ' Grid_Row_Product_Only fills the row from the product ID.
                If PGrid.CurrentRow.Tag = 0 Then
                    PGrid.CurrentRow.Cells("BatchNO").Value = "BASE"
                    PGrid.CurrentRow.Cells("BatchNO").Tag = 0
                    Grid_Row_Clear(PGrid.CurrentRow.Index)
                    Grid_Row_Product_Only(PGrid.CurrentRow.Index, "Grid", PGrid.CurrentRow.Cells("Product").Tag)
                End If
            ' Groupname, Allocation, FreeProduct and Salesman share one pattern: an empty CGrid
            ' clears Value and Tag, otherwise the first row's ID and Name are copied. Salesman is
            ' the only one of the four that goes on to the recalculation tail.
            Case Groupname.Name
                If CGrid.RowCount = 0 Then
                    PGrid.CurrentRow.Cells(Groupname.Name).Value = ""
                    PGrid.CurrentRow.Cells(Groupname.Name).Tag = ""
                    Exit Sub
                End If
                PGrid.CurrentRow.Cells(Groupname.Name).Tag = CGrid.Rows(0).Cells("ID").Value
                PGrid.CurrentRow.Cells(Groupname.Name).Value = CGrid.Rows(0).Cells("Name").Value
                Exit Sub
            Case Allocation.Name
                If CGrid.RowCount = 0 Then
                    PGrid.CurrentRow.Cells(Allocation.Name).Value = ""
                    PGrid.CurrentRow.Cells(Allocation.Name).Tag = ""
                    Exit Sub
                End If
                PGrid.CurrentRow.Cells(Allocation.Name).Tag = CGrid.Rows(0).Cells("ID").Value
                PGrid.CurrentRow.Cells(Allocation.Name).Value = CGrid.Rows(0).Cells("Name").Value
                Try
                    ' The Stock column is read inside Try, so a failed read leaves the tooltip
                    ' unset and skips this error check; Val turns non-numeric text into 0.
                    PGrid.CurrentRow.Cells(Allocation.Name).ToolTipText = Val(CGrid.Rows(0).Cells("Stock").Value)
                    Check_Error_Grid(PGrid.CurrentRow.Index)
                Catch ex As Exception

                End Try
                Exit Sub
            Case "FreeProduct"
                If CGrid.RowCount = 0 Then
                    PGrid.CurrentRow.Cells("FreeProduct").Value = ""
                    PGrid.CurrentRow.Cells("FreeProduct").Tag = ""
                    Exit Sub
                End If
                PGrid.CurrentRow.Cells("FreeProduct").Tag = CGrid.Rows(0).Cells("ID").Value
                PGrid.CurrentRow.Cells("FreeProduct").Value = CGrid.Rows(0).Cells("Name").Value
                Exit Sub
            Case "Salesman"
                If CGrid.RowCount = 0 Then
                    PGrid.CurrentRow.Cells("Salesman").Value = ""
                    PGrid.CurrentRow.Cells("Salesman").Tag = ""
                    Exit Sub
                End If
                PGrid.CurrentRow.Cells("Salesman").Tag = CGrid.Rows(0).Cells("ID").Value
                PGrid.CurrentRow.Cells("Salesman").Value = CGrid.Rows(0).Cells("Name").Value
            Case "Unit"
                If CGrid.RowCount = 0 Then Exit Sub
                ' CGrid cells are read by position here, so the lookup's column order matters: 0
                ' is the unit ID, 1 its name, 2 its quantity.
                PGrid.CurrentRow.Cells("Unit").Tag = CGrid.Rows(0).Cells(0).Value
                PGrid.CurrentRow.Cells("Unit").Value = CGrid.Rows(0).Cells(1).Value
                PGrid.CurrentRow.Cells("UnitQty").Tag = CGrid.Rows(0).Cells(2).Value
                PGrid.CurrentRow.Tag = General_Class.SingleInteger("Select Batch from Master_Product Where ID='" & SqlLiteral(PGrid.CurrentRow.Cells(Product.Name).Tag) & "'", False)
                Dim PQty As Decimal = CGrid.Rows(0).Cells(2).Value
                If PGrid.CurrentRow.Tag = 0 Then
                    ' SP_Rate Tag takes splinclrate when it is non-zero; otherwise it takes
                    ' purchaserate plus tax. For example, purchase rate 100 with tax rate 5 gives
                    ' 100 + 100*0.05 = 105.
                    PGrid.CurrentRow.Cells(SP_Rate.Name).Tag = General_Class.SingleDecimal("select  case when isnull(splinclrate,0)<>0 then  splinclrate else purchaserate+purchaserate*isnull((select Taxrate*0.01 from master_account where id=(select tax from master_product where ID=m.ProductName )),0) end  from master_pricelist m where productname=" & Val(PGrid.CurrentRow.Cells("Product").Tag) & "  and id=" & Val(PGrid.CurrentRow.Cells("Unit").Tag) & " order by id desc")
                    PGrid.CurrentRow.Cells("DiscountRate").Value = CGrid.Rows(0).Cells(3).Value
                    ' The price list text picks the CGrid column: STANDARD uses 4, PRICE1 uses 9,
                    ' PRICE2 uses 10. Any other text leaves SalesRate unchanged.
                    If TPricelist.Text = "STANDARD" Then
                        Dim PRATE As Decimal = CGrid.Rows(0).Cells(4).Value
                        PGrid.CurrentRow.Cells("SalesRate").Value = CGrid.Rows(0).Cells(4).Value
                    ElseIf TPricelist.Text = "PRICE1" Then
                        PGrid.CurrentRow.Cells("SalesRate").Value = CGrid.Rows(0).Cells(9).Value
                    ElseIf TPricelist.Text = "PRICE2" Then
                        PGrid.CurrentRow.Cells("SalesRate").Value = CGrid.Rows(0).Cells(10).Value
                    End If
                    PGrid.CurrentRow.Cells("MRPRate").Value = CGrid.Rows(0).Cells(5).Value
                    PGrid.CurrentRow.Cells("FreeProduct").Tag = CGrid.Rows(0).Cells(6).Value
                    PGrid.CurrentRow.Cells("FreeProduct").Value = General_Class.SingleString("Select Name From Master_Product Where ID='" & SqlLiteral(CGrid.Rows(0).Cells(6).Value) & "'")
                    PGrid.CurrentRow.Cells("FreeProductQty").Tag = Val(CGrid.Rows(0).Cells(7).Value)
                    PGrid.CurrentRow.Cells(PurchaseRate.Name).Value = CGrid.Rows(0).Cells(8).Value
                    ' The inclusive rate starts as a copy of the sales rate, and its tooltip holds
                    ' the same value.
                    PGrid.CurrentRow.Cells(Inclrate.Name).Value = PGrid.CurrentRow.Cells("SalesRate").Value
                    PGrid.CurrentRow.Cells(Inclrate.Name).ToolTipText = PGrid.CurrentRow.Cells("SalesRate").Value
                Else
                    Try
                        ' For batch products, the batch rates are scaled by the UnitQty Tag that
                        ' was just set from CGrid column 2. For example, a batch purchase rate of
                        ' 20 with a unit quantity of 12 gives 240. A failed lookup keeps the
                        ' previous value.
                        PGrid.CurrentRow.Cells(PurchaseRate.Name).Value = Val(CDbl(General_Class.SingleDecimal("SELECT Purchaserate FROM Master_Batchlist Where ID='" & Val(PGrid.CurrentRow.Cells("BatchNo").Tag) & "'")) * Val(PGrid.CurrentRow.Cells("UnitQty").Tag))
                    Catch
                    End Try
                    Try
                        PGrid.CurrentRow.Cells(SalesRate.Name).Value = Val(CDbl(General_Class.SingleDecimal("SELECT Salesrate FROM Master_Batchlist Where ID='" & Val(PGrid.CurrentRow.Cells("BatchNo").Tag) & "'")) * Val(PGrid.CurrentRow.Cells("UnitQty").Tag))
                    Catch
                    End Try
                    PGrid.CurrentRow.Cells(Inclrate.Name).Value = PGrid.CurrentRow.Cells(SalesRate.Name).Value
                    PGrid.CurrentRow.Cells(Inclrate.Name).ToolTipText = PGrid.CurrentRow.Cells(SalesRate.Name).Value
                    Dim rowInd As Integer = PGrid.CurrentRow.Cells("Unit").Tag
                    ' UnitQty Tag is replaced by the price list quantity only after both rates
                    ' have been worked out.
                    PGrid.CurrentRow.Cells(UnitQty.Name).Tag = General_Class.SingleDecimal("SELECT Qty  FROM Master_Pricelist WHERE ID='" & Val(PGrid.CurrentRow.Cells("Unit").Tag) & "'")
                End If
            Case "Weightscale"
                ' Only when the WEIGHTSCALE option is 1 is the typed text evaluated by
                ' Get_Expression and written into Weight.
                If Val(MAINFORM.GENERAL_OPTIONS_1("WEIGHTSCALE")) = 1 Then PGrid.CurrentRow.Cells("Weight").Value = General_Class.Get_Expression(PGrid.CurrentRow.Cells("Weightscale").Value)
            Case "TAX"
                If CGrid.RowCount = 0 Then Exit Sub
                ' TAX and Cess read positions 0, 1 and 2 as ID, name and a value that is kept in
                ' the matching amount cell's Tag.
                PGrid.CurrentRow.Cells("TAX").Tag = CGrid.Rows(0).Cells(0).Value
                PGrid.CurrentRow.Cells("TAX").Value = CGrid.Rows(0).Cells(1).Value
                PGrid.CurrentRow.Cells("TAXAmount").Tag = CGrid.Rows(0).Cells(2).Value
            Case "Cess"
                If CGrid.RowCount = 0 Then Exit Sub
                PGrid.CurrentRow.Cells("Cess").Tag = CGrid.Rows(0).Cells(0).Value
                PGrid.CurrentRow.Cells("Cess").Value = CGrid.Rows(0).Cells(1).Value
                PGrid.CurrentRow.Cells("CessAmount").Tag = CGrid.Rows(0).Cells(2).Value
            Case "Inclrate"
                ' The tooltip keeps a numeric copy of the typed rate; text that is not a number
                ' becomes 0.
                PGrid.CurrentRow.Cells("Inclrate").ToolTipText = Val(PGrid.CurrentRow.Cells("Inclrate").Value)
            Case "Quantity"
                Try
                    ' A unit whose tooltip is "pcs.1" takes whole counts only, so the quantity is
                    ' rounded up: 2.3 becomes 3.
                    If PGrid.CurrentRow.Cells("Unit").ToolTipText.ToLower = "pcs.1" Then
                        PGrid.CurrentRow.Cells(Quantity.Name).Value = Ceiling(Val(PGrid.CurrentRow.Cells(Quantity.Name).Value))
                    End If
                    If MAINFORM.GENERAL_OPTIONS_1("SALESBARCODEDOWN") = 1 Then
                        SendKeys.Send("{Down}")
                        SendKeys.Send("{Left}")
                        ' After the Down key, CurrentCell is set to Barcode when that column is
                        ' visible, otherwise to Product.
                        If Barcode.Visible Then PGrid.CurrentCell = PGrid.CurrentRow.Cells(Barcode.Name) Else PGrid.CurrentCell = PGrid.CurrentRow.Cells(Product.Name)
                    End If
                Catch ex As Exception

                End Try
        End Select
        ' An edit to Inclrate or SalesRate is passed to Grid_Row_Batch_Less as "DiscountRate".
        ' Every other column passes its own name.
        If PGrid.Columns(e.ColumnIndex).Name = "Inclrate" Or PGrid.Columns(e.ColumnIndex).Name = "SalesRate" Then Grid_Row_Batch_Less("DiscountRate", PGrid.CurrentRow.Index) Else Grid_Row_Batch_Less(PGrid.Columns(e.ColumnIndex).Name, PGrid.CurrentRow.Index)
        ' The row total is worked out before the form totals, and then the current cell's row is
        ' checked for errors.
        RowSummations(PGrid.CurrentRow.Index, PGrid.Columns(e.ColumnIndex).Name)
        Summations()
        Check_Error_Grid(PGrid.CurrentCell.RowIndex)

        ' Product and Barcode edits skip KeyEnterMove.
        If PGrid.Columns(e.ColumnIndex).Name <> "Product" And PGrid.Columns(e.ColumnIndex).Name <> "Barcode" Then KeyEnterMove(PGrid.Columns(e.ColumnIndex).Name, True)
        Try
            ' With the TEXTILES option on and the Barcode header reading "itemcode", editing that
            ' column tabs onward. Editing the "#ss" column moves to the next row's first cell only
            ' when the row Tag is non-zero. A missing Tag gives Val 0, so SNO is "0".
            If MAINFORM.GENERAL_OPTIONS_1("TEXTILES") = 1 Then
                Dim HeaderText As String = PGrid.Columns(e.ColumnIndex).HeaderText
                Dim HdrB = PGrid.Columns("Barcode").HeaderText
                Dim SNO As String = Val(PGrid.Rows(e.RowIndex).Tag)
                If HdrB.ToLower = "itemcode" Then
                    If HeaderText.ToLower = "itemcode" Then
                        Try
                            SendKeys.Send("{Tab}")
                            PGrid.Focus()
                        Catch ex As Exception

                        End Try
                    ElseIf HeaderText.ToLower = "#ss" Then
                        Try
                            If SNO <> "0" Then
                                SendKeys.Send("{Down}")
                                SendKeys.Send("{Home}")
                                PGrid.Focus()
                            End If
                        Catch ex As Exception

                        End Try
                    End If
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Doubles single quotes so a value can sit inside a quoted SQL literal: a'b becomes a''b.
    ''' Joining with "" turns Nothing into an empty string.
    ''' </summary>
    Private Function SqlLiteral(ByVal value As Object) As String
        Return ("" & value).Replace("'", "''")
    End Function

    ''' <summary>
    ''' Moves the cursor based on the column header. "*." is tested first, because such a header
    ''' also contains "*". It sends Down and puts the cursor on the new row's Barcode or Product
    ''' cell. A plain "*" jumps to the column Gridenter gives for Str, then sends two Tabs when eNDE
    ''' is True or Left otherwise. A header without "*" does nothing.
    ''' </summary>
    Sub KeyEnterMove(ByVal Str As String, Optional ByVal eNDE As Boolean = False)
        Try
            Dim HeaderText As String = PGrid.Columns(Str).HeaderText
            If HeaderText.Contains("*.") Then
                SendKeys.Send("{DOWN}")
                If Barcode.Visible Then PGrid.CurrentCell = PGrid.Rows(PGrid.NewRowIndex).Cells(Barcode.Name) Else PGrid.CurrentCell = PGrid.Rows(PGrid.NewRowIndex).Cells(Product.Name)
                SendKeys.Send("{LEFT}")
            ElseIf HeaderText.Contains("*") Then
                PGrid.CurrentCell = PGrid.Rows(PGrid.CurrentRow.Index).Cells(Gridenter(Str))
                If eNDE Then
                    SendKeys.Send("{TAB}")
                    SendKeys.Send("{TAB}")
                Else
                    SendKeys.Send("{LEFT}")
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Opens Commissionform with the invoice number, the numeric Pointscustomer Tag and that
    ''' control's text as the caption. The dialog result is not used; the form is disposed and focus
    ''' returns to the grid.
    ''' </summary>
    Private Sub btnincentives_Click(sender As Object, e As EventArgs)
        Try
            Dim bbrand As New Commissionform
            bbrand.vno = TInvoice.Text
            bbrand.PC = Val(Pointscustomer.Tag)
            bbrand.Text = Pointscustomer.Text
            If bbrand.ShowDialog = Windows.Forms.DialogResult.OK Then

            End If
            bbrand.Dispose()
            PGrid.Focus()
        Catch ex As Exception

        End Try
    End Sub

End Class
