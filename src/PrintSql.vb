''' <summary>
''' Row helpers of the print and tax screens (their SQL goes through General_Class's Sql_Table,
''' Sql_Execute and Sql_Scalar with SqlOnError.Raise: values as @P0/@p0, @P1 … in the order given).
''' </summary>
Friend Module PrintSql
    ''' <summary>The value of a row's column as Decimal; a missing column, null or text gives 0.</summary>
    Function Dec(ByVal row As DataRow, ByVal column As String) As Decimal
        If row Is Nothing OrElse Not row.Table.Columns.Contains(column) OrElse IsDBNull(row(column)) Then Return 0D
        Dim d As Decimal
        If Decimal.TryParse(Convert.ToString(row(column)), Globalization.NumberStyles.Any, Globalization.CultureInfo.InvariantCulture, d) Then Return d
        Return CDec(Val(row(column)))
    End Function

    Function Str(ByVal row As DataRow, ByVal column As String) As String
        If row Is Nothing OrElse Not row.Table.Columns.Contains(column) OrElse IsDBNull(row(column)) Then Return ""
        Return Convert.ToString(row(column))
    End Function
End Module
