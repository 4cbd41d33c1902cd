''' <summary>
''' The same date picker as DATESEARCH: callers read MCalender.SelectionStart after OK.
''' </summary>
Public Class frmMonthCalender_Latest
    Inherits DATESEARCH
End Class
