Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports System.Data.SqlClient
Imports LanvaTec.General_Class
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraEditors
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views
Imports DevExpress.Spreadsheet
Partial Public Class MASTER_PURCHASE_GST_NEW
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copies the chosen lookup into the edited column, fills related cells and then recalculates.
    ''' The Groupname, Allocation and FreeProduct branches, and most branches that exit when CGrid
    ''' is empty, return early and skip the recalculation at the end.
    ''' </summary>
    Private Sub PGrid_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles PGrid.CellEndEdit
        ' PGrid_KeyDown reads this flag. The first Enter after an edit sends one Left key and
        ' resets it to 0.
        C_E_i_t = 1
        Dim trycode As Boolean = False
        HeaderIn = False
        Grid_Search_By = "Body"
        Dim Str As String
        Dim Qty As Decimal = Val(PGrid.CurrentRow.Cells(Quantity.Name).Value)
        Clear_Un_Releted_GridValue(e.RowIndex, e.ColumnIndex,"E")
        Qty = Val(PGrid.CurrentRow.Cells(Quantity.Name).Value)
        Str = PGrid.Columns(e.ColumnIndex).Name
        If Str = "BENEFIT" Then
            ' BENEFIT reads CGrid's current row, where the other lookups read row 0. Nothing
            ' changes when CGrid is empty or has no current row.
            If CGrid.RowCount = 0 OrElse CGrid.CurrentRow Is Nothing Then Exit Sub
            PGrid.CurrentRow.Cells("BENEFIT").Tag = CGrid.CurrentRow.Cells("ID").Value
            PGrid.CurrentRow.Cells("BENEFIT").Value = CGrid.CurrentRow.Cells("Name").Value
        ElseIf Str = "Barcode" Then
            ' Typing "#" opens Multple_String_Box. On OK its TxtBOX text replaces the "#" before
            ' the barcode search runs.
            If PGrid.CurrentRow.Cells("Barcode").Value = "#" Then
                Dim f1 As New Multple_String_Box
                If f1.ShowDialog = Windows.Forms.DialogResult.OK Then
                    PGrid.CurrentRow.Cells("Barcode").Value = f1.TxtBOX.Text
                End If
            End If
            ' Both outcomes send a Left key, so the caret moves back whether or not BARCODESEARCH
            ' returns True.
            If BARCODESEARCH(PGrid.CurrentRow.Cells("Barcode").Value, "Grid") = True Then
                SendKeys.Send("{Left}")
            Else
                SendKeys.Send("{Left}")
            End If
        ElseIf Str = Groupname.Name Then
            ' With no CGrid rows, the shown name and the ID held in Tag are both cleared.
            If CGrid.RowCount = 0 Then
                PGrid.CurrentRow.Cells(Groupname.Name).Value = ""
                PGrid.CurrentRow.Cells(Groupname.Name).Tag = ""
                Exit Sub
            End If
            ' Tag keeps the ID and Value keeps the display name. The other lookup columns follow
            ' the same pattern.
            PGrid.CurrentRow.Cells(Groupname.Name).Tag = CGrid.Rows(0).Cells("ID").Value
            PGrid.CurrentRow.Cells(Groupname.Name).Value = CGrid.Rows(0).Cells("Name").Value
            Exit Sub
        ElseIf Str = Allocation.Name Then
            If CGrid.RowCount = 0 Then
                PGrid.CurrentRow.Cells(Allocation.Name).Value = ""
                PGrid.CurrentRow.Cells(Allocation.Name).Tag = ""
                Exit Sub
            End If
            PGrid.CurrentRow.Cells(Allocation.Name).Tag = CGrid.Rows(0).Cells("ID").Value
            PGrid.CurrentRow.Cells(Allocation.Name).Value = CGrid.Rows(0).Cells("Name").Value
            Dim scon1 As String = ""
            Dim Bal_Qty As Decimal = 0
            ' A zero or empty location tag drops the location filter, so the balance covers every
            ' location. A tag of 3 adds "Location='3' And" before the product condition.
            If Val(PGrid.CurrentRow.Cells(Allocation.Name).Tag) <> 0 Then
                scon1 = " Location='" & Val(PGrid.CurrentRow.Cells(Allocation.Name).Tag) & "' And "
            End If
            Try
                ' Balance is total receipts minus total issues, with IsNull turning an empty sum
                ' into 0. For example, receipts 50 and issued 12.5 give 37.5, rounded to 2
                ' decimals. A failing query leaves the balance cell unchanged.
                Bal_Qty = SingleDecimal("Select IsNull(Sum(Receipt),0)-IsNull(Sum(Issued),0) from StockLedger Where " & scon1 & " Product='" & PGrid.CurrentRow.Cells("Product").Tag & "' ")
                PGrid.CurrentRow.Cells(BALANCEQTY.Name).Value = Math.Round(Val(Bal_Qty), 2)
            Catch ex As Exception
            End Try
            Check_Error_Grid(PGrid.CurrentRow.Index)
            Exit Sub
        ElseIf Str = "Product" Then
            ' With no match the whole row is cleared, the product ID and name are emptied, and the
            ' caret moves back.
            If CGrid.RowCount = 0 Then
                Grid_Row_Clear(PGrid.CurrentRow.Index)
                PGrid.CurrentRow.Cells("Product").Value = ""
                PGrid.CurrentRow.Cells("Product").Tag = ""
                SendKeys.Send("{Left}")
                Exit Sub
            End If
            PGrid.CurrentRow.Cells("Product").Tag = CGrid.Rows(0).Cells("ID").Value
            PGrid.CurrentRow.Cells("Product").Value = CGrid.Rows(0).Cells("Name").Value
            ' Allocation defaults to the name of the location stored on the product in
            ' Master_Product.
            PGrid.CurrentRow.Cells("Allocation").Value = SingleString("Select Name From Master_Location Where ID=(Select Location From Master_Product Where ID='" & PGrid.CurrentRow.Cells("Product").Tag & "')")
            ' The row Tag keeps the product's Batch flag. A value of 1 leads to batch selection
            ' and 0 to the fixed "BASE" batch. The Unit branch also reads and refreshes this flag.
            PGrid.CurrentRow.Tag = SingleInteger("Select Batch From Master_Product Where ID='" & PGrid.CurrentRow.Cells("Product").Tag & "'",False)
            PGrid.CurrentRow.Cells("Weightscale").Tag = SingleInteger("Select Weightscale From Master_Product Where ID='" & PGrid.CurrentRow.Cells("Product").Tag & "'",False)
            ' For batch products the batch picker runs straight away unless Purchase_KeyDN is set.
            ' If BATCHSEARCH returns False, the batch and row are cleared and the handler exits
            ' before any totals are worked out.
            If PGrid.CurrentRow.Tag = 1 Then
                Grid_Row_Product_Only(PGrid.CurrentRow.Index, "Grid", PGrid.CurrentRow.Cells("Product").Tag)
                Try
                    If My.Settings.Purchase_KeyDN = False Then
                        If Not BATCHSEARCH("SELECT", Val(PGrid.CurrentRow.Cells("Product").Tag), "Grid") Then
                            PGrid.CurrentRow.Cells("BatchNO").Value = ""
                            PGrid.CurrentRow.Cells("BatchNO").Tag = ""
                            Check_Error_Grid(PGrid.CurrentRow.Index)
                            Grid_Row_Clear(PGrid.CurrentRow.Index)
                            SendKeys.Send("{Left}")
                            Exit Sub
                        End If
                    End If
                Catch ex As Exception
                End Try

            End If
            ' Non-batch products get the "BASE" batch with ID 0. Grid_Row_Clear runs first, so
            ' Grid_Row_Product_Only fills the product values into a cleared row.
            If PGrid.CurrentRow.Tag = 0 Then
                PGrid.CurrentRow.Cells("BatchNO").Value = "BASE"
                PGrid.CurrentRow.Cells("BatchNO").Tag = 0
                Grid_Row_Clear(PGrid.CurrentRow.Index)
                Grid_Row_Product_Only(PGrid.CurrentRow.Index, "Grid", PGrid.CurrentRow.Cells("Product").Tag)
            End If
        ElseIf Str = "FreeProduct" Then
            If CGrid.RowCount = 0 Then
                PGrid.CurrentRow.Cells("FreeProduct").Value = ""
                PGrid.CurrentRow.Cells("FreeProduct").Tag = ""
                Exit Sub
            End If
            PGrid.CurrentRow.Cells("FreeProduct").Tag = CGrid.Rows(0).Cells("ID").Value
            PGrid.CurrentRow.Cells("FreeProduct").Value = CGrid.Rows(0).Cells("Name").Value
            Exit Sub
        ElseIf Str = "Unit" Then
            ' With no CGrid match, a unit name that isn't found in Master_Unit reverts to the name
            ' of the unit whose ID is in Tag. Doubling the quotes lets names with apostrophes be
            ' compared.
            If CGrid.RowCount = 0 Then
                Try
                    If SingleInteger("Select Count(*) from Master_Unit Where Name='" & Replace(PGrid.Rows(RowIndex).Cells("Unit").Value & "", "'", "''") & "'", False) = 0 Then
                        PGrid.Rows(RowIndex).Cells("Unit").Value = SingleString("Select Name from Master_Unit Where ID='" & PGrid.Rows(RowIndex).Cells("Unit").Tag & "'")
                    End If
                Catch ex As Exception
                End Try
            Else
                PGrid.CurrentRow.Cells("Unit").Tag = CGrid.Rows(0).Cells("ID").Value
                PGrid.CurrentRow.Cells("Unit").Value = CGrid.Rows(0).Cells("Name").Value
                PGrid.CurrentRow.Cells("UnitQty").Tag = CGrid.Rows(0).Cells("Qty").Value
                ' The Batch flag is read again here because it decides which rate source is used
                ' next.
                PGrid.CurrentRow.Tag = SingleInteger("Select Batch from Master_Product Where ID='" & PGrid.CurrentRow.Cells(Product.Name).Tag & "'",False)
            End If
            ' Non-batch rows take their discount, rates and free product straight from the first
            ' CGrid row, with FP and FPQty going into the free product cells. Batch rows, or an
            ' empty CGrid, take their rates from Master_Batchlist instead.
            If CGrid.RowCount <> 0 AndAlso PGrid.CurrentRow.Tag = 0 Then

                PGrid.CurrentRow.Cells("DiscountRate").Value = CGrid.Rows(0).Cells("DiscountRate").Value
                PGrid.CurrentRow.Cells("Purchaserate").Value = CGrid.Rows(0).Cells("PurchaseRate").Value
                PGrid.CurrentRow.Cells("Salesrate").Value = CGrid.Rows(0).Cells("Salesrate").Value
                PGrid.CurrentRow.Cells("MRPRate").Value = CGrid.Rows(0).Cells("MRPRate").Value
                PGrid.CurrentRow.Cells("FreeProduct").Tag = CGrid.Rows(0).Cells("FP").Value
                PGrid.CurrentRow.Cells("FreeProduct").Value = SingleString("Select Name From Master_Product Where ID='" & CGrid.Rows(0).Cells("fp").Value & "'")
                PGrid.CurrentRow.Cells("FreeProductQty").Tag = Val(CGrid.Rows(0).Cells("FPQty").Value)
            Else
                Try
                    ' The batch purchase rate is multiplied by the UnitQty tag. For example, 12.50
                    ' times 6 gives 75. A failed lookup leaves the previous rate in place.
                    PGrid.CurrentRow.Cells(PurchaseRate.Name).Value = Val((CDbl((SingleDecimal("SELECT Purchaserate FROM Master_Batchlist Where ID='" & Val(PGrid.CurrentRow.Cells("BatchNo").Tag) & "'"))) * Val(PGrid.CurrentRow.Cells("UnitQty").Tag)))
                Catch ex As Exception
                End Try
                Try
                    ' SalesRate is filled from the batch's MRP column and scaled in the same way.
                    PGrid.CurrentRow.Cells(SalesRate.Name).Value = Val((CDbl((SingleDecimal("SELECT MRP FROM Master_Batchlist Where ID='" & Val(PGrid.CurrentRow.Cells("BatchNo").Tag) & "'"))) * Val(PGrid.CurrentRow.Cells("UnitQty").Tag)))
                Catch ex As Exception
                End Try
                Dim UnitID As Integer = PGrid.CurrentRow.Cells("Unit").Tag
                ' UnitQty's tag is reloaded from Master_Pricelist by the unit ID, but only after
                ' both rates above were worked out with the earlier value.
                PGrid.CurrentRow.Cells("UnitQty").Tag = SingleDecimal("SELECT Qty  FROM Master_Pricelist WHERE ID='" & Val(PGrid.CurrentRow.Cells("Unit").Tag) & "'")
            End If
        ElseIf Str = "Weightscale" Then
            ' Weight is evaluated from the Weightscale text by Get_Expression, and only when the
            ' WEIGHTSCALE general option is 1.
            If Val(MAINFORM.GENERAL_OPTIONS_1.Item("WEIGHTSCALE")) = 1 Then
                PGrid.CurrentRow.Cells("Weight").Value = Get_Expression(PGrid.CurrentRow.Cells("Weightscale").Value)
            End If

        ElseIf Str = "TAX" Then
            If CGrid.RowCount = 0 Then Exit Sub
            ' TAX and Cess read CGrid by position: column 0 is the ID, column 1 the name, and
            ' column 2 a value kept on the amount cell's Tag.
            PGrid.CurrentRow.Cells("TAX").Tag = CGrid.Rows(0).Cells(0).Value
            PGrid.CurrentRow.Cells("TAX").Value = CGrid.Rows(0).Cells(1).Value
            PGrid.CurrentRow.Cells("TAXAmount").Tag = CGrid.Rows(0).Cells(2).Value
        ElseIf Str = "Cess" Then
            If CGrid.RowCount = 0 Then Exit Sub
            PGrid.CurrentRow.Cells("Cess").Tag = CGrid.Rows(0).Cells(0).Value
            PGrid.CurrentRow.Cells("Cess").Value = CGrid.Rows(0).Cells(1).Value
            PGrid.CurrentRow.Cells("CessAmount").Tag = CGrid.Rows(0).Cells(2).Value
        ElseIf Str = "Inclrate" Then
            ' The tooltip shows the numeric value of the typed rate, so text that isn't a number
            ' shows 0.
            PGrid.CurrentRow.Cells("Inclrate").ToolTipText = Val(PGrid.CurrentRow.Cells("Inclrate").Value)
        End If

        ' Branches that reach this point finish in a fixed order: the batch step, the row totals
        ' for the edited column, the form totals, and then the row's error check.
        Grid_Row_Batch_Less(Str)
        RowSummations(PGrid.CurrentRow.Index, Str)
        Summations("")
        Check_Error_Grid(PGrid.CurrentCell.RowIndex)
    End Sub
    Private Sub PGrid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles PGrid.KeyDown
        HeaderIn = False
        Grid_Search_By = "Body"
        TAB_Enter_By = True
        ' Delete only recalculates the totals, and any error from Summations is ignored.
        If e.KeyCode = Keys.Delete Then
            Try
                Summations("")
            Catch ex As Exception
            End Try
        End If
        ' This works together with C_E_i_t from PGrid_CellEndEdit. Only the first Enter after an
        ' edit sends Left; later presses don't.
        If e.KeyCode = Keys.Enter Then
            If C_E_i_t = 1 Then
                SendKeys.Send("{Left}")
                C_E_i_t = 0
            End If
        End If

        If e.KeyCode = Keys.Enter Then
            Try
                ' The column name is lowercased before the compare. Enter on an empty Barcode or
                ' Product cell moves the caret back.
                If (PGrid.Columns(PGrid.CurrentCell.ColumnIndex).Name.ToLower = "barcode" Or (PGrid.Columns(PGrid.CurrentCell.ColumnIndex).Name.ToLower = "product")) Then
                    If PGrid.CurrentCell.Value = "" Then
                        SendKeys.Send("{Left}")
                    End If
                End If
            Catch ex As Exception
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Clear sets OD_Stop while it empties the grid, which skips the redistribution of other
    ''' charges and the second discount. Otherwise each is redistributed when its label is non-zero.
    ''' </summary>
    Private Sub PGrid_RowsRemoved(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsRemovedEventArgs) Handles PGrid.RowsRemoved
        If OD_Stop = False Then
            If Val(NetchargeLBL.Text) <> 0 Then
                OtherCost2Amount()
            End If
            If Not Val(LDiscount_II.Text) = 0 Then
                OtherDisc2Amount()
            End If
        End If
        HeaderIn = False
        Grid_Search_By = "Body"
        Summations("")
        ' Headers are renumbered from 1 after a removal, so the row numbers stay unbroken.
        For I As Integer = 0 To PGrid.Rows.Count - 1
            PGrid.Rows(I).HeaderCell.Value = (I + 1).ToString
        Next
    End Sub
    Private Sub PGrid_RowsAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsAddedEventArgs) Handles PGrid.RowsAdded
        If OD_Stop = False Then
            If Not Val(NetchargeLBL.Text) = 0 Then
                OtherCost2Amount()
            End If
            If Not Val(LDiscount_II.Text) = 0 Then
                OtherDisc2Amount()
            End If
        End If
        HeaderIn = False
        ' When DataView is set, every header is renumbered. Otherwise only the added row and the
        ' new-row placeholder are labelled, so row index 4 gets "5".
        If DataView = True Then
            For I As Integer = 0 To PGrid.Rows.Count - 1
                PGrid.Rows(I).HeaderCell.Value = (I + 1).ToString
            Next
        Else
            PGrid.Rows(e.RowIndex).HeaderCell.Value = (e.RowIndex + 1).ToString
            ' The placeholder row is labelled only when the grid has more than one row.
            If PGrid.Rows.Count > 1 Then
                PGrid.Rows(PGrid.NewRowIndex).HeaderCell.Value = (PGrid.NewRowIndex + 1).ToString
            End If
        End If
    End Sub
    Private Sub CGrid_RowsAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsAddedEventArgs) Handles CGrid.RowsAdded
        ' Every CGrid row is renumbered from 1 on each add.
        For J As Integer = 0 To CGrid.Rows.Count - 1
            CGrid.Rows(J).HeaderCell.Value = (J + 1).ToString
        Next
    End Sub
    Private Sub Master_Sales_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The form can close only when PGrid holds one row, the new-row placeholder. Otherwise
        ' closing is cancelled, a message is shown and focus returns to the grid.
        If PGrid.RowCount = 1 Then
            FRMCLOSED = True
        Else
            e.Cancel = True
            MsgBox("Please data not cleared in " & Me.Text)
            PGrid.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Picks the colours from TABLE. BTNCopytoperforma is shown only for PURCHASE, PURCHASEPERFORMA
    ''' and PURCHASEPERFORMARETURN.
    ''' </summary>
    Public Sub LoadColor()
        BTNCopytoperforma.Visible = False
        Dim panelColor As Color = Nothing
        Dim boxcolor As Color = Nothing
        If TABLE = "PURCHASE" Then
            panelColor = Color.DarkGreen
            Me.BackColor = Color.LightGreen
            PGrid.DefaultCellStyle.SelectionBackColor = Color.Green
            BTNCopytoperforma.Visible = True
        ElseIf TABLE = "PURCHASEPERFORMA" Then
            panelColor = Color.Green
            Me.BackColor = Color.LightSeaGreen
            PGrid.DefaultCellStyle.SelectionBackColor = Color.Green
            BTNCopytoperforma.Visible = True
        ElseIf TABLE = "PURCHASEPERFORMARETURN" Then
            panelColor = Color.DarkSlateGray
            Me.BackColor = Color.SlateGray
            PGrid.DefaultCellStyle.SelectionBackColor = Color.LightSlateGray
            BTNCopytoperforma.Visible = True
        ElseIf TABLE = "PURCHASERETURN" Then
            panelColor = Color.PaleVioletRed
            Me.BackColor = Color.Pink
            PGrid.DefaultCellStyle.SelectionBackColor = Color.PaleVioletRed
        ElseIf TABLE = "OPENINGSTOCK" Then
            panelColor = Color.SeaGreen
            Me.BackColor = Color.LightSeaGreen
            PGrid.DefaultCellStyle.SelectionBackColor = Color.SeaGreen
        End If
        ' When TABLE matches none of the five values, panelColor stays at its default and equals
        ' boxcolor. The panels and headers then keep their current styling.
        If panelColor <> boxcolor Then
            P1.BackColor = panelColor
            P2.BackColor = panelColor
            P3.BackColor = panelColor
            P5.BackColor = panelColor
            P8.BackColor = panelColor
            p9.BackColor = panelColor
            PPoints.BackColor = panelColor
            PGrid.ColumnHeadersDefaultCellStyle.BackColor = Color.White
            PGrid.RowHeadersDefaultCellStyle.BackColor = Color.White

            PGrid.ColumnHeadersDefaultCellStyle.ForeColor = Color.Brown
            PGrid.RowHeadersDefaultCellStyle.ForeColor = Color.Brown
        End If
    End Sub


End Class
