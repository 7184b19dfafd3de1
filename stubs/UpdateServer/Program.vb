' Stand-in for the program's update server (www.software-web.example), which can't be reached
' here. It serves the files of a folder by the request's path, on this machine, at the port given
' on the command line: a request for .../aktual/vergds.txt gets FOLDER/aktual/vergds.txt and a
' missing file gets 404. The program reaches it through the http_proxy environment variable.
'     UpdateServer.exe PORT [FOLDER]      (FOLDER: the web folder beside the exe)
Imports System.IO
Imports System.Net

Public Module Program

    Public Sub Main(ByVal args As String())
        Dim folder As String = If(args.Length > 1, args(1), Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "web"))
        ' A proxied request names the program's own host, so the prefix takes any host name.
        Dim listener As New HttpListener
        listener.Prefixes.Add("http://+:" & args(0) & "/")
        listener.Start()
        Do
            Dim context As HttpListenerContext = listener.GetContext()
            Dim file As String = Path.Combine(folder, context.Request.Url.AbsolutePath.TrimStart("/"c))
            If System.IO.File.Exists(file) Then
                Dim data As Byte() = System.IO.File.ReadAllBytes(file)
                context.Response.ContentLength64 = data.Length
                context.Response.OutputStream.Write(data, 0, data.Length)
            Else
                context.Response.StatusCode = 404
            End If
            context.Response.Close()
        Loop
    End Sub

End Module
