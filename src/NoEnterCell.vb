''' <summary>
''' The cell of NoEnterColumn: a text cell edited in a NoEnterEditingControl.
''' </summary>
Public Class NoEnterCell
    Inherits DataGridViewTextBoxCell

    Public Overrides ReadOnly Property EditType() As Type
        Get
            Return GetType(NoEnterEditingControl)
        End Get
    End Property

    ''' <summary>
    ''' Mono's text cell sets up a text box of its own here in place of the NoEnterEditingControl
    ''' the grid has made from EditType; there the grid gives the control its value and style
    ''' after this call, so the text cell's step is left out.
    ''' </summary>
    Public Overrides Sub InitializeEditingControl(ByVal rowIndex As Integer, ByVal initialFormattedValue As Object, ByVal dataGridViewCellStyle As DataGridViewCellStyle)
        If Type.GetType("Mono.Runtime") Is Nothing Then
            MyBase.InitializeEditingControl(rowIndex, initialFormattedValue, dataGridViewCellStyle)
        End If
    End Sub
End Class
