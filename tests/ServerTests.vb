''' <summary>
''' One game-server stand-in, installed and started through the program, for the player and
''' command jobs.
''' </summary>
Public Class ServerFixture
    Implements IDisposable
    ''' <summary>
    ''' Install folder returned by NewInstall; tests read the ban list and the server log under it.
    ''' </summary>
    Public ReadOnly Folder As String

    Public Sub New()
        Folder = TestServer.NewInstall("Alice,12,76561198000000001" & vbLf & "Carol,77,76561198000000003" & vbLf & "Dave,88,76561198000000004" & vbLf & "Ghost,0,0" & vbLf).Result
        ' Blocks until RCON answers, because StartServer polls GetServerInfo before it returns.
        TestServer.StartServer().Wait()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        TestServer.StopServer()
    End Sub
End Class

''' <summary>
''' IClassFixture shares one ServerFixture, and so one running server, across all of this class's
''' tests, so kick and ban each target a different player to keep their effects apart.
''' </summary>
Public Class ServerJobsTests
    Implements IClassFixture(Of ServerFixture)
    Private ReadOnly Server As ServerFixture

    Public Sub New(fixture As ServerFixture)
        Server = fixture
    End Sub

    <Fact>
    Public Async Function PlayersAreMergedWithTheSavedListAndUserIdZeroIsDropped() As Task
        ' Bob was seen before and is not connected now.
        File.WriteAllText(modUtils.GetAppDataFolder() & "\players.json", "[{""Name"":""Bob"",""UserId"":""3054283957"",""SteamId"":""76561198000000002""}]")
        ' The saved list must be loaded after the file is written, so that GetPlayers merges the
        ' offline player into the connected ones.
        modPlayers.LoadPlayers()

        Dim players As List(Of modServer.Player_) = Await modPlayers.GetPlayers()

        Assert.True(players.Single(Function(p) p.Name = "Alice").IsOnline)
        Assert.False(players.Single(Function(p) p.Name = "Bob").IsOnline)
        Assert.DoesNotContain(players, Function(p) p.Name = "Ghost")
    End Function

    <Fact>
    Public Async Function KickDropsThePlayer() As Task
        ' Kicks by user id 77 from the fixture's player list and compares the reply text exactly.
        Assert.Equal("Kicked: 77", (Await modRcon.KickPlayer("77")).Trim())
        Assert.DoesNotContain("Carol", Await modRcon.SendCommand("ShowPlayers"))
    End Function

    <Fact>
    Public Async Function BanDropsThePlayerAndWritesTheBanlist() As Task
        Assert.Equal("Baned: 88", (Await modRcon.BanPlayer("88")).Trim())
        Assert.DoesNotContain("Dave", Await modRcon.SendCommand("ShowPlayers"))
        Assert.Contains("88", File.ReadAllLines(Path.Combine(Server.Folder, "Pal/Saved/SaveGames/banlist.txt")))
    End Function

    <Fact>
    Public Async Function BroadcastArrivesWithQuotesAndBackslashesIntact() As Task
        ' SendCommand quotes the command for the rcon tool, escaping quotes and a trailing backslash.
        Assert.True(Await modRcon.SendMessage("say_""hi""_C:\"))
        ' The trailing vbLf shows nothing was added after the backslash, and the quotes reach the
        ' log unescaped.
        Assert.Contains("RCON command: Broadcast say_""hi""_C:\" & vbLf, TestServer.ServerLog(Server.Folder))
    End Function

    <Fact>
    Public Sub UnbanRemovesTheSelectedLineFromTheBanlist()
        Dim banlist As String = Path.Combine(Server.Folder, "Pal/Saved/SaveGames/banlist.txt")
        ' Index 0 is selected below, so only the second line should be left.
        File.WriteAllLines(banlist, {"76561198000000002 Bob", "99"})

        Using unban As New frmUnbanPlayer()
            unban.Show()
            unban.lstBannedPlayers.SelectedIndex = 0
            ' The answers are queued before the click because the click opens modal boxes: the
            ' timer presses Yes on the first and then OK on the next.
            TestServer.AnswerMessageBoxes("Yes", "OK")
            unban.btnUnbanPlayer.PerformClick()
        End Using

        Assert.Equal({"99"}, File.ReadAllLines(banlist))
    End Sub

    <Fact>
    Public Async Function SaveWritesTheConnectedPlayersFiles() As Task
        Assert.Equal("Complete Save", (Await modRcon.SaveServerState()).Trim())
        ' The player file name is derived from user id 12, the fixture's connected player.
        Assert.True(File.Exists(modServer.GetServerSaveFolder() & "\players\" & modPlayers.GetPlayerFileName(12)))
    End Function

    <Fact>
    Public Sub DueCommandsEventSaysItsMessageAndSkipsALineWithoutEquals()
        ' Drops the seconds so the event starts in the current minute, for example 23:40:37
        ' becomes 23:40:00, which makes it count as due.
        Dim thisMinute As Date = Now.AddSeconds(-Now.Second)
        Global.PAL_Admin.My.MyProject.Forms.frmMain.SEvents.Appointments.Clear()
        ' The first description line has no equals sign and must be skipped without stopping the
        ' SAY line; the log shows the message with spaces turned to underscores.
        Global.PAL_Admin.My.MyProject.Forms.frmMain.SEvents.Appointments.Add(ScheduleTests.NewEvent(thisMinute, "Commands", "no equals sign here" & vbCrLf & "SAY=event says hi"))

        scheduled_events.CheckForEvent()

        ' Polled without Await: the main form put a Windows Forms context on this thread, and
        ' nothing pumps its messages here.
        TestServer.WaitForServerLog(Server.Folder, "RCON command: Broadcast event_says_hi")
        Assert.Contains("RCON command: Broadcast event_says_hi", TestServer.ServerLog(Server.Folder))

        ' Under a culture whose short date holds ". ", such as 2026. 12. 15. 23:40.
        Dim culture As Globalization.CultureInfo = Globalization.CultureInfo.CurrentCulture
        Global.PAL_Admin.My.MyProject.Forms.frmMain.SEvents.Appointments.Clear()
        Global.PAL_Admin.My.MyProject.Forms.frmMain.SEvents.Appointments.Add(ScheduleTests.NewEvent(Now.AddSeconds(-Now.Second), "Commands", "SAY=dotted date"))
        Try
            ' Under hu-HU the short date holds ". " separators, so the due-time check is run under
            ' that culture; the Finally restores the culture for the other tests.
            Globalization.CultureInfo.CurrentCulture = New Globalization.CultureInfo("hu-HU")
            scheduled_events.CheckForEvent()
        Finally
            Globalization.CultureInfo.CurrentCulture = culture
        End Try
        ' The broadcast can arrive after CheckForEvent returns, so the log is polled for up to ten
        ' seconds.
        TestServer.WaitForServerLog(Server.Folder, "RCON command: Broadcast dotted_date")
        Assert.Contains("RCON command: Broadcast dotted_date", TestServer.ServerLog(Server.Folder))
    End Sub

    <Fact>
    Public Sub RconPlayerListKeepsTheFirstPlayerAndShowsRconUp()
        ' RunHere pumps the job's continuations on this thread, so the form updates inside
        ' GetPlayers reach this thread's main form.
        Dim players As List(Of modServer.Player_) = TestServer.RunHere(Function() modRcon.GetPlayers())

        Assert.Equal("Alice", players.First().Name)
        Dim main As frmMain = Global.PAL_Admin.My.MyProject.Forms.frmMain
        ' The light is the green placeholder, not the red one an error sets.
        Assert.Equal(CType(main.ilMain.Images("GreenLight.png"), Drawing.Bitmap).GetPixel(0, 0), CType(main.ssRCON.Image, Drawing.Bitmap).GetPixel(0, 0))
    End Sub

    <Fact>
    Public Async Function ServerInfoReadsNameAndVersion() As Task
        ' Cleared first so the assertion proves GetServerInfo set the name.
        modServer.GSI.ServerName = ""
        Assert.NotEqual("", Await modRcon.GetServerInfo())
        Assert.Equal("Test Server", modServer.GSI.ServerName)
        Assert.Matches("^v[0-9.]+$", modServer.GSI.ServerVersion)
    End Function
End Class

''' <summary>
''' These tests stop the server, so each makes its own install instead of sharing the fixture.
''' </summary>
Public Class ShutdownTests

    <Fact>
    Public Async Function StartBringsTheServerUpAndACountdownBroadcastsTheAbortMessageOnCancelAndRunsPastAnEarlierCancel() As Task
        Dim folder As String = Await TestServer.NewInstall()
        Await TestServer.StartServer()

        ' Cancelled while counting: the given abort message, else the saved one, and the server stays up.
        Dim countdown As Task(Of Boolean) = modShutdown.BeginShutdownCounter(3, "Down in {seconds}", False, "From the window")
        ' Set right after the three-second countdown starts; the counter sees it, returns False
        ' and broadcasts the abort message passed as the last argument.
        modShutdown.AbortShutdown = True
        Assert.False(Await countdown)
        modConfig.Config.GameHost.ShutdownAbortMessage = "From the settings"
        ' With no abort message given, the one saved in the settings is broadcast.
        countdown = modShutdown.BeginShutdownCounter(3, "Down in {seconds}")
        modShutdown.AbortShutdown = True
        Assert.False(Await countdown)
        Assert.True(modServer.IsRunning())
        Assert.Contains("RCON command: Broadcast From the window" & vbLf, TestServer.ServerLog(folder))
        Assert.Contains("RCON command: Broadcast From the settings" & vbLf, TestServer.ServerLog(folder))

        ' A cancel pressed while no countdown ran.
        modShutdown.AbortShutdown = True
        ' The flag set before this countdown began must not cancel it: the two-second count runs
        ' out, sends Save and stops the server.
        Assert.True(Await modShutdown.BeginShutdownCounter(2, ""))

        Assert.False(modServer.IsRunning())
        Assert.Contains("RCON command: Save", TestServer.ServerLog(folder))
    End Function

    <Fact>
    Public Async Function ShutdownSendsDoExitWithoutArgumentsAndOneSecondWithOnlyAMessage() As Task
        Dim folder As String = Await TestServer.NewInstall()
        Await TestServer.StartServer()
        ' With no seconds and only a message, Shutdown sends one second and the message with its
        ' space turned to an underscore.
        Await modRcon.Shutdown("", "Back soon")
        ' Waits for the first stop so the next start does not see the old process.
        TestServer.WaitStopped()
        Await TestServer.StartServer()
        ' With no arguments at all, DoExit is sent instead.
        Await modRcon.Shutdown()

        Dim log As String = TestServer.ServerLog(folder)
        Assert.Contains("RCON command: Shutdown 1 Back_soon", log)
        Assert.Contains("RCON command: DoExit", log)
        TestServer.WaitStopped()
    End Function

    <Fact>
    Public Sub AStopServerEventWithoutASecondsLineSavesAndStopsTheServer()
        ' Installed and started off this thread, whose main form would take the continuations.
        Dim folder As String = Task.Run(Function() TestServer.NewInstall()).Result
        Task.Run(Function() TestServer.StartServer()).Wait()
        Global.PAL_Admin.My.MyProject.Forms.frmMain.SEvents.Appointments.Clear()
        Global.PAL_Admin.My.MyProject.Forms.frmMain.SEvents.Appointments.Add(ScheduleTests.NewEvent(Now.AddSeconds(-Now.Second), "Stop Server", "MESSAGE=Going down"))

        ' The event's continuations run on the thread pool, where no form takes them.
        System.Windows.Forms.WindowsFormsSynchronizationContext.AutoInstall = False
        Threading.SynchronizationContext.SetSynchronizationContext(Nothing)
        Dim stopped As Boolean = False
        Try
            scheduled_events.CheckForEvent()
            ' The event has no SECONDS line, so the stop is waited for here, for up to ten
            ' seconds.
            TestServer.WaitStopped()
            stopped = Not modServer.IsRunning()
        Finally
            System.Windows.Forms.WindowsFormsSynchronizationContext.AutoInstall = True
            Global.PAL_Admin.My.MyProject.Forms.frmMain.SEvents.Appointments.Clear()
            TestServer.StopServer()
        End Try

        Assert.True(stopped)
        Assert.Contains("RCON command: Save", TestServer.ServerLog(folder))
    End Sub
