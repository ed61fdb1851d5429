' Stand-in for the internet servers the suite's programs call: the update server (download.example),
' the licence server for trial keys (vupdates.example), the billing server for orders
' (vupdates.vendor.example), the Google search (www.google.com) and the web sites a crawl visits or
' a submission reaches (any other host). There is no internet here; the programs keep their fixed
' addresses and reach this server as their HTTP proxy (http_proxy=http://127.0.0.1:<port>), so it
' takes the host from each request's URL.
'
' Usage: server.exe <port> <folder>. It answers only this machine's own requests. By host:
'   download.example         jeanieversion.php answers the version written in <folder>/download/version.txt;
'                            any other path serves the file of that name from <folder>/download/.
'   vupdates.example         always refuses: 403 (an HTTPS tunnel, CONNECT, the listener answers 400).
'   vupdates.vendor.example  answers unpaid (a body without "Registrierung OK").
'   www.google.com           a results page linking (<a href="http://host/path">) every page under
'                            <folder>/www/<host>/ that holds all words of the query (parameter q).
'   any other host           <folder>/www/<host>/<path> (index.html for a folder) where it exists;
'                            otherwise it appends the request (method, URL, body) to
'                            <folder>/requests.log and answers 200.
' Requests to the licence and billing servers are appended to requests.log too.
Module Server

    Private _folder As String

    Sub Main(ByVal args As String())
        If args.Length < 2 Then
            Console.Error.WriteLine("usage: server.exe <port> <folder>")
            Return
        End If
        _folder = Path.GetFullPath(args(1))
        ' HttpListener takes requests for every host name only with the prefix "+", which listens on
        ' every address of the machine; Answer refuses requests from elsewhere.
        Dim listener As New HttpListener()
        listener.Prefixes.Add("http://+:" & args(0) & "/")
        listener.Start()
        Console.WriteLine("Listening on port " & args(0) & " over " & _folder)
        Do
            Dim ctx = listener.GetContext()
            Try
                Answer(ctx)
            Catch ex As Exception
                Console.Error.WriteLine(ctx.Request.Url.ToString() & ": " & ex.Message)
            End Try
            ctx.Response.Close()
        Loop
    End Sub

    Private Sub Answer(ByVal ctx As HttpListenerContext)
        Dim req = ctx.Request
        Dim host = req.Url.Host.ToLowerInvariant()
        Dim urlPath = Uri.UnescapeDataString(req.Url.AbsolutePath)
        If Not IPAddress.IsLoopback(req.RemoteEndPoint.Address) Then
            ctx.Response.StatusCode = 403
        ElseIf host = "download.example" Then
            Dim name = urlPath.Substring(urlPath.LastIndexOf("/"c) + 1)
            Dim version = Path.Combine(_folder, "download", "version.txt")
            If name = "jeanieversion.php" AndAlso IO.File.Exists(version) Then
                Write(ctx, IO.File.ReadAllText(version).Trim(), "text/html")
            Else
                Send(ctx, Path.Combine(_folder, "download", name))
            End If
        ElseIf host = "vupdates.example" Then
            Log(req)
            ctx.Response.StatusCode = 403
        ElseIf host = "vupdates.vendor.example" Then
            Log(req)
            Write(ctx, "Zahlung offen", "text/html")
        ElseIf host = "www.google.com" Then
            Dim query As String = req.QueryString("q")
            If query Is Nothing Then query = ""
            Write(ctx, Results(query), "text/html")
        Else
            Dim file = Path.Combine(_folder, "www", host, urlPath.TrimStart("/"c))
            If Directory.Exists(file) Then file = Path.Combine(file, "index.html")
            If IO.File.Exists(file) Then
                Send(ctx, file)
            Else
                Log(req)
            End If
        End If
    End Sub

    ''' <summary>A page linking every page held under www/ that contains all the words.</summary>
    Private Function Results(ByVal query As String) As String
        Dim words = query.Split({" "c}, StringSplitOptions.RemoveEmptyEntries)
        Dim www = Path.Combine(_folder, "www")
        Dim page As New StringBuilder("<html><body>" & vbLf)
        If Directory.Exists(www) Then
            Dim files As String() = Directory.GetFiles(www, "*", SearchOption.AllDirectories)
            Array.Sort(files)
            For Each file In files
                Dim text = IO.File.ReadAllText(file)
                Dim holdsAll As Boolean = True
                For Each w In words
                    If text.IndexOf(w, StringComparison.OrdinalIgnoreCase) < 0 Then holdsAll = False
                Next
                If holdsAll Then
                    page.Append("<a href=""http://" & file.Substring(www.Length + 1).Replace("\"c, "/"c) & """>" & Path.GetFileName(file) & "</a><br>" & vbLf)
                End If
            Next
        End If
        Return page.Append("</body></html>").ToString()
    End Function

    Private Sub Send(ByVal ctx As HttpListenerContext, ByVal file As String)
        If Not IO.File.Exists(file) Then
            ctx.Response.StatusCode = 404
            Return
        End If
        Dim ext = Path.GetExtension(file).ToLowerInvariant()
        Dim body = IO.File.ReadAllBytes(file)
        If ext = ".html" OrElse ext = ".htm" Then
            ctx.Response.ContentType = "text/html"
        ElseIf ext = ".txt" Then
            ctx.Response.ContentType = "text/plain"
        Else
            ctx.Response.ContentType = "application/octet-stream"
        End If
        ctx.Response.ContentLength64 = body.Length
        ctx.Response.OutputStream.Write(body, 0, body.Length)
    End Sub

    Private Sub Write(ByVal ctx As HttpListenerContext, ByVal text As String, ByVal type As String)
        Dim body = Encoding.UTF8.GetBytes(text)
        ctx.Response.ContentType = type & "; charset=utf-8"
        ctx.Response.ContentLength64 = body.Length
        ctx.Response.OutputStream.Write(body, 0, body.Length)
    End Sub

    ''' <summary>Appends the request (method, URL, body) to requests.log.</summary>
    Private Sub Log(ByVal req As HttpListenerRequest)
        Dim body As String = ""
        If req.HasEntityBody Then body = New StreamReader(req.InputStream, req.ContentEncoding).ReadToEnd()
        IO.File.AppendAllText(Path.Combine(_folder, "requests.log"), req.HttpMethod & " " & req.RawUrl & vbLf & body & vbLf)
    End Sub

End Module
