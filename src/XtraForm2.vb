''' <summary>
''' Declares the class with an empty body, adding no fields, methods or state here.
''' </summary>
Public Class XtraForm2

End Class
