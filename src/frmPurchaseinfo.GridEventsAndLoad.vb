' Validates and maintains the purchase entry grid PGrid, together with the lookup grid CGrid that
' supplies products, units, taxes and benefits. When a cell edit begins, CGrid is shown for lookup
' columns and the cell's old value is stored. When the edit ends, the first lookup row (the
' selected row for BENEFIT) is copied into the cell's Tag (ID) and Value (name), and product
' attributes are loaded with single-value queries. Then the row and grand totals are recomputed
' and Check_Error_Grid re-validates the row. HeaderIn, Grid_Search_By and the C_E_i_t flag are
' shared between the edit and key handlers, and the row handlers keep the row headers numbered
' from 1.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports System.Drawing
Partial Public Class frmPurchaseinfo
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Checks one row and sets each cell's ErrorText. The names of failed checks are joined with
    ''' semicolons, and the row ErrorText becomes "Error: " plus that list, or empty when every
    ''' check passes. For example, a zero quantity with no free quantity and an empty unit gives
    ''' "Error: Qty;Unit;".
    ''' </summary>
    Sub Check_Error_Grid(ByVal RowIndex As Integer)
        Dim Qty_b As Boolean = False
        Dim ERR_Str As String = ""
        If Val(PGrid.Rows(RowIndex).Cells("Quantity").Value) = 0 Then
            ' When option PURCHASEZEROQTY is 1, a zero quantity is accepted only if FreeProductQty
            ' is nonzero. Otherwise a zero quantity is always an error.
            If MAINFORM.GENERAL_OPTIONS_1("PURCHASEZEROQTY") = 1 Then
                If Val(PGrid.Rows(RowIndex).Cells("FreeProductQty").Value) = 0 Then
                    PGrid.Rows(RowIndex).Cells("Quantity").ErrorText = "Invalid Quantity"
                    ERR_Str = "Qty;"
                    Qty_b = True
                Else
                    PGrid.Rows(RowIndex).Cells("Quantity").ErrorText = ""
                End If
            Else
                PGrid.Rows(RowIndex).Cells("Quantity").ErrorText = "Invalid Quantity"
                ERR_Str = "Qty;"
                Qty_b = True
            End If

        Else
            PGrid.Rows(RowIndex).Cells("Quantity").ErrorText = ""
        End If
        ' A product is valid only with a nonzero ID in Tag and a non-empty display name.
        If Val(PGrid.Rows(RowIndex).Cells("Product").Tag) = 0 Or PGrid.Rows(RowIndex).Cells("Product").Value = "" Then
            PGrid.Rows(RowIndex).Cells("Product").ErrorText = "Invalid Product"
            ERR_Str = ERR_Str & "Product;"
            Qty_b = True
        Else
            PGrid.Rows(RowIndex).Cells("Product").ErrorText = ""
        End If
        ' The row Tag holds the product's Batch flag, loaded in PGrid_CellEndEdit. A value of 1
        ' needs batch text and a nonzero batch ID. Any other value overwrites the batch with
        ' "BASE".
        If Val(PGrid.Rows(RowIndex).Tag) = 1 Then
            If Convert.ToString(PGrid.Rows(RowIndex).Cells("BatchNO").Value) = "" Or Val(PGrid.Rows(RowIndex).Cells("BatchNO").Tag) = 0 Then
                PGrid.Rows(RowIndex).Cells("BatchNO").ErrorText = "Invalid BatchNO"
                ERR_Str = ERR_Str & "BatchNO;"
                Qty_b = True
            Else
                PGrid.Rows(RowIndex).Cells("BatchNO").ErrorText = ""
            End If
        Else
            PGrid.Rows(RowIndex).Cells("BatchNO").Value = "BASE"
            PGrid.Rows(RowIndex).Cells("BatchNO").ErrorText = ""
        End If
        ' The Weightscale Tag comes from the product record. When it is 1, the weight must be
        ' positive.
        If Val(PGrid.Rows(RowIndex).Cells("Weightscale").Tag) = 1 Then
            If Val(PGrid.Rows(RowIndex).Cells("weight").Value) <= 0 Then
                PGrid.Rows(RowIndex).Cells("weight").ErrorText = "Invalid Unit"
                ERR_Str = ERR_Str & "weight;"
                Qty_b = True
            Else
                PGrid.Rows(RowIndex).Cells("weight").ErrorText = ""
            End If
        Else
            PGrid.Rows(RowIndex).Cells("weight").ErrorText = ""
        End If
        If Val(PGrid.Rows(RowIndex).Cells("Unit").Tag) = 0 Or PGrid.Rows(RowIndex).Cells("Unit").Value = "" Then
            PGrid.Rows(RowIndex).Cells("Unit").ErrorText = "Invalid Unit"
            ERR_Str = ERR_Str & "Unit;"
            Qty_b = True
        Else
            PGrid.Rows(RowIndex).Cells("Unit").ErrorText = ""
        End If
        Try
            ' If comparing the tax value with 0 throws, the Catch skips the tax check, so no tax
            ' error is added and the previous ErrorText stays.
            If Val(PGrid.Rows(RowIndex).Cells("Tax").Tag) = 0 Or PGrid.Rows(RowIndex).Cells("Tax").Value = 0 Then
                PGrid.Rows(RowIndex).Cells("Tax").ErrorText = "Invalid Tax"
                ERR_Str = ERR_Str & "Tax;"
                Qty_b = True
            Else
                PGrid.Rows(RowIndex).Cells("Tax").ErrorText = ""
            End If
        Catch ex As Exception

        End Try

        Try
            ' A row drawn in red counts as an error. The message uses the 1-based line, so row
            ' index 2 gives "Stop Sales In 3 Line;".
            If PGrid.Rows(RowIndex).DefaultCellStyle.ForeColor = Color.Red Then

                PGrid.Rows(RowIndex).Cells(Variance.Name).ErrorText = "Stop Sales In " & RowIndex + 1 & " Line;"
                ERR_Str = ERR_Str & "Stop Sales In " & RowIndex + 1 & " Line;"
                Qty_b = True
            Else
                PGrid.Rows(RowIndex).Cells(Variance.Name).ErrorText = ""
            End If
        Catch ex As Exception

        End Try


        If Qty_b = True Then
            PGrid.Rows(RowIndex).ErrorText = "Error: " & ERR_Str
        Else
            PGrid.Rows(RowIndex).ErrorText = ""
        End If
        If Qty_b = True Then
            PGrid.Rows(RowIndex).ErrorText = "Error: " & ERR_Str
        Else
            PGrid.Rows(RowIndex).ErrorText = ""
        End If

    End Sub
    ''' <summary>
    ''' Acts only on columns whose DataPropertyName evaluates to 1. "B" (begin edit) saves the
    ''' current value in ToolTipText. "E" (end edit) restores it when the new value evaluates to 0.
    ''' For example, 12 cleared to blank returns to 12, and a saved 0 stays 0. Other Tag values do
    ''' nothing.
    ''' </summary>
    Sub Clear_Un_Releted_GridValue(ByVal I As Integer, ByVal J As Integer, ByVal Tag As String)
        If Tag = "B" Then
            If Val(PGrid.Columns(J).DataPropertyName) = 1 Then
                PGrid.Rows(I).Cells(J).ToolTipText = PGrid.Rows(I).Cells(J).Value
            End If
        ElseIf Tag = "E" Then
            If Val(PGrid.Columns(J).DataPropertyName) = 1 Then
                If Val(PGrid.Rows(I).Cells(J).Value) = 0 Then
                    If Val(PGrid.Rows(I).Cells(J).ToolTipText) = 0 Then
                        PGrid.Rows(I).Cells(J).Value = 0
                    Else
                        PGrid.Rows(I).Cells(J).Value = PGrid.Rows(I).Cells(J).ToolTipText
                    End If
                End If
            End If
        End If
    End Sub
    Private Sub PGrid_CellBeginEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles PGrid.CellBeginEdit
        ' The lookup list shows while a lookup column is edited (PGrid_CellENTER hides it again).
        Dim J As String = PGrid.Columns(e.ColumnIndex).Name
        If J = BENEFIT.Name Or J = Product.Name Or J = FreeProduct.Name Or J = Unit.Name Or J = TAX.Name Then CGrid.Visible = True
        ' Quantity shows the lookup only when it already holds rows.
        If J = Quantity.Name And Not CGrid.Rows.Count = 0 Then CGrid.Visible = True
        ' Stores the value before editing so that the "E" call in PGrid_CellEndEdit can restore
        ' it.
        Clear_Un_Releted_GridValue(e.RowIndex, e.ColumnIndex, "B")
    End Sub
    Private Sub PGrid_CellEndEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles PGrid.CellEndEdit
        ' Makes the next Enter in PGrid_KeyDown send one Left arrow and reset the flag.
        C_E_i_t = 1
        Dim Err_b As Boolean = False
        HeaderIn = False
        Grid_Search_By = "Body"
        ' Runs before the column handling so that a blanked numeric cell is restored before any
        ' lookup or sums use it.
        Clear_Un_Releted_GridValue(e.RowIndex, e.ColumnIndex, "E")
        Select Case PGrid.Columns(e.ColumnIndex).Name
            Case "BENEFIT"
                ' BENEFIT takes CGrid's selected row, while the other lookups below take row 0.
                PGrid.CurrentRow.Cells("BENEFIT").Tag = CGrid.CurrentRow.Cells("ID").Value
                PGrid.CurrentRow.Cells("BENEFIT").Value = CGrid.CurrentRow.Cells("Name").Value
            Case "Barcode"
                If BARCODESEARCH(PGrid.CurrentRow.Cells("Barcode").Value, "Grid") = True Then
                    SendKeys.Send("{Left}")
                Else
                    SendKeys.Send("{Left}")
                End If
            Case "Product"
                ' An empty lookup result clears the row and the product, then leaves before totals
                ' and validation run.
                If CGrid.RowCount = 0 Then
                    Grid_Row_Clear(PGrid.CurrentRow.Index)
                    PGrid.CurrentRow.Cells("Product").Value = ""
                    PGrid.CurrentRow.Cells("Product").Tag = ""
                    SendKeys.Send("{Left}")
                    Exit Sub
                End If
                PGrid.CurrentRow.Cells("Product").Tag = CGrid.Rows(0).Cells("ID").Value
                PGrid.CurrentRow.Cells("Product").Value = CGrid.Rows(0).Cells("Name").Value
                ' The product ID is quoted with single quotes doubled. The queries fill Location,
                ' the Batch flag (row Tag) and the Weightscale flag.
                PGrid.CurrentRow.Cells("Location").Value = General_Class.SingleString("Select Name From Master_Location Where ID=(Select Location From Master_Product Where ID='" & Replace(Convert.ToString(PGrid.CurrentRow.Cells("Product").Tag), "'", "''") & "')")
                PGrid.CurrentRow.Tag = General_Class.SingleInteger("Select Batch From Master_Product Where ID='" & Replace(Convert.ToString(PGrid.CurrentRow.Cells("Product").Tag), "'", "''") & "'", False)
                PGrid.CurrentRow.Cells("Weightscale").Tag = General_Class.SingleInteger("Select Weightscale From Master_Product Where ID='" & Replace(Convert.ToString(PGrid.CurrentRow.Cells("Product").Tag), "'", "''") & "'", False)
                ' For batch products, unless the Purchase_KeyDN setting is true, BATCHSEARCH "NEW"
                ' must succeed. On failure the batch is cleared, the row is flagged and cleared,
                ' and the handler exits before the totals are recomputed.
                If PGrid.CurrentRow.Tag = 1 Then
                    If CBool(My.Settings.Purchase_KeyDN) = False Then
                        If BATCHSEARCH("NEW", CInt(Val(PGrid.CurrentRow.Cells("Product").Tag)), "Grid") = False Then
                            PGrid.CurrentRow.Cells("BatchNO").Value = ""
                            PGrid.CurrentRow.Cells("BatchNO").Tag = ""
                            Check_Error_Grid(PGrid.CurrentRow.Index)
                            Grid_Row_Clear(PGrid.CurrentRow.Index)
                            SendKeys.Send("{Left}")
                            Exit Sub
                        End If
                    End If
                End If
                ' Non-batch products get batch "BASE" with ID 0, and the row is refilled from the
                ' product by Grid_Row_Product_Only.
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
                PGrid.CurrentRow.Cells("FreeProduct").Tag = CGrid.Rows(0).Cells("ID").Value
                PGrid.CurrentRow.Cells("FreeProduct").Value = CGrid.Rows(0).Cells("Name").Value
                ' Choosing a free product leaves before the totals and validation run.
                Exit Sub
            Case "Unit"
                If CGrid.RowCount = 0 Then
                    Exit Sub
                End If
                ' CGrid columns are read by position here: 0 is the ID, 1 the name, 2 the unit
                ' quantity, 3 the discount and 5 the MRP.
                PGrid.CurrentRow.Cells("Unit").Tag = CGrid.Rows(0).Cells(0).Value
                PGrid.CurrentRow.Cells("Unit").Value = CGrid.Rows(0).Cells(1).Value
                PGrid.CurrentRow.Cells("UnitQty").Tag = CGrid.Rows(0).Cells(2).Value
                ' Rates and free-product defaults are copied from the unit only for non-batch
                ' rows.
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
                ' Weightscale is evaluated as an expression only when option WEIGHTSCALE is 1.
                If Val(MAINFORM.GENERAL_OPTIONS_1("WEIGHTSCALE")) = 1 Then
                    PGrid.CurrentRow.Cells("Weight").Value = General_Class.Get_Expression(PGrid.CurrentRow.Cells("Weightscale").Value)
                End If
            Case "TAX"
                If CGrid.RowCount = 0 Then
                    Exit Sub
                End If
                PGrid.CurrentRow.Cells("TAX").Tag = CGrid.Rows(0).Cells(0).Value
                PGrid.CurrentRow.Cells("TAX").Value = CGrid.Rows(0).Cells(1).Value
                PGrid.CurrentRow.Cells("TAXAmount").Tag = CGrid.Rows(0).Cells(2).Value
            Case "Inclrate"
                ' The numeric form of the inclusive rate is kept in the tooltip.
                PGrid.CurrentRow.Cells("Inclrate").ToolTipText = Val(PGrid.CurrentRow.Cells("Inclrate").Value)
            Case TotalWeight.Name
                Try
                    ' The unit weight is total weight divided by quantity, so 10 and 4 give 2.5.
                    ' If the division throws, Weight keeps its old value.
                    PGrid.CurrentRow.Cells(Weight.Name).Value = Val(PGrid.CurrentRow.Cells(TotalWeight.Name).Value) / PGrid.CurrentRow.Cells(Quantity.Name).Value
                Catch ex As Exception
                End Try


        End Select
        ' The row sums and grand totals are recomputed before Check_Error_Grid, so validation sees
        ' the row's final values.
        Grid_Row_Batch_Less(PGrid.Columns(e.ColumnIndex).Name)
        RowSummations(PGrid.CurrentRow.Index, PGrid.Columns(e.ColumnIndex).Name)
        Summations("")
        Check_Error_Grid(PGrid.CurrentCell.RowIndex)
    End Sub

    Private Sub PGrid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles PGrid.KeyDown
        ' Any key press in the grid resets the search context to the body, like the edit handlers
        ' do.
        HeaderIn = False
        Grid_Search_By = "Body"
        TAB_Enter_By = True
        If e.KeyCode = Keys.Delete Then
            Try
                Summations("")
            Catch ex As Exception
            End Try
        ElseIf e.KeyCode = Keys.Enter Then
            ' After an end edit, this Enter moves focus back one cell once.
            If C_E_i_t = 1 Then
                SendKeys.Send("{Left}")
                C_E_i_t = 0
            End If
        End If
        If e.KeyCode = Keys.Enter Then
            Try
                ' Enter in an empty barcode or product cell moves focus back left. If reading the
                ' cell throws, the Catch ignores it.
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
    ''' Recomputes the totals and renumbers every row header 1-based after a removal.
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
        ' When DataView is true, every header is renumbered. Otherwise only the added row and the
        ' new-row placeholder are numbered, so adding at index 3 labels it "4" and the new row
        ' gets its own index plus 1.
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
    ''' Renumbers every lookup row on each addition.
    ''' </summary>
    Private Sub CGrid_RowsAdded(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewRowsAddedEventArgs) Handles CGrid.RowsAdded
        For i = 0 To CGrid.Rows.Count - 1
            CGrid.Rows(i).HeaderCell.Value = (i + 1).ToString
        Next
    End Sub
    Private Sub Master_Sales_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Closing is allowed only when one row remains, which with AllowUserToAddRows is the empty
        ' new row. Otherwise closing is cancelled with a message and focus returns to the grid.
        If PGrid.RowCount = 1 Then
            FRMCLOSED = True
            Exit Sub
        End If
        e.Cancel = True
        MsgBox("Please data not cleared in " & Text, MsgBoxStyle.OkOnly)
        PGrid.Focus()
    End Sub
    ''' <summary>
    ''' Lowercases the part of Salestype before the first underscore, so "Purchase_Return" gives
    ''' "purchase". Panel25 stays visible only for "purchase" and "purchaseorder".
    ''' </summary>
    Private Sub Master_Sales_Load(ByVal sender As System.Object, ByVal e As System.EventArgs, Optional Refresh As Boolean = False)
        Try
            TransactionType = Salestype.Text.Split("_")(0).ToLower
            If TransactionType <> "purchase" And TransactionType <> "purchaseorder" Then
                Panel25.Visible = False
            End If
        Catch ex As Exception

        End Try
        ' Captures the current user and company from MAINFORM as they are when the form loads.
        BTN_Local_UserID_Tag = Val(MAINFORM.Username.Tag)
        BTN_Local_UserID_Text = MAINFORM.Username.Caption
        BTN_Local_CompanyID_Tag = Val(MAINFORM.CompanyName.Tag)
        BTN_Local_CompanyID_Text = MAINFORM.CompanyName.Caption
        PGrid.AllowUserToAddRows = True
        FRMCLOSED = False
        ' Template and Clear run before Goto_Edit, and new rows take the row height from
        ' GRID_ROW_HEIGHT.
        Template()
        Clear()
        PGrid.RowTemplate.Height = MAINFORM.GENERAL_OPTIONS_1("GRID_ROW_HEIGHT")
        Goto_Edit(sender, e)
    End Sub
    ''' <summary>
    ''' Each option string must split into exactly three parts, "name,size,style". Otherwise that
    ''' font is ignored and the grid keeps its style. For example, "Arial,10,1" makes PGrid Arial 10
    ''' bold, and CGrid gets Arial 9 with regular style, since the smaller font is built from name
    ''' and size only.
    ''' </summary>
    Sub Setfont()
        Dim MyHeaderFont As Font
        Dim MyBodyFont As Font
        Try
            Dim ft() = MAINFORM.GENERAL_OPTIONS_1("GRIDHEADERFONT").ToString.Split(",")
            If ft.Length = 3 Then
                MyHeaderFont = New System.Drawing.Font(CStr(ft(0)), CSng(Val(ft(1))), CType(Val(ft(2)), FontStyle))
            Else
                MyHeaderFont = Nothing
            End If
        Catch ex As Exception
            MyHeaderFont = Nothing
        End Try
        Try
            Dim ft() = MAINFORM.GENERAL_OPTIONS_1("GRIDBODYFONT").ToString.Split(",")
            If ft.Length = 3 Then
                MyBodyFont = New System.Drawing.Font(CStr(ft(0)), CSng(Val(ft(1))), CType(Val(ft(2)), FontStyle))
            Else
                MyBodyFont = Nothing
            End If
        Catch ex As Exception
            MyBodyFont = Nothing
        End Try
        If Not MyHeaderFont Is Nothing Then
            PGrid.ColumnHeadersDefaultCellStyle.Font = MyHeaderFont
            Try
                ' If building the smaller header font fails, CGrid gets the full-size header font.
                MyHeaderFont = New Font(MyHeaderFont.Name, MyHeaderFont.Size - 1)
            Catch ex As Exception

            End Try
            CGrid.ColumnHeadersDefaultCellStyle.Font = MyHeaderFont
        End If
        If Not MyBodyFont Is Nothing Then
            ' The body font is set on both DefaultCellStyle and RowsDefaultCellStyle, and CGrid
            ' receives it one point smaller.
            PGrid.DefaultCellStyle.Font = MyBodyFont
            PGrid.RowsDefaultCellStyle.Font = MyBodyFont
            MyBodyFont = New Font(MyBodyFont.Name, MyBodyFont.Size - 1)
            Try
                CGrid.RowsDefaultCellStyle.Font = MyBodyFont
            Catch ex As Exception

            End Try
            CGrid.DefaultCellStyle.Font = MyBodyFont
        End If
    End Sub
End Class
