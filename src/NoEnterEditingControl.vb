' A TextBox that serves as a DataGridView editing control and takes special action on the Home and
' Down keys for several grid screens on MAINFORM. Current_Grid_Form picks which list to use
' (sales, purchase, inventory, production, cash or lab), and the matching FNO value picks the
' entry in that list. The name of the current cell's column then decides what happens. On Down
' over certain lookup columns, it sets My.Settings.Purchase_KeyDN and moves focus to that entry's
' CGrid if CGrid has rows. On Home in an empty SALES Product cell, it deletes the current row.
Partial Public Class NoEnterEditingControl
    Inherits System.Windows.Forms.TextBox
    Implements System.Windows.Forms.IDataGridViewEditingControl

    Public Function EditingControlWantsInputKey(ByVal key As System.Windows.Forms.Keys, ByVal dataGridViewWantsInputKey As Boolean) As Boolean Implements System.Windows.Forms.IDataGridViewEditingControl.EditingControlWantsInputKey
        ' The flag is cleared on every call, so after any key it is True only if this call's Down
        ' branch matched a column. Code that reads it sees the result of the most recent key only.
        My.Settings.Purchase_KeyDN = False
        Dim col As Integer
        Dim cnow As String
        Dim anow As String
        Dim Nextcol As String
        Dim Nextcol1 As String
        If key = Keys.Home Then
            If MAINFORM.Current_Grid_Form = "SALES" Then
                Try
                    ' The empty Catch swallows any failure, such as a missing current cell or a
                    ' row that cannot be removed. The grid is left as it was when the failure
                    ' happened.
                    cnow = MAINFORM.SalesList(MAINFORM.SalesFNO).PGrid.Columns(MAINFORM.SalesList(MAINFORM.SalesFNO).PGrid.CurrentCell.ColumnIndex).Name
                    If cnow = "Product" Then
                        If Me.Text = "" Then
                            ' The row is removed before NewRowIndex is read, because removal
                            ' shifts the indexes. For example, with rows 0 to 4 and the new row at
                            ' 5, removing row 2 puts the new row at 4, and the current cell moves
                            ' there in the same Product column.
                            MAINFORM.SalesList(MAINFORM.SalesFNO).PGrid.Rows.RemoveAt(MAINFORM.SalesList(MAINFORM.SalesFNO).PGrid.CurrentCell.RowIndex)
                            col = CInt(MAINFORM.SalesList(MAINFORM.SalesFNO).PGrid.NewRowIndex)
                            MAINFORM.SalesList(MAINFORM.SalesFNO).PGrid.CurrentCell = MAINFORM.SalesList(MAINFORM.SalesFNO).PGrid.Rows(col).Cells(cnow)
                            MAINFORM.SalesList(MAINFORM.SalesFNO).PGrid.focus()
                        End If
                    End If
                Catch ex As Exception
                End Try
            End If
        End If
        If key = Keys.Down Then
            If MAINFORM.Current_Grid_Form = "PURCHASE" Then
                ' This branch has no Try, so an exception from reading the current cell propagates
                ' to the caller.
                anow = MAINFORM.PurchaseList(MAINFORM.PurchaseFNO).PGrid.Columns(MAINFORM.PurchaseList(MAINFORM.PurchaseFNO).PGrid.CurrentCell.ColumnIndex).Name

                ' The comparisons are case-sensitive, and because Or does not short-circuit, every
                ' comparison is evaluated.
                If anow = "Product" Or anow = "Groupname" Or anow = "FreeProduct" Or anow = "BatchNO" Or anow = "Unit" Or anow = "TAX" Or anow = "BENEFIT" Or anow = "Allocation" Then
                    My.Settings.Purchase_KeyDN = True
                    ' The flag is set even when CGrid is empty; only the focus change depends on
                    ' CGrid having rows.
                    If MAINFORM.PurchaseList(MAINFORM.PurchaseFNO).CGrid.Rows.Count() <> 0 Then

                        MAINFORM.PurchaseList(MAINFORM.PurchaseFNO).CGrid.Focus()
                    End If

                End If
            ElseIf MAINFORM.Current_Grid_Form = "SALES" Then
                anow = MAINFORM.SalesList(MAINFORM.SalesFNO).PGrid.Columns(MAINFORM.SalesList(MAINFORM.SalesFNO).PGrid.CurrentCell.ColumnIndex).Name

                ' Only the sales list includes Salesman. Groupname is lowercased here, so any
                ' casing of it matches.
                If anow = "Product" Or anow = "FreeProduct" Or anow = "Salesman" Or anow = "BatchNO" Or anow = "Unit" Or anow = "TAX" Or anow = "BENEFIT" Or anow.ToLower = "groupname" Or anow = "Allocation" Then
                    My.Settings.Purchase_KeyDN = True
                    If MAINFORM.SalesList(MAINFORM.SalesFNO).CGrid.Rows.Count() <> 0 Then
                        MAINFORM.SalesList(MAINFORM.SalesFNO).CGrid.Focus()
                    End If

                End If
            Else
                If MAINFORM.Current_Grid_Form = "INVENTORY" Then
                    anow = MAINFORM.InventoryList(MAINFORM.InventoryFNO).PGrid.Columns(MAINFORM.InventoryList(MAINFORM.InventoryFNO).PGrid.CurrentCell.ColumnIndex).Name

                    ' The inventory list checks LOCATION in upper case and has no Allocation
                    ' entry.
                    If anow = "Product" Or anow = "FreeProduct" Or anow = "BatchNO" Or anow = "Unit" Or anow = "TAX" Or anow = "BENEFIT" Or anow = "LOCATION" Then
                        My.Settings.Purchase_KeyDN = True
                        If MAINFORM.InventoryList(MAINFORM.InventoryFNO).CGrid.Rows.Count() <> 0 Then
                            MAINFORM.InventoryList(MAINFORM.InventoryFNO).CGrid.Focus()
                        End If

                    End If
                Else
                    If MAINFORM.Current_Grid_Form = "PRODUCTION" Then

                        Try
                            ' AccessibleInfo says which production grid is active, "PGRID" or
                            ' "PIGRID". Each check has its own Try, so a failure in the first does
                            ' not skip the second.
                            If MAINFORM.ProductionList(MAINFORM.ProductionFNO).AccessibleInfo = "PGRID" Then
                                Nextcol = MAINFORM.ProductionList(MAINFORM.ProductionFNO).PGrid.Columns(MAINFORM.ProductionList(MAINFORM.ProductionFNO).PGrid.CurrentCell.ColumnIndex).Name
                                If Nextcol = "Product" Or Nextcol = "FreeProduct" Or Nextcol = "BatchNO" Or Nextcol = "Unit" Or Nextcol = "TAX" Or Nextcol = "BENEFIT" Or Nextcol = "Allocation" Or Nextcol = "location" Then
                                    My.Settings.Purchase_KeyDN = True
                                    If MAINFORM.ProductionList(MAINFORM.ProductionFNO).CGrid.Rows.Count() <> 0 Then
                                        MAINFORM.ProductionList(MAINFORM.ProductionFNO).CGrid.Focus()
                                        ' The tag records which grid sent focus to CGrid: "PGrid"
                                        ' here, or "PIGrid" in the block below.
                                        MAINFORM.ProductionList(MAINFORM.ProductionFNO).CGrid.tag = "PGrid"
                                    End If

                                End If
                            End If
                        Catch ex As Exception
                        End Try
                        Try
                            If MAINFORM.ProductionList(MAINFORM.ProductionFNO).AccessibleInfo = "PIGRID" Then
                                Nextcol1 = MAINFORM.ProductionList(MAINFORM.ProductionFNO).PiGrid.Columns(MAINFORM.ProductionList(MAINFORM.ProductionFNO).PiGrid.CurrentCell.ColumnIndex).Name
                                ' PiGrid's columns use P-prefixed names such as PProduct and
                                ' PUnit, so this list is separate from the one above.
                                If Nextcol1 = "PProduct" Or Nextcol1 = "FreeProduct" Or Nextcol1 = "PBatchNO" Or Nextcol1 = "PUnit" Or Nextcol1 = "TAX" Or Nextcol1 = "BENEFIT" Or Nextcol1 = "Allocation" Then
                                    My.Settings.Purchase_KeyDN = True
                                    If MAINFORM.ProductionList(MAINFORM.ProductionFNO).CGrid.Rows.Count() <> 0 Then
                                        MAINFORM.ProductionList(MAINFORM.ProductionFNO).CGrid.Focus()
                                        MAINFORM.ProductionList(MAINFORM.ProductionFNO).CGrid.tag = "PIGrid"
                                    End If

                                End If
                            End If
                        Catch ex As Exception
                        End Try

                    Else
                        If MAINFORM.Current_Grid_Form = "CASH" Then

                            ' The name is lowercased, so these comparisons ignore case.
                            Nextcol = MAINFORM.CashList(MAINFORM.CashFNO).PGrid.Columns(MAINFORM.CashList(MAINFORM.CashFNO).PGrid.CurrentCell.ColumnIndex).Name.ToString.ToLower
                            If Nextcol = "account" Or Nextcol = "contra" Or Nextcol = "balancevno" Then
                                My.Settings.Purchase_KeyDN = True
                                If MAINFORM.CashList(MAINFORM.CashFNO).CGrid.Rows.Count() <> 0 Then
                                    MAINFORM.CashList(MAINFORM.CashFNO).CGrid.Focus()
                                End If
                            End If
                        Else
                            If MAINFORM.Current_Grid_Form = "LAB" Then

                                ' LAB reads the CashList entry at CashFNO, the same entry the CASH
                                ' branch uses, and reacts only to the labproduct column.
                                Nextcol = MAINFORM.CashList(MAINFORM.CashFNO).PGrid.Columns(MAINFORM.CashList(MAINFORM.CashFNO).PGrid.CurrentCell.ColumnIndex).Name.ToString.ToLower
                                If Nextcol = "labproduct" Then
                                    My.Settings.Purchase_KeyDN = True
                                    If MAINFORM.CashList(MAINFORM.CashFNO).CGrid.Rows.Count() <> 0 Then
                                        MAINFORM.CashList(MAINFORM.CashFNO).CGrid.Focus()
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If

            End If

        End If

        ' The method returns True for every key, including keys that no branch handles. That tells
        ' the DataGridView the editing control processes the key itself rather than the grid.
        Return True
    End Function
End Class
