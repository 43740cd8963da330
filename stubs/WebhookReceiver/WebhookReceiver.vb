' Stand-in for a Discord webhook URL (modDiscord.SendPostRequest). Usage: WebhookReceiver <port>
' Listens on http://127.0.0.1:<port>/ and takes POSTs on any path, such as /api/webhooks/1/x. It
' prints the "content" field of a form post (a plain message) or the body of a JSON post (an
' embed), answers 204 No Content, and runs until stopped with Ctrl+C.
Module WebhookReceiver

    Function Main(args As String()) As Integer
        If args.Length < 1 Then
            Console.Error.WriteLine("Usage: WebhookReceiver <port>")
            Return 1
        End If
        Dim listener As New HttpListener()
        listener.Prefixes.Add($"http://127.0.0.1:{CInt(args(0))}/")
        listener.Start()
        Console.WriteLine($"Listening on http://127.0.0.1:{args(0)}/")
        Do
            Dim context As HttpListenerContext = listener.GetContext()
            Dim request As HttpListenerRequest = context.Request
            Dim body As String
            Using reader As New StreamReader(request.InputStream, request.ContentEncoding)
                body = reader.ReadToEnd()
            End Using
            Dim contentType As String = If(request.ContentType, "")
            Dim message As String = body
            If contentType.StartsWith("application/x-www-form-urlencoded") Then
                message = HttpUtility.ParseQueryString(body)("content")
            End If
            Console.WriteLine($"{Date.Now:yyyy-MM-dd HH:mm:ss} {request.HttpMethod} {request.Url.AbsolutePath} ({contentType}): {message}")
            context.Response.StatusCode = If(request.HttpMethod = "POST", 204, 405)
            context.Response.Close()
        Loop
    End Function

End Module
