''' <summary>
''' The grid of the entry and search screens. Enter moves to the next cell, as Tab does, instead of
''' going down a row; the KeyDown handlers of the screens run before the move.
''' </summary>
Public Class MyDataGridView
    Inherits System.Windows.Forms.DataGridView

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
        If e.KeyData = Keys.Enter Then Return Me.ProcessTabKey(Keys.Tab)
        Return MyBase.ProcessDataGridViewKey(e)
    End Function
End Class
