''' <summary>
''' The entry grid whose lookup cells search as they are typed (MASTER_NETCHARGES); Enter moves on
''' as in MyDataGridView.
''' </summary>
Public Class MyDGVSearch
    Inherits MyDataGridView
End Class
