Imports System.Data.SqlClient

Partial Module General_Class
    ' Parameterised SQL: the values go as @P0, @P1 … in the order given (Nothing goes as NULL), each
    ' call on a connection of its own opened from My.Settings.ConnectionString, so the shared
    ' connection above is left as it is. A failure is written to the error log and the function
    ' gives its empty answer (an empty table, False, Nothing, 0, ""), unless OnError says otherwise.

    ''' <summary>What the Sql_ functions do when the statement fails.</summary>
    Public Enum SqlOnError
        ''' <summary>Written to the error log; the empty answer is given.</summary>
        Log
        ''' <summary>Written to the error log and shown in a message box; the empty answer is given.</summary>
        Show
        ''' <summary>Not caught: the caller gets the exception.</summary>
        Raise
    End Enum

    ''' <summary>A command on Con holding Values as @P0, @P1 …</summary>
    Function Sql_Command(ByVal Con As SqlConnection, ByVal Qry As String, ByVal Values() As Object) As SqlCommand
        Dim Cmd As New SqlCommand(Qry, Con)
        If Values IsNot Nothing Then
            For i As Integer = 0 To Values.Length - 1
                Cmd.Parameters.AddWithValue("@P" & i, If(Values(i), DBNull.Value))
            Next
        End If
        Return Cmd
    End Function

    Private Function Sql_Run(Of T)(ByVal OnError As SqlOnError, ByVal Qry As String, ByVal Values() As Object, ByVal Work As Func(Of SqlCommand, T), ByVal Failed As T) As T
        Try
            Using Con As New SqlConnection(My.Settings.ConnectionString)
                Con.Open()
                Using Cmd As SqlCommand = Sql_Command(Con, Qry, Values)
                    Return Work(Cmd)
                End Using
            End Using
        Catch ex As Exception When OnError <> SqlOnError.Raise
            Error_Update(ex.Message & vbCrLf & Qry)
            If OnError = SqlOnError.Show Then MsgBox(ex.Message)
            Return Failed
        End Try
    End Function

    Function Sql_Table(ByVal Qry As String, ByVal ParamArray Values() As Object) As DataTable
        Return Sql_Table(SqlOnError.Log, Qry, Values)
    End Function

    Function Sql_Table(ByVal OnError As SqlOnError, ByVal Qry As String, ByVal ParamArray Values() As Object) As DataTable
        Dim Dt As New DataTable
        Sql_Run(Of Integer)(OnError, Qry, Values, Function(Cmd) New SqlDataAdapter(Cmd).Fill(Dt), 0)
        Return Dt
    End Function

    ''' <summary>True when the statement ran.</summary>
    Function Sql_Execute(ByVal Qry As String, ByVal ParamArray Values() As Object) As Boolean
        Return Sql_Execute(SqlOnError.Log, Qry, Values)
    End Function

    Function Sql_Execute(ByVal OnError As SqlOnError, ByVal Qry As String, ByVal ParamArray Values() As Object) As Boolean
        Return Sql_Run(OnError, Qry, Values, Function(Cmd)
                                                 Cmd.ExecuteNonQuery()
                                                 Return True
                                             End Function, False)
    End Function

    ''' <summary>The first column of the first row; Nothing for no row or NULL.</summary>
    Function Sql_Scalar(ByVal Qry As String, ByVal ParamArray Values() As Object) As Object
        Return Sql_Scalar(SqlOnError.Log, Qry, Values)
    End Function

    Function Sql_Scalar(ByVal OnError As SqlOnError, ByVal Qry As String, ByVal ParamArray Values() As Object) As Object
        Dim R As Object = Sql_Run(Of Object)(OnError, Qry, Values, Function(Cmd) Cmd.ExecuteScalar(), Nothing)
        If IsDBNull(R) Then Return Nothing
        Return R
    End Function

    ''' <summary>Sql_Scalar as Decimal; 0 for Nothing or a value that is no number.</summary>
    Function Sql_Decimal(ByVal Qry As String, ByVal ParamArray Values() As Object) As Decimal
        Dim R As Object = Sql_Scalar(Qry, Values)
        If R Is Nothing Then Return 0
        Try
            Return Convert.ToDecimal(R)
        Catch ex As Exception
            Return 0
        End Try
    End Function

    ''' <summary>Sql_Scalar as text; "" for Nothing.</summary>
    Function Sql_String(ByVal Qry As String, ByVal ParamArray Values() As Object) As String
        Dim R As Object = Sql_Scalar(Qry, Values)
        If R Is Nothing Then Return ""
        Return R.ToString()
    End Function
End Module
