''' <summary>
''' The same date picker as DATESEARCH: callers read MCalender.SelectionStart after OK.
''' </summary>
Public Class frmMonthCalender
    Inherits DATESEARCH
End Class
