' Stand-in for the Palworld dedicated server (PalServer.exe / PalServer-Win64-Test-Cmd). The server
' folder is the working directory, as modServer.Start sets it. It reads
' Pal/Saved/Config/WindowsServer/PalWorldSettings.ini and, when RCONEnabled=True, answers Source
' RCON on 127.0.0.1:RCONPort after checking AdminPassword. Connected players are the lines
' (name,playeruid,steamid) of players.txt in the server folder, read again for every command.
' What it does is appended to Pal/Saved/logs/PalServer.log.
Module PalServer

    Private ServerFolder As String = Directory.GetCurrentDirectory()
    Private Settings As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
    Private WorldFolder As String
    Private Lock As New Object

    Function Main(args As String()) As Integer
        Directory.CreateDirectory(P("Pal/Saved/Config/WindowsServer"))
        WorldFolder = FindOrCreateWorld()
        Log("Start in " & ServerFolder & " with arguments: " & String.Join(" ", args))
        ReadSettings()
        If Setting("RCONEnabled").ToLower() <> "true" Then
            Log("RCON disabled")
            ' With RCON off, this stub does nothing more and sleeps for good, while the real
            ' server keeps running the game without RCON.
            Threading.Thread.Sleep(Threading.Timeout.Infinite)
        End If
        Dim port As Integer = If(Setting("RCONPort") = "", 25575, CInt(Setting("RCONPort")))
        Dim listener As New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        Log("RCON listening on 127.0.0.1:" & port)
        Do
            Dim client As TcpClient = listener.AcceptTcpClient()
            Task.Run(Sub() Serve(client))
        Loop
    End Function

    Private Function P(relative As String) As String
        Return Path.Combine(ServerFolder, relative)
    End Function

    Private Function Setting(key As String) As String
        Return If(Settings.ContainsKey(key), Settings(key), "")
    End Function

    Private Sub Log(text As String)
        Dim line As String = Date.Now.ToString("yyyy-MM-dd HH:mm:ss") & " " & text
        Console.WriteLine(line)
        SyncLock Lock
            Directory.CreateDirectory(P("Pal/Saved/logs"))
            File.AppendAllText(P("Pal/Saved/logs/PalServer.log"), line & vbLf)
        End SyncLock
    End Sub

    ''' <summary>
    ''' The "OptionSettings=(Key=Value, ...)" line: comma-separated, strings in double quotes.
    ''' </summary>
    Private Sub ReadSettings()
        Dim ini As String = P("Pal/Saved/Config/WindowsServer/PalWorldSettings.ini")
        If Not File.Exists(ini) Then
            Log("No settings file at " & ini)
            Return
        End If
        For Each line As String In File.ReadAllLines(ini)
            If Not line.StartsWith("OptionSettings=(") Then Continue For
            For Each pair As String In line.Substring(16).TrimEnd(")"c).Split(","c)
                Dim eq As Integer = pair.IndexOf("="c)
                If eq > 0 Then Settings(pair.Substring(0, eq).Trim()) = pair.Substring(eq + 1).Trim().Trim(""""c)
            Next
        Next
    End Sub

    ''' <summary>
    ''' Pal/Saved/SaveGames/0/&lt;32 hex characters&gt;, made once and reused.
    ''' </summary>
    Private Function FindOrCreateWorld() As String
        Dim saves As String = P("Pal/Saved/SaveGames/0")
        Directory.CreateDirectory(saves)
        For Each dir As String In Directory.GetDirectories(saves)
            If Path.GetFileName(dir).Length = 32 Then Return dir
        Next
        Dim world As String = Path.Combine(saves, Guid.NewGuid().ToString("N").ToUpper())
        Directory.CreateDirectory(world)
        Return world
    End Function

    Private Function ReadPlayers() As List(Of String)
        If Not File.Exists(P("players.txt")) Then Return New List(Of String)
        Return File.ReadAllLines(P("players.txt")).Where(Function(l) l.Split(","c).Length >= 3).ToList()
    End Function

    ''' <summary>
    ''' Removes the player whose playeruid or steamid is id; False when nobody matches.
    ''' </summary>
    Private Function RemovePlayer(id As String) As Boolean
        Dim players As List(Of String) = ReadPlayers()
        Dim removed As Integer = players.RemoveAll(Function(l) l.Split(","c)(1).Trim() = id OrElse l.Split(","c)(2).Trim() = id)
        If removed > 0 Then File.WriteAllLines(P("players.txt"), players)
        Return removed > 0
    End Function

    Private Sub Serve(client As TcpClient)
        Try
            Using client
                Dim stream As NetworkStream = client.GetStream()
                Dim authenticated As Boolean = False
                Do
                    Dim head As Byte() = ReadBytes(stream, 4)
                    If head Is Nothing Then Exit Do
                    Dim body As Byte() = ReadBytes(stream, BitConverter.ToInt32(head, 0))
                    If body Is Nothing OrElse body.Length < 10 Then Exit Do
                    Dim id As Integer = BitConverter.ToInt32(body, 0)
                    Dim type As Integer = BitConverter.ToInt32(body, 4)
                    Dim text As String = Encoding.UTF8.GetString(body, 8, body.Length - 10)
                    If type = 3 Then
                        authenticated = (text = Setting("AdminPassword"))
                        Log("RCON login " & If(authenticated, "accepted", "refused"))
                        Send(stream, id, 0, "")
                        Send(stream, If(authenticated, id, -1), 2, "")
                        If Not authenticated Then Exit Do
                    ElseIf type = 2 AndAlso authenticated Then
                        Dim exitNow As Boolean = False
                        Dim reply As String
                        SyncLock Lock
                            reply = Execute(text, exitNow)
                        End SyncLock
                        Send(stream, id, 0, reply)
                        If exitNow Then
                            Log("Exit")
                            Environment.Exit(0)
                        End If
                    End If
                Loop
            End Using
        Catch ex As Exception
            Log("RCON connection error: " & ex.Message)
        End Try
    End Sub

    Private Function ReadBytes(stream As NetworkStream, count As Integer) As Byte()
        Dim buffer(count - 1) As Byte
        Dim got As Integer = 0
        While got < count
            Dim n As Integer = stream.Read(buffer, got, count - got)
            If n = 0 Then Return Nothing
            got += n
        End While
        Return buffer
    End Function

    ''' <summary>
    ''' Packet: size, id, type (32-bit little-endian), body, two zero bytes.
    ''' </summary>
    Private Sub Send(stream As NetworkStream, id As Integer, type As Integer, text As String)
        Dim body As Byte() = Encoding.UTF8.GetBytes(text)
        Dim packet As New List(Of Byte)
        packet.AddRange(BitConverter.GetBytes(body.Length + 10))
        packet.AddRange(BitConverter.GetBytes(id))
        packet.AddRange(BitConverter.GetBytes(type))
        packet.AddRange(body)
        packet.AddRange({0, 0})
        stream.Write(packet.ToArray(), 0, packet.Count)
    End Sub

    Private Function Execute(command As String, ByRef exitNow As Boolean) As String
        Log("RCON command: " & command)
        Dim parts As String() = command.Trim().Split(New Char() {" "c}, 2)
        Dim arg As String = If(parts.Length > 1, parts(1).Trim(), "")
        Select Case parts(0).ToLower()
            Case "info"
                ' The version in this reply is fixed in this stub, whatever build the real server
                ' would report.
                Return "Welcome to Pal Server[v0.1.5.1] " & Setting("ServerName")
            Case "showplayers"
                Dim reply As String = "name,playeruid,steamid" & vbLf
                For Each line As String In ReadPlayers()
                    reply &= line & vbLf
                Next
                Return reply
            Case "save"
                ' Each player file holds only that player's text line and a timestamp, unlike the
                ' real server, which writes its own save data for the world and players.
                Directory.CreateDirectory(Path.Combine(WorldFolder, "players"))
                For Each line As String In ReadPlayers()
                    Dim hex As String = Convert.ToString(CLng(line.Split(","c)(1)), 16).ToUpper()
                    File.WriteAllText(Path.Combine(WorldFolder, "players", hex.PadRight(32, "0"c) & ".sav"), line & vbLf & Date.Now.ToString("o") & vbLf)
                Next
                Return "Complete Save"
            Case "broadcast"
                ' The message is only echoed back and reaches no one here, while the real server
                ' shows it to connected players.
                Return "Broadcasted: " & arg
            Case "kickplayer"
                Return If(RemovePlayer(arg), "Kicked: ", "Failed to kick: ") & arg
            Case "banplayer"
                RemovePlayer(arg)
                File.AppendAllText(P("Pal/Saved/SaveGames/banlist.txt"), arg & Environment.NewLine)
                Return "Baned: " & arg
            Case "shutdown"
                ' Only the seconds are read, and any message after them is ignored here, while the
                ' real server broadcasts that message before it shuts down.
                Dim shutdownArgs As String() = arg.Split(New Char() {" "c}, 2)
                Dim seconds As Integer = 1
                Integer.TryParse(shutdownArgs(0), seconds)
                Task.Delay(seconds * 1000).ContinueWith(Sub(t)
                                                            Log("Exit after shutdown countdown")
                                                            Environment.Exit(0)
                                                        End Sub)
                Return $"The server will shut down in {seconds} seconds. Please prepare to exit the game."
            Case "doexit"
                exitNow = True
                Return "Shutdown the server"
            Case Else
                Return "Unknown command: " & parts(0)
        End Select
    End Function

End Module
