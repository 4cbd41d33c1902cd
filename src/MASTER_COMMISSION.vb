' Edits the commission quantity per product group for the product held in PRODUCTLBL.Tag, using a
' grid with a pop-up lookup grid (dgvsearch) for lookup columns. Load fills column offsets,
' assigns the lookup query to the Product column and lists every starred group with its stored
' quantity. Columns with non-empty ToolTipText act as lookup columns: editing one routes each
' keystroke through Search, which fills and positions dgvsearch under the cell. Enter or
' end-of-edit copies the chosen ID into the cell Tag and the name into its Value, and Save
' rewrites the product's rows from those Tags.
Imports System.Data.SqlClient
Public Class MASTER_COMMISSION
    ''' <summary>
    ''' Holds running column widths, so al(n) is the left offset of column n+1; Search uses these
    ''' offsets to place the pop-up.
    ''' </summary>
    Dim al As New ArrayList
    Dim h As Int32 = 0
    Private Sub Tradingaccount_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Offsets must exist before any Search call, and they reflect widths at load time.
        alLoad()
        dgvsearch.Visible = False
        AssignQuery()
        Loaddata()
    End Sub

    Sub AssignQuery()
        Product.ToolTipText = "Select ID,Name From Master_Group Where  Name Like '%*%' And Name Like '%'+@P0+'%'"
    End Sub
    Sub Search(ByVal TXT As String)
        Try
            Dim DT As New DataTable
            ' The typed text goes to the query as @P0, so the lookup lists the starred groups
            ' whose name holds it.
            Dim STR As String = dgv.Columns(dgv.CurrentCell.ColumnIndex).ToolTipText.Replace("#values#", TXT).Replace("#field0#", dgv.CurrentRow.Cells(0).Tag)
            DT = Sql_Table(STR, TXT)
            dgvsearch.DataSource = DT

            Dim HE As Int32 = 0
            Dim WI As Int32 = 0
            Try

                ' Example: header 25, row height 22, current row 2 gives 25 + 3*22 = 91, just
                ' below the current row.
                HE = dgv.ColumnHeadersHeight + ((dgv.CurrentCell.RowIndex + 1) * dgv.RowTemplate.Height)
                ' Widths 100 and 80 give al = {100, 180}, so column 1 starts at RowHeadersWidth +
                ' 100.
                If dgv.CurrentCell.ColumnIndex = 0 Then
                    WI = dgv.RowHeadersWidth
                Else
                    WI = dgv.RowHeadersWidth + Val(al(dgv.CurrentCell.ColumnIndex - 1))
                End If

                ' Only the Name column shows; the ID stays in cell 0 for copying into the Tag.
                dgvsearch.Columns("ID").Visible = False
            Catch ex As Exception

            End Try
            dgvsearch.Location = New Point(dgv.Location.X + WI, dgv.Location.Y + HE)
            dgvsearch.Width = dgv.Columns(dgv.CurrentCell.ColumnIndex).Width
        Catch ex As Exception

        End Try
    End Sub
    Sub alLoad()
        h = 0
        For i As Integer = 0 To dgv.Columns.Count - 1
            h += dgv.Columns(i).Width
            al.Add(h)
        Next
    End Sub
    Private Sub dgvInvoice_CellBeginEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles dgv.CellBeginEdit
        If dgv.Columns(dgv.CurrentCell.ColumnIndex).ToolTipText <> "" Then
            dgvsearch.Visible = True
        End If
    End Sub

    Private Sub dgvInvoice_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv.CellEndEdit
        Try
            If dgv.Columns(e.ColumnIndex).ToolTipText <> "" Then
                If dgvsearch.RowCount <> 0 Then
                    ' Cells(1) is Name and Cells(0) is ID, matching the "Select ID,Name" column
                    ' order.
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
                ' Hooking the editor TextBox to SearchTXT makes each typed character run the
                ' lookup through txt1_TextChanged.
                If TypeOf (e.Control) Is TextBox Then SearchTXT = e.Control
            End If
        Catch ex As Exception
        End Try
    End Sub
    Public Sub txt1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SearchTXT.TextChanged
        Try
            If dgv.Columns(dgv.CurrentCell.ColumnIndex).ToolTipText <> "" Then
                Search(SearchTXT.Text)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub DGV1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dgvsearch.KeyDown
        If e.KeyCode = Keys.Enter Then
            Try
                Dim HE As Int32 = 0
                Dim WI As Int32 = 0
                Try
                    ' The Tag is "column,row" from dgv_KeyDown, so HE carries the column index and
                    ' WI the row index here.
                    Dim A() As String = dgvsearch.Tag.ToString.Split(",")
                    HE = A(0)
                    WI = A(1)
                Catch ex As Exception
                    ' Without a stored Tag, the grid's current cell is the target.
                    HE = dgv.CurrentCell.ColumnIndex
                    WI = dgv.CurrentCell.RowIndex
                End Try
                dgv.Rows(WI).Cells(HE).Tag = dgvsearch.CurrentRow.Cells(0).Value
                dgv.Rows(WI).Cells(HE).Value = dgvsearch.CurrentRow.Cells(1).Value

                ' Returning focus to the committed cell lets editing continue there.
                dgv.CurrentCell = dgv.Rows(WI).Cells(HE)
                dgv.Focus()
                dgvsearch.Visible = False
            Catch ex As Exception

            End Try
        End If
    End Sub
    Private Sub btnOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOk.Click
        If Save() = True Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End If
    End Sub

    Private Sub dgv_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dgv.KeyDown
        Try
            If e.KeyCode = Keys.Down Then
                If dgv.Columns(dgv.CurrentCell.ColumnIndex).ToolTipText <> "" Then
                    ' Example: Down on column 0, row 3 stores "0,2", so Enter in the pop-up writes
                    ' into row 2.
                    dgvsearch.Tag = dgv.CurrentCell.ColumnIndex & "," & dgv.CurrentCell.RowIndex - 1
                    dgvsearch.Focus()
                End If
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub dgv_CellMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgv.CellMouseClick
        dgvsearch.Visible = False
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Function Save()
        Dim bl As Boolean = False
        ' All existing rows for this product go first, so the inserts below form the full new set.
        Cmd_Execute("Delete from Master_Commission Where product='" & Val(PRODUCTLBL.Tag) & "'")
        For i As Integer = 0 To dgv.Rows.Count - 1
            ' Only the last insert's result reaches bl, and an empty grid leaves bl False, so OK
            ' does not close.
            bl = Cmd_Execute("Insert Into Master_Commission(Product,Groupid,Qty)Values('" & Val(PRODUCTLBL.Tag) & "','" & Val(dgv.Rows(i).Cells("product").Tag) & "','" & Val(dgv.Rows(i).Cells("qty").Value) & "')")
        Next
        If bl = True Then
            Return True
        Else
            Return False
        End If
    End Function

    Sub Loaddata()
        Try
            Dim dt As New DataTable
            ' Each starred group gets one row; its ID sits in the Tag that Save writes as Groupid.
            dt = Get_Datatable("Select ID,Name From Master_Group Where   Name Like '%*%'")
            For i As Integer = 0 To dt.Rows.Count - 1
                dgv.Rows.Add()
                dgv.Rows(i).Cells("product").Tag = dt.Rows(i)("ID")
                dgv.Rows(i).Cells("product").Value = dt.Rows(i)("Name")
                ' The quantity comes from any saved commission for this product and group.
                dgv.Rows(i).Cells("qty").Value = SingleDecimal(("Select Qty from Master_Commission Where  product='" & Val(PRODUCTLBL.Tag) & "' and groupid='" & dt.Rows(i)("ID") & "'"))
            Next
        Catch ex As Exception

        End Try
    End Sub

    Private Sub dgv_CellLeave(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv.CellLeave
        Try
            If dgv.Columns(dgv.CurrentCell.ColumnIndex).ToolTipText <> "" Then
                ' Leaving a lookup cell whose search found nothing hides the pop-up; a non-empty
                ' pop-up stays for selection.
                If dgvsearch.RowCount = 0 Then
                    dgvsearch.Visible = False
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub
End Class
