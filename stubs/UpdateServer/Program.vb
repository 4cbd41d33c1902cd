' Stand-in for the update download site that frmUpdate (About, "Update") fetches the new program from,
' written for this program. It listens on 127.0.0.1 only and answers GET /<path> with the file of that
' path under the folder given (e.g. GET /exe/LanvaTec_New.exe -> <folder>/exe/LanvaTec_New.exe), as
' application/octet-stream with its length, so WebClient reports progress; a missing file gives 404.
' Paths that leave the folder are refused (403).
' Usage: UpdateServer [--port 18080] [--dir folder]
Imports System.Net
Imports System.IO

Module Program
    Function Main(args As String()) As Integer
        Dim port As Integer = 18080
        Dim root As String = Directory.GetCurrentDirectory()
        For i = 0 To args.Length - 1
            If args(i) = "--port" AndAlso i + 1 < args.Length Then port = Integer.Parse(args(i + 1))
            If args(i) = "--dir" AndAlso i + 1 < args.Length Then root = args(i + 1)
        Next
        root = Path.GetFullPath(root)
        Dim listener As New HttpListener()
        listener.Prefixes.Add("http://127.0.0.1:" & port & "/")
        listener.Start()
        Console.WriteLine($"update stand-in listening on http://127.0.0.1:{port}/, files from {root}")
        While True
            Dim ctx = listener.GetContext()
            Threading.ThreadPool.QueueUserWorkItem(Sub(state) Serve(ctx, root))
        End While
        Return 0
    End Function

    Private Sub Serve(ctx As HttpListenerContext, root As String)
        Try
            Dim rel As String = Uri.UnescapeDataString(ctx.Request.Url.AbsolutePath).TrimStart("/"c)
            Dim full As String = Path.GetFullPath(Path.Combine(root, rel))
            Console.WriteLine($"{ctx.Request.HttpMethod} /{rel}")
            If Not full.StartsWith(root & Path.DirectorySeparatorChar) Then
                ctx.Response.StatusCode = 403
            ElseIf ctx.Request.HttpMethod <> "GET" AndAlso ctx.Request.HttpMethod <> "HEAD" Then
                ctx.Response.StatusCode = 405
            ElseIf Not File.Exists(full) Then
                ctx.Response.StatusCode = 404
            Else
                Dim data As Byte() = File.ReadAllBytes(full)
                ctx.Response.ContentType = "application/octet-stream"
                ctx.Response.ContentLength64 = data.Length
                If ctx.Request.HttpMethod = "GET" Then ctx.Response.OutputStream.Write(data, 0, data.Length)
            End If
        Catch ex As Exception
            Console.WriteLine("error: " & ex.Message)
            Try
                ctx.Response.StatusCode = 500
            Catch
            End Try
        Finally
            Try
                ctx.Response.Close()
            Catch
            End Try
        End Try
    End Sub
End Module
