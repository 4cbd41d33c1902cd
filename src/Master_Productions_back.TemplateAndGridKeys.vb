' Handles key-driven product lookup in the production grid and the saved column layout of both
' grids. Typing in the product column opens a search dialog and stores the chosen name in the cell
' and its ID in the cell's Tag. The product's Batch flag then decides between a batch search and
' filling the row as a "BASE" product. TEMPLATE applies the layout stored in GridAdjustment, and
' the template menu item writes the current layout back under the same GridName keys, so the two
' form a save/load pair. The other handlers open date selection, barcode printing and product or
' batch editing for the current row.
Imports System.Math
Imports DevExpress.XtraEditors
Partial Public Class Master_Productions_back
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub PGrid_KeyPress(sender As Object, e As KeyPressEventArgs)
        ' In read mode no key starts a lookup.
        If lstatus.Text = "READ MODE" Then Exit Sub
        ' Characters are compared by code, so digits, letters and the few symbols between '9' and
        ' 'a' pass; for example 'A' (65) passes, while space (32) and control keys do not.
        If (e.KeyChar >= "0"c And e.KeyChar <= "z"c) Then
            Try
                ' Only the product column opens the search; keys in other columns go straight to
                ' ErrorCheck.
                If PGrid.Columns(PGrid.CurrentCell.ColumnIndex).Name = "PProduct" Then
                    Dim CurRow As Integer = PGrid.CurrentRow.Index
                    Dim DIALOG As New frmSearchdialog
                    DIALOG.Tag = "GPRODUCT"
                    ' Making the cell read-only keeps the typed key out of the cell, so its value
                    ' comes only from the dialog.
                    PGrid.CurrentCell.ReadOnly = True
                    PGrid.CurrentCell.ReadOnly = True
                    ' An empty cell seeds the search with the key just pressed; otherwise the
                    ' existing cell text is searched.
                    If PGrid.CurrentCell.Value Is Nothing Then
                        DIALOG.SearchValue = e.KeyChar
                    Else
                        DIALOG.SearchValue = PGrid.CurrentCell.Value
                    End If
                    If DIALOG.ShowDialog = Windows.Forms.DialogResult.OK Then
                        Try
                            ' Later steps read the product ID from this Tag, not from the
                            ' displayed text.
                            PGrid.CurrentCell.Value = DIALOG.SEARCHTXT.Text
                            PGrid.CurrentCell.Tag = DIALOG.SEARCHTXT.Tag
                        Catch ex As Exception
                            PGrid.CurrentCell.Value = DIALOG.SEARCHTXT.Text
                            PGrid.CurrentCell.Tag = DIALOG.SEARCHTXT.Tag
                        End Try
                    End If

                    ' This runs even when the dialog was cancelled, using whatever Tag the cell
                    ' already held; Val turns a missing ID into 0. The row Tag keeps the product's
                    ' Batch flag.
                    PGrid.CurrentRow.Tag = SingleInteger("Select Batch From Master_product Where ID='" & Val(PGrid.CurrentCell.Tag) & "'", False)
                    If PGrid.CurrentRow.Tag = 1 Then
                        ' For a batch-tracked product a batch must be chosen; on failure the batch
                        ' cell and row are cleared, and Exit Try skips the base-product branch.
                        Dim BATCHOK As Boolean = pBATCHSEARCH("SELECT", Val(PGrid.CurrentRow.Cells("pProduct").Tag), "Grid", PGrid.CurrentCell.RowIndex)

                        If BATCHOK = False Then
                            PGrid.CurrentRow.Cells("PBatchNO").Value = ""
                            PGrid.CurrentRow.Cells("PBatchNO").Tag = ""
                            PGrid_Row_Clear(PGrid.CurrentRow.Index)
                            Exit Try
                        End If
                    End If
                    ' A non-batch product gets the batch label "BASE" with batch ID 0, and the row
                    ' is then filled from the product alone.
                    If PGrid.CurrentRow.Tag = 0 Then
                        PGrid.CurrentRow.Cells("PBatchNO").Value = "BASE"
                        PGrid.CurrentRow.Cells("PBatchNO").Tag = 0

                        PGrid_Row_Product_Only(PGrid.CurrentRow.Index, "Grid", PGrid.CurrentRow.Cells("PProduct").Tag)

                    End If
                End If
            Catch ex As Exception

            End Try
            ' Runs for every accepted key, whatever the column.
            ErrorCheck("p", 1, 0)
        End If
    End Sub
    ''' <summary>
    ''' Loads option flags and the user's location, sizes the left panel, then hides every column
    ''' and shows only the ones listed in GridAdjustment.
    ''' </summary>
    Sub TEMPLATE()
        '******************************GENERAL OPTION************************************
        Try
            ' A missing option is swallowed by the empty Catch, and the earlier value stays.
            NEGATIVE_STOCK = MAINFORM.GENERAL_OPTIONS_1("NEGATIVESTOCK")
            LOCATION_WISE_STOCK_MAINTAIN = Val(MAINFORM.GENERAL_OPTIONS_1("LOCATION_WISE_STOCK_MAINTAIN"))
        Catch ex As Exception

        End Try

        Try
            If MAINFORM.Usertype.Caption <> "ADMIN" Then
                ' Search is disabled only for non-admin users, and only when this option equals 1.
                If MAINFORM.GENERAL_OPTIONS_1("DISABLE_SEARCH_EXCEPT_ADMIN") = 1 Then
                    BTNSearch.Enabled = False
                End If
            End If
        Catch ex As Exception

        End Try
        UserLocation = SingleInteger("Select Location from Master_User Where Id='" & Val(MAINFORM.Username.Tag) & "'", False)

        Dim PWIDTH As Integer
        Try
            PWIDTH = Val(MAINFORM.GENERAL_OPTIONS_1("PRODUCTIONWIDTH"))

            ' A zero or missing width option gives half the form width minus 100; a 1200-pixel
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
        PGrid.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        RGrid.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill

        ' Hiding all columns first means a column without a stored row stays hidden.
        For jj As Integer = 0 To RGrid.ColumnCount - 1
            Try
                RGrid.Columns(jj).Visible = False
            Catch ex As Exception

            End Try
        Next
        ' Only visible rows are returned, with a null visibility counting as visible, in display
        ' order. The item indexes used below are 0 Field, 1 Width, 3 LabelName, 4 Display_At and 5
        ' Readonlyfield.
        gdt = Get_Datatable("Select Field,Width,ISNull(Visiblity,'True') As Visiblity,LabelName,Display_At,Readonlyfield From GridAdjustment Where GridName='RAWMATERIAL' And (Visiblity='True' Or IsNull(Visiblity,'True')='True') Order By Display_At")
        Dim hname As String
        For ii = 0 To gdt.Rows.Count - 1
            Try
                ' In Fill mode the stored Width acts as a proportional weight. An unknown field
                ' name throws, and the Catch skips only that row.
                RGrid.Columns(gdt.Rows(ii).Item(0)).fILLWEIGHT = Val(gdt.Rows(ii).Item(1))
                RGrid.Columns(gdt.Rows(ii).Item(0)).Visible = True
                RGrid.Columns(gdt.Rows(ii).Item(0)).SortMode = DataGridViewColumnSortMode.NotSortable
                ' The label is lowered and its first letter raised, so "BATCH NO" becomes "Batch
                ' no"; a one-letter label stays lowercase.
                hname = gdt.Rows(ii).Item(3).ToString.ToLower
                Try
                    If hname.Length > 1 Then hname = hname.Substring(0, 1).ToUpper + hname.Substring(1)
                Catch ex As Exception

                End Try
                RGrid.Columns(gdt.Rows(ii).Item(0)).HeaderText = hname
                RGrid.Columns(gdt.Rows(ii).Item(0)).DisplayIndex = Val(gdt.Rows(ii).Item(4))
                ' Val turns the stored number into a Boolean, so any nonzero value makes the
                ' column read-only.
                RGrid.Columns(gdt.Rows(ii).Item(0)).Readonly = Val(gdt.Rows(ii).Item(5))
            Catch ex As Exception

            End Try
        Next
        ' The production grid goes through the same hide-then-show steps, using the PRODUCTION
        ' rows.
        For jj As Integer = 0 To PGrid.ColumnCount - 1
            Try
                PGrid.Columns(jj).Visible = False
            Catch ex As Exception

            End Try
        Next

        gdt = Get_Datatable("Select Field,Width,ISNull(Visiblity,'True') As Visiblity,LabelName,Display_At,Readonlyfield From GridAdjustment Where GridName='PRODUCTION' And (Visiblity='True' Or IsNull(Visiblity,'True')='True') Order By Display_At")
        Dim hname1 As String
        For ii = 0 To gdt.Rows.Count - 1
            Try

                PGrid.Columns(gdt.Rows(ii).Item(0)).fILLWEIGHT = Val(gdt.Rows(ii).Item(1))
                PGrid.Columns(gdt.Rows(ii).Item(0)).Visible = True
                PGrid.Columns(gdt.Rows(ii).Item(0)).SortMode = DataGridViewColumnSortMode.NotSortable
                hname1 = gdt.Rows(ii).Item(3).ToString.ToLower
                Try
                    If hname1.Length > 1 Then hname1 = hname1.Substring(0, 1).ToUpper + hname1.Substring(1)
                Catch ex As Exception

                End Try
                PGrid.Columns(gdt.Rows(ii).Item(0)).HeaderText = hname1
                PGrid.Columns(gdt.Rows(ii).Item(0)).DisplayIndex = Val(gdt.Rows(ii).Item(4))
                PGrid.Columns(gdt.Rows(ii).Item(0)).Readonly = Val(gdt.Rows(ii).Item(5))
            Catch ex As Exception

            End Try
        Next

    End Sub
    Private Sub TDate_Click(sender As Object, e As EventArgs)
        ' Non-admin users cannot change the date when this option is 1. Both the shown text and
        ' DateValue are updated, and barcode printing reads DateValue.
        If MAINFORM.Usertype.Caption <> "ADMIN" Then
            If MAINFORM.GENERAL_OPTIONS_1("SET_DISABLE_USERDATE_CHANGE_ONLY_CASHIER") = 1 Then Exit Sub
        End If
        Dim ds As New DATESEARCH
        If ds.ShowDialog = Windows.Forms.DialogResult.OK Then
            TDate.Text = Format(ds.MCalender.SelectionStart.Date, "dd/MM/yyyy")
            Me.DateValue = ds.MCalender.SelectionStart.Date
        End If
    End Sub
    Private Sub BTNBarcodePrint_Click(sender As Object, e As EventArgs)
        Using bdc As New BARCODE_PRINT
            With bdc
                ' The barcode dialog gets the production grid itself, plus the packing date from
                ' DateValue in a four-digit-year and a two-digit-year format.
                .DGV = PGrid
                Try
                    .Packingdate = Format(DateValue, "dd/MM/yyyy")
                    .Pkdate = Format(DateValue, "dd/MM/yy")
                Catch ex As Exception

                End Try
                .TITLELabel.Text = "PRODUCTION_19"
                If .ShowDialog = Windows.Forms.DialogResult.OK Then
                End If
            End With
        End Using
    End Sub
    Private Sub EditProduct_Click(sender As Object, e As EventArgs)
        ' GridName picks which grid's current row is edited. The new-row placeholder, or no
        ' current row (caught exception), exits.
        If GridName = "P" Then
            Try
                If PGrid.NewRowIndex = PGrid.CurrentRow.Index Then Exit Sub
            Catch ex As Exception
                Exit Sub
            End Try
            ' The same handler serves both menu items and tells them apart by the late-bound
            ' sender name.
            Dim TEXT As String = sender.Name
            If TEXT = "EditProduct" Then
                Goto_Info("EditProduct", PGrid.CurrentRow.Cells("pProduct").Value, Val(MAINFORM.Username.Tag), 0)
            ElseIf TEXT = "EditBatch" Then
                Goto_Info("EditBatch", PGrid.CurrentRow.Cells("pBatchNo").Value, Val(MAINFORM.Username.Tag), 0)
                ' After the batch edit the row is refilled from its batch ID and current quantity.
                PGrid_Row_BatchAdd_Only(PGrid.CurrentRow.Cells("pBatchNo").Tag, "Grid", PGrid.CurrentRow.Index, Val(PGrid.CurrentRow.Cells("PQuantity").Value), 0)
            End If
        ElseIf GridName = "R" Then
            Try
                If RGrid.NewRowIndex = RGrid.CurrentRow.Index Then Exit Sub
            Catch ex As Exception
                Exit Sub
            End Try
            Dim TEXT As String = sender.Name
            If TEXT = "EditProduct" Then
                Goto_Info("EditProduct", RGrid.CurrentRow.Cells("rProduct").Value, Val(MAINFORM.Username.Tag), 0)
            ElseIf TEXT = "EditBatch" Then
                Goto_Info("EditBatch", RGrid.CurrentRow.Cells("rBatchNo").Value, Val(MAINFORM.Username.Tag), 0)
                RGrid_Row_BatchAdd_Only(RGrid.CurrentRow.Cells(RBatchNO.Name).Tag, "Grid", RGrid.CurrentRow.Index, Val(RGrid.CurrentRow.Cells(RQuantity.Name).Value), 0)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Replaces each grid's stored layout: it deletes that GridName's rows and inserts one row per
    ''' column, hidden ones included. Each row holds the pixel width, header, display index and
    ''' visibility; Readonlyfield is not written. Single quotes in names and headers are doubled for
    ''' the SQL literal.
    ''' </summary>
    Private Sub TEMPLATEToolStripMenuItem_Click(sender As Object, e As EventArgs)
        Dim h As Boolean = False
        Cmd_Execute("Delete From GridAdjustment Where GridName='RAWMATERIAL'")
        For jj As Integer = 0 To RGrid.ColumnCount - 1
            h = Cmd_Execute("Insert Into GridAdjustment(GridName,Field,Width,LabelName,Display_at,Visiblity)Values('" & "RAWMATERIAL" & "','" & Replace(RGrid.Columns(jj).Name, "'", "''") & "','" & RGrid.Columns(jj).Width & "','" & Replace(RGrid.Columns(jj).HeaderText, "'", "''") & "','" & RGrid.Columns(jj).DisplayIndex & "','" & RGrid.Columns(jj).Visible & "')")
        Next
        ' h keeps only the result of the last insert in each loop; when the last raw-material
        ' insert succeeded, VALUE prefixes the message with " Both".
        Dim VALUE As String = ""
        If h = True Then
            If h = True Then VALUE = " Both"
        End If

        Cmd_Execute("Delete From GridAdjustment Where GridName='PRODUCTION'")
        For jj As Integer = 0 To PGrid.ColumnCount - 1
            h = Cmd_Execute("Insert Into GridAdjustment(GridName,Field,Width,LabelName,Display_at,Visiblity)Values('" & "PRODUCTION" & "','" & Replace(PGrid.Columns(jj).Name, "'", "''") & "','" & PGrid.Columns(jj).Width & "','" & Replace(PGrid.Columns(jj).HeaderText, "'", "''") & "','" & PGrid.Columns(jj).DisplayIndex & "','" & PGrid.Columns(jj).Visible & "')")
        Next
        ' The message appears only when the last production insert succeeded; when it returned
        ' False, nothing is shown.
        If h = True Then
            If h = True Then
                MsgBox(VALUE & "Template Saved")
            Else
                MsgBox("Try Again! Failed")
            End If
        End If
    End Sub
End Class
