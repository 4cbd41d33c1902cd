''' <summary>
''' The text editor of the name, address and description boxes that take Tamil text.
''' </summary>
Public Class Tamiltxt
    Inherits DevExpress.XtraEditors.TextEdit
End Class
