''' <summary>
''' The product master MAINFORM opens from Product Master: the Master_Products_Inventory list screen
''' (its key handler is still named Master_Products_KeyDown).
''' </summary>
Public Class Master_Products
    Inherits Master_Products_Inventory
End Class
