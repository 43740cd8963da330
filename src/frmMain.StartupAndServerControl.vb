' Runs the main form's startup and server-control logic: the Load handler prepares shared state,
' the menu handlers stop the server, and timer ticks poll RCON and keep the server alive. The
' handlers share GSI, Config, ManualStop and LastRestartTime. Load must run first because it fills
' GSI from config and the INI, derives the host and port, and sets LastRestartTime, which the
' keep-alive tick later reads. A manual stop sets ManualStop, and the keep-alive tick then decides
' whether to restart the server.
Imports Newtonsoft.Json
Imports Telerik.WinControls
Imports Telerik.WinControls.UI
Imports System.IO.Compression
Imports SharpCompress.Archives
Imports SharpCompress.Common

Partial Public Class frmMain
    Inherits Telerik.WinControls.UI.RadForm

    ''' <summary>
    ''' Load first shows the saved player list. It then awaits the live server info and the live
    ''' player query, and that result replaces the saved list and is saved back.
    ''' </summary>
    Private Async Sub frmMain_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim FirstRun As Boolean = False

        GameLog("************************** PALA Startup **************************", False, Nothing)

        ' Replaces GSI when it or its player list is missing, so the later reads of GSI.Settings
        ' and GSI.Players have an object to work on.
        If IsNothing(GSI) OrElse IsNothing(GSI.Players) Then
            GSI = New GameServerInfo_
        End If

        CheckForExistingConfig()
        Config.Backup = New Backup_ 'This needs to be here or else we get errors later
        modConfig.Read()

        Telerik.WinControls.ThemeResolutionService.LoadPackageFile(System.Windows.Forms.Application.StartupPath & "\themes\pala.tssp")
        Telerik.WinControls.ThemeResolutionService.ApplicationThemeName = "IXLALIX"

        Me.Text = "PAL Admin, version " & Me.ProductVersion

        If My.Settings.AgreedEULA = False Then
            FrmEULA.ShowDialog()
        End If

        LoadHooks()

        mnuToggleMin2Tray.IsChecked = Config.MinimizeToTray
        cbarMainStripMain.OverflowButton.Visibility = Telerik.WinControls.ElementVisibility.Collapsed

        ' The INI file is read only for a local host. The title, host and port set on the next
        ' lines come from GSI.Settings, which that read fills.
        If FirstRun = True Or Config.GameHost.HostType = hostType.Local Then
            ReadINIFile("")
            SetUI()
        End If

        Me.Text = "PAL Admin, version " & ProductVersion & " - " & GSI.Settings.ServerName
        GSI.Host = GSI.Settings.PublicIP
        ' An empty RconPort falls back to 25575.
        GSI.Port = If(GSI.Settings.RconPort <> "", GSI.Settings.RconPort, 25575)

        Backup.InitBackup()
        Backup.ConfigTimer()

        ' Saved players are shown before any network call, so the grid has rows while the RCON
        ' query is awaited.
        GSI.Players = LoadPlayers()
        DisplayPlayerList()
        Me.niMain.ShowTrayIcon = True
        Me.niMain.GuidItem = New System.Guid("ec6c5817-8f4b-4dcc-8c02-40c923dfa5e1")

        ' Missing values, or values of 10 or less, give 60000 ms. A value of 30 gives 30000 ms.
        If IsNothing(Config.PlayerListRefreshInterval) OrElse Config.PlayerListRefreshInterval <= 10 Then
            tmrPlayerList.Interval = 60000
        Else
            tmrPlayerList.Interval = Config.PlayerListRefreshInterval * 1000
        End If

        'This is needed to get the player list onload
        tmrPlayerList.Enabled = True

        ' LastRestartTime is the base the keep-alive tick adds RestartHours to, and it is set here
        ' only if the server is already running.
        If modServer.IsRunning() Then
            LastRestartTime = Now
        End If

        If Config.MinimizeOnStartup = True Then Me.WindowState = FormWindowState.Minimized

        If IsNothing(Config.InstallFolder) OrElse Config.InstallFolder = "" Then
            If RadMessageBox.Show("It appears this might be the first time you've run PALA, would you like to open the server installation window now?", "New PALA Install", Windows.Forms.MessageBoxButtons.YesNo, Telerik.WinControls.RadMessageIcon.Question) = Windows.Forms.DialogResult.Yes Then frmInstall.ShowDialog()
        End If

        ' The timer starts disabled. Once enabled, it calls tmrServerMinimize every 5 seconds.
        tMinServerWindow.Interval = 5000
        tMinServerWindow.Enabled = False
        tMinServerWindow.Tag = "MINSERVERWINDOW"
        AddHandler tMinServerWindow.Tick, AddressOf tmrServerMinimize

        'needs to go before server checking calls as it's used in getserverinfo call
        SEvents = scheduled_events.Import(SEvents, "")

        ' Awaited only after SEvents is imported, and before the live player query runs.
        Await ServerInfo()

        GSI.Players = Await modPlayers.GetPlayers()
        SavePlayers()

        DisplayPlayerList()
    End Sub

    Private Async Sub mnuServerShutdown_Click(sender As Object, e As EventArgs) Handles mnuServerShutdown.Click
        If RadMessageBox.Show(Me, "Are you sure you want to shutdown the server?", "Shutdown Server", Windows.Forms.MessageBoxButtons.YesNo, Telerik.WinControls.RadMessageIcon.Question) <> Windows.Forms.DialogResult.Yes Then Exit Sub
        ' ManualStop tells the keep-alive tick this stop was intended, so it only restarts when
        ' AutoRestartOnManualStop and KeepAlive are both set.
        ManualStop = True
        InstantShutdown = True
        FrmShutdown.ShowDialog()
    End Sub

    Private Async Sub mnuServerForceShutdown_Click(sender As Object, e As EventArgs) Handles mnuServerForceShutdown.Click
        If RadMessageBox.Show(Me, "Are you sure you want to force shutdown the server?  This is NOT recommended if you can help it.", "Force Shutdown Server", Windows.Forms.MessageBoxButtons.YesNo, Telerik.WinControls.RadMessageIcon.Exclamation) <> Windows.Forms.DialogResult.Yes Then Exit Sub
        ManualStop = True
        ' SaveServerState finishes before ForceStopServer starts, so the two steps never overlap.
        Await SaveServerState()
        Await ForceStopServer()
    End Sub

    Private Async Sub tmrQueryServer_Tick(sender As Object, e As EventArgs) Handles tmrQueryServer.Tick

        Await ServerInfo()

    End Sub

    ''' <summary>
    ''' The RCON status icon turns on only when RCON is enabled and GetServerInfo returns a
    ''' non-empty string. An empty reply counts as failure, and DisplayServerInfo is then skipped.
    ''' </summary>
    Private Async Function ServerInfo() As Task

        If GSI.Settings.RconEnabled = True Then
            Dim s = Await GetServerInfo()
            If s = "" Then
                SetStatusBarImage(Me.ssRCON, False)
            Else
                DisplayServerInfo()
                SetStatusBarImage(Me.ssRCON, True)
            End If

        Else
            SetStatusBarImage(Me.ssRCON, False)
        End If


    End Function

    Private Async Sub RadButton1_Click(sender As Object, e As EventArgs) Handles RadButton1.Click
        modPlayers.GetPlayers()
    End Sub

    Private Async Sub tmrKeepAlive_Tick(sender As Object, e As EventArgs) Handles tmrKeepAlive.Tick

        ' A RestartHours value of zero or nothing turns scheduled restarts off. Otherwise, with a
        ' last restart at 06:00 and RestartHours of 4, the countdown begins on the first tick
        ' after 10:00.
        If IsNothing(Config.GameHost.RestartHours) = False AndAlso Config.GameHost.RestartHours <> 0 Then

            Dim ShutdownTime As DateTime = LastRestartTime.AddHours(Config.GameHost.RestartHours)

            If DateTime.Compare(ShutdownTime, Now) < 0 Then
                Await ProcessEventHooks("Server Automated Restart")

                Await BeginShutdownCounter(Config.GameHost.ShutdownDelaySeconds, Config.GameHost.ShutdownMessage, False)

            End If
        End If

        ' A running server needs no action, so only the Else branch does work.
        If modServer.IsRunning() Then
        Else 'server is not running but it should be
            ' After a manual stop, the server restarts only when both AutoRestartOnManualStop and
            ' KeepAlive are on.
            If ManualStop = True Then
                If Config.AutoRestartOnManualStop = True AndAlso Config.GameHost.KeepAlive Then
                    modServer.Start()
                End If
            ElseIf Config.GameHost.KeepAlive = True Then
                ' The hooks are awaited before Start, so they run before the restart.
                Await ProcessEventHooks("Server Not Running")

                'keepalive restart
                modServer.Start()
            End If
        End If

    End Sub

    Private Async Sub mnuPlayersKick_Clicked(sender As Object, e As EventArgs) Handles mnuPlayersKick.Click
        ' With no row selected, the handler exits before any cell is read.
        If IsNothing(gridPlayers.CurrentRow) Then Exit Sub
        Dim PlayerName = gridPlayers.CurrentRow.Cells("playerName").Value.ToString
        Dim PlayerID = gridPlayers.CurrentRow.Cells("userId").Value.ToString

        If RadMessageBox.Show(Me, $"Are you sure you want to kick player: {PlayerName}?", "Kick Player", Windows.Forms.MessageBoxButtons.YesNo, Telerik.WinControls.RadMessageIcon.Question) <> Windows.Forms.DialogResult.Yes Then Exit Sub

        ' The kick is sent by user id, and the name is used only in the prompt. The result goes
        ' only to the debug output.
        Dim Result = Await KickPlayer(PlayerID)
        Debug.WriteLine(Result)
    End Sub

End Class
