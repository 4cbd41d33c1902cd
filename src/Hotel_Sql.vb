Imports System.Data.SqlClient

''' <summary>
''' Parameterised queries for the hotel, restaurant and payroll screens. The values are handed
''' over as @p0, @p1 … in the order given, on a connection of its own built from the program's
''' connection setting. Failures are written to the error log as General_Class does.
''' </summary>
Module Hotel_Sql

    Private Function HotelCommand(ByVal Con As SqlConnection, ByVal Qry As String, ByVal Values() As Object) As SqlCommand
        Dim Cmd As New SqlCommand(Qry, Con)
        If Values IsNot Nothing Then
            For i As Integer = 0 To Values.Length - 1
                Dim v As Object = Values(i)
                If v Is Nothing Then v = DBNull.Value
                Cmd.Parameters.Add(New SqlParameter("@p" & i, v))
            Next
        End If
        Return Cmd
    End Function

    Public Function HotelTable(ByVal Qry As String, ByVal ParamArray Values() As Object) As DataTable
        Dim Dt As New DataTable
        Try
            Using Con As New SqlConnection(My.Settings.ConnectionString)
                Con.Open()
                Using Da As New SqlDataAdapter(HotelCommand(Con, Qry, Values))
                    Da.Fill(Dt)
                End Using
            End Using
        Catch ex As Exception
            Error_Update(ex.Message & vbCrLf & Qry)
        End Try
        Return Dt
    End Function

    Public Function HotelExecute(ByVal Qry As String, ByVal ParamArray Values() As Object) As Boolean
        Try
            Using Con As New SqlConnection(My.Settings.ConnectionString)
                Con.Open()
                HotelCommand(Con, Qry, Values).ExecuteNonQuery()
            End Using
            Return True
        Catch ex As Exception
            Error_Update(ex.Message & vbCrLf & Qry)
            Return False
        End Try
    End Function

    Public Function HotelScalar(ByVal Qry As String, ByVal ParamArray Values() As Object) As Object
        Try
            Using Con As New SqlConnection(My.Settings.ConnectionString)
                Con.Open()
                Dim R As Object = HotelCommand(Con, Qry, Values).ExecuteScalar()
                If R Is Nothing OrElse IsDBNull(R) Then Return Nothing
                Return R
            End Using
        Catch ex As Exception
            Error_Update(ex.Message & vbCrLf & Qry)
            Return Nothing
        End Try
    End Function

    Public Function HotelDecimal(ByVal Qry As String, ByVal ParamArray Values() As Object) As Decimal
        Dim R As Object = HotelScalar(Qry, Values)
        If R Is Nothing Then Return 0
        Try
            Return Convert.ToDecimal(R)
        Catch ex As Exception
            Return 0
        End Try
    End Function

    Public Function HotelString(ByVal Qry As String, ByVal ParamArray Values() As Object) As String
        Dim R As Object = HotelScalar(Qry, Values)
        If R Is Nothing Then Return ""
        Return R.ToString()
    End Function

End Module
