''' <summary>
''' Day book entry (option DAYBOOK_ENTRY = ACCOUNTSENTRY): the accounts entry screen whose entries
''' go through the day book dialog frmdaybooksentry.
''' </summary>
Public Class Master_daybooksentry
    Inherits Master_Accountsentry

    Protected Overrides Function NewEntryDialog() As Form
        Return New frmdaybooksentry
    End Function
End Class
