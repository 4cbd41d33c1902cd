' Lets the user enter extra charges against a net amount in a grid, one row per charge account,
' and shows the resulting total. On load, alLoad records column edges and AssignQuery fills the
' rows from Master_Account: type 10 accounts when SType is "Purchase", otherwise type 9. Template
' then applies the saved GridAdjustment layout, and any earlier entries passed in
' NetchargeLBL.AccessibleDescription are written back over those rows. Each edit or deletion
' reruns Sub_total, which signs amounts by the Type column and writes the sum to NetchargeLBL. A
' column whose ToolTipText holds a query drives the dgvsearch popup: the editing TextBox is
' captured, each keystroke reruns the query, and Enter or the end of the edit copies the chosen
' name and ID into the cell.
Imports System.Windows


Public Class MASTER_NETCHARGES3
    ''' <summary>
    ''' Read only in AssignQuery, so it must be set before the form loads; "Purchase" picks account
    ''' type 10 and any other value picks type 9.
    ''' </summary>
    Public SType As String = ""
    Public Const WM_LBLKeyDown As Integer = 161
    Public Const HTCaption As Integer = &H2
    ''' <summary>
    ''' Running right edges of the columns as they were when alLoad ran; entry i is the sum of the
    ''' widths of columns 0 to i, and Search uses it to place the popup.
    ''' </summary>
    Dim al As New ArrayList
    Dim h As Integer = 0
    ''' <summary>
    ''' Cell value captured at CellBeginEdit so CellEndEdit can tell whether the amount really
    ''' changed before converting a rate.
    ''' </summary>
    Dim editStartValue As Object

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' Callers read DialogResult to decide whether to take the grid's values.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Saves the layout under the form's Tag in upper case plus "_NETCHARGES". A column with no
    ''' GridAdjustment row gets a full insert of width, header, visibility and display position. An
    ''' existing row only has its width updated, so header, visibility and order changes are not
    ''' stored for it.
    ''' </summary>
    Private Sub Btn_updatetemplate_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Btn_updatetemplate.Click
        Dim gridlayout As Boolean
        gridlayout = True
        Dim GridName As String = ""
        GridName = Me.Tag.ToString.ToUpper + "_NETCHARGES"
        For i As Integer = 0 To DGV.ColumnCount - 1
            If SingleInteger("Select Count(*) From GridAdjustment Where Field='" & Me.DGV.Columns(i).Name.Replace("'", "''") & "' And GridName='" & GridName.Replace("'", "''") & "'", False) = 0 Then
                ' The statement runs before the And, and VB's And does not short-circuit, so every
                ' column is written even after one fails; gridlayout stays False from the first
                ' failure on.
                gridlayout = Cmd_Execute("Insert Into GridAdjustment(GridName,Field,Width,LabelName,Visiblity,Display_at)" + _
                                        "Values('" & GridName.Replace("'", "''") & "','" & Me.DGV.Columns(i).Name.Replace("'", "''") & "','" & Me.DGV.Columns(i).Width & _
                                                  "','" & Me.DGV.Columns(i).HeaderText.Replace("'", "''") & "','" & Me.DGV.Columns(i).Visible & _
                                                  "','" & Me.DGV.Columns(i).DisplayIndex & "')") And gridlayout
            Else
                gridlayout = Cmd_Execute("Update GridAdjustment Set Width='" & Me.DGV.Columns(i).Width & "' Where Field='" & Me.DGV.Columns(i).Name.Replace("'", "''") & "' And GridName='" & GridName.Replace("'", "''") & "'") And gridlayout
            End If

        Next
        ' Reports failure if any column's statement failed.
        If gridlayout Then
            MsgBox("Stored successfully")
        Else
            MsgBox("Stored failed")
        End If
    End Sub
    Private Sub TITLELabel_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TITLELabel.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' Releasing the label's mouse capture and passing the message with HTCaption straight
            ' to DefWndProc hands the drag to the form rather than the label.
            TITLELabel.Capture = False
            Dim m As Message = Message.Create(Me.Handle, WM_LBLKeyDown, _
                                        New IntPtr(HTCaption), IntPtr.Zero)
            Me.DefWndProc(m) 'Moving the form.
        End If
    End Sub
    ''' <summary>
    ''' Opens the account search dialog for cell (I, J), limited to account types 9 and 10 through
    ''' AccessibleDescription. The cell is blanked while the dialog is open. On OK it takes the
    ''' chosen text and its Tag; on any other result the saved value and Tag are put back, so
    ''' cancelling leaves the cell unchanged.
    ''' </summary>
    Public Sub GET_MASTER(ByVal I As Integer, ByVal J As Integer, ByVal TableName As String)
        Dim OBJ As New SEARCHDIALOG
        OBJ.Tag = TableName
        OBJ.AccessibleDescription = " and AccountType IN (9,10)"
        Dim cellTag = DGV.Rows(I).Cells(J).Tag
        Dim value = DGV.Rows(I).Cells(J).Value
        DGV.Rows(I).Cells(J).Value = ""
        If OBJ.ShowDialog() = Windows.Forms.DialogResult.OK Then
            DGV.Rows(I).Cells(J).Tag = OBJ.SEARCHTXT.Tag
            DGV.Rows(I).Cells(J).Value = OBJ.SEARCHTXT.Text
        Else
            DGV.Rows(I).Cells(J).Tag = cellTag
            DGV.Rows(I).Cells(J).Value = value
        End If
    End Sub
    ''' <summary>
    ''' Adds each row's Amount when Type is "add" in any case and subtracts it otherwise. With a net
    ''' of 1000, an ADD row of 100 and a LESS row of 30, the label reads "1000+70=1070"; a LESS row
    ''' of 30 alone gives "1000+-30=970". Val turns a blank amount into 0. A row with no Type value
    ''' throws, and the empty Catch leaves the label as it was.
    ''' </summary>
    Sub Sub_total()
        Try
            Dim totalvalue As Decimal = 0
            For i = 0 To DGV.RowCount - 1
                If DGV.Rows(i).Cells("type").Value.ToString.ToLower = "add" Then
                    totalvalue = totalvalue + Val(DGV.Rows(i).Cells("amount").Value)
                Else
                    totalvalue = totalvalue - Val(DGV.Rows(i).Cells("amount").Value)
                End If
            Next
            NetchargeLBL.Text = Val(LNetamount.Text) & "+" & totalvalue & "=" & Val(LNetamount.Text) + (totalvalue)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Hides every column first, so only columns listed in GridAdjustment for this form's Tag plus
    ''' "_NETCHARGES" are shown. Rows come in Display_At order, and a missing visibility defaults to
    ''' 'True'.
    ''' </summary>
    Sub Template()
        For i As Integer = 0 To Me.DGV.ColumnCount - 1
            Me.DGV.Columns(i).Visible = False

        Next
        Dim tablerowscount As Integer
        Dim gridlayout As New DataTable
        Dim gridname As String
        gridname = Me.Tag & "_NETCHARGES"
        gridlayout = Get_Datatable("Select Field,Width,ISNull(Visiblity,'True') As Visiblity,LabelName,Display_At From GridAdjustment Where GridName='" & gridname.Replace("'", "''") & "' Order By Display_At")
        For tablerowscount = 0 To gridlayout.Rows.Count - 1
            ' Each saved row is applied inside its own Try, so a saved field that names no grid
            ' column is skipped without stopping the rest.
            Try
                Me.DGV.Columns.Item(gridlayout.Rows(tablerowscount).Item(0)).Width = Val(gridlayout.Rows(tablerowscount).Item(1))
                Me.DGV.Columns.Item(gridlayout.Rows(tablerowscount).Item(0)).Visible = gridlayout.Rows(tablerowscount).Item(2)
                Me.DGV.Columns.Item(gridlayout.Rows(tablerowscount).Item(0)).HeaderText = gridlayout.Rows(tablerowscount).Item(3)
                Me.DGV.Columns.Item(gridlayout.Rows(tablerowscount).Item(0)).DisplayIndex = Val(gridlayout.Rows(tablerowscount).Item(4))
                Me.DGV.Columns.Item(gridlayout.Rows(tablerowscount).Item(0)).SortMode = DataGridViewColumnSortMode.NotSortable
            Catch ex As Exception

            End Try
        Next
    End Sub

    ''' <summary>
    ''' Escape cancels and End accepts, closing the form either way.
    ''' </summary>
    Private Sub MASTER_NETCHARGES_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
            Me.Close()
        End If

        If e.KeyCode = Keys.End Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub


    Private Sub MASTER_NETCHARGES_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' alLoad must run before AssignQuery switches the grid to Fill sizing and before
            ' Template changes widths, so al keeps the widths the columns had before that.
            alLoad()
            dgvsearch.Visible = False

            AssignQuery()
            Template()
            ' With no saved entries, the rows keep AssignQuery's defaults and Sub_total is not
            ' run.
            If NetchargeLBL.AccessibleDescription = "" Then
                Exit Sub
            End If
            ' Saved entries are "~"-terminated records of "`"-separated fields: type, account ID,
            ' amount, then Remarks1 to Remarks6. The loop stops one short of the last piece
            ' because the text after the final "~" is not a record. Record n goes into grid row n,
            ' which must already exist from AssignQuery. A short record, or more records than
            ' rows, throws and skips the rest of the load, including Sub_total.
            Dim totlval() As String = NetchargeLBL.AccessibleDescription.Split("~")
            For valuerows As Integer = 0 To totlval.Length - 2
                Dim q() As String = totlval(valuerows).Split("`")
                DGV.Rows(valuerows).Cells("Type").Value = q(0)
                ' The display name is looked up by ID, while the ID itself goes into the cell's
                ' Tag, as AssignQuery does.
                DGV.Rows(valuerows).Cells("Account").Value = SingleString("Select Name From Master_account Where ID='" & q(1).Replace("'", "''") & "'")
                DGV.Rows(valuerows).Cells("Account").Tag = q(1)
                DGV.Rows(valuerows).Cells("Amount").Value = Val(q(2))
                DGV.Rows(valuerows).Cells("Remarks1").Value = q(3)
                DGV.Rows(valuerows).Cells("Remarks2").Value = q(4)
                DGV.Rows(valuerows).Cells("Remarks3").Value = q(5)
                DGV.Rows(valuerows).Cells("Remarks4").Value = q(6)
                DGV.Rows(valuerows).Cells("Remarks5").Value = q(7)
                DGV.Rows(valuerows).Cells("Remarks6").Value = q(8)
            Next
            Sub_total()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub Control_Keydown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Cancel_Button.KeyDown, OK_Button.KeyDown, DGV.KeyDown
        ' Ctrl+S accepts and Ctrl+C cancels; one handler serves both buttons and the grid, so the
        ' shortcuts work from any of them.
        If e.KeyCode = Keys.S And My.Computer.Keyboard.CtrlKeyDown Then 'save
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        ElseIf e.KeyCode = Keys.C And My.Computer.Keyboard.CtrlKeyDown Then
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
            Me.Close()
        End If
        Try
            'ENTER pressed
            If e.KeyCode = Keys.Enter Then
                ' Enter on the Amount cell of the last row moves focus to OK; the Try absorbs the
                ' case where the grid has no current cell.
                If (Me.DGV.CurrentCell.ColumnIndex = Me.DGV.Columns(Amount.Name).Index) And (Me.DGV.Rows.Count - 1 = Me.DGV.CurrentRow.Index) Then
                    OK_Button.Focus()
                End If
            End If
        Catch ex As Exception

        End Try

        ' Delete removes the grid's current row even when pressed on a button, then recomputes the
        ' total; with no current row the exception is swallowed.
        If e.KeyCode = Keys.Delete Then
            Try
                Me.DGV.Rows.RemoveAt(Me.DGV.CurrentRow.Index)
                Sub_total()
            Catch ex As Exception

            End Try
        End If
    End Sub
    Private Sub MASTER_NETCHARGES_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        DGV.Focus()
    End Sub

    Sub AssignQuery()
        ' The query is stored in the Account column's ToolTipText. Other handlers treat a
        ' non-empty ToolTipText as the mark of a searchable column and as the query Search runs.
        If SType = "Purchase" Then
            Account.ToolTipText = "Select ID,Name,Parent as Groupname From Master_Account Where " & _
            " accounttype IN(10) and UPPER(PARENT) like '%CHARGES%' AND isgroup=0"
        Else
            Account.ToolTipText = "Select ID,Name,Parent as Groupname From Master_Account Where " & _
            " accounttype IN(9) and UPPER(PARENT) like '%CHARGES%' AND isgroup=0"
        End If

        ' Users cannot add rows, so the grid holds exactly one row per account returned.
        Account.ReadOnly = True
        DGV.AllowUserToAddRows = False
        DGV.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        Dim DT As New DataTable
        DT = Get_Datatable(Account.ToolTipText)
        ' Each account row starts as ADD, with its name shown and its ID in the cell's Tag.
        For i As Integer = 0 To DT.Rows.Count - 1
            DGV.Rows.Add()
            DGV.Rows(i).Cells(Type.Name).Value = "ADD"
            DGV.Rows(i).Cells(Account.Name).Value = DT.Rows(i).Item(1)
            DGV.Rows(i).Cells(Account.Name).Tag = DT.Rows(i).Item(0)
        Next
        Try
            ' Starts the cursor on the first row's Amount; when no accounts are returned, row 0
            ' does not exist and the exception is ignored.
            DGV.CurrentCell = DGV.Rows(0).Cells(Amount.Name)
            DGV.Focus()
        Catch ex As Exception

        End Try
    End Sub

    'SEarchtxt
    Public Sub Search(ByVal TXT As String)
        ' Runs the current column's ToolTipText query with "#values#" replaced by the typed text,
        ' quotes doubled. The result is shown in dgvsearch, which is placed under the current cell
        ' and given that column's width.
        Try
            Dim dt As New DataTable, qur As String
            qur = Me.DGV.Columns(Me.DGV.CurrentCell.ColumnIndex).ToolTipText.Replace("#values#", TXT.Replace("'", "''"))
            dt = Get_Datatable(qur)
            dgvsearch.DataSource = dt
            Dim itemheight, itemwidh As Integer
            itemheight = 0
            itemwidh = 0
            Try
                ' The top is the header height plus one row height per row down to and including
                ' the current one: header 23, row height 22 and current row 2 give 23 + 3 × 22 =
                ' 89. The left is the row header width plus al's entry for the previous column,
                ' which is that column's right edge.
                itemheight = DGV.ColumnHeadersHeight + ((DGV.CurrentCell.RowIndex + 1) * DGV.RowTemplate.Height)
                If DGV.CurrentCell.ColumnIndex = 0 Then
                    itemwidh = DGV.RowHeadersWidth
                Else
                    itemwidh = DGV.RowHeadersWidth + Val(al.Item(DGV.CurrentCell.ColumnIndex - 1))
                End If
                ' The ID column stays in the data, where DGVsearch_KeyDown and CellEndEdit read it
                ' as cell 0, but is hidden from view.
                dgvsearch.Columns.Item("ID").Visible = False
            Catch ex As Exception

            End Try
            dgvsearch.Location = New Point(DGV.Location.X + itemwidh, DGV.Location.Y + itemheight)
            dgvsearch.Width = DGV.Columns(DGV.CurrentCell.ColumnIndex).Width
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Widths 100, 150 and 80 give al = 100, 250, 330. al is not cleared here, so a second call
    ''' would append a second set after the first.
    ''' </summary>
    Sub alLoad()
        h = 0
        For i As Integer = 0 To DGV.Columns.Count - 1
            h = h + DGV.Columns(i).Width
            al.Add(h)
        Next
    End Sub
    Private Sub dgvInvoice_CellBeginEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles DGV.CellBeginEdit
        editStartValue = Me.DGV.Rows(e.RowIndex).Cells(e.ColumnIndex).Value
        ' A query column opens the popup as soon as editing starts; Search fills it as the text
        ' changes.
        If Me.DGV.Columns(Me.DGV.CurrentCell.ColumnIndex).ToolTipText <> "" Then
            dgvsearch.Visible = True
        End If
    End Sub

    Private Sub DGVsearch_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dgvsearch.KeyDown
        If e.KeyCode = Keys.Enter Then
            Try
                Dim columnName As Integer = 0, rowindex As Integer = 0
                Dim MyArray() As String
                Try
                    ' dgvsearch.Tag is read as "column,row". If it is missing or malformed, both
                    ' stay 0 and the choice lands in the first cell of the first row.
                    MyArray = dgvsearch.Tag.ToString.Split(",")
                    columnName = CInt(MyArray(0))
                    rowindex = CInt(MyArray(1))
                Catch ex As Exception

                End Try
                ' Cell 0 of the result is the ID and cell 1 the name, matching the column order of
                ' the account queries.
                DGV.Rows(rowindex).Cells(columnName).Tag = dgvsearch.CurrentRow.Cells(0).Value
                DGV.Rows(rowindex).Cells(columnName).Value = dgvsearch.CurrentRow.Cells(1).Value
                DGV.CurrentCell = DGV.Rows(rowindex).Cells(columnName)
                DGV.Focus()
                dgvsearch.Visible = False
            Catch ex As Exception

            End Try
        End If
    End Sub

    Private Sub dgvInvoice_CellEndEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGV.CellEndEdit
        Try
            ' When an edit on a query column ends, the highlighted search result wins; if
            ' dgvsearch has no current row, the Catch falls back to its first row.
            If Me.DGV.Columns(e.ColumnIndex).ToolTipText <> "" Then
                If Me.dgvsearch.RowCount <> 0 Then
                    Try
                        Me.DGV.CurrentCell.Value = Me.dgvsearch.CurrentRow.Cells(1).Value
                        Me.DGV.CurrentCell.Tag = Me.dgvsearch.CurrentRow.Cells(0).Value
                    Catch ex As Exception

                        Me.DGV.CurrentCell.Value = Me.dgvsearch.Rows(0).Cells(1).Value
                        Me.DGV.CurrentCell.Tag = Me.dgvsearch.Rows(0).Cells(0).Value
                    End Try

                End If
            End If
            ' Column 0 is normalised: text starting with "a" becomes ADD and anything else, blank
            ' included, becomes LESS. A cell holding Nothing throws and skips the total.
            If e.ColumnIndex = 0 Then
                If Me.DGV.Rows(e.RowIndex).Cells(e.ColumnIndex).Value.ToString.ToLower.StartsWith("a") Then
                    Me.DGV.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = "ADD"
                Else
                    Me.DGV.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = "LESS"
                End If
            End If
            If e.ColumnIndex = 2 Then
                If Me.DGV.Rows(e.RowIndex).Cells(Account.Name).Value.ToString.Contains("%") = True AndAlso Not Object.Equals(editStartValue, Me.DGV.Rows(e.RowIndex).Cells(e.ColumnIndex).Value) Then
                    ' An account whose name contains "%" takes the typed amount as a rate.
                    ' Remarks1 keeps the rate and Amount becomes rate × 0.01 × net amount, so 5 on
                    ' a net of 2000 gives Remarks1 5 and Amount 100. Each edit that changes the
                    ' value converts it again.
                    Dim finalValue As Decimal = Val(Me.DGV.Rows(e.RowIndex).Cells(e.ColumnIndex).Value) * 0.01 * Val(LNetamount.Text)
                    Me.DGV.Rows(e.RowIndex).Cells(Remarks1.Name).Value = Val(Math.Round(Val(Me.DGV.Rows(e.RowIndex).Cells(Amount.Name).Value), 2))
                    Me.DGV.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = Val(Math.Round(finalValue, 2))
                End If
            End If
            ' Runs after every edit so the label follows each change; an exception earlier in the
            ' handler skips it.
            Call Sub_total()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub dgvInvoice_CellEnter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGV.CellEnter
        ' Moving to a column without a query hides the popup; entering a query column does not
        ' show it until editing starts.
        If Me.DGV.Columns(Me.DGV.CurrentCell.ColumnIndex).ToolTipText = "" Then
            dgvsearch.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Hands the TextBox editor of a query column to SearchTXT so its TextChanged drives Search;
    ''' editors of other columns are not attached.
    ''' </summary>
    Private Sub dgvInvoice_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles DGV.EditingControlShowing
        Try
            If Me.DGV.Columns(Me.DGV.CurrentCell.ColumnIndex).ToolTipText <> "" Then
                If TypeOf (e.Control) Is TextBox Then
                    SearchTXT = DirectCast(e.Control, TextBox)
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Each keystroke reruns the search with the editor's whole current text, but only while the
    ''' current column has a query.
    ''' </summary>
    Public Sub txt1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SearchTXT.TextChanged
        Try
            If Me.DGV.Columns(Me.DGV.CurrentCell.ColumnIndex).ToolTipText <> "" Then
                Call Search(SearchTXT.Text)
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Opens the layout editor for this form's grid name. The result is ignored and the grid is not
    ''' reloaded, so changes show the next time Template runs.
    ''' </summary>
    Private Sub GridAdjustToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridAdjustToolStripMenuItem.Click
        Dim FORMMASTER As New Rep_Gridadjust
        FORMMASTER.GridName.Text = Me.Tag & "_NETCHARGES"
        FORMMASTER.Rep_Type = "Rep_Grid."
        FORMMASTER.Tag = "grid"
        If FORMMASTER.ShowDialog = Windows.Forms.DialogResult.OK Then
        End If
    End Sub
End Class
