' Stands in for the vendor's web server, which the program names by fixed host names.
Imports System.IO
Imports System.Net

Module WebServer
    ''' <summary>
    ''' Serves the files under args(1) on port args(0), also to proxy-form requests, so
    ''' http_proxy=http://127.0.0.1:PORT points any host name here.
    ''' </summary>
    Sub Main(ByVal args() As String)
        Dim root As String = Path.GetFullPath(args(1)).TrimEnd(Path.DirectorySeparatorChar)
        Dim listener As New HttpListener
        listener.Prefixes.Add("http://*:" & args(0) & "/")
        listener.Start()
        Console.WriteLine("Listening on port " & args(0) & ", serving " & root)
        Do
            Dim ctx As HttpListenerContext = Nothing
            Try
                ctx = listener.GetContext()
                Dim rel As String = Uri.UnescapeDataString(ctx.Request.Url.AbsolutePath).TrimStart("/"c)
                Dim file As String = Path.GetFullPath(Path.Combine(root, rel))
                Dim inside As Boolean = Not rel.Contains("..") AndAlso file.StartsWith(root & Path.DirectorySeparatorChar)
                If inside AndAlso IO.File.Exists(file) Then
                    Dim data() As Byte = IO.File.ReadAllBytes(file)
                    ctx.Response.StatusCode = 200
                    ctx.Response.ContentLength64 = data.Length
                    ctx.Response.OutputStream.Write(data, 0, data.Length)
                Else
                    ctx.Response.StatusCode = 404
                End If
            Catch ex As Exception
                Console.WriteLine(ex.Message)
            Finally
                Try
                    If ctx IsNot Nothing Then ctx.Response.Close()
                Catch
                End Try
            End Try
        Loop
    End Sub
End Module
