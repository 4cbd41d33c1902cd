Imports System.Data.SqlClient

''' <summary>
''' Helpers of the administration screens (users, user rights, voucher prefixes, SMS) on
''' General_Class's parameterised SQL (Sql_Command, Sql_Scalar, Sql_Table: values as @P0, @P1 …).
''' </summary>
Module Admin_Sql

    ''' <summary>
    ''' Runs several statements, each with its own values, as one transaction: all are kept or none.
    ''' </summary>
    Public Function AdminBatch(ByVal Statements As List(Of KeyValuePair(Of String, Object()))) As Boolean
        Try
            Using Con As New SqlConnection(My.Settings.ConnectionString)
                Con.Open()
                Using Tr As SqlTransaction = Con.BeginTransaction()
                    For Each S In Statements
                        Using Cmd As SqlCommand = Sql_Command(Con, S.Key, S.Value)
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
        Return Val(Convert.ToString(Sql_Scalar("SELECT COUNT(*) FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME=@P0 AND COLUMN_NAME=@P1", Table, Column))) > 0
    End Function

    ''' <summary>
    ''' The user types of Master_UserRights, in their order.
    ''' </summary>
    Public Function AdminUserTypes() As List(Of String)
        Dim L As New List(Of String)
        For Each R As DataRow In Sql_Table("SELECT Name FROM Master_UserRights ORDER BY ID").Rows
            L.Add(Convert.ToString(R(0)))
        Next
        Return L
    End Function
End Module
