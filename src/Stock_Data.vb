Imports System.Data.SqlClient

''' <summary>
''' Parameterised SQL for the stock and purchase screens: names and values go in pairs
''' ("@Name", value, "@ID", 5 …).
''' </summary>
Module Stock_Data

    Private Function NewCommand(ByVal Qry As String, ByVal Con As SqlConnection, ByVal Pairs() As Object) As SqlCommand
        Dim Cmd As New SqlCommand(Qry, Con)
        For i As Integer = 0 To Pairs.Length - 2 Step 2
            Cmd.Parameters.AddWithValue(CStr(Pairs(i)), If(Pairs(i + 1), DBNull.Value))
        Next
        Return Cmd
    End Function

    Public Function Stock_Table(ByVal Qry As String, ByVal ParamArray Pairs() As Object) As DataTable
        Dim Dt As New DataTable
        Try
            Using Con As New SqlConnection(My.Settings.ConnectionString)
                Con.Open()
                Using DA As New SqlDataAdapter(NewCommand(Qry, Con, Pairs))
                    DA.Fill(Dt)
                End Using
            End Using
        Catch ex As Exception
            General_Class.Error_Update(ex.Message & vbCrLf & Qry)
        End Try
        Return Dt
    End Function

    Public Function Stock_Scalar(ByVal Qry As String, ByVal ParamArray Pairs() As Object) As Object
        Try
            Using Con As New SqlConnection(My.Settings.ConnectionString)
                Con.Open()
                Dim R As Object = NewCommand(Qry, Con, Pairs).ExecuteScalar()
                If R Is DBNull.Value Then Return Nothing
                Return R
            End Using
        Catch ex As Exception
            General_Class.Error_Update(ex.Message & vbCrLf & Qry)
            Return Nothing
        End Try
    End Function

    Public Function Stock_Execute(ByVal Qry As String, ByVal ParamArray Pairs() As Object) As Boolean
        Try
            Using Con As New SqlConnection(My.Settings.ConnectionString)
                Con.Open()
                NewCommand(Qry, Con, Pairs).ExecuteNonQuery()
            End Using
            Return True
        Catch ex As Exception
            General_Class.Error_Update(ex.Message & vbCrLf & Qry)
            MsgBox(ex.Message)
            Return False
        End Try
    End Function

End Module
