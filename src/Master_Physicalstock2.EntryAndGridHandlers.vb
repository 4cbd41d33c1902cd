' The physical stock screen's load and new entry, cancel, line delete, the lines grid's handlers, the relationship
' check, save, delete, re-print, template, clear and view, the party's defaults, edit, the extra amounts, the product
' and batch lines (Grid_Row_Product_Only, Grid_Row_BatchAdd_Only), the close check and the negative stock check.
Partial Public Class Master_Physicalstock2

    ''' <summary>
    ''' Load hands all setup to Master_Sales_Load, which ends in Goto_Edit.
    ''' </summary>
    Private Sub Master_Physicalstock2_Load(sender As Object, e As EventArgs) Handles Me.Load
        Master_Sales_Load(sender, e)
    End Sub

    ''' <summary>
    ''' New and Cancel both reset to a blank voucher through NewSales_Click.
    ''' </summary>
    Private Sub BTNNew_Click(sender As Object, e As EventArgs) Handles BTNNew.Click
        NewSales_Click(sender, e, True, False)
    End Sub

    ''' <summary>
    ''' Cancel discards the lines and header exactly as New does.
    ''' </summary>
    Private Sub CancelStripButton1_Click(sender As Object, e As EventArgs) Handles BTNCancel.Click
        NewSales_Click(sender, e, True, False)
    End Sub

    Private Sub CMSDelete_Click(sender As Object, e As EventArgs) Handles CMSDelete.Click
        Try
            ' Removes the current line from the context menu. A removal that throws, such as of
            ' the empty new row, is ignored. PGrid_RowsRemoved then renumbers the rows and
            ' recomputes the totals.
            PGrid.Rows.RemoveAt(PGrid.CurrentRow.Index)
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' On entering a cell, moves the goldenrod highlight to it and fills CGrid with choices for its
    ''' column. CellEndEdit later takes CGrid's first row as the pick, so both must agree on the
    ''' columns each lookup returns.
    ''' </summary>
    Private Sub PGrid_CellENTER(sender As Object, e As DataGridViewCellEventArgs) Handles PGrid.CellEnter

        PGrid.CurrentCell.Style.SelectionBackColor = Color.Goldenrod

        ' The previous cell's colour is restored only if its row still exists, since rows may have
        ' been removed since it was highlighted.
        If PGrid.Rows.Count > OLDCellRIndex Then
            PGrid.Rows(OLDCellRIndex).Cells(OLDCellCIndex).Style.SelectionBackColor = PGrid.CurrentRow.DefaultCellStyle.SelectionBackColor
        End If
        OLDCellCIndex = PGrid.CurrentCell.ColumnIndex
        OLDCellRIndex = PGrid.CurrentCell.RowIndex

        HeaderIn = False
        Grid_Search_By = "Body"
        Dim Cindex As String = PGrid.Columns(PGrid.CurrentCell.ColumnIndex).Name
        '---------BENEFIT--------------'
        If Cindex = "BENEFIT" Then
            ' Each search is capped by the TOPSEARCH option, and the ID column is hidden from view
            ' while CellEndEdit still reads it.
            CGrid.DataSource = Get_Datatable("Select TOP(" & MAINFORM.GENERAL_OPTIONS_1("TOPSEARCH") & ") MP.ID, MP.Name,MP.Description1, MP.Description2,MP.Description3  From Master_Benefit MP  Where Mp.NAME Like '%" & SqlText(PGrid.CurrentRow.Cells(Cindex).Value) & "%' Order By MP.Name")
            If CGrid.DataSource IsNot Nothing Then
                CGrid.Columns("ID").Visible = False
            End If
        ElseIf Cindex = "Product" Then

            Dim WHERE_ADD As String = ""
            ' The benefit filter applies only when the BENEFIT_SEARCH settings row has VALUE1 1
            ' and the form's BENEFIT_SEARCH is 1. Products must then belong to a benefit whose
            ' name contains the row's BENEFIT text.
            If SingleInteger("SELECT COUNT(*)  FROM General_Settings  WHERE Description ='BENEFIT_SEARCH' AND VALUE1=1", False) = 1 And BENEFIT_SEARCH = 1 Then
                WHERE_ADD = " AND BENEFITNAME In(Select ID From Master_Benefit Where Name Like '%" & SqlText(PGrid.CurrentRow.Cells("BENEFIT").Value) & "%')"
            End If
            CGrid.DataSource = Nothing

            ' Product search needs an exact ShortName match, not a partial one.
            CGrid.DataSource = Get_Datatable("Select TOP(" & MAINFORM.GENERAL_OPTIONS_1("TOPSEARCH") & ") MP.ID,MP.NAME From Master_Product MP  Where (Mp.ShortName='" & SqlText(PGrid.CurrentRow.Cells(Cindex).Value) & "' )" + WHERE_ADD + "  Order By MP.Shortname")

            If CGrid.DataSource IsNot Nothing Then
                CGrid.Columns("ID").Visible = False
            End If
        ElseIf Cindex = "FreeProduct" Then
            CGrid.DataSource = Nothing

            ' Free products match the typed text anywhere in the short name, parent or name, and
            ' their stock is shown as BALANCE.
            CGrid.DataSource = Get_Datatable("Select TOP(" & MAINFORM.GENERAL_OPTIONS_1("TOPSEARCH") & ") MP.ID,MP.NAME,MP.SHORTNAME,MP.PARENT,MP.DESCRIPTION,MP.QUANTITY AS BALANCE  From Master_Product MP  Where (Mp.ShortName Like '%" & SqlText(PGrid.CurrentRow.Cells(Cindex).Value) & "%' Or MP.Parent   Like '%" & SqlText(PGrid.CurrentRow.Cells(Cindex).Value) & "%' OR MP.Name   Like '%" & SqlText(PGrid.CurrentRow.Cells(Cindex).Value) & "%' )  Order By MP.Shortname")
            If CGrid.DataSource IsNot Nothing Then
                CGrid.Columns("ID").Visible = False
            End If
        ElseIf Cindex = "Quantity" Then
            ' Shows this product's last 10 lines in TABLE's body, with voucher date, quantity and
            ' rate, newest first, as a guide for the quantity.
            CGrid.DataSource = Get_Datatable("SELECT Top(10) VNo,(Select convert(nvarchar(20),Date,103) as Date From " & TABLE & "_Header Where VNo=SB.VNo ) As Date,convert(decimal(15,2),Quantity) as Qty,CONVERT(DECIMAL(15,2),PurchaseRate) as Rate FROM " & TABLE & "_Body SB WHERE SB.Product ='" & Val(PGrid.CurrentRow.Cells("Product").Tag) & "' Order By (Select Date From " & TABLE & "_Header Where VNo=SB.VNo ) Desc")
        ElseIf Cindex = LOCATION.Name Then
            Try
                Dim WHERE_STR As String = ""
                Try
                    ' When a batch is chosen, only that batch's stock is counted.
                    If Val(PGrid.CurrentRow.Cells("BatchNo").Tag) <> 0 Then
                        WHERE_STR = " and batchno='" & Val(PGrid.CurrentRow.Cells("BatchNo").Tag) & "'"
                    End If
                Catch ex As Exception

                End Try
                Dim CompanyStr As String = ""
                ' CompanyWise 1 limits the locations to the logged-in company.
                If CompanyWise = 1 Then
                    CompanyStr = " And Company='" & Val(MAINFORM.CompanyName.Tag) & "'"
                End If
                ' Stock per location is receipts minus issues in StockLedger for this product. A
                ' location with no entries shows 0.
                CGrid.DataSource = Get_Datatable("Select ID,Name,IsNull((Select IsNull(sum(Receipt),0)-IsNull(sum(Issued),0) from StockLedger Where Product='" & Val(PGrid.CurrentRow.Cells("Product").Tag) & "'  " & WHERE_STR & "   And Location=MP.ID),0) as Stock From Master_Location MP Where Name Like '%" & SqlText(PGrid.CurrentRow.Cells("Location").Value) & "%' " + CompanyStr)
            Catch ex As Exception

            End Try
        ElseIf Cindex = "Unit" Then
            ' Units come from the product's price-list rows. The column order ID, Name, Qty,
            ' DiscountRate, Purchaserate, MRPRate, Salesrate is what the Unit case in CellEndEdit
            ' reads by position.
            CGrid.DataSource = Get_Datatable("Select TOP(" & MAINFORM.GENERAL_OPTIONS_1("TOPSEARCH") & ") ID,(Select Name From Master_Unit Where ID=P.Unit) As Name,Qty,DiscountRate,Purchaserate ,MRPRate,Salesrate  From  Master_Pricelist P Where ProductName ='" & SqlText(PGrid.CurrentRow.Cells("Product").Tag) & "' And (Select Name From Master_Unit Where ID=P.Unit) LIKE '%" & SqlText(PGrid.CurrentRow.Cells(Cindex).Value) & "%' Order By Name ")
            If CGrid.DataSource IsNot Nothing Then
                CGrid.Columns("ID").Visible = False
            End If
        ElseIf Cindex = "TAX" Then
            ' Tax accounts are type 50. Names starting with the typed text come first, then other
            ' names containing it: typing "GST" lists "GST 5%" before "IGST 18%".
            CGrid.DataSource = Get_Datatable("With T As (Select TOP(" & MAINFORM.GENERAL_OPTIONS_1("TOPSEARCH") & ") ROW_NUMBER () Over (Order By Name) as TID, ID,Name,TaxRate From Master_Account Where AccountType=50 And Name Like '%" & SqlText(PGrid.CurrentRow.Cells(Cindex).Value) & "%' ) Select ID,Name,TaxRate From T Where Name Like '" & SqlText(PGrid.CurrentRow.Cells(Cindex).Value) & "%' Union All Select ID,Name,TaxRate From T Where ID Not In (Select ID From T Where Name Like '" & SqlText(PGrid.CurrentRow.Cells(Cindex).Value) & "%')")
            If CGrid.DataSource IsNot Nothing Then
                CGrid.Columns("ID").Visible = False
            End If
        Else
            ' Other columns have no lookup, so the choice grid is emptied.
            CGrid.Columns.Clear()
        End If
    End Sub

    ''' <summary>
    ''' Ends an edit. Lookup columns take the pick from CGrid, then the batch fields, row totals,
    ''' voucher totals and row errors are recomputed in that order. Cases that Exit Sub skip these
    ''' steps.
    ''' </summary>
    Private Sub PGrid_CellEndEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles PGrid.CellEndEdit
        ' Flag read by PGrid_KeyDown: the next Enter sends one Left key and clears the flag.
        C_E_i_t = 1
        HeaderIn = False
        Grid_Search_By = "Body"
        Clear_Un_Releted_GridValue(e.RowIndex, e.ColumnIndex, "E")
        Select Case PGrid.Columns(e.ColumnIndex).Name
            Case "BENEFIT"
                ' Lookup columns take CGrid's current or first row, which CellEnter filled from
                ' the typed text.
                PGrid.CurrentRow.Cells("BENEFIT").Tag = CGrid.CurrentRow.Cells("ID").Value
                PGrid.CurrentRow.Cells("BENEFIT").Value = CGrid.CurrentRow.Cells("Name").Value
            Case "Barcode"
                If BARCODESEARCH(PGrid.CurrentRow.Cells("Barcode").Value, "Grid") = True Then
                    SendKeys.Send("{Left}")
                Else
                    SendKeys.Send("{Left}")
                End If
            Case "Product"
                ' With no matching product, the row is emptied, the product cleared and the cursor
                ' sent back.
                If CGrid.RowCount = 0 Then
                    Grid_Row_Clear(PGrid.CurrentRow.Index)
                    PGrid.CurrentRow.Cells("Product").Value = ""
                    PGrid.CurrentRow.Cells("Product").Tag = ""
                    SendKeys.Send("{Left}")
                    Exit Sub
                End If
                PGrid.CurrentRow.Cells("Product").Tag = CGrid.Rows(0).Cells("ID").Value
                PGrid.CurrentRow.Cells("Product").Value = CGrid.Rows(0).Cells("Name").Value
                PGrid.CurrentRow.Cells("Location").Value = General_Class.SingleString("Select Name From Master_Location Where ID=(Select Location From Master_Product Where ID='" & Replace(Convert.ToString(PGrid.CurrentRow.Cells("Product").Tag), "'", "''") & "')")
                ' The save stores the location the row's Tag holds: the product's own location shown here.
                PGrid.CurrentRow.Cells("Location").Tag = Val(Sql_Scalar("Select Location From Master_Product Where ID=@P0", Val(PGrid.CurrentRow.Cells("Product").Tag)))
                ' The row Tag becomes the product's Batch flag: 1 for batch products, 0 for the
                ' rest.
                PGrid.CurrentRow.Tag = General_Class.SingleInteger("Select Batch From Master_Product Where ID='" & Replace(Convert.ToString(PGrid.CurrentRow.Cells("Product").Tag), "'", "''") & "'", False)
                PGrid.CurrentRow.Cells("Weightscale").Tag = General_Class.SingleInteger("Select Weightscale From Master_Product Where ID='" & Replace(Convert.ToString(PGrid.CurrentRow.Cells("Product").Tag), "'", "''") & "'", False)
                If PGrid.CurrentRow.Tag = 1 Then
                    ' For batch products the batch dialog opens unless the Purchase_KeyDN setting
                    ' is on. When BATCHSEARCH returns False, the batch cells and row are cleared
                    ' and the cursor goes back.
                    If CBool(My.Settings.Purchase_KeyDN) = False Then
                        If BATCHSEARCH("SELECT", CInt(Val(PGrid.CurrentRow.Cells("Product").Tag)), "Grid") = False Then
                            PGrid.CurrentRow.Cells("BatchNO").Value = ""
                            PGrid.CurrentRow.Cells("BatchNO").Tag = ""
                            Check_Error_Grid(PGrid.CurrentRow.Index)
                            Grid_Row_Clear(PGrid.CurrentRow.Index)
                            SendKeys.Send("{Left}")
                            Exit Sub
                        End If
                    End If
                End If
                ' A non-batch product gets batch "BASE" with Tag 0. The row is cleared of the
                ' previous product's values, then reloaded from the product.
                If PGrid.CurrentRow.Tag = 0 Then
                    PGrid.CurrentRow.Cells("BatchNO").Value = "BASE"
                    PGrid.CurrentRow.Cells("BatchNO").Tag = 0
                    Grid_Row_Clear(PGrid.CurrentRow.Index)
                    Grid_Row_Product_Only(PGrid.CurrentRow.Index, "Grid", PGrid.CurrentRow.Cells("Product").Tag)
                End If
            Case "FreeProduct"
                If CGrid.RowCount = 0 Then
                    PGrid.CurrentRow.Cells("FreeProduct").Value = ""
                    PGrid.CurrentRow.Cells("FreeProduct").Tag = ""
                    Exit Sub
                End If
                ' The free product takes only its ID and name. Exit Sub skips the totals, since no
                ' priced cell changed.
                PGrid.CurrentRow.Cells("FreeProduct").Tag = CGrid.Rows(0).Cells("ID").Value
                PGrid.CurrentRow.Cells("FreeProduct").Value = CGrid.Rows(0).Cells("Name").Value
                Exit Sub
            Case "Unit"
                If CGrid.RowCount = 0 Then
                    Exit Sub
                End If
                ' Reads the Unit lookup by position: 0 is the price-list ID, 1 the unit name, 2
                ' the pack size.
                PGrid.CurrentRow.Cells("Unit").Tag = CGrid.Rows(0).Cells(0).Value
                PGrid.CurrentRow.Cells("Unit").Value = CGrid.Rows(0).Cells(1).Value
                PGrid.CurrentRow.Cells("UnitQty").Tag = CGrid.Rows(0).Cells(2).Value
                ' Only non-batch rows take the unit's rates; batch rows keep the batch's rates.
                If PGrid.CurrentRow.Tag = 0 Then
                    PGrid.CurrentRow.Cells("DiscountRate").Value = CGrid.Rows(0).Cells(3).Value
                    PGrid.CurrentRow.Cells("Purchaserate").Value = CGrid.Rows(0).Cells("PurchaseRate").Value
                    PGrid.CurrentRow.Cells("Salesrate").Value = CGrid.Rows(0).Cells("Salesrate").Value
                    PGrid.CurrentRow.Cells("MRPRate").Value = CGrid.Rows(0).Cells(5).Value
                    PGrid.CurrentRow.Cells("FreeProduct").Tag = CGrid.Rows(0).Cells("FP").Value
                    PGrid.CurrentRow.Cells("FreeProduct").Value = General_Class.SingleString("Select Name From Master_Product Where ID='" & Replace(Convert.ToString(CGrid.Rows(0).Cells("fp").Value), "'", "''") & "'")
                    PGrid.CurrentRow.Cells("FreeProductQty").Tag = Val(CGrid.Rows(0).Cells("FPQty").Value)
                End If


            Case "Weightscale"
                ' With the WEIGHTSCALE option at 1, the typed Weightscale text is evaluated by
                ' General_Class.Get_Expression into Weight.
                If Val(MAINFORM.GENERAL_OPTIONS_1("WEIGHTSCALE")) = 1 Then
                    PGrid.CurrentRow.Cells("Weight").Value = General_Class.Get_Expression(PGrid.CurrentRow.Cells("Weightscale").Value)
                End If
            Case "TAX"
                If CGrid.RowCount = 0 Then
                    Exit Sub
                End If
                ' Tax lookup by position: 0 is the account ID, 1 the name, 2 the rate, which goes
                ' into TAXAmount.Tag.
                PGrid.CurrentRow.Cells("TAX").Tag = CGrid.Rows(0).Cells(0).Value
                PGrid.CurrentRow.Cells("TAX").Value = CGrid.Rows(0).Cells(1).Value
                PGrid.CurrentRow.Cells("TAXAmount").Tag = CGrid.Rows(0).Cells(2).Value
            Case "Inclrate"
                ' The Inclrate tooltip keeps the numeric value of what was typed.
                PGrid.CurrentRow.Cells("Inclrate").ToolTipText = Val(PGrid.CurrentRow.Cells("Inclrate").Value)
            Case "TotalWeight"
                Try
                    ' Weight per unit is total weight divided by quantity: 12 over 4 gives 3.
                    PGrid.CurrentRow.Cells(Weight.Name).Value = Val(PGrid.CurrentRow.Cells("TotalWeight").Value) / PGrid.CurrentRow.Cells(Quantity.Name).Value
                Catch ex As Exception
                End Try


        End Select
        ' Runs for every column case that did not exit above.
        Grid_Row_Batch_Less(PGrid.Columns(e.ColumnIndex).Name)
        RowSummations(PGrid.CurrentRow.Index, PGrid.Columns(e.ColumnIndex).Name)
        Summations("")
        Check_Error_Grid(PGrid.CurrentCell.RowIndex)
    End Sub

    Private Sub PGrid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles PGrid.KeyDown
        ' Any key in the grid makes the body the search target.
        HeaderIn = False
        Grid_Search_By = "Body"
        TAB_Enter_By = True
        If e.KeyCode = Keys.Delete Then
            Try
                ' After Delete, the voucher totals are recomputed.
                Summations("")
            Catch ex As Exception
            End Try
        ElseIf e.KeyCode = Keys.Enter Then
            ' After an edit ended, one Left key is sent on Enter; the flag is then cleared so
            ' later Enters are not affected.
            If C_E_i_t = 1 Then
                SendKeys.Send("{Left}")
                C_E_i_t = 0
            End If
        End If
        If e.KeyCode = Keys.Enter Then
            Try
                ' Enter on an empty Barcode or Product cell also sends Left.
                If PGrid.Columns(PGrid.CurrentCell.ColumnIndex).Name.ToLower = "barcode" Or PGrid.Columns(PGrid.CurrentCell.ColumnIndex).Name.ToLower = "product" Then
                    If PGrid.CurrentCell.Value = "" Then
                        SendKeys.Send("{Left}")
                    End If
                End If
            Catch ex As Exception

            End Try
        End If
    End Sub

    ''' <summary>
    ''' After a removal, the totals are recomputed and the row headers renumbered 1 to n to match
    ''' positions.
    ''' </summary>
    Private Sub PGrid_RowsRemoved(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewRowsRemovedEventArgs) Handles PGrid.RowsRemoved
        HeaderIn = False
        Grid_Search_By = "Body"
        Summations("")
        For i = 0 To PGrid.Rows.Count - 1
            PGrid.Rows(i).HeaderCell.Value = (i + 1).ToString
        Next
    End Sub

    Private Sub PGrid_RowsAdded(sender As Object, e As DataGridViewRowsAddedEventArgs) Handles PGrid.RowsAdded
        HeaderIn = False
        ' In DataView mode all rows are renumbered. Otherwise only the added row and the empty new
        ' row get numbers: a row added at index 4 shows "5".
        If DataView = True Then
            For i = 0 To PGrid.Rows.Count - 1
                PGrid.Rows(i).HeaderCell.Value = (i + 1).ToString
            Next
        Else
            PGrid.Rows(e.RowIndex).HeaderCell.Value = (e.RowIndex + 1).ToString
            If PGrid.Rows.Count > 1 Then PGrid.Rows(PGrid.NewRowIndex).HeaderCell.Value = (PGrid.NewRowIndex + 1).ToString
        End If
    End Sub

    ''' <summary>
    ''' CGrid rows are renumbered 1 to n whenever rows are added.
    ''' </summary>
    Private Sub CGrid_RowsAdded(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewRowsAddedEventArgs) Handles CGrid.RowsAdded
        For i = 0 To CGrid.Rows.Count - 1
            CGrid.Rows(i).HeaderCell.Value = (i + 1).ToString
        Next
    End Sub

    ''' <summary>
    ''' When EditMode is "VIEW", Goto_Edit opens the voucher in EditVNo once, then clears both
    ''' fields.
    ''' </summary>
    Private EditMode As String = ""
    Private EditVNo As String = ""

    ''' <summary>
    ''' True only when an account is present (or its box is hidden), no line has an error text, and
    ''' a real line exists. The account failure shows no message of its own.
    ''' </summary>
    Function Check_Relationship() As Boolean
        ' DBNull, Nothing and "Null" are all normalised to 0 before the numeric test below.
        If IsDBNull(TAccount.Tag) Then TAccount.Tag = 0

        PricelistS = "STANDARD"
        If TAccount.Tag Is Nothing Then TAccount.Tag = 0
        If TAccount.Tag.ToString = "Null" Then TAccount.Tag = 0

        ' Both sides of Or are evaluated, so a blank name fails even with a non-zero Tag.
        If TAccount.Tag = 0 Or TAccount.Text.Replace(" ", "") = "" Then
            If Not TAccount.Visible Then
                ' A hidden box is marked "Null" and the row checks still run; the next call resets
                ' the Tag to 0.
                TAccount.Tag = "Null"
            Else
                ' TAccount_Click runs when the typed name's ID equals the Tag; the check fails
                ' either way.
                If SingleInteger("Select ID From Master_Account Where Name='" & TAccount.Text.Replace("'", "''") & "'", False) = Val(TAccount.Tag) Then
                    TAccount_Click(Nothing, Nothing)
                End If
                Return False
            End If
        End If

        ' Count - 2 skips the empty new row at the bottom.
        For i As Integer = 0 To PGrid.Rows.Count - 2
            If PGrid.Rows(i).ErrorText <> "" Then
                MsgBox("Error In " & (i + 1) & " Row.")
                Return False
            End If
        Next


        ' A RowCount of 1 is only the new row, so the save stops.
        If PGrid.RowCount - 1 = 0 Or PGrid.RowCount = 0 Then MsgBox("No Rows Found") : Return False
        Return True
    End Function

    ''' <summary>
    ''' The user and company come from MAINFORM, Template arranges the columns, the grid and header
    ''' are cleared, and Goto_Edit last picks view or new.
    ''' </summary>
    Private Sub Master_Sales_Load(sender As Object, e As EventArgs)
        Try
            ' "PURCHASE_201" yields "purchase"; a failure keeps the earlier TransactionType.
            TransactionType = Salestype.Text.Split("_")(0).ToLower()
        Catch ex As Exception

        End Try
        BTN_Local_UserID.Tag = Val(MAINFORM.Username.Tag)
        BTN_Local_UserID.Text = MAINFORM.Username.Caption
        BTN_Local_CompanyID.Tag = Val(MAINFORM.CompanyName.Tag)
        BTN_Local_CompanyID.Text = MAINFORM.CompanyName.Caption
        ' The empty new row must stay, because the row-count checks and the close check count it.
        PGrid.AllowUserToAddRows = True
        Template()
        Footerclear()
        HeaderClear()
        PGrid.RowTemplate.Height = MAINFORM.GENERAL_OPTIONS_1("GRID_ROW_HEIGHT")
        Goto_Edit(sender, e)
    End Sub

    ''' <summary>
    ''' Handles both Save and Print. In NEW mode a voucher number comes from InvoiceID before the
    ''' checks. The screen resets only when SaveHeader returns True, so a failed save keeps the
    ''' entry for another try.
    ''' </summary>
    Private Sub BTNSave_Click(sender As Object, e As EventArgs) Handles BTNSave.Click, BTNPrint.Click
        If Mode = "NEW" Then
            TInvoice.Text = InvoiceID(Salestype.Text, TABLE & "_Header", "", "", 0, "", "")
        End If
        If Check_Relationship() = False Then
            Exit Sub
        End If


        Dim Donotclear As Boolean = SaveHeader()
        ' The button name without its first three letters decides printing: "BTNPrint" gives
        ' "PRINT", "BTNSave" gives "SAVE".
        Dim CurrentButton As String = sender.Name.ToString.Substring(3).ToUpper

        If Donotclear = True Then

            If CurrentButton = "PRINT" Then
                Set_PrintInfo(Salestype.Text, TInvoice.Text, False, "", 0, "")
            End If

            ' An SMS is sent for each successful save, printed or not, with the current Action.
            Send_sms(Salestype.Text, Action, TInvoice.Text)


            Footerclear()


            NewSales_Click(sender, e, True, False)


        End If


    End Sub

    ''' <summary>
    ''' Runs only while the button is shown, which NewSales_Click turns off. It needs the password
    ''' of an ADMIN or MANAGER user and a Yes. Body lines are deleted first, and the header only if
    ''' that succeeded.
    ''' </summary>
    Private Sub DELETEStripButton1_Click(sender As Object, e As EventArgs) Handles BTNDELETE.Click
        If BTNDELETE.Visible = False Then Exit Sub
        Dim Deleted As Boolean = False
        If PASSWORDFORM.ShowDialog = Windows.Forms.DialogResult.OK Then
            If SingleInteger("select Count(*) from Master_User Where UserType IN ('ADMIN','MANAGER') And Password='" + SqlText(PASSWORDFORM.TextBox1.Text) + "'", False) <> 0 Then

                If MsgBox("Confirm To Delete This " + TInvoice.Text + " Voucher?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then


                    Deleted = Cmd_Execute("Delete From " & TABLE & "_Body Where VNo='" + SqlText(TInvoice.Text) & "'")
                    If Deleted Then Deleted = Cmd_Execute("Delete From " & TABLE & "_Header Where VNo='" + SqlText(TInvoice.Text) & "'")

                    If Deleted Then
                        MsgBox("Deleted Successfully")
                        NewSales_Click(sender, e, True, False)
                    Else
                        MsgBox("Try Again! Failed")
                    End If
                End If
            Else
                ' A wrong password also resets the screen to a new entry.
                MsgBox("Wrong Password! Can't Delete It")
                NewSales_Click(sender, e, True, False)
            End If
        End If
    End Sub

    Private Sub RePrintToolStripButton1_Click(sender As Object, e As EventArgs) Handles BTNReprint.Click
        If BTNReprint.Visible = False Then Exit Sub
        Set_PrintInfo(Salestype.Text, TInvoice.Text, False, "", 0, "")

    End Sub

    ''' <summary>
    ''' Stores the column layout for this voucher type. A column not yet listed gets a new
    ''' GridAdjustment row; an existing one has only its width updated. The width saved is
    ''' FillWeight, which Template reads back into both Width and FillWeight.
    ''' </summary>
    Private Sub SaveTemplate_Click(sender As Object, e As EventArgs) Handles BTNSaveTemplate.Click
        Dim Success As Boolean = True
        Dim W As Integer = 0
        For i As Integer = 0 To PGrid.Columns.Count - 1
            If SingleInteger("Select Count(*) From GridAdjustment Where Field='" & SqlText(PGrid.Columns(i).Name) & "' And GridName='" & SqlText(Salestype.Text) & "'", False) = 0 Then
                Try
                    W = CInt(PGrid.Columns(i).FillWeight)
                Catch ex As Exception
                    W = 0
                End Try

                ' Success is ANDed per column, so one failure is reported while the remaining
                ' columns are still saved.
                Success = Cmd_Execute("Insert Into GridAdjustment(GridName,Field,Width,LabelName,Visiblity,Display_at)" & _
                                        "Values('" & SqlText(Salestype.Text) & "','" & SqlText(PGrid.Columns(i).Name) & "','" & W & "','" & _
                                        SqlText(PGrid.Columns(i).HeaderText) & "','" & PGrid.Columns(i).Visible & "','" & PGrid.Columns(i).DisplayIndex & "')") And Success

            Else
                Try
                    W = CInt(PGrid.Columns(i).FillWeight)
                Catch ex As Exception
                    W = 0
                End Try
                Success = Cmd_Execute("Update GridAdjustment Set Width='" & W & "'" & _
                                       " Where Field='" & SqlText(PGrid.Columns(i).Name) & "' And GridName='" & SqlText(Salestype.Text) & "'") And Success
            End If
        Next
        If Success = True Then
            MsgBox("Template Saved")
        Else
            MsgBox("Try Again! Failed")
        End If
    End Sub

    Public Sub Footerclear()

        ' AllowUserToAddRows keeps the empty new row after the clear, which is the state the close
        ' check accepts.
        PGrid.Rows.Clear()

        QuantityLBL.Text = 0
        TInvoice.Text = ""
    End Sub

    Public Sub HeaderClear()
        TAccount.Text = ""
        ' Tag "0" leads Account_Default_Values to fall back to the default party.
        TAccount.Tag = "0"

    End Sub

    ''' <summary>
    ''' Hides every column, then shows and orders, by Display_At, those that GridAdjustment lists
    ''' for this voucher type. A listed field missing from the grid fails in its own Try and is
    ''' skipped.
    ''' </summary>
    Sub Template()
        For i As Integer = 0 To PGrid.ColumnCount - 1
            PGrid.Columns(i).Visible = False
        Next
        Dim Dt As New DataTable
        PGrid.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        CGrid.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        Dt = Get_Datatable("Select Field,Width,ISNull(Visiblity,'True') As Visiblity,LabelName,Display_At,Readonlyfield From GridAdjustment Where GridName='" & SqlText(Salestype.Text) & "' Order By Display_At")
        For i As Integer = 0 To Dt.Rows.Count - 1
            Try
                PGrid.Columns(Dt.Rows(i)(0)).Width = Val(Dt.Rows(i)(1))
                PGrid.Columns(Dt.Rows(i)(0)).Visible = Dt.Rows(i)(2)
                PGrid.Columns(Dt.Rows(i)(0)).HeaderText = Dt.Rows(i)(3)
                PGrid.Columns(Dt.Rows(i)(0)).DisplayIndex = Val(Dt.Rows(i)(4))
                PGrid.Columns(Dt.Rows(i)(0)).SortMode = DataGridViewColumnSortMode.NotSortable
                PGrid.Columns(Dt.Rows(i)(0)).FillWeight = Val(Dt.Rows(i)(1))
            Catch ex As Exception

            End Try
            Try
                ' A Readonlyfield of "true" or "1" locks the column; other values leave it
                ' unchanged.
                If Dt.Rows(i)("Readonlyfield").ToString().ToLower = "true" Or Dt.Rows(i)("Readonlyfield").ToString().ToLower = "1" Then
                    PGrid.Columns(Dt.Rows(i)(0)).ReadOnly = True
                End If
            Catch ex As Exception

            End Try
            Try
                ' These options are read inside the loop, so with no GridAdjustment rows they keep
                ' their earlier values.
                LOCATION_WISE_STOCK_MAINTAIN = Val(MAINFORM.GENERAL_OPTIONS_1("LOCATION_WISE_STOCK_MAINTAIN"))
            Catch ex As Exception

            End Try
            Try
                CompanyWise = MAINFORM.GENERAL_OPTIONS_1("Companywise")
            Catch ex As Exception

            End Try


        Next
    End Sub

    ''' <summary>
    ''' ViewData is reset before VIEWRowAdd loads voucher TInvoice.Text from TABLE.
    ''' </summary>
    Public Sub ViewDataInfo()
        ViewData = False
        VIEWRowAdd(TABLE, TInvoice.Text, "")
    End Sub

    Sub Accountinfor()
        Try
            Try
                ' A missing or 0 Tag becomes the first type-1 account by name; failures are
                ' ignored and the lookups still run.
                If TAccount.Tag Is Nothing Then TAccount.Tag = SingleInteger("Select Top(1) Id From Master_Account Where AccountType=1  Order By Name", False)
                If Val(TAccount.Tag) = 0 Then TAccount.Tag = SingleInteger("Select Top(1) Id From Master_Account Where AccountType=1  Order By Name", False)
            Catch ex As Exception

            End Try
            ' Rebuilt as three lines: name, full name with address, phone with city.
            LAcccountinformation.Text = ""
            LAcccountinformation.Text += SingleString("Select Name  from Master_Account Where ID='" & Val(TAccount.Tag.ToString) & "'") + vbNewLine
            LAcccountinformation.Text += SingleString("Select FullName +','+Address1  from Master_Account where ID ='" & Val(TAccount.Tag.ToString) & "'") + vbNewLine
            LAcccountinformation.Text += SingleString("Select Phone1 +','+City  from Master_Account where ID ='" & Val(TAccount.Tag.ToString) & "'") + vbNewLine
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Any party that is not type 1, or none, is replaced by the first type-1 account from
    ''' Accountinfor, and its name is shown.
    ''' </summary>
    Sub Account_Default_Values()
        If SingleInteger("Select AccountType From Master_Account Where ID='" & TAccount.Tag & "'", False) <> 1 Then
            TAccount.Tag = 0
            Accountinfor()
            TAccount.Text = SingleString("Select Name From Master_Account Where ID='" & TAccount.Tag & "'")
        End If
    End Sub

    ''' <summary>
    ''' Hides delete and re-print, sets NEW mode and today's date, clears lines and header, then
    ''' chooses the default party.
    ''' </summary>
    Private Sub NewSales_Click(sender As Object, e As EventArgs, Optional End_Of_Sales As Boolean = True, Optional ManualVNo As Boolean = False)
        BTNDELETE.Visible = False
        BTNReprint.Visible = False
        Mode = "NEW"

        TDate.Text = Format(Now, "dddd,  dd , MMMM,  yyyy")
        DateValue = Now

        Footerclear()
        HeaderClear()
        Account_Default_Values()
    End Sub

    Public Sub Goto_Edit(ByVal sender As Object, ByVal e As System.EventArgs)

        ' "VIEW" in AccessibleName opens the voucher whose number is in AccessibleDescription.
        If Me.AccessibleName = "VIEW" Then
            TInvoice.Text = Me.AccessibleDescription
            Mode = "VIEW"
            Call ViewDataInfo()
        Else
            If EditMode = "VIEW" Then

                TInvoice.Text = EditVNo
                Mode = "VIEW"
                Call ViewDataInfo()
                EditMode = ""
                EditVNo = ""
            Else
                NewSales_Click(sender, e, True, False)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Fills the current row's other-cost rates, deduction and cess; inclamount is not read.
    ''' Separate catches keep one failing block from stopping the rest.
    ''' </summary>
    Sub Extraamount(ByVal inclamount As Decimal)
        Dim Taxamount, TaxPerc As Decimal

        Dim Rate As Decimal = PGrid.CurrentRow.Cells("Purchaserate").Value

        Dim Multiplier As Decimal = PGrid.CurrentRow.Cells("UnitQty").Value
        Dim Weight As Decimal = 1

        ' Only weight-scale products use the weight, and values of 0 or below become 1.
        If Val(PGrid.CurrentRow.Cells("Weightscale").Tag) = 1 Then
            Weight = Val(PGrid.CurrentRow.Cells("weight").Value)
        End If
        If Weight <= 0 Then
            Weight = 1
        End If

        ' Rate 20 on UnitQty 36 gives an Amount of 720.
        Dim Amount As Decimal = Rate * Multiplier
        Try
            Taxamount = Val(PGrid.CurrentRow.Cells("othercostamount2").Value)
            PGrid.CurrentRow.Cells("othercostamount2").Value = Taxamount
            ' 36 on 720 gives 5.00 percent. A zero Amount throws in Decimal division and the rate
            ' cell is left as it was.
            TaxPerc = (Taxamount * 100) / Amount
            PGrid.CurrentRow.Cells("othercostrate2").Value = Math.Round(TaxPerc, 2)
        Catch ex As Exception

        End Try
        Try


            Taxamount = Val(PGrid.CurrentRow.Cells("othercostamount1").Value)
            PGrid.CurrentRow.Cells("othercostamount1").Value = Taxamount
            TaxPerc = (Taxamount * 100) / Amount
            PGrid.CurrentRow.Cells("othercostrate1").Value = TaxPerc

        Catch ex As Exception

        End Try
        Try


            TaxPerc = Val(PGrid.CurrentRow.Cells("deductionrate1").Value)
            PGrid.CurrentRow.Cells("deductionrate1").Value = TaxPerc
            ' The deduction rate is applied to ShortCalculation's taxable amount: 2 percent of 500
            ' is 10.
            Dim TaxableAmount As Decimal = ShortCalculation(PGrid.CurrentRow.Index)
            Taxamount = TaxableAmount * (TaxPerc / 100)
            PGrid.CurrentRow.Cells("deductionamount1").Value = Taxamount

        Catch ex As Exception

        End Try
        ''''''''''''''''CESS'''''''''''''''''''
        Try

            TaxPerc = Val(PGrid.CurrentRow.Cells("CessRate").Value)

            PGrid.CurrentRow.Cells("CessRate").Value = TaxPerc

            ' Rate 20 at 1 percent cess on 36 units of weight 1 gives 7.2.
            Taxamount = (Rate * (TaxPerc / 100)) * (Multiplier * Weight)


            PGrid.CurrentRow.Cells("Cessamount").Value = Taxamount


        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Clears all line cells except the product. A row Tag of 0 (no batches) keeps "BASE" as the
    ''' batch number.
    ''' </summary>
    Sub Grid_Row_Clear(ByVal RN As Integer)
        PGrid.Rows(RN).Cells("Package").Value = ""
        PGrid.Rows(RN).Cells("BatchNO").Value = ""
        If PGrid.Rows(RN).Tag = 0 Then
            PGrid.Rows(RN).Cells("BatchNO").Value = "BASE"
        End If
        PGrid.Rows(RN).Cells("Quantity").Value = 0
        PGrid.Rows(RN).Cells("UnitQty").Value = 0
        PGrid.Rows(RN).Cells("UnitQty").Tag = 0
        PGrid.Rows(RN).Cells("Unit").Value = ""
        PGrid.Rows(RN).Cells("Unit").Tag = ""
        PGrid.Rows(RN).Cells("SalesRate").Value = ""
        PGrid.Rows(RN).Cells("MRPRate").Value = ""
        PGrid.Rows(RN).Cells("Code").Value = ""
        PGrid.Rows(RN).Cells("PurchaseRate").Value = 0
        PGrid.Rows(RN).Cells("DiscountAmount").Value = 0
        PGrid.Rows(RN).Cells("DiscountRate").Value = 0
        PGrid.Rows(RN).Cells("TaxAmount").Value = 0
        PGrid.Rows(RN).Cells("Tax").Value = ""
        PGrid.Rows(RN).Cells("Tax").Tag = ""
        PGrid.Rows(RN).Cells("FreeProduct").Value = ""
        PGrid.Rows(RN).Cells("FreeProduct").Tag = ""
        PGrid.Rows(RN).Cells("FreeProductQty").Value = 0
        PGrid.Rows(RN).Cells("Gross").Value = 0
        PGrid.Rows(RN).Cells("NetAmount").Value = 0
        PGrid.Rows(RN).Cells("OrderDeliveryVNo").Value = ""
        PGrid.Rows(RN).Cells("Variance").Value = 0
        PGrid.Rows(RN).Cells("Remarks1").Value = 0
        PGrid.Rows(RN).Cells("BExpiryDate").Value = ""
        PGrid.Rows(RN).Cells("BDescription").Value = ""
        PGrid.Rows(RN).Cells("BMFRDate").Value = ""

    End Sub

    Public Sub Grid_Row_Product_Only(ByVal I As Integer, Optional ByVal Indexfrom As String = "", Optional ByVal ProductID As String = "")
        Try
            DT = General_Class.Get_Datatable("Select ID as Product,Name,Parent,Package ,IsNull(InclRate,0) As InclRate ,IsNull(Weightscale,0) As Weightscale,DiscountRate,MRP,SalesRate ,Tax,PurchaseRate ,0 as Code,IsNull((Select Freeproductqty from Master_PriceList Where ID=MP.DefaultUnit),0) As Freeproductqty from Master_Product mp Where ID='" & Replace(ProductID, "'", "''") & "' ")
            Dim UNITID As Integer
            Dim PRATE, DRATE, UQTY, DisAmount As Decimal
            Dim I1 As Integer
            If DT.Rows.Count = 0 Then Exit Sub


            If Indexfrom = "Grid" And ProductID = "" Then
                ProductID = PGrid.Rows(I).Cells("Product").Tag
                If NEGATIVESTOCK("MASTER_PRODUCT", ProductID) = False Then Exit Sub
            ElseIf Indexfrom = "Grid" And I = 0 And (Not ProductID = "") Then
                I = PGrid.CurrentRow.Index
                If TABLE = "PURCHASERETURN" Then
                    If NEGATIVESTOCK("MASTER_PRODUCT", ProductID) = False Then Exit Sub
                End If
            End If

            PGrid.CurrentCell = PGrid.Rows(I).Cells("Product")
            PGrid.Rows(I).Cells("Product").Tag = DT.Rows(0)("Product")
            PGrid.Rows(I).Cells("BALANCEQTY").Value = General_Class.SingleDouble("Select Quantity From Master_Product Where ID='" & DT.Rows(0)("Product") & "'")
            PGrid.Rows(I).Cells("Company").Value = DT.Rows(0)("Parent")
            PGrid.Rows(I).Cells("Product").Value = DT.Rows(0)("Name")
            PGrid.Rows(I).Cells("Package").Value = DT.Rows(0)("Package")
            PGrid.Rows(I).Cells("Code").Value = DT.Rows(0)("Code")
            PGrid.Rows(I).Tag = General_Class.SingleInteger("Select  Batch From Master_Product Where ID='" & DT.Rows(0)("Product") & "'", False)
            PGrid.Rows(I).Cells("Weightscale").Tag = General_Class.SingleInteger("Select Weightscale From Master_Product Where ID='" & DT.Rows(0)("Product") & "'", False)
            PGrid.Rows(I).Cells("inclrate").Tag = General_Class.SingleInteger("Select inclrate From Master_Product Where ID='" & DT.Rows(0)("Product") & "'", False)

            ' The Batch flag 0 gives "BASE"; batch products wait for a batch.
            If PGrid.Rows(I).Tag = 0 Then PGrid.Rows(I).Cells("BatchNO").Value = "BASE" Else PGrid.Rows(I).Cells("BatchNO").Value = ""
            ' Only weight-scale products can edit Weight; others get 0 in a read-only cell.
            If PGrid.Rows(I).Cells("Weightscale").Tag = 0 Then PGrid.Rows(I).Cells("Weight").ReadOnly = True : PGrid.Rows(I).Cells("Weight").Value = 0 Else PGrid.Rows(I).Cells("Weight").ReadOnly = False

            PGrid.Rows(I).Cells("UnitQty").Tag = General_Class.SingleDouble("Select Qty from  Master_Pricelist Where  ID=( Select DefaultUnit from Master_Product Where ID ='" & DT.Rows(0)("Product") & "')")
            ' A quantity already there is kept; otherwise DefaultQty is used, falling back to 1.
            If Val(PGrid.Rows(I).Cells("Quantity").Value) = 0 Then
                PGrid.Rows(I).Cells("Quantity").Value = General_Class.SingleDouble("Select DefaultQty from Master_Product Where ID ='" & DT.Rows(0)("Product") & "'")
                If Val(PGrid.Rows(I).Cells("Quantity").Value) = 0 Then PGrid.Rows(I).Cells("Quantity").Value = 1
            End If

            ' Quantity 3 with pack size 12 gives a UnitQty of 36.
            PGrid.Rows(I).Cells("UnitQty").Value = PGrid.Rows(I).Cells("Quantity").Value * PGrid.Rows(I).Cells("UnitQty").Tag
            UNITID = General_Class.SingleInteger("Select DefaultUnit from Master_Product Where ID ='" & DT.Rows(0)("Product") & "'", False)

            Dim DT1 As New DataTable

            PGrid.Rows(I).Cells("Unit").Value = General_Class.SingleString("Select (Select NAME From Master_Unit Where ID=P.Unit) from  Master_Pricelist P Where  ID=" & UNITID)
            PGrid.Rows(I).Cells("Unit").Tag = UNITID

            DT1 = General_Class.Get_Datatable("Select IsNull(SalesRate,0) As SalesRate,IsNull(SalesRate1,0) as SalesRate1,IsNull(SalesRate2,0) As SalesRate2,IsNull(SalesRate3,0) As SalesRate3,IsNull(PurchaseRate,0) As PurchaseRate,IsNull(MRPRate,0) AS MRPRate,IsNull(DiscountRate,0) AS DiscountRate,IsNull(Freeproduct,0) AS Freeproduct  From Master_PriceList Where ID='" & UNITID & "'")
            ' When the default unit has a price-list row, its rates, rounded to 4 places, are
            ' used; without one the rates stay.
            For I1 = 0 To DT1.Rows.Count - 1
                PricelistS = "STANDARD"
                PGrid.Rows(I).Cells("PurchaseRate").Value = Decimal.Round(DT1.Rows(0)("PurchaseRate"), 4)
                PGrid.Rows(I).Cells("SalesRate").Value = Decimal.Round(DT1.Rows(0)("SalesRate"), 4)
                PGrid.Rows(I).Cells("MRPRate").Value = Decimal.Round(DT1.Rows(0)("MRPRate"), 4)
                PGrid.Rows(I).Cells("DiscountRate").Value = Decimal.Round(DT1.Rows(0)("DiscountRate"), 4)
            Next

            PRATE = PGrid.Rows(I).Cells("Purchaserate").Value()
            DRATE = PGrid.Rows(I).Cells("DiscountRate").Value()
            UQTY = PGrid.Rows(I).Cells("UnitQty").Value()
            PGrid.Rows(I).Cells("inclrate").ToolTipText = PRATE
            ' Rate 50 at 10 percent on 36 units gives a discount of 180.00.
            DisAmount = PRATE * (DRATE / 100) * UQTY
            PGrid.Rows(I).Cells("DiscountAmount").Value = Decimal.Round(DisAmount, 2)

            PGrid.Rows(I).Cells("TAX").Tag = DT.Rows(0)("TAX")
            PGrid.Rows(I).Cells("TAXAmount").Tag = General_Class.SingleDouble("Select TaxRate From Master_Account Where ID='" & DT.Rows(0)("TAX") & "'")
            PGrid.Rows(I).Cells("TAXAmount").Value = (Val(PGrid.Rows(I).Cells("TAXAmount").Tag) / 100) * (PGrid.Rows(I).Cells("SalesRate").Value - Val(PGrid.Rows(I).Cells("DiscountRate").Value))
            PGrid.Rows(I).Cells("TAX").Value = General_Class.SingleString("Select Name From Master_Account Where ID='" & PGrid.Rows(I).Cells("TAX").Tag & "'")
            ' The row total is computed before the voucher total.
            RowSummations(PGrid.Rows(I).Index, "")
            Call Summations("")

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Closing is allowed only when just the empty new row remains; otherwise it is cancelled and
    ''' focus returns to the lines.
    ''' </summary>
    Private Sub Master_Sales_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If PGrid.RowCount = 1 Then
            FRMCLOSED = True
            Exit Sub
        End If
        e.Cancel = True
        MsgBox("Please data not cleared in " & Text, MsgBoxStyle.OkOnly)
        PGrid.Focus()
    End Sub

    ''' <summary>
    ''' False, with a message, only for a new "sales" entry under NEGATIVESTOCK "NOT ALLOW" when
    ''' stock plus qty is below 0.01; every other case returns True.
    ''' </summary>
    Public Function NEGATIVESTOCK(ByVal TABLEs As String, ByVal STOCKID As Integer, Optional ByVal qty As Decimal = 0) As Boolean
        If TABLE.ToLower = "sales" And MODE = "NEW" Then
            If MAINFORM.GENERAL_OPTIONS_1("NEGATIVESTOCK") = "NOT ALLOW" Then
                If Convert.ToDouble(General_Class.SingleDecimal("Select Quantity From " & TABLEs & " Where ID='" & STOCKID & "' ") + qty) < 0.01 Then
                    MsgBox("Negative stock not allowed")
                    Return False
                End If
            End If
        End If
        Return True
    End Function

    ''' <summary>
    ''' Puts each batch of BatchValue (one Master_BatchList ID, or IDs joined by commas as the batch
    ''' dialog returns them) on PGrid: a batch already on the grid keeps its row, else the current
    ''' row (from the grid) or a new row is used. Product, unit, tax and location come from
    ''' Grid_Row_Product_Only (for a row of another product or with no unit yet); batch number, code and rates from the batch. A Qty other than 0
    ''' becomes the row's quantity.
    ''' </summary>
    Public Sub Grid_Row_BatchAdd_Only(ByVal BatchValue As Object, ByVal Indexfrom As String, Optional ByVal Qty As Decimal = 0)
        Try
            ' "12,15" places two batches; empty or zero parts are skipped.
            Dim BatchText As String = Convert.ToString(BatchValue)
            If BatchText.Trim = "" Then Exit Sub
            ' Only the first batch placed may use the current row.
            Dim UseCurrent As Boolean = (Indexfrom = "Grid")
            For Each BatchPart As String In BatchText.Split(","c)
                Dim BatchID As Integer = CInt(Val(BatchPart))
                If BatchID = 0 Then Continue For
                Dim BDT As DataTable = Sql_Table("Select Product,IsNull(BatchNo,'') As BatchNo,IsNull(Code,'') As Code,IsNull(Purchaserate,0) As Purchaserate,IsNull(SalesRate,0) As SalesRate,IsNull(Mrp,0) As Mrp,IsNull(BDescription,'') As BDescription,ExpiryDate From Master_BatchList Where ID=@P0", BatchID)
                If BDT.Rows.Count = 0 Then Continue For
                ' 10001 marks that no row holds this batch yet.
                Dim RN As Integer = 10001
                For a As Integer = 0 To PGrid.Rows.Count - 1
                    ' A row already carrying this batch ID in BatchNO.Tag is reused, so the batch
                    ' appears once.
                    If Not PGrid.Rows(a).IsNewRow AndAlso Val(PGrid.Rows(a).Cells("BatchNO").Tag) = BatchID Then RN = a : Exit For
                Next
                If RN = 10001 Then
                    If UseCurrent AndAlso PGrid.CurrentRow IsNot Nothing AndAlso Not PGrid.CurrentRow.IsNewRow Then
                        RN = PGrid.CurrentRow.Index
                    Else
                        ' The added row lands above the empty new row, which stays last; stepping
                        ' back one index finds the added row (with 3 rows, the new row is index 3
                        ' and the added row 2).
                        PGrid.Rows.Add()
                        RN = PGrid.Rows.Count - 1
                        If PGrid.AllowUserToAddRows AndAlso RN > 0 AndAlso PGrid.Rows(RN).IsNewRow Then RN -= 1
                    End If
                End If
                UseCurrent = False
                Dim OldQty As Decimal = Val(PGrid.Rows(RN).Cells("Quantity").Value)
                ' Reloads when the row holds another product or has no unit yet. The quantity is
                ' zeroed first so that the product's default quantity is used.
                If Val(PGrid.Rows(RN).Cells("Product").Tag) <> Val(BDT.Rows(0)("Product")) OrElse Val(PGrid.Rows(RN).Cells("Unit").Tag) = 0 Then
                    PGrid.Rows(RN).Cells("Quantity").Value = 0
                    Grid_Row_Product_Only(RN, "", CStr(BDT.Rows(0)("Product")))
                End If
                PGrid.Rows(RN).Cells("BatchNO").Value = BDT.Rows(0)("BatchNo")
                PGrid.Rows(RN).Cells("BatchNO").Tag = BatchID
                ' Batch rates override the price-list rates just loaded.
                PGrid.Rows(RN).Cells("PurchaseRate").Value = Math.Round(CDec(BDT.Rows(0)("Purchaserate")), 4)
                PGrid.Rows(RN).Cells("SalesRate").Value = Math.Round(CDec(BDT.Rows(0)("SalesRate")), 4)
                PGrid.Rows(RN).Cells("MRPRate").Value = Math.Round(CDec(BDT.Rows(0)("Mrp")), 4)
                If BDT.Rows(0)("Code").ToString <> "" Then PGrid.Rows(RN).Cells("Code").Value = BDT.Rows(0)("Code")
                Try
                    PGrid.Rows(RN).Cells("BDescription").Value = BDT.Rows(0)("BDescription")
                    If Not IsDBNull(BDT.Rows(0)("ExpiryDate")) Then PGrid.Rows(RN).Cells("BExpiryDate").Value = Format(BDT.Rows(0)("ExpiryDate"), "dd/MM/yyyy")
                Catch ex As Exception
                End Try
                ' A given Qty wins; else the earlier quantity returns if the row shows 0; else a
                ' zero quantity becomes 1.
                If Qty <> 0 Then
                    PGrid.Rows(RN).Cells("Quantity").Value = Qty
                ElseIf OldQty <> 0 And Val(PGrid.Rows(RN).Cells("Quantity").Value) = 0 Then
                    PGrid.Rows(RN).Cells("Quantity").Value = OldQty
                ElseIf Val(PGrid.Rows(RN).Cells("Quantity").Value) = 0 Then
                    PGrid.Rows(RN).Cells("Quantity").Value = 1
                End If
                ' A pack size of 0 counts as 1, so UnitQty equals the quantity.
                If Val(PGrid.Rows(RN).Cells("UnitQty").Tag) = 0 Then PGrid.Rows(RN).Cells("UnitQty").Tag = 1
                PGrid.Rows(RN).Cells("UnitQty").Value = Val(PGrid.Rows(RN).Cells("Quantity").Value) * Val(PGrid.Rows(RN).Cells("UnitQty").Tag)
                RowSummations(RN, "")
                PGrid.CurrentCell = PGrid.Rows(RN).Cells("Quantity")
            Next
            Summations("")
        Catch ex As Exception
            ' Failures are logged through General_Class.Error_Update, not shown to the user.
            General_Class.Error_Update("Grid_Row_BatchAdd_Only: " & ex.Message)
        End Try
    End Sub

End Class
