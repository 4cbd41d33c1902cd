''' <summary>
''' Edits the list of sub-products attached to one product, whose id is held in PRODUCTLBL.Tag, in a
''' grid with a lookup popup. A column whose ToolTipText holds a SQL template is a lookup column.
''' Text typed in its editor is put into that template, run through Get_Datatable, and shown in
''' dgvsearch, placed under the current cell by means of the running column widths in al. A pick
''' from the popup writes the popup row's first column to the cell's Tag and its second column to
''' the cell's Value. Loaddata fills the grid from Master_Sub_Product, and Save replaces that
''' product's rows, so load must run alLoad before Search reads al, and AssignQuery before any
''' lookup.
''' </summary>
Public Class MASTER_SUBPRODUCT
    Private Sub Tradingaccount_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        alLoad()
        dgvsearch.Visible = False
        AssignQuery()
        Loaddata()
    End Sub
    Public Sub AssignQuery()
        ' In each template, #values# becomes the typed text and #field0# becomes the Tag of the
        ' current row's first cell. Each query returns the id first and the display text second,
        ' which is the order the pick handlers read.
        Product.ToolTipText = "Select ID,Name,Parent as Groupname From Master_Product Where NAME LIKE '%#values#%' "
        Batch.ToolTipText = "Select ID,BatchNo From Master_Batchlist Where BatchNo LIKE '%#values#%' and product='#field0#'"
        Unit.ToolTipText = "Select Unit as ID,(select name from master_unit where id=mp.unit) as Name  From Master_Pricelist mp Where BatchNo LIKE '%#values#%' and product='#field0#'"
    End Sub
    Public Sub Search(ByVal TXT As String)
        Try


            Dim DT As New DataTable
            ' Single quotes are doubled before substitution, so typing O'Neil puts O''Neil into
            ' the LIKE pattern.
            DT = Get_Datatable(dgv.Columns(dgv.CurrentCell.ColumnIndex).ToolTipText.Replace("#values#", Replace(TXT, "'", "''")).Replace("#field0#", Replace(CStr(dgv.CurrentRow.Cells(0).Tag), "'", "''")))
            dgvsearch.DataSource = DT
            Dim x, y As Integer
            Try ' resolved error what hapoen no current cell 
                ' x is the vertical offset and y the horizontal one. With a header height of 23, a
                ' template row height of 22 and current row 1, x = 23 + 2*22 = 67, the top of the
                ' row below.
                x = dgv.ColumnHeadersHeight + ((dgv.CurrentCell.RowIndex + 1) * (dgv.RowTemplate.Height))

                If dgv.CurrentCell.ColumnIndex = 0 Then

                    y = dgv.RowHeadersWidth

                Else
                    ' al(k) is the total width of columns 0 through k, so al(col-1) is the left
                    ' edge of column col. With widths 100 and 80, column 1 starts at
                    ' RowHeadersWidth + 100.
                    y = dgv.RowHeadersWidth + Val(al(dgv.CurrentCell.ColumnIndex - 1))
                End If
                ' If the result has no ID column this throws, and the inner catch still lets the
                ' popup be moved with x and y as computed so far.
                dgvsearch.Columns.Item("ID").Visible = False

            Catch ex As Exception

            End Try
            dgvsearch.Location = New Point(dgv.Location.X + y, dgv.Location.Y + x)
            dgvsearch.Width = dgv.Columns(dgv.CurrentCell.ColumnIndex).Width
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' These are running totals of column widths, taken once when the form loads, so later column
    ''' resizes do not change them.
    ''' </summary>
    Dim al As New ArrayList
    Dim h As Integer = 0
    Public Sub alLoad()

        h = 0
        For u As Integer = 0 To dgv.Columns.Count - 1
            h += dgv.Columns(u).Width
            al.Add(h)
        Next

    End Sub

    Private Sub dgvInvoice_CellBeginEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles dgv.CellBeginEdit
        ' The popup appears only when editing starts in a lookup column.
        If dgv.Columns(dgv.CurrentCell.ColumnIndex).ToolTipText <> "" Then
            dgvsearch.Visible = True
        End If
    End Sub
    Private Sub dgvInvoice_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv.CellEndEdit
        Try
            ' When the popup has rows, ending the edit replaces the typed text with the popup's
            ' current row: the display text goes to Value and the id goes to Tag. The popup stays
            ' visible in that case.
            If dgv.Columns(e.ColumnIndex).ToolTipText <> "" Then
                If dgvsearch.RowCount <> 0 Then
                    dgv.CurrentCell.Value = dgvsearch.CurrentRow.Cells(1).Value
                    dgv.CurrentCell.Tag = dgvsearch.CurrentRow.Cells(0).Value
                Else

                    dgvsearch.Visible = False
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub dgvInvoice_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv.CellEnter
        If dgv.Columns(dgv.CurrentCell.ColumnIndex).ToolTipText = "" Then
            dgvsearch.Visible = False
        End If
    End Sub
    Private Sub dgvInvoice_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgv.EditingControlShowing
        Try
            If dgv.Columns(dgv.CurrentCell.ColumnIndex).ToolTipText <> "" Then
                If TypeOf e.Control Is TextBox Then
                    ' The grid reuses its editing textbox across columns. Once captured here,
                    ' SearchTXT keeps raising TextChanged in other columns, which is why
                    ' txt1_TextChanged checks the column again.
                    SearchTXT = CType(e.Control, TextBox)
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    Public Sub txt1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SearchTXT.TextChanged
        Try
            If dgv.Columns(dgv.CurrentCell.ColumnIndex).ToolTipText <> "" Then
                Search(SearchTXT.Text)
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub DGV1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dgvsearch.KeyDown
        ' The target cell comes from the "column,row" pair that dgv_KeyDown stored in
        ' dgvsearch.Tag.
        If e.KeyCode = Keys.Enter Then
            Try
                Dim p As Integer = dgv.CurrentCell.ColumnIndex
                Dim Q As Integer = dgv.CurrentCell.RowIndex
                Try
                    ' If Tag is unset or malformed, p and Q keep the grid's current cell, and the
                    ' pick goes there.
                    Dim ArrText As String() = dgvsearch.Tag.ToString.Split(",")
                    p = ArrText(0)
                    Q = ArrText(1)
                Catch ex As Exception

                End Try
                dgv.Rows(Q).Cells(p).Tag = dgvsearch.CurrentRow.Cells(0).Value
                dgv.Rows(Q).Cells(p).Value = dgvsearch.CurrentRow.Cells(1).Value
                ' Makes the filled cell current again and hands focus back to the grid.
                dgv.CurrentCell = dgv.Rows(Q).Cells(p)
                dgv.Focus()
                dgvsearch.Visible = False
            Catch ex As Exception

            End Try

        End If
    End Sub


    Private Sub btnOk_Click(sender As System.Object, e As System.EventArgs) Handles btnOk.Click
        ' The dialog closes only when Save reports success, so after a failed insert it stays
        ' open.
        If Save() = True Then Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub dgv_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dgv.KeyDown
        Try



            If e.KeyCode = Keys.Down Then
                If dgv.Columns(dgv.CurrentCell.ColumnIndex).ToolTipText <> "" Then
                    ' The subtraction binds tighter than &, so for column 2, row 3 the Tag becomes
                    ' "2,2", which is the row above the current cell.
                    dgvsearch.Tag = dgv.CurrentCell.ColumnIndex & "," & dgv.CurrentCell.RowIndex - 1
                    dgvsearch.Focus()
                End If

            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub dgv_CellMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgv.CellMouseClick
        ' Any mouse click on a grid cell closes the popup, whatever the column.
        dgvsearch.Visible = False

    End Sub





    Private Sub Cancel_Button_Click(sender As System.Object, e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Public Function Save()
        Dim f As Boolean = True
        ' All existing rows for this product are deleted before any insert runs. An insert failure
        ' later on does not bring them back. A missing Tag gives Val 0.
        Cmd_Execute("Delete from Master_Sub_Product Where product='" & Val(PRODUCTLBL.Tag) & "'")


        ' Stops at Count - 2, so the grid's last row is skipped; that is the blank new-entry row
        ' when the grid allows adding rows.
        For i As Integer = 0 To dgv.Rows.Count - 2

            ' And, unlike AndAlso, still runs every later insert after one fails. Every value
            ' passes through Val, so "12abc" is stored as 12 and a blank as 0. Remarks is always
            ' 0, and the sub-product is written from the cell's Tag id, not its text.
            f = f And Cmd_Execute("Insert Into Master_Sub_Product(Product,Subproduct,Qty,Remarks,Production,Salesmargin,Salesmargin1,Salesmargin2,Salesmargin3,MRPMargin,ExpiryMonth)Values('" & _
                            Val(PRODUCTLBL.Tag) & "','" & _
                            Val(dgv.Rows(i).Cells("product").Tag) & "','" & _
                            Val(dgv.Rows(i).Cells("qty").Value) & "','" & _
                            Val("") & "','" & _
            Val(dgv.Rows(i).Cells("Production").Value) & "','" & _
                                        Val(dgv.Rows(i).Cells("Salesmargin").Value) & "','" & _
                                        Val(dgv.Rows(i).Cells("Salesmargin1").Value) & "','" & _
                                        Val(dgv.Rows(i).Cells("Salesmargin2").Value) & "','" & _
                                        Val(dgv.Rows(i).Cells("Salesmargin3").Value) & "','" & _
                                       Val(dgv.Rows(i).Cells("MRPMargin").Value) & "','" & _
            Val(dgv.Rows(i).Cells(ExpMonth.Name).Value) & "')")

        Next
        ' f is True only when every insert succeeded. With no rows it stays True, so saving an
        ' empty list returns True after the delete has run.
        If f = True Then Return True Else Return False

    End Function
    Public Sub Loaddata()
        Try


            ' Clearing first keeps grid row i aligned with result row i while adding.
            dgv.Rows.Clear()
            Dim dt As DataTable = Get_Datatable("Select subproduct,(select name from master_product where id=mp.subproduct) as subproductname,(select name from master_unit where id=mp.unit) as unitname,unit,batch,(select BatchNO from master_batchlist where id=mp.batch) as batchname,qty,remarks,Production,Salesmargin,Salesmargin1,Salesmargin2,Salesmargin3,MRPMargin,ExpiryMonth from Master_Sub_Product mp where product='" & Val(PRODUCTLBL.Tag) & "' ")

            For i As Integer = 0 To dt.Rows.Count - 1
                dgv.Rows.Add()
                ' The id goes into Tag so that Save can write it back through Val.
                dgv.Rows(i).Cells("product").Tag = dt.Rows(i)("subproduct")
                dgv.Rows(i).Cells("product").Value = dt.Rows(i)("subproductname")

                dgv.Rows(i).Cells("Production").Value = dt.Rows(i)("Production")
                dgv.Rows(i).Cells("Salesmargin").Value = dt.Rows(i)("Salesmargin")
                dgv.Rows(i).Cells("Salesmargin1").Value = dt.Rows(i)("Salesmargin1")
                dgv.Rows(i).Cells("Salesmargin2").Value = dt.Rows(i)("Salesmargin2")
                dgv.Rows(i).Cells("Salesmargin3").Value = dt.Rows(i)("Salesmargin3")
                dgv.Rows(i).Cells("MRPMargin").Value = dt.Rows(i)("MRPMargin")
                dgv.Rows(i).Cells(ExpMonth.Name).Value = dt.Rows(i)("ExpiryMonth")
                dgv.Rows(i).Cells("qty").Value = dt.Rows(i)("qty")
            Next
        Catch ex As Exception

        End Try
    End Sub



    Private Sub dgv_CellLeave(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv.CellLeave
        Try
            ' Leaving a lookup cell closes the popup only when it has no matches, so a pick can
            ' still be made with Down and Enter.
            If dgv.Columns(dgv.CurrentCell.ColumnIndex).ToolTipText <> "" Then
                If dgvsearch.RowCount = 0 Then
                    dgvsearch.Visible = False
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub
End Class
