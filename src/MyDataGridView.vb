''' <summary>
''' The grid of the entry and search screens. Enter moves to the next cell, as Tab does, instead of
''' going down a row; the KeyDown handlers of the screens run before the move.
''' </summary>
Public Class MyDataGridView
    Inherits System.Windows.Forms.DataGridView

    ''' <summary>True on Mono, whose DataGridView the members below make behave as .NET's.</summary>
    Private Shared ReadOnly OnMono As Boolean = Type.GetType("Mono.Runtime") IsNot Nothing

    ''' <summary>
    ''' Enter while a cell is being edited: the edit ends and the next cell is taken.
    ''' </summary>
    Protected Overrides Function ProcessDialogKey(ByVal keyData As Keys) As Boolean
        If keyData = Keys.Enter Then Return Me.ProcessTabKey(Keys.Tab)
        Return MyBase.ProcessDialogKey(keyData)
    End Function

    ''' <summary>
    ''' Enter on a cell not being edited: the next cell is taken.
    ''' </summary>
    Protected Overrides Function ProcessDataGridViewKey(ByVal e As KeyEventArgs) As Boolean
        If e.KeyData = EditorKey Then EditorKey = Keys.None : Return False
        If e.KeyData = Keys.Enter Then Return Me.ProcessTabKey(Keys.Tab)
        If e.KeyData = Keys.Delete AndAlso OnMono Then Return DeleteSelectedRows()
        Return MyBase.ProcessDataGridViewKey(e)
    End Function

    ''' <summary>
    ''' A moving key (arrows, Home, End, Page Up/Down) that the editing control of the cell being edited kept: Mono
    ''' keeps the focus on the grid while a cell is edited, hands each key to the editing control and then takes it
    ''' as a grid key too. On .NET a moving key the editing control wants (EditingControlWantsInputKey) is its alone,
    ''' and so it is here: the grid does not take it as well.
    ''' </summary>
    Private EditorKey As Keys = Keys.None

    Protected Overrides Function ProcessKeyEventArgs(ByRef m As Message) As Boolean
        EditorKey = Keys.None
        Try
            Return MyBase.ProcessKeyEventArgs(m)
        Finally
            EditorKey = Keys.None
        End Try
    End Function

    Protected Overrides Function ProcessKeyPreview(ByRef m As Message) As Boolean
        Dim Key As Keys = CType(m.WParam.ToInt32() And &HFFFF, Keys) Or ModifierKeys
        If OnMono AndAlso m.Msg = &H100 AndAlso (Key And Keys.KeyCode) >= Keys.PageUp AndAlso (Key And Keys.KeyCode) <= Keys.Down AndAlso IsCurrentCellInEditMode AndAlso TypeOf EditingControl Is IDataGridViewEditingControl Then
            If CType(EditingControl, IDataGridViewEditingControl).EditingControlWantsInputKey(Key, True) Then EditorKey = Key : Return False
        End If
        Return MyBase.ProcessKeyPreview(m)
    End Function

    ''' <summary>
    ''' Delete on selected rows, as .NET does it: UserDeletingRow for each (a screen may cancel it or note the
    ''' stored line to delete on save), the row removed, UserDeletedRow. Mono removes them raising neither.
    ''' </summary>
    Private Function DeleteSelectedRows() As Boolean
        If Not AllowUserToDeleteRows OrElse SelectedRows.Count = 0 Then Return False
        For Each R As DataGridViewRow In SelectedRows.Cast(Of DataGridViewRow)().ToList()
            If R.IsNewRow OrElse R.DataGridView IsNot Me Then Continue For
            Dim A As New DataGridViewRowCancelEventArgs(R)
            OnUserDeletingRow(A)
            If A.Cancel Then Continue For
            Rows.Remove(R)
            OnUserDeletedRow(New DataGridViewRowEventArgs(R))
        Next
        Return True
    End Function

    ''' <summary>
    ''' Mono rebinds a grid whenever the form's BindingContext changes (the form makes it the first time one of
    ''' its grids is given a DataSource, often from a CellEnter handler filling a lookup list); for a grid with
    ''' no DataSource that ends the edit, moves the current cell to the first cell and makes the new row again,
    ''' so the row being entered is lost. .NET leaves such a grid as it is, and so is it left here.
    ''' </summary>
    Protected Overrides Sub OnBindingContextChanged(ByVal e As EventArgs)
        If DataSource Is Nothing AndAlso OnMono Then Exit Sub
        MyBase.OnBindingContextChanged(e)
    End Sub

    ''' <summary>
    ''' A grid whose columns fill it: .NET shares its width among them by their FillWeight whenever a column or its
    ''' weight changes. Mono does so only when the grid is laid out, so a lookup list bound and given its weights while
    ''' hidden showed cramped columns with its names cut off; here they are shared before the grid is painted.
    ''' </summary>
    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        If OnMono AndAlso AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill Then GetType(DataGridView).GetMethod("AutoResizeColumnsInternal", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(Me, Nothing)
        MyBase.OnPaint(e)
    End Sub

    Protected Overrides Sub OnEditingControlShowing(ByVal e As DataGridViewEditingControlShowingEventArgs)
        MyBase.OnEditingControlShowing(e)
        RemoveHandler e.Control.TextChanged, AddressOf EditingTextChanged
        AddHandler e.Control.TextChanged, AddressOf EditingTextChanged
    End Sub

    ''' <summary>
    ''' Text typed into the current cell. In a lookup column (NoEnterEditingControl) it is stored in the cell and
    ''' CellEnter is raised again, so the lookup list a screen fills in CellEnter from the cell's value follows
    ''' the typing.
    ''' </summary>
    Private Sub EditingTextChanged(ByVal sender As Object, ByVal e As EventArgs)
        If Not IsCurrentCellInEditMode OrElse EditingControl IsNot sender Then Exit Sub
        Dim Typed As String = CType(sender, Control).Text
        If Convert.ToString(CurrentCell.FormattedValue) <> Typed Then CommitNewRow()
        If Not TypeOf sender Is NoEnterEditingControl OrElse Convert.ToString(CurrentCell.Value) = Typed Then Exit Sub
        CommitEdit(DataGridViewDataErrorContexts.Commit)
        OnCellEnter(New DataGridViewCellEventArgs(CurrentCell.ColumnIndex, CurrentCell.RowIndex))
    End Sub

    ''' <summary>
    ''' An edit of the new row ends (also with nothing typed): Mono makes the row a row of its own only after
    ''' CellEndEdit, so what a screen's CellEndEdit puts in the row (the lookup's product, its batch) reads empty there;
    ''' on .NET the current row keeps what is put in it. Here the row is made a row of its own before CellEndEdit.
    ''' </summary>
    Protected Overrides Sub OnCellEndEdit(ByVal e As DataGridViewCellEventArgs)
        If e.RowIndex = NewRowIndex Then CommitNewRow()
        MyBase.OnCellEndEdit(e)
    End Sub

    ''' <summary>
    ''' On .NET the first change typed into the new row makes it a row of its own and a new row follows it, so
    ''' the row's cells hold what is stored in them. Mono does that only when the edit ends, after CellEndEdit,
    ''' and until then the cells of the row read empty (its CellEndEdit and lookups see nothing typed); here it
    ''' is done as .NET does it, the way Mono's EndEdit does it.
    ''' </summary>
    Private Sub CommitNewRow()
        If Not OnMono OrElse CurrentCell Is Nothing OrElse Not AllowUserToAddRows OrElse CurrentCell.RowIndex <> NewRowIndex Then Exit Sub
        Dim Flags = Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic
        Dim T = GetType(DataGridView)
        T.GetField("new_row_editing", Flags).SetValue(Me, False)
        T.GetField("editing_row", Flags).SetValue(Me, Nothing)
        T.GetMethod("PrepareEditingRow", Flags).Invoke(Me, New Object() {True, False})
    End Sub
End Class
