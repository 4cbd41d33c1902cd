Partial Public Class NoEnterEditingControl : Inherits TextBox : Implements IDataGridViewEditingControl

    Private rowIndexNum As Integer

    Public Property EditingControlFormattedValue() As Object Implements IDataGridViewEditingControl.EditingControlFormattedValue
        Get
            Return Me.Text
        End Get
        Set(ByVal value As Object)
            If value Is Nothing Then
                Me.Text = ""
            Else
                Me.Text = value.ToString
            End If
        End Set
    End Property

    Public Property EditingControlRowIndex() As Integer Implements IDataGridViewEditingControl.EditingControlRowIndex
        Get
            Return rowIndexNum
        End Get
        Set(ByVal value As Integer)
            rowIndexNum = value
        End Set
    End Property

    Public Function GetEditingControlFormattedValue(ByVal context As DataGridViewDataErrorContexts) As Object Implements IDataGridViewEditingControl.GetEditingControlFormattedValue
        Return Me.Text
    End Function

    ''' <summary>
    ''' The text box takes the font and colours of the cell it edits.
    ''' </summary>
    Public Sub ApplyCellStyleToEditingControl(ByVal dataGridViewCellStyle As DataGridViewCellStyle) Implements IDataGridViewEditingControl.ApplyCellStyleToEditingControl
        Me.Font = dataGridViewCellStyle.Font
        Me.ForeColor = dataGridViewCellStyle.ForeColor
        Me.BackColor = dataGridViewCellStyle.BackColor
        Select Case dataGridViewCellStyle.Alignment
            Case DataGridViewContentAlignment.TopCenter, DataGridViewContentAlignment.MiddleCenter, DataGridViewContentAlignment.BottomCenter
                Me.TextAlign = HorizontalAlignment.Center
            Case DataGridViewContentAlignment.TopRight, DataGridViewContentAlignment.MiddleRight, DataGridViewContentAlignment.BottomRight
                Me.TextAlign = HorizontalAlignment.Right
            Case Else
                Me.TextAlign = HorizontalAlignment.Left
        End Select
    End Sub

    ''' <summary>
    ''' Marks the cell dirty on every change, so the grid takes the typed text when the edit ends.
    ''' </summary>
    Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
        valueIsChanged = True
        If dataGridViewControl IsNot Nothing Then dataGridViewControl.NotifyCurrentCellDirty(True)
        MyBase.OnTextChanged(e)
    End Sub

    ''' <summary>
    ''' Enter does not stay in the text box or go down a row: it ends the edit and moves to the
    ''' next cell, as Tab does. A MyDataGridView does that itself, so there the key goes on to it.
    ''' </summary>
    Protected Overrides Function ProcessDialogKey(ByVal keyData As Keys) As Boolean
        If keyData = Keys.Enter AndAlso dataGridViewControl IsNot Nothing AndAlso Not TypeOf dataGridViewControl Is MyDataGridView Then
            Dim grid As DataGridView = dataGridViewControl
            Dim cell As DataGridViewCell = grid.CurrentCell
            If cell Is Nothing Then Return True
            Dim row As Integer = cell.RowIndex
            Dim col As DataGridViewColumn = NextVisibleColumn(grid, grid.Columns(cell.ColumnIndex).DisplayIndex)
            If col Is Nothing AndAlso row + 1 < grid.RowCount Then
                col = NextVisibleColumn(grid, -1)
                row += 1
            End If
            If col Is Nothing Then
                grid.EndEdit()
            Else
                grid.CurrentCell = grid.Rows(row).Cells(col.Index)
            End If
            Return True
        End If
        Return MyBase.ProcessDialogKey(keyData)
    End Function

    ''' <summary>
    ''' The visible column shown first after the given display position, or Nothing.
    ''' </summary>
    Private Shared Function NextVisibleColumn(ByVal grid As DataGridView, ByVal afterDisplayIndex As Integer) As DataGridViewColumn
        Dim found As DataGridViewColumn = Nothing
        For Each c As DataGridViewColumn In grid.Columns
            If c.Visible AndAlso c.DisplayIndex > afterDisplayIndex AndAlso (found Is Nothing OrElse c.DisplayIndex < found.DisplayIndex) Then found = c
        Next
        Return found
    End Function
End Class
