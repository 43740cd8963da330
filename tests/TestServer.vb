Imports System.Net

''' <summary>
''' Test helper: an install of the game-server stand-in in a new temp folder, made through the
''' program's own Install (which runs the SteamCMD stand-in), with RCON on a free loopback port.
''' </summary>
Friend Module TestServer
    Friend ReadOnly RepoFolder As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", ".."))
    ' The program runs .\rcon\rcon.exe from its own output folder.
    Friend ReadOnly ProgramFolder As String = Path.Combine(RepoFolder, "src", "bin", "Debug", "net48")

    Friend Function FreePort() As Integer
        Dim listener As New Sockets.TcpListener(IPAddress.Loopback, 0)
        listener.Start()
        Dim port As Integer = CType(listener.LocalEndpoint, IPEndPoint).Port
        listener.Stop()
        Return port
    End Function

    Friend Async Function NewInstall(Optional players As String = "") As Task(Of String)
        Dim folder As String = Path.Combine(Path.GetTempPath(), "pala-test-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        modConfig.Config.InstallFolder = folder
        Assert.True(modServer.Install(folder, False, "STABLE", Path.Combine(RepoFolder, "stubs", "SteamCMD", "bin", "Debug", "net48")))
        Directory.CreateDirectory(Path.Combine(folder, "Pal/Saved/Config/WindowsServer"))
        modServer.GSI.Settings = New modServer.Settings_ With {.RconEnabled = True, .RconPort = FreePort().ToString(), .AdminPassword = "pw", .ServerName = "Test Server"}
        Assert.True(Await modServer.WriteINIFile())
        File.WriteAllText(Path.Combine(folder, "players.txt"), players)
        Environment.CurrentDirectory = ProgramFolder
        Return folder
    End Function

    ''' <summary>Starts the server with the program's Start and waits until RCON answers.</summary>
    Friend Async Function StartServer() As Task
        modServer.Start()
        For i As Integer = 1 To 100
            If modServer.IsRunning() AndAlso Await modRcon.GetServerInfo() <> "" Then Return
            Await Task.Delay(200)
        Next
        Throw New TimeoutException("The game server stand-in did not answer.")
    End Function

    Friend Function ServerLog(folder As String) As String
        Return File.ReadAllText(Path.Combine(folder, "Pal/Saved/logs/PalServer.log"))
    End Function

    Friend Sub StopServer()
        modUtils.KillProcess(modUtils.GetProcessID("PalServer-Win64-Test-Cmd"))
        WaitStopped()
    End Sub

    ''' <summary>
    ''' Presses the named button of each message box that opens on this thread, in turn, from a
    ''' timer that the box's own message loop runs.
    ''' </summary>
    Friend Sub AnswerMessageBoxes(ParamArray answers As String())
        Dim pending As New Queue(Of String)(answers)
        Dim timer As New Windows.Forms.Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   For Each box As Windows.Forms.Form In Windows.Forms.Application.OpenForms
                                       If Not box.GetType().Name.Contains("MessageBox") Then Continue For
                                       For Each button As Windows.Forms.Button In box.Controls.OfType(Of Windows.Forms.Button)()
                                           If button.Text.Replace("&", "") <> pending.Peek() Then Continue For
                                           pending.Dequeue()
                                           If pending.Count = 0 Then timer.Dispose()
                                           button.PerformClick()
                                           Return
                                       Next
                                   Next
                               End Sub
        timer.Start()
    End Sub

    ''' <summary>
    ''' Runs an async job with its continuations on this thread, so that the main form they use
    ''' is this thread's, and returns its result.
    ''' </summary>
    Friend Function RunHere(Of T)(job As Func(Of Task(Of T))) As T
        Dim previous As Threading.SynchronizationContext = Threading.SynchronizationContext.Current
        Dim context As New QueueContext()
        Threading.SynchronizationContext.SetSynchronizationContext(context)
        Try
            Dim running As Task(Of T) = job()
            While Not running.IsCompleted
                Dim work As Action = Nothing
                If context.Queue.TryTake(work, 50) Then work()
            End While
            Return running.Result
        Finally
            Threading.SynchronizationContext.SetSynchronizationContext(previous)
        End Try
    End Function

    Private Class QueueContext
        Inherits Threading.SynchronizationContext
        Friend ReadOnly Queue As New Concurrent.BlockingCollection(Of Action)

        Public Overrides Sub Post(d As Threading.SendOrPostCallback, state As Object)
            Queue.Add(Sub() d(state))
        End Sub
    End Class

    ''' <summary>Waits up to ten seconds for the server log to hold the text.</summary>
    Friend Sub WaitForServerLog(folder As String, text As String)
        For i As Integer = 1 To 50
            If ServerLog(folder).Contains(text) Then Return
            Threading.Thread.Sleep(200)
        Next
    End Sub

    ''' <summary>Waits up to ten seconds for the server process to be gone.</summary>
    Friend Sub WaitStopped()
        For i As Integer = 1 To 50
            If Not modServer.IsRunning() Then Return
            Threading.Thread.Sleep(200)
        Next
    End Sub
End Module
