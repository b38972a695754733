' Stand-in for the two web servers the program reaches and that can't be had here: the movie site
' (the program's www.hollywoodjesus.com pages) and the update server (subadd-updates.example).
' It answers every request, proxied ones too, with the file at the request's path under a folder,
' and 404 where there is none:
'     mono WebServer.exe PORT FOLDER
' The program reaches it through the environment variable http_proxy=http://127.0.0.1:PORT/,
' which Mono's WebClient follows, so the program's addresses stay as they are.
Imports System.IO
Imports System.Net

Module WebServer

    Sub Main(ByVal args() As String)
        Dim folder As String = args(1)
        Dim listener As New HttpListener
        ' Any host name: a proxied request names the site's host, not this machine.
        listener.Prefixes.Add("http://*:" & args(0) & "/")
        listener.Start()
        Do
            Dim context As HttpListenerContext = listener.GetContext()
            Dim file As String = Path.Combine(folder, Uri.UnescapeDataString(context.Request.Url.AbsolutePath).TrimStart("/"c))
            If IO.File.Exists(file) Then
                Dim body As Byte() = IO.File.ReadAllBytes(file)
                context.Response.ContentLength64 = body.Length
                context.Response.OutputStream.Write(body, 0, body.Length)
            Else
                context.Response.StatusCode = 404
            End If
            context.Response.Close()
        Loop
    End Sub

End Module
