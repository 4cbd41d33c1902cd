Partial Public Class TELVIRIX_Short_Report
    ''' <summary>Values of the @P0, @P1 … parameters of Query, for the queries that take them; Nothing for the others.</summary>
    Public QueryValues() As Object = Nothing
End Class