End Class

Public Class KeepAliveTests

    <Fact>
    Public Async Function AfterAManualStopTheTickStartsTheServerOnlyWithRestartAfterManualStopOn() As Task
        Await TestServer.NewInstall()
        ' The tick handler is private, so it is found by reflection and invoked on the main form.
        Dim tick As Reflection.MethodInfo = GetType(frmMain).GetMethod("tmrKeepAlive_Tick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        modConfig.Config.GameHost.KeepAlive = True
        modConfig.Config.GameHost.RestartHours = 0
        modServer.ManualStop = True

        ' Not awaited from here on: the main form puts a Windows Forms context on this thread.
        Try
            modConfig.Config.AutoRestartOnManualStop = False
            ' With restart after a manual stop turned off, the tick leaves the server down.
            tick.Invoke(Global.PAL_Admin.My.MyProject.Forms.frmMain, {Nothing, EventArgs.Empty})
            Assert.False(modServer.IsRunning())

            modConfig.Config.AutoRestartOnManualStop = True
            tick.Invoke(Global.PAL_Admin.My.MyProject.Forms.frmMain, {Nothing, EventArgs.Empty})
            ' The tick does not await the start, so the server is polled for up to 50 × 200 ms,
            ' ten seconds.
            For i As Integer = 1 To 50
                If modServer.IsRunning() Then Exit For
                Threading.Thread.Sleep(200)
            Next
            Assert.True(modServer.IsRunning())
        Finally
            TestServer.StopServer()
        End Try
    End Function
End Class
