''' <summary>
''' A text column of the entry grids whose cells are edited in a NoEnterEditingControl.
''' </summary>
Public Class NoEnterColumn
    Inherits DataGridViewColumn

    Public Sub New()
        MyBase.New(New NoEnterCell())
    End Sub

    Public Overrides Property CellTemplate() As DataGridViewCell
        Get
            Return MyBase.CellTemplate
        End Get
        Set(ByVal value As DataGridViewCell)
            If value IsNot Nothing AndAlso Not TypeOf value Is NoEnterCell Then
                Throw New InvalidCastException("Must be a NoEnterCell")
            End If
            MyBase.CellTemplate = value
        End Set
    End Property
End Class
