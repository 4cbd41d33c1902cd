' Gives a DataGridView the editing state it needs from this TextBox when it acts as a cell editor:
' the owning grid and a changed flag, both stored and returned exactly as set, a fixed answer
' against repositioning, and the control's own cursor for the editing panel.
Partial Public Class NoEnterEditingControl : Inherits TextBox : Implements IDataGridViewEditingControl

#Region "Private member fields"

    Private dataGridViewControl As DataGridView
    Private valueIsChanged As Boolean


#End Region



    Public Sub PrepareEditingControlForEdit(ByVal selectAll As Boolean) Implements IDataGridViewEditingControl.PrepareEditingControlForEdit

    End Sub

    Public ReadOnly Property RepositionEditingControlOnValueChange() As Boolean Implements IDataGridViewEditingControl.RepositionEditingControlOnValueChange
        Get
            ' False tells the grid not to move or resize the editing control after its value
            ' changes.
            Return False
        End Get
    End Property

    Public Property EditingControlDataGridView() As DataGridView Implements IDataGridViewEditingControl.EditingControlDataGridView
        Get
            Return dataGridViewControl
        End Get
        Set(ByVal value As DataGridView)
            dataGridViewControl = value
        End Set
    End Property

    Public Property EditingControlValueChanged() As Boolean Implements IDataGridViewEditingControl.EditingControlValueChanged
        Get
            Return valueIsChanged
        End Get
        Set(ByVal value As Boolean)
            valueIsChanged = value
        End Set
    End Property

    Public ReadOnly Property EditingPanelCursor() As Cursor Implements IDataGridViewEditingControl.EditingPanelCursor
        Get
            ' The panel around the editor shows the same cursor as the TextBox.
            Return MyBase.Cursor
        End Get
    End Property

End Class
