Imports System.Data.SqlClient

''' <summary>
''' Parameterised SQL for the administration screens' own new statements (users, user rights,
''' voucher prefixes, SMS): the values go as @P0, @P1 … on the program's connection string (the
''' same one General_Class opens).
''' </summary>
Module Admin_Sql

    Private Function AdminCommand(ByVal Con As SqlConnection, ByVal Qry As String, ByVal Values() As Object) As SqlCommand
        Dim Cmd As New SqlCommand(Qry, Con)
        For i As Integer = 0 To Values.Length - 1
            Cmd.Parameters.AddWithValue("@P" & i, If(Values(i), DBNull.Value))
        Next
        Return Cmd
    End Function

    Public Function AdminTable(ByVal Qry As String, ByVal ParamArray Values() As Object) As DataTable
        Dim Dt As New DataTable
        Try
            Using Con As New SqlConnection(My.Settings.ConnectionString)
                Con.Open()
                Using Cmd As SqlCommand = AdminCommand(Con, Qry, Values)
                    Using Da As New SqlDataAdapter(Cmd)
                        Da.Fill(Dt)
                    End Using
                End Using
            End Using
        Catch ex As Exception
            General_Class.Error_Update(ex.Message + Qry)
        End Try
        Return Dt
    End Function

    Public Function AdminExecute(ByVal Qry As String, ByVal ParamArray Values() As Object) As Boolean
        Try
            Using Con As New SqlConnection(My.Settings.ConnectionString)
                Con.Open()
                Using Cmd As SqlCommand = AdminCommand(Con, Qry, Values)
                    Cmd.ExecuteNonQuery()
                End Using
            End Using
            Return True
        Catch ex As Exception
            General_Class.Error_Update(ex.Message + Qry)
            Return False
        End Try
    End Function

    Public Function AdminScalar(ByVal Qry As String, ByVal ParamArray Values() As Object) As Object
        Try
            Using Con As New SqlConnection(My.Settings.ConnectionString)
                Con.Open()
                Using Cmd As SqlCommand = AdminCommand(Con, Qry, Values)
                    Dim R As Object = Cmd.ExecuteScalar()
                    If R Is Nothing OrElse IsDBNull(R) Then Return Nothing
                    Return R
                End Using
            End Using
        Catch ex As Exception
            General_Class.Error_Update(ex.Message + Qry)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Runs several statements, each with its own values, as one transaction: all are kept or none.
    ''' </summary>
    Public Function AdminBatch(ByVal Statements As List(Of KeyValuePair(Of String, Object()))) As Boolean
        Try
            Using Con As New SqlConnection(My.Settings.ConnectionString)
                Con.Open()
                Using Tr As SqlTransaction = Con.BeginTransaction()
                    For Each S In Statements
                        Using Cmd As SqlCommand = AdminCommand(Con, S.Key, S.Value)
                            Cmd.Transaction = Tr
                            Cmd.ExecuteNonQuery()
                        End Using
                    Next
                    Tr.Commit()
                End Using
            End Using
            Return True
        Catch ex As Exception
            General_Class.Error_Update(ex.Message)
            MsgBox(ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' True when the table has the column (checked in INFORMATION_SCHEMA.COLUMNS).
    ''' </summary>
    Public Function AdminHasColumn(ByVal Table As String, ByVal Column As String) As Boolean
        Return Val(Convert.ToString(AdminScalar("SELECT COUNT(*) FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME=@P0 AND COLUMN_NAME=@P1", Table, Column))) > 0
    End Function

    ''' <summary>
    ''' The user types of Master_UserRights, in their order.
    ''' </summary>
    Public Function AdminUserTypes() As List(Of String)
        Dim L As New List(Of String)
        For Each R As DataRow In AdminTable("SELECT Name FROM Master_UserRights ORDER BY ID").Rows
            L.Add(Convert.ToString(R(0)))
        Next
        Return L
    End Function
End Module
