Imports System.Data.SqlClient
''' <summary>
''' Parameterised SQL for the print and tax screens (values go in as @p0, @p1 … in the order given).
''' Each call opens its own connection from My.Settings.ConnectionString, so the shared connection of
''' General_Class is left as it is.
''' </summary>
Friend Module PrintSql
    Private Function NewCommand(ByVal con As SqlConnection, ByVal sql As String, ByVal args() As Object) As SqlCommand
        Dim cmd As New SqlCommand(sql, con)
        For i As Integer = 0 To args.Length - 1
            cmd.Parameters.AddWithValue("@p" & i, If(args(i) Is Nothing, DBNull.Value, args(i)))
        Next
        Return cmd
    End Function

    Function Table(ByVal sql As String, ByVal ParamArray args() As Object) As DataTable
        Dim dt As New DataTable
        Using con As New SqlConnection(My.Settings.ConnectionString)
            con.Open()
            Using cmd = NewCommand(con, sql, args), da As New SqlDataAdapter(cmd)
                da.Fill(dt)
            End Using
        End Using
        Return dt
    End Function

    Function Exec(ByVal sql As String, ByVal ParamArray args() As Object) As Integer
        Using con As New SqlConnection(My.Settings.ConnectionString)
            con.Open()
            Using cmd = NewCommand(con, sql, args)
                Return cmd.ExecuteNonQuery()
            End Using
        End Using
    End Function

    Function Scalar(ByVal sql As String, ByVal ParamArray args() As Object) As Object
        Using con As New SqlConnection(My.Settings.ConnectionString)
            con.Open()
            Using cmd = NewCommand(con, sql, args)
                Dim o = cmd.ExecuteScalar()
                Return If(o Is DBNull.Value, Nothing, o)
            End Using
        End Using
    End Function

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

    ''' <summary>True when the table holds the column (names compare without case, as SQL Server's do).</summary>
    Function HasColumn(ByVal tableName As String, ByVal column As String) As Boolean
        Try
            Return CInt(Scalar("SELECT COUNT(*) FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME=@p0 AND COLUMN_NAME=@p1", tableName, column)) > 0
        Catch ex As Exception
            Return False
        End Try
    End Function
End Module
