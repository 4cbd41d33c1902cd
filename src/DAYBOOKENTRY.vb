''' <summary>
''' Day book entry (any other DAYBOOK_ENTRY option): the day book screen, entered through
''' frmdaybooksentry like Master_daybooksentry.
''' </summary>
Public Class DAYBOOKENTRY
    Inherits Master_daybooksentry
End Class
