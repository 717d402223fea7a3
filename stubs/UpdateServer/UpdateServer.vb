' Stand-in for the program's update server (the site that btnUPData and btnWWW name in
' Form2.HelpCalendarCut.vb), which cannot be had here: a plain HTTP file server. It serves the files under the
' folder given as its first argument (the site's root, e.g. FileZ\program\lastversion5.txt) on
' port 80, or on the HttpListener prefix given as its second argument; a missing file answers 404.
' The run points the site's host name at this machine through the hosts file (see test.sh).
Imports System.IO
Imports System.Net

Module UpdateServer
    Sub Main(args As String())
        Dim root As String = Path.GetFullPath(args(0))
        Dim listener As New HttpListener()
        listener.Prefixes.Add(If(args.Length > 1, args(1), "http://*:80/"))
        listener.Start()
        Console.WriteLine("serving " & root)
        Do
            Dim ctx As HttpListenerContext = listener.GetContext()
            Dim name As String = Path.Combine(root, Uri.UnescapeDataString(ctx.Request.Url.AbsolutePath).TrimStart("/"c))
            If File.Exists(name) Then
                Dim data As Byte() = File.ReadAllBytes(name)
                ctx.Response.ContentLength64 = data.Length
                ctx.Response.OutputStream.Write(data, 0, data.Length)
            Else
                ctx.Response.StatusCode = 404
            End If
            ctx.Response.Close()
        Loop
    End Sub
End Module
