''' <summary>
''' Edits a list of net charges, where each grid row is an ADD or LESS entry against an account with
''' an amount and six remarks, and NetchargeLBL shows their signed total. On load, column layout is
''' restored from the GridAdjustment table under the key Tag &amp; "_NETCHARGES". Rows are then
''' rebuilt from a "~"-separated string held in NetchargeLBL.AccessibleDescription. Any column whose
''' ToolTipText holds a query acts as a lookup: typing runs the query in dgvsearch, placed under the
''' cell, and a pick stores the ID in the cell's Tag and the name in its Value. Edits and deletions
''' recompute the total through Sub_total.
''' </summary>
Public Class MASTER_NETCHARGES
    ''' <summary>
    ''' These two values are passed together to DefWndProc in TITLELabel_MouseDown, so that a
    ''' left-drag on the title label moves the form as a caption drag would.
    ''' </summary>
    Public Const WM_LBLKeyDown As Integer = &HA1
    Public Const HTCaption As Integer = &H2

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub Btn_updatetemplate_Click(sender As Object, e As EventArgs) Handles Btn_updatetemplate.Click
        Dim bol As Boolean = False
        ' This key must match the one Template reads, or the saved layout is never found.
        Dim GridName As String = Me.Tag.ToString.ToUpper & "_NETCHARGES"
        For i = 0 To DGV.ColumnCount - 1
            If SingleInteger("Select Count(*) From GridAdjustment Where Field='" & DGV.Columns(i).Name & "' And GridName='" & GridName & "'", False) = 0 Then
                ' And evaluates both sides, so every column's statement still runs after a
                ' failure. The (i = 0 OrElse bol) term lets column 0 set bol directly and later
                ' keeps it False. For example, column 0 succeeds (True), column 1 fails (False),
                ' and column 2 succeeds, giving True And False = False. With no columns, bol stays
                ' False.
                bol = Cmd_Execute("Insert Into GridAdjustment(GridName,Field,Width,LabelName,Visiblity,Display_at)Values('" & GridName & "','" & DGV.Columns(i).Name & "','" & DGV.Columns(i).Width & "','" & DGV.Columns.Item(i).HeaderText.Replace("'", "''") & "','" & DGV.Columns(i).Visible & "','" & DGV.Columns(i).DisplayIndex & "')") And (i = 0 OrElse bol)
            Else
                ' For a column that is already stored, only Width is rewritten. Header text,
                ' visibility and display order keep their first stored values.
                bol = Cmd_Execute("Update GridAdjustment Set Width='" & DGV.Columns(i).Width & "' Where Field='" & DGV.Columns(i).Name & "' And GridName='" & GridName & "'") And (i = 0 OrElse bol)
            End If
        Next
        ' bol is true only when every column's statement succeeded.
        If bol Then
            MsgBox("Stored successfully")
        Else
            MsgBox("Stored failed")
        End If
    End Sub

    Private Sub TITLELabel_MouseDown(sender As Object, e As MouseEventArgs) Handles TITLELabel.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' Capture is released so the default window procedure can take over the mouse for the
            ' move.
            TITLELabel.Capture = False
            Dim msg = Message.Create(Me.Handle, WM_LBLKeyDown, New IntPtr(HTCaption), IntPtr.Zero)
            Me.DefWndProc(msg)
        End If
    End Sub
    ''' <summary>
    ''' The cell is blanked while the search dialog is open. Cancel puts back the old Tag and Value,
    ''' and OK takes the ID and text from the dialog's SEARCHTXT.
    ''' </summary>
    Public Sub GET_MASTER(ByVal I As Integer, ByVal J As Integer, ByVal TableName As String)
        Dim FRM_SEARCHDIALOG As New SEARCHDIALOG
        FRM_SEARCHDIALOG.Tag = TableName
        FRM_SEARCHDIALOG.AccessibleDescription = " and AccountType IN (9,10)"
        Dim TAGV = DGV.Rows(I).Cells(J).Tag : Dim VALV = DGV.Rows(I).Cells(J).Value : Me.DGV.Rows(I).Cells(J).Value = ""
        If FRM_SEARCHDIALOG.ShowDialog = Windows.Forms.DialogResult.OK Then
            Me.DGV.Rows(I).Cells(J).Tag = FRM_SEARCHDIALOG.SEARCHTXT.Tag
            Me.DGV.Rows(I).Cells(J).Value = FRM_SEARCHDIALOG.SEARCHTXT.Text
        Else
            Me.DGV.Rows(I).Cells(J).Tag = TAGV
            Me.DGV.Rows(I).Cells(J).Value = VALV
        End If
    End Sub
    Public Sub Sub_total()
        Try
            ' Nothing here is 0D. The loop stops one row short of RowCount, which leaves out the
            ' grid's last row. Any type other than "add", blank included, is subtracted, and Val
            ' turns non-numeric amounts into 0. For example, ADD 100 and LESS 30 give 70. An
            ' exception leaves the label unchanged.
            Dim Total As Decimal = Nothing
            For i As Integer = 0 To DGV.RowCount - 2
                If Convert.ToString(DGV.Rows(i).Cells("type").Value).ToLower = "add" Then
                    Total += Val(DGV.Rows(i).Cells("amount").Value)
                Else
                    Total -= Val(DGV.Rows(i).Cells("amount").Value)
                End If

            Next
            NetchargeLBL.Text = Total
        Catch ex As Exception
        End Try
    End Sub


    Public Sub Template()
        ' All columns are hidden first, so only the Fields listed in GridAdjustment can become
        ' visible.
        For i = 0 To DGV.ColumnCount - 1
            DGV.Columns(i).Visible = False
        Next
        Dim tabel As New DataTable : Dim gridnAME As String = Me.Tag & "_NETCHARGES"
        tabel = Get_Datatable("Select Field,Width,ISNull(Visiblity,'True') As Visiblity,LabelName,Display_At From GridAdjustment Where GridName='" & gridnAME & "' Order By Display_At")
        For i = 0 To tabel.Rows.Count - 1
            ' Each row has its own Try, so a Field that names no column, or a bad value, skips
            ' only that row.
            Try
                DGV.Columns(tabel.Rows(i)(0)).Width = Val(tabel.Rows(i)(1))
                DGV.Columns(tabel.Rows(i)(0)).Visible = tabel.Rows(i)(2)
                DGV.Columns(tabel.Rows(i)(0)).HeaderText = tabel.Rows(i)(3)
                DGV.Columns(tabel.Rows(i)(0)).DisplayIndex = Val(tabel.Rows(i)(4))
                DGV.Columns(tabel.Rows(i)(0)).SortMode = DataGridViewColumnSortMode.NotSortable
            Catch ex As Exception
            End Try
        Next
    End Sub

    Private Sub MASTER_NETCHARGES_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
            Me.Close()
        End If
    End Sub

    Private Sub MASTER_NETCHARGES_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' alLoad runs before Template, so the offsets in al come from the designer widths, not
            ' the stored widths.
            alLoad()
            Dim strarr() As String
            Dim strrow() As String
            dgvsearch.Visible = False
            AssignQuery()
            Template()
            ' With no saved data, the method returns before Sub_total, and the label keeps its
            ' current text.
            If NetchargeLBL.AccessibleDescription = "" Then Exit Sub
            strarr = Me.NetchargeLBL.AccessibleDescription.Split("~")
            ' The loop stops at Length - 2 because a trailing "~" leaves an empty last piece. For
            ' example, "ADD`5`100`a`b`c`d`e`f~" splits into two pieces, which yields one row. Each
            ' record needs nine "`" fields; a shorter one throws, and loading stops at that row.
            For i = 0 To strarr.Length - 2
                strrow = strarr(i).Split("`")
                DGV.Rows.Add()
                DGV.Rows(i).Cells("Type").Value = strrow(0)
                ' The account ID is stored as the cell's Tag, and the displayed name is looked up
                ' by that ID.
                DGV.Rows(i).Cells("Account").Value = SingleString("Select Name From Master_account Where ID='" & strrow(1).Replace("'", "''") & "'")
                DGV.Rows(i).Cells("Account").Tag = strrow(1)
                DGV.Rows(i).Cells("Amount").Value = strrow(2)
                DGV.Rows(i).Cells("Remarks1").Value = strrow(3)
                DGV.Rows(i).Cells("Remarks2").Value = strrow(4)
                DGV.Rows(i).Cells("Remarks3").Value = strrow(5)
                DGV.Rows(i).Cells("Remarks4").Value = strrow(6)
                DGV.Rows(i).Cells("Remarks5").Value = strrow(7)
                DGV.Rows(i).Cells("Remarks6").Value = strrow(8)
            Next
            Sub_total()
        Catch ex As Exception
        Finally
        End Try
    End Sub

    Private Sub Control_Keydown(sender As Object, e As KeyEventArgs) Handles Cancel_Button.KeyDown, OK_Button.KeyDown, DGV.KeyDown
        ' Ctrl+S closes with OK and Ctrl+C closes with Cancel.
        If e.KeyCode = Keys.S And My.Computer.Keyboard.CtrlKeyDown Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()

        ElseIf e.KeyCode = Keys.C And My.Computer.Keyboard.CtrlKeyDown Then
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
            Me.Close()
        End If
        ' Delete removes the current row and then re-totals. If the removal throws, for example
        ' when there is no current row, the exception is swallowed and the total is not
        ' recomputed.
        If e.KeyCode = Keys.Delete Then
            Try
                DGV.Rows.RemoveAt(DGV.CurrentRow.Index)
                Sub_total()
            Catch ex As Exception
            End Try
        End If
    End Sub

    Private Sub MASTER_NETCHARGES_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        Me.DGV.Focus()
    End Sub
    Public Sub AssignQuery()
        Account.ToolTipText = "Select ID,Name,Parent as Groupname From Master_Account Where NAME LIKE '#values#%' and accounttype IN(9,10) AND isgroup=0"

    End Sub
    Public Sub Search(ByVal TXT As String)
        Try
            ' The column's ToolTipText is a SQL template, and the typed text replaces "#values#"
            ' with its quotes doubled.
            Dim DT As New DataTable : Dim STR = DGV.Columns(DGV.CurrentCell.ColumnIndex).ToolTipText.Replace("#values#", TXT.Replace("'", "''"))
            DT = Get_Datatable(STR) : dgvsearch.DataSource = DT : Dim Topi As Integer = 0 : Dim Lefti As Integer = 0
            Try
                ' The list is placed below the current row, assuming every row has the template
                ' height. For example, a header of 23, row index 2 and a height of 22 give 23 +
                ' 3*22 = 89.
                Topi = DGV.ColumnHeadersHeight + ((DGV.CurrentCell.RowIndex + 1) * DGV.RowTemplate.Height)
                If DGV.CurrentCell.ColumnIndex = 0 Then
                    Lefti = DGV.RowHeadersWidth
                Else
                    ' al(n) is the running width of columns 0..n, so al(index-1) is the left edge
                    ' of the current column. For example, widths 80 and 150 give al = {80, 230},
                    ' so column 2 starts at RowHeadersWidth + 230.
                    Lefti = DGV.RowHeadersWidth + Val(al(DGV.CurrentCell.ColumnIndex - 1))
                End If
                dgvsearch.Columns("ID").Visible = False
            Catch ex As Exception
            End Try
            dgvsearch.Location = New Point(DGV.Location.X + Lefti, DGV.Location.Y + Topi)
            dgvsearch.Width = DGV.Columns(DGV.CurrentCell.ColumnIndex).Width
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' al holds the cumulative column widths used by Search, and h is the running sum. alLoad
    ''' appends to al without clearing it; it is called from Load.
    ''' </summary>
    Dim al As New ArrayList : Dim h As Integer = 0
    Public Sub alLoad()
        h = 0
        For i As Integer = 0 To DGV.Columns.Count - 1
            h += DGV.Columns.Item(i).Width
            al.Add(h)
        Next
    End Sub
    Private Sub dgvInvoice_CellBeginEdit(sender As Object, e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles DGV.CellBeginEdit
        If DGV.Columns(DGV.CurrentCell.ColumnIndex).ToolTipText <> "" Then
            ' The target cell is saved as "column,row" so that Enter in dgvsearch can fill it
            ' after focus has moved into the list.
            dgvsearch.Tag = e.ColumnIndex & "," & e.RowIndex
            dgvsearch.Visible = True
        End If
    End Sub
    Private Sub DGVsearch_KeyDown(sender As Object, e As KeyEventArgs) Handles dgvsearch.KeyDown
        If e.KeyCode = Keys.Enter Then
            Try
                Dim coli = 0 : Dim rowi = 0
                Try
                    ' If the Tag cannot be parsed, coli and rowi stay 0 and cell (0,0) is filled.
                    Dim CoiRowi_Arr = dgvsearch.Tag.ToString.Split(",")
                    coli = CoiRowi_Arr(0) : rowi = CoiRowi_Arr(1)
                Catch ex As Exception
                End Try
                DGV.Rows(rowi).Cells(coli).Tag = dgvsearch.CurrentRow.Cells(0).Value
                DGV.Rows(rowi).Cells(coli).Value = dgvsearch.CurrentRow.Cells(1).Value
                DGV.CurrentCell = DGV.Rows(rowi).Cells(coli) : DGV.Focus()
                dgvsearch.Visible = False
            Catch ex As Exception
            End Try
        End If
    End Sub

    Private Sub dgvInvoice_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGV.CellEndEdit
        Try
            If DGV.Columns(e.ColumnIndex).ToolTipText <> "" Then
                ' Ending an edit in a lookup column takes the highlighted search row, or the first
                ' row if reading the current row throws. With no results, the cell keeps the typed
                ' text and its old Tag.
                If dgvsearch.RowCount <> 0 Then
                    Try
                        DGV.CurrentCell.Value = dgvsearch.CurrentRow.Cells(1).Value
                        DGV.CurrentCell.Tag = dgvsearch.CurrentRow.Cells(0).Value
                    Catch ex As Exception
                        DGV.CurrentCell.Value = dgvsearch.Rows(0).Cells(1).Value
                        DGV.CurrentCell.Tag = dgvsearch.Rows(0).Cells(0).Value
                    End Try
                End If
            End If
            ' In the type column, any text starting with "a" in any case becomes ADD, and other
            ' text becomes LESS, to match the "add" test in Sub_total.
            If e.ColumnIndex = 0 Then
                If DGV.Rows(e.RowIndex).Cells(e.ColumnIndex).Value.ToString.ToLower.StartsWith("a") Then
                    DGV.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = "ADD"
                Else
                    DGV.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = "LESS"
                End If
            End If
            Sub_total()
        Catch ex As Exception
        End Try

    End Sub

    Private Sub dgvInvoice_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGV.CellEnter
        ' Entering a column that has no lookup query hides the result list.
        If DGV.Columns(DGV.CurrentCell.ColumnIndex).ToolTipText = "" Then
            dgvsearch.Visible = False
        End If
    End Sub

    Private Sub dgvInvoice_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles DGV.EditingControlShowing
        Try
            If DGV.Columns(DGV.CurrentCell.ColumnIndex).ToolTipText <> "" Then
                If TypeOf (e.Control) Is TextBox Then
                    ' Assigning the editing TextBox to SearchTXT rewires its TextChanged handling,
                    ' so typing in this cell drives Search.
                    SearchTXT = e.Control
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub
    Sub txt1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SearchTXT.TextChanged
        Try
            If DGV.Columns(DGV.CurrentCell.ColumnIndex).ToolTipText <> "" Then
                ' Every keystroke reruns the query and moves the list again.
                Search(SearchTXT.Text)
            End If
        Catch ex As Exception
        End Try
    End Sub
End Class
