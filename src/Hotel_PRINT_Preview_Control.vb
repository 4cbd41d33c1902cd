''' <summary>
''' The grid print preview the hotel statistics screens open; the same preview as PRINT_Preview_Control.
''' </summary>
Public Class Hotel_PRINT_Preview_Control
    Inherits PRINT_Preview_Control
End Class
