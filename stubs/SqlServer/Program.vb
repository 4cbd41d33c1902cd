' Stand-in for Microsoft SQL Server, written for this program: the console entry point.
' Usage: SqlServer --port 14330 --data /tmp/sqldata --user sa --password secret [--browser]
Module Program
  Function Main(args As String()) As Integer
    ' The default port is 14330 rather than SQL Server's usual 1433, and data files go under the
    ' system temp folder unless --data is given.
    Dim port = 14330, data = IO.Path.Combine(IO.Path.GetTempPath(), "sqldata")
    Dim i = 0, browser = False
    While i < args.Length
      Dim v = If(i + 1 < args.Length, args(i + 1), "")
      Select Case args(i).ToLowerInvariant()
        Case "--port" : port = CInt(v) : i += 1
        Case "--data" : data = v : i += 1
        Case "--user" : TdsServer.User = v : i += 1
        Case "--password" : TdsServer.Password = v : i += 1
        Case "--browser" : browser = True
        Case Else
          Console.Error.WriteLine("usage: SqlServer --port N --data FOLDER --user NAME --password PW [--browser]")
          Return 2
      End Select
      i += 1
    End While
    Storage.DataDir = IO.Path.GetFullPath(data)
    IO.Directory.CreateDirectory(Storage.DataDir)
    If browser Then
      Dim t As New Threading.Thread(Sub()
                                      Try
                                        TdsServer.RunBrowser(port)
                                      Catch ex As Exception
                                        TdsServer.Log("SQL Browser not started: " & ex.Message)
                                      End Try
                                    End Sub) With {.IsBackground = True}
      t.Start()
    End If
    Try
      Call New TdsServer(port).Run()
    Catch ex As Net.Sockets.SocketException
      Console.Error.WriteLine($"cannot listen on 127.0.0.1:{port}: {ex.Message}")
      Return 1
    End Try
    Return 0
  End Function
End Module
