' Stand-in for the rcon command-line client (rcon.exe) that modRcon.SendCommand runs as
'   rcon.exe -a 127.0.0.1:<port> -p "<password>" "<command>"
' It sends the command over Source RCON with CoreRCON and writes the server's reply to standard
' output, ended by one line feed. When the server can't be reached or refuses the password it
' writes nothing to standard output, reports on standard error and exits with 1.
Imports CoreRCON

Module Program

    Function Main(args As String()) As Integer
        Dim address As String = "127.0.0.1:25575"
        Dim password As String = ""
        Dim words As New List(Of String)
        Dim i As Integer = 0
        While i < args.Length
            If args(i) = "-a" AndAlso i + 1 < args.Length Then
                i += 1
                address = args(i)
            ElseIf args(i) = "-p" AndAlso i + 1 < args.Length Then
                i += 1
                password = args(i)
            Else
                words.Add(args(i))
            End If
            i += 1
        End While

        Try
            Dim host As String = address.Substring(0, address.LastIndexOf(":"c))
            Dim port As UShort = CUShort(address.Substring(address.LastIndexOf(":"c) + 1))
            Dim client As New RCON(IPAddress.Parse(host), port, password, 3000)
            Dim work As Task(Of String) = Task.Run(Async Function()
                                                       Await client.ConnectAsync()
                                                       Return Await client.SendCommandAsync(String.Join(" ", words))
                                                   End Function)
            If Not work.Wait(5000) Then Throw New TimeoutException("No answer from " & address)
            ' CoreRCON trims the end of the reply and turns its line feeds into CR LF; this gives the
            ' server's line feeds back and ends the reply with one.
            Dim reply As String = work.Result.Replace(vbCrLf, vbLf)
            If reply <> "" Then Console.Out.Write(reply & vbLf)
            Console.Out.Flush()
            Return 0
        Catch ex As Exception
            Console.Error.WriteLine("rcon: " & If(ex.InnerException, ex).Message)
            Return 1
        End Try
    End Function

End Module
