' Stand-in for the vendor's web server that serves the version file (http://www.dynovendor.example/DM6.txt).
' Listens on 127.0.0.1 port 80 for requests to 127.0.0.1 or to the given host name (which a hosts
' entry points at 127.0.0.1) and answers each GET with the file of the asked name from the folder
' it serves (default: the working directory), or 404 if there is none.
' Usage: mono VersionServer.exe [folder] [host]
Imports System.IO
Imports System.Net

Module VersionServer
    Sub Main(args As String())
        Dim folder = If(args.Length > 0, args(0), Directory.GetCurrentDirectory())
        Dim host = If(args.Length > 1, args(1), "www.dynovendor.example")
        Dim listener As New HttpListener()
        listener.Prefixes.Add("http://127.0.0.1:80/")
        listener.Prefixes.Add("http://" & host & ":80/")
        listener.Start()
        Console.WriteLine("Serving " & folder & " on 127.0.0.1:80 as " & host)
        Do
            Dim ctx = listener.GetContext()
            Dim file = Path.Combine(folder, Path.GetFileName(ctx.Request.Url.AbsolutePath))
            If IO.File.Exists(file) Then
                Dim body = IO.File.ReadAllBytes(file)
                ctx.Response.ContentType = "text/plain"
                ctx.Response.ContentLength64 = body.Length
                ctx.Response.OutputStream.Write(body, 0, body.Length)
            Else
                ctx.Response.StatusCode = 404
            End If
            Console.WriteLine(ctx.Request.HttpMethod & " " & ctx.Request.Url.AbsolutePath & " " & ctx.Response.StatusCode)
            ctx.Response.Close()
        Loop
    End Sub
End Module
