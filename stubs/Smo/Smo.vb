' Stand-in for SQL Server Management Objects (Microsoft.SqlServer.Management.Common.ServerConnection and
' Microsoft.SqlServer.Management.Smo.Server), written for this program. Holds only what the program calls:
' ServerConnection (New(), New(SqlConnection)), Server (New(), New(ServerConnection)), ConnectionContext and
' ExecuteNonQuery, which splits a script on its GO lines and sends each batch through System.Data.SqlClient.
Imports System.Data
Imports System.Data.SqlClient
Imports System.Text
Imports System.Text.RegularExpressions

Namespace Microsoft.SqlServer.Management.Common

    Public Class ServerConnection
        Private ReadOnly _connection As SqlConnection

        ''' <summary>Connects to the default instance of this machine with Windows authentication, as SMO does.</summary>
        Public Sub New()
            _connection = New SqlConnection("Data Source=(local);Integrated Security=SSPI")
        End Sub

        Public Sub New(ByVal sqlConnection As SqlConnection)
            _connection = sqlConnection
        End Sub

        Public ReadOnly Property SqlConnectionObject As SqlConnection
            Get
                Return _connection
            End Get
        End Property

        Public Property StatementTimeout As Integer = 600

        ''' <summary>Splits the script into batches on lines holding only GO (optionally "GO n") and runs each.
        ''' Returns the rows affected by all batches. The connection is opened when needed and left as found.</summary>
        Public Function ExecuteNonQuery(ByVal sqlCommand As String) As Integer
            Dim total As Integer = 0
            Dim wasOpen As Boolean = (_connection.State = ConnectionState.Open)
            If Not wasOpen Then _connection.Open()
            Try
                For Each batch In SplitBatches(sqlCommand)
                    For i = 1 To batch.Value
                        Using cmd As New SqlCommand(batch.Key, _connection)
                            cmd.CommandTimeout = StatementTimeout
                            Dim n = cmd.ExecuteNonQuery()
                            If n > 0 Then total += n
                        End Using
                    Next
                Next
            Finally
                If Not wasOpen Then _connection.Close()
            End Try
            Return total
        End Function

        Private Shared ReadOnly GoLine As New Regex("^\s*GO(?:\s+(\d+))?\s*(?:--.*)?$", RegexOptions.IgnoreCase)

        Friend Shared Function SplitBatches(ByVal script As String) As List(Of KeyValuePair(Of String, Integer))
            Dim result As New List(Of KeyValuePair(Of String, Integer))
            Dim sb As New StringBuilder()
            Dim lines = If(script, "").Replace(vbCrLf, vbLf).Replace(vbCr, vbLf).Split(ControlChars.Lf)
            For Each line In lines
                Dim m = GoLine.Match(line)
                If m.Success Then
                    Dim times = If(m.Groups(1).Success, Integer.Parse(m.Groups(1).Value), 1)
                    If sb.ToString().Trim() <> "" Then result.Add(New KeyValuePair(Of String, Integer)(sb.ToString(), times))
                    sb.Clear()
                Else
                    sb.Append(line).Append(vbCrLf)
                End If
            Next
            If sb.ToString().Trim() <> "" Then result.Add(New KeyValuePair(Of String, Integer)(sb.ToString(), 1))
            Return result
        End Function
    End Class

End Namespace

Namespace Microsoft.SqlServer.Management.Smo

    Public Class Server
        Public Sub New()
            ConnectionContext = New Microsoft.SqlServer.Management.Common.ServerConnection()
        End Sub

        Public Sub New(ByVal serverConnection As Microsoft.SqlServer.Management.Common.ServerConnection)
            ConnectionContext = serverConnection
        End Sub

        Public ReadOnly Property ConnectionContext As Microsoft.SqlServer.Management.Common.ServerConnection
    End Class

End Namespace
