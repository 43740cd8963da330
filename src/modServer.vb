' Manages a locally installed game server: installing or updating it through a command-line
' downloader, launching and force-stopping its process, and reading and writing its settings file.
' ReadINIFile parses the single OptionSettings=(...) line into the shared GSI.Settings object and
' keeps unrecognised keys in UnknownConfigs. WriteINIFile rebuilds the whole file from those same
' two sources, so reading before writing preserves the unknown keys. Start can run Install first,
' then clears a cache folder, launches the executable, waits five seconds, queries server info and
' fires event hooks. Process checks go through modUtils by executable name, and both INI methods
' switch the thread culture to en-US while they convert numbers.
Imports Newtonsoft.Json
Imports System.Globalization
Imports System.Runtime.InteropServices
Imports System.Threading
Imports CoreRCON.RCON

Module modServer
    ''' <summary>
    ''' Set when the module loads; Start overwrites it with the moment a launch succeeds.
    ''' </summary>
    Friend LastRestartTime As DateTime = DateTime.Now()
    ''' <summary>
    ''' Start clears this flag after each successful launch; nothing in this module sets it to True.
    ''' </summary>
    Friend ManualStop As Boolean = False
    ''' <summary>
    ''' Shared state: ReadINIFile fills GSI.Settings and sets GSI.ConfigFilePathFull, WriteINIFile
    ''' writes GSI.Settings back out, and Start reads the server name and public port from it.
    ''' </summary>
    Friend GSI As GameServerInfo_ = New GameServerInfo_
    Friend ServerConfigFile As String = "Pal/Saved/Config/WindowsServer/PalWorldSettings.ini"
    ''' <summary>
    ''' Maps keys that ReadINIFile has no field for, in their original spelling, to their raw
    ''' values. It is cleared at the start of every read, and WriteINIFile appends it after the
    ''' known keys, so these keys survive a read-then-write cycle. Only the first occurrence of a
    ''' duplicate key is kept.
    ''' </summary>
    Private UnknownConfigs As Dictionary(Of String, String) = New Dictionary(Of String, String)

    ''' <summary>
    ''' Holds the current server's identity, players and settings; GSI is the instance this module
    ''' uses.
    ''' </summary>
    Friend Class GameServerInfo_
        Public Host As String
        Public Port As Short
        Public SteamCMDFolder As String
        Public ServerName As String
        Public ServerVersion As String
        Public CurrentPlayerCount As Short
        Public Players As New List(Of Player_)
        Public ConfigFileName As String = "Pal/Saved/Config/WindowsServer/PalWorldSettings.ini"
        ''' <summary>
        ''' Computed once from Config.InstallFolder when the object is built. ReadINIFile and
        ''' WriteINIFile both recompute it, so they pick up a later change of install folder.
        ''' </summary>
        Public ConfigFilePathFull As String = $"{Config.InstallFolder}\{ConfigFileName}"
        Public Settings As New Settings_
    End Class

    ''' <summary>
    ''' One player record; LastOnline defaults to the moment the object is created and IsOnline to
    ''' False.
    ''' </summary>
    Friend Class Player_
        Public Name As String
        Public UserId As String
        Public SteamId As String
        Public LastOnline As DateTime = Now
        Public IsOnline As Boolean = False
    End Class

    ''' <summary>
    ''' In-memory copy of the OptionSettings entries. The initialisers apply when a key is absent on
    ''' the first read. A later read leaves a field whose key is missing at whatever the previous
    ''' read set.
    ''' </summary>
    Friend Class Settings_
        Public Difficulty As String = "None"
        Public DayTimeSpeedRate As Double = 1
        Public NightTimeSpeedRate As Double = 1
        Public ExpRate As Double = 1
        Public PalCaptureRate As Double = 1
        Public PalSpawnNumRate As Double = 1
        Public PalDamageRateAttack As Double = 1
        Public PalDamageRateDefense As Double = 1
        Public PlayerDamageRateAttack As Double = 1
        Public PlayerDamageRateDefense As Double = 1
        Public PlayerStomachDecreaceRate As Double = 1
        Public PlayerStaminaDecreaceRate As Double = 1
        Public PlayerAutoHpRegenerate As Double = 1
        Public PlayerAutoHpRegenerateInSleep As Double = 1
        Public PalStomachDecreaceRate As Double = 1
        Public PalStaminaDecreaceRate As Double = 1
        Public PalAutoHpRegenerate As Double = 1
        Public PalAutoHpRegenerateInSleep As Double = 1
        Public BuildObjectDamageRate As Double = 1
        Public BuildObjectDeteriorationDamageRate As Double = 1
        Public CollectionDropRate As Double = 1
        Public CollectionObjectHpRate As Double = 1
        Public CollectionObjectRespawnSpeedRate As Double = 1
        Public EnemyDropItemRate As Double = 1
        ''' <summary>
        ''' Kept as text and copied verbatim in both directions, so whatever token the file holds is
        ''' written back unchanged.
        ''' </summary>
        Public DeathPenalty As String = "0"
        Public BEnablePlayerToPlayerDamage As Boolean = False
        Public BEnableFriendlyFire As Boolean = False
        Public BEnableInvaderEnemy As Boolean = True
        Public BActiveUnko As Boolean = False
        Public BEnableAimAssistPad As Boolean = True
        Public BEnableAimAssistKeyboard As Boolean = False
        Public DropItemMaxNum As Integer = 3000
        Public DropItemMaxNumUnko As Integer = 100
        Public BaseCampMaxNum As Integer = 128
        Public BaseCampWorkerMaxNum As Integer = 15
        Public DropItemAliveMaxHours As Integer = 1
        Public BAutoResetGuildNoOnlinePlayers As Boolean = False
        Public AutoResetGuildTimeNoOnlinePlayers As Integer = 72
        Public GuildPlayerMaxNum As Integer = 20
        Public PalEggDefaultHatchingTime As Double = 72.0
        Public WorkSpeedRate As Double = 1
        Public BIsMultiplay As Boolean = False
        Public BIsPvp As Boolean = False
        Public BCanPickUpOtherGuildDeathPenaltyDrop As Boolean = False
        Public BEnableNonLoginPenalty As Boolean = True
        Public BEnableFastTravel As Boolean = True
        Public BIsStartLocationSelectByMap As Boolean = True
        Public BExistPlayerAfterLogout As Boolean = False
        Public BEnableDefenseOtherGuildPlayer As Boolean = False
        Public CoopPlayerMaxNum As Integer = 4
        Public ServerPlayerMaxNum As Integer = 32
        Public ServerName As String = "Your Server Name - Powered by PALA"
        Public ServerDescription As String = "This server is powered by Pal-Admin, get it at www.serveradmin.example!"
        Public AdminPassword As String = ""
        Public ServerPassword As String = ""
        ''' <summary>
        ''' Ports are held as strings: ReadINIFile stores them without trimming quotes and
        ''' WriteINIFile writes them unquoted. Start passes PublicPort on the command line when it
        ''' is not empty.
        ''' </summary>
        Public PublicPort As String = "8211"
        Public PublicIP As String = ""
        Public RconEnabled As Boolean = False
        Public RconPort As String = "25575"
        Public Region As String = "NA"
        Public bUseAuth As Boolean = True
        Public BanListURL As String = "https://api.palworldgame.com/api/banlist.txt"
    End Class

    ''' <summary>
    ''' Returns True when modUtils finds a process by this executable name. A GetProcessID result of
    ''' 0 is treated as no such process.
    ''' </summary>
    Friend Function IsRunning() As Boolean
        Dim myPID As Integer

        myPID = modUtils.GetProcessID("PalServer-Win64-Test-Cmd.exe")
        If myPID = 0 Then
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' Runs the downloader synchronously and returns True once it has exited. It returns False if
    ''' the server is running or the process could not be started. Missing optionals fall back to
    ''' the Config folders, and any Version other than exactly "STABLE" selects the experimental
    ''' beta branch. With showPrompts False the refusal goes to the game log instead of a message
    ''' box; Start calls it that way.
    ''' </summary>
    Friend Function Install(Optional serverPath As String = Nothing, Optional showPrompts As Boolean = True, Optional Version As String = "STABLE", Optional SteamCMDPath As String = Nothing) As Boolean
        If IsNothing(serverPath) Then serverPath = Config.InstallFolder
        If IsNothing(SteamCMDPath) Then SteamCMDPath = Config.SteamCMDFolder
        ' Refuses to update files while a running server holds them, so the caller must stop the
        ' server first.
        If IsRunning() Then
            If showPrompts Then
                MsgBox("The server is currently running, please shut down the server and then attempt the update again.", vbExclamation, "Server already running!")
            Else
                GameLog("The server is currently running and cannot be updated, please shut down the server and attempt the update again.")
            End If
            Return False
        End If
        Application.DoEvents()
        ' The executable path below is built by plain concatenation, so it needs a trailing
        ' backslash. Example: C:\steamcmd becomes C:\steamcmd\, the file is
        ' C:\steamcmd\SteamCMD.exe, and the working directory, trimmed again, is C:\steamcmd.
        If Not SteamCMDPath.EndsWith("\") Then
            SteamCMDPath = $"{SteamCMDPath}\"
        End If
        Dim InstallProc As Process = New Process()
        Application.DoEvents()
        ' Removes this manifest file from the install folder, if present, before the download
        ' runs.
        If System.IO.File.Exists($"{serverPath}\steamapps\appmanifest_1502300.acf") Then
            System.IO.File.Delete($"{serverPath}\steamapps\appmanifest_1502300.acf")
        End If
        Dim SteamApp As String
        ' The branch flag travels inside the quoted app string, so the beta case produces
        ' +app_update "2394010 -beta experimental" validate.
        If Version = "STABLE" Then
            SteamApp = "2394010"
        Else
            SteamApp = "2394010 -beta experimental"
        End If
        ' +quit ends the session after the update, so WaitForExit below can return.
        Dim Args = $"+force_install_dir ""{serverPath}"" +login anonymous +app_update ""{SteamApp}"" validate +quit"
        InstallProc.StartInfo.FileName = $"{SteamCMDPath}SteamCMD.exe"
        InstallProc.StartInfo.WindowStyle = ProcessWindowStyle.Minimized
        InstallProc.StartInfo.WorkingDirectory = SteamCMDPath.TrimEnd("\"c)
        InstallProc.StartInfo.Arguments = Args
        ' Output is not redirected and a window is created, so the downloader shows its own
        ' progress in a minimised window and nothing is read back from it.
        InstallProc.StartInfo.RedirectStandardOutput = False
        InstallProc.StartInfo.RedirectStandardError = False
        InstallProc.StartInfo.UseShellExecute = False
        InstallProc.StartInfo.CreateNoWindow = False
        Try
            Application.DoEvents()
            GameLog("Beginning Palworld Install/Update")
            ' WaitForExit blocks the calling thread until the downloader ends, so no window
            ' messages are processed meanwhile. The earlier DoEvents calls only flush pending
            ' messages before this point. The exit code is not inspected, so True is returned
            ' whatever it is.
            InstallProc.Start()
            InstallProc.WaitForExit()
            InstallProc.Close()
            InstallProc.Dispose()
            GameLog("Completed Palworld Install/Update")
        Catch ex As Exception
            GameLog("Error beginning Palworld Install/Update")
            LogException(ex)
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' This function reads the Server config file and saves the OptionSettings to the GSI object. Returns True by default.
    ''' </summary>
    ''' <returns></returns>
    Friend Function ReadINIFile(Optional configFile As String = "") As Boolean
        ' Saved so the Finally block can restore it. With en-US, the implicit string-to-Double
        ' conversions in the Select below treat "." as the decimal point. So "1.500000" becomes
        ' 1.5 whatever the machine's regional settings.
        Dim currentCulture As CultureInfo = CultureInfo.CurrentCulture
        CultureInfo.CurrentCulture = New CultureInfo("en-US")
        Try
            ' Cleared first so that keys from an earlier read do not reappear in the next
            ' WriteINIFile output.
            UnknownConfigs.Clear()
            Dim contentArray() As String

            ' Check if user has a custom config file set.
            If configFile <> "" Then
                ' A non-empty argument replaces the stored path and an empty one resets it to the
                ' install-folder default. WriteINIFile later sets this shared field back to the
                ' default path regardless.
                GSI.ConfigFilePathFull = configFile
            Else
                GSI.ConfigFilePathFull = $"{Config.InstallFolder}\{GSI.ConfigFileName}"
            End If

            ' Read Config File
            If IO.File.Exists(GSI.ConfigFilePathFull) Then
                contentArray = IO.File.ReadAllLines(GSI.ConfigFilePathFull).ToArray
            Else
                ' A missing file returns False without touching GSI.Settings; the Finally block
                ' still restores the culture.
                Return False
            End If


            Try
                ' A file whose first line is blank is rejected. In an empty file, contentArray(0)
                ' throws instead; that is logged here, the loop below has nothing to do, and the
                ' function returns True with the settings unchanged.
                If IsNothing(contentArray) OrElse contentArray(0) = "" Then Return False
            Catch ex As Exception
                GameLog($"Error reading baseConfigContent, Error: {ex.Message}")
                LogException(ex)
            End Try

            ' Load existing file into an editable string array
            For Each content As String In contentArray
                ' Do not include blank strings, comments, or strings that do not match the beginning char() array
                If content.StartsWith(";") OrElse content.StartsWith("[") OrElse content = "" Then
                    Continue For
                End If
                ' Only the OptionSettings line is parsed and every other line is skipped. If
                ' several such lines exist, each is parsed in turn and later values overwrite
                ' earlier ones.
                If content.StartsWith("OptionSettings=(") Then
                    content = content.Replace("OptionSettings=(", "")
                Else
                    Continue For
                End If
                ' Trim strips parentheses from both ends. Example:
                ' OptionSettings=(Difficulty=None,ExpRate=2.000000) becomes
                ' Difficulty=None,ExpRate=2.000000 and then splits into two pieces.
                content = content.Trim(")")
                ' The line is split on every comma, so a quoted value containing a comma would
                ' break into pieces; this is why WriteINIFile removes commas from string values.
                ' Pieces written by WriteINIFile begin with the space after ", ", which the Trim
                ' calls below remove.
                Dim configLines() As String = Split(content, ",")
                For Each line As String In configLines
                    Dim config As String = ""
                    Dim configUpper As String = ""
                    Dim value As String = ""

                    Try
                        config = line.Split("=")(0).Trim()
                        configUpper = line.Split("=")(0).ToUpper().Trim()
                        ' Everything after the first "=" is the value, so a password or URL may
                        ' hold "=". A piece with no "=" throws here, which leaves value empty while
                        ' config and configUpper are already set.
                        value = line.Split({"="c}, 2)(1).Trim()
                    Catch ex As Exception
                        GameLog($"Error parsing line: {content}, Error: {ex.Message}")
                    End Try

                    ' Keys are matched upper-cased, so the mixed spellings WriteINIFile emits,
                    ' such as "PlayerAutoHPRegeneRate" or "bActiveUNKO", still land on the right
                    ' field. A value that fails conversion to the field's type throws to the outer
                    ' handler. That stops parsing of the remaining settings, and the function
                    ' returns False.
                    Select Case configUpper
                        Case "DIFFICULTY" : GSI.Settings.Difficulty = value 'None
                        Case "DAYTIMESPEEDRATE" : GSI.Settings.DayTimeSpeedRate = value 'Default 1.0
                        Case "NIGHTTIMESPEEDRATE" : GSI.Settings.NightTimeSpeedRate = value 'Default 1.0
                        Case "EXPRATE" : GSI.Settings.ExpRate = value 'Default 1.0
                        Case "PALCAPTURERATE" : GSI.Settings.PalCaptureRate = value 'Default 1.0
                        Case "PALSPAWNNUMRATE" : GSI.Settings.PalSpawnNumRate = value 'Default 1.0
                        Case "PALDAMAGERATEATTACK" : GSI.Settings.PalDamageRateAttack = value 'Default 1.0
                        Case "PALDAMAGERATEDEFENSE" : GSI.Settings.PalDamageRateDefense = value 'Default 1.0
                        Case "PLAYERDAMAGERATEATTACK" : GSI.Settings.PlayerDamageRateAttack = value 'Default 1.0
                        Case "PLAYERDAMAGERATEDEFENSE" : GSI.Settings.PlayerDamageRateDefense = value 'Default 1.0
                        Case "PLAYERSTOMACHDECREACERATE" : GSI.Settings.PlayerStomachDecreaceRate = value 'Default 1.0
                        Case "PLAYERSTAMINADECREACERATE" : GSI.Settings.PlayerStaminaDecreaceRate = value 'Default 1.0
                        Case "PLAYERAUTOHPREGENERATE" : GSI.Settings.PlayerAutoHpRegenerate = value 'Default 1.0
                        Case "PLAYERAUTOHPREGENERATEINSLEEP" : GSI.Settings.PlayerAutoHpRegenerateInSleep = value 'Default 1.0
                        Case "PALSTOMACHDECREACERATE" : GSI.Settings.PalStomachDecreaceRate = value 'Default 1.0
                        Case "PALSTAMINADECREACERATE" : GSI.Settings.PalStaminaDecreaceRate = value 'Default 1.0
                        Case "PALAUTOHPREGENERATE" : GSI.Settings.PalAutoHpRegenerate = value 'Default 1.0
                        Case "PALAUTOHPREGENERATEINSLEEP" : GSI.Settings.PalAutoHpRegenerateInSleep = value 'Default 1.0
                        Case "BUILDOBJECTDAMAGERATE" : GSI.Settings.BuildObjectDamageRate = value 'Default 1.0
                        Case "BUILDOBJECTDETERIORATIONDAMAGERATE" : GSI.Settings.BuildObjectDeteriorationDamageRate = value 'Default 1.0
                        Case "COLLECTIONDROPRATE" : GSI.Settings.CollectionDropRate = value 'Default 1.0
                        Case "COLLECTIONOBJECTHPRATE" : GSI.Settings.CollectionObjectHpRate = value 'Default 1.0
                        Case "COLLECTIONOBJECTRESPAWNSPEEDRATE" : GSI.Settings.CollectionObjectRespawnSpeedRate = value 'Default 1.0
                        Case "ENEMYDROPITEMRATE" : GSI.Settings.EnemyDropItemRate = value 'Default 1.0
                        Case "DEATHPENALTY" : GSI.Settings.DeathPenalty = value 'None,Item,ItemAndEquipment,All
                        Case "BENABLEPLAYERTOPLAYERDAMAGE" : GSI.Settings.BEnablePlayerToPlayerDamage = value 'Default False
                        Case "BENABLEFRIENDLYFIRE" : GSI.Settings.BEnableFriendlyFire = value 'Default False
                        Case "BENABLEINVADERENEMY" : GSI.Settings.BEnableInvaderEnemy = value 'Default True
                        Case "BACTIVEUNKO" : GSI.Settings.BActiveUnko = value 'Default False
                        Case "BENABLEAIMASSISTPAD" : GSI.Settings.BEnableAimAssistPad = value 'Default True
                        Case "BENABLEAIMASSISTKEYBOARD" : GSI.Settings.BEnableAimAssistKeyboard = value 'Default False
                        Case "DROPITEMMAXNUM" : GSI.Settings.DropItemMaxNum = value 'Default 3000
                        Case "DROPITEMMAXNUM_UNKO" : GSI.Settings.DropItemMaxNumUnko = value 'Default 100
                        Case "BASECAMPMAXNUM" : GSI.Settings.BaseCampMaxNum = value 'Default 128
                        Case "BASECAMPWORKERMAXNUM" : GSI.Settings.BaseCampWorkerMaxNum = value 'Default 15
                        Case "DROPITEMALIVEMAXHOURS" : GSI.Settings.DropItemAliveMaxHours = value 'Default 1
                        Case "BAUTORESETGUILDNOONLINEPLAYERS" : GSI.Settings.BAutoResetGuildNoOnlinePlayers = value 'Default False
                        Case "AUTORESETGUILDTIMENOONLINEPLAYERS" : GSI.Settings.AutoResetGuildTimeNoOnlinePlayers = value 'Default 72 hours
                        Case "GUILDPLAYERMAXNUM" : GSI.Settings.GuildPlayerMaxNum = value 'Default 20
                        Case "PALEGGDEFAULTHATCHINGTIME" : GSI.Settings.PalEggDefaultHatchingTime = value 'Default 72.0
                        Case "WORKSPEEDRATE" : GSI.Settings.WorkSpeedRate = value 'Default 1.0
                        Case "BISMULTIPLAY" : GSI.Settings.BIsMultiplay = value 'Default False
                        Case "BISPVP" : GSI.Settings.BIsPvp = value 'Default False
                        Case "BCANPICKUPOTHERGUILDDEATHPENALTYDROP" : GSI.Settings.BCanPickUpOtherGuildDeathPenaltyDrop = value 'Default False
                        Case "BENABLENONLOGINPENALTY" : GSI.Settings.BEnableNonLoginPenalty = value 'Default True
                        Case "BENABLEFASTTRAVEL" : GSI.Settings.BEnableFastTravel = value 'Default True
                        Case "BISSTARTLOCATIONSELECTBYMAP" : GSI.Settings.BIsStartLocationSelectByMap = value 'Default True
                        Case "BEXISTPLAYERAFTERLOGOUT" : GSI.Settings.BExistPlayerAfterLogout = value 'Default False
                        Case "BENABLEDEFENSEOTHERGUILDPLAYER" : GSI.Settings.BEnableDefenseOtherGuildPlayer = value 'Default False
                        Case "COOPPLAYERMAXNUM" : GSI.Settings.CoopPlayerMaxNum = value 'Default 4
                        Case "SERVERPLAYERMAXNUM" : GSI.Settings.ServerPlayerMaxNum = value 'Default 32
                        Case "SERVERNAME" : GSI.Settings.ServerName = value.Trim(Chr(34))
                        Case "SERVERDESCRIPTION" : GSI.Settings.ServerDescription = value.Trim(Chr(34))
                        Case "ADMINPASSWORD" : GSI.Settings.AdminPassword = value.Trim(Chr(34)) 'Default ""
                        Case "SERVERPASSWORD" : GSI.Settings.ServerPassword = value.Trim(Chr(34)) 'Default ""
                        Case "PUBLICPORT" : GSI.Settings.PublicPort = value 'Default "8211"
                        Case "PUBLICIP" : GSI.Settings.PublicIP = value.Trim(Chr(34)) 'Default ""
                        Case "RCONENABLED" : GSI.Settings.RconEnabled = value 'Default False
                        Case "RCONPORT" : GSI.Settings.RconPort = value 'Default "25575"
                        Case "REGION" : GSI.Settings.Region = value.Trim(Chr(34)) 'Default "NA"
                        Case "BUSEAUTH" : GSI.Settings.bUseAuth = value 'Default True
                        Case "BANLISTURL" : GSI.Settings.BanListURL = value.Trim(Chr(34)) 'Default "https://api.palworldgame.com/api/banlist.txt"
                        ' Unrecognised keys keep their original case. A piece with no "=" reaches
                        ' here with an empty value and is stored as well.
                        Case Else : If Not UnknownConfigs.ContainsKey(config) Then UnknownConfigs.Add(config, value)
                    End Select
                Next
            Next
        Catch ex As Exception
            GameLog($"Error reading Server Config File, Error: {ex.Message}")
            LogException(ex)
            Return False
        Finally
            ' Runs on every exit path, including the early Return False statements, so the
            ' caller's culture is restored each time.
            CultureInfo.CurrentCulture = currentCulture
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Timer Tick handler. It minimises the window of the process found by name and then disables
    ''' the timer, so it acts once per launch. Start re-enables the timer only when
    ''' MinimizeServerOnStartup is set.
    ''' </summary>
    Friend Sub tmrServerMinimize(sender As Object, e As EventArgs)
        ' Hides the game server window if it is running
        If modConfig.Config.MinimizeServerOnStartup Then
            modUtils.MinimizeProcessWindow(modUtils.GetProcessID("PalServer-Win64-Test-Cmd.exe"))
            frmMain.tMinServerWindow.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' This is an Async Sub, so callers cannot await it, and an exception escaping after the first
    ''' Await does not reach them. Order: optional update, choice of executable, cache clearing,
    ''' launch, five-second wait, server info query, form refresh, then a success or failure hook.
    ''' </summary>
    Friend Async Sub Start()

        If Config.CheckForServerUpdateOnStart Then
            Await ProcessEventHooks("Server Update Check")
            ' Runs silently on the stable branch and blocks until the downloader exits. Its result
            ' is not checked, so the launch below goes ahead even when the update was refused.
            Install(Nothing, False)
        End If

        Dim ServerStartInfo As ProcessStartInfo = New ProcessStartInfo
        Dim cacheFolder As String

        ' A blank ServerExecutable means the default executable in the install folder. A custom
        ' path runs with its own folder as the working directory.
        If IsNothing(Config.GameHost.ServerExecutable) OrElse Config.GameHost.ServerExecutable = "" Then
            ' No executable is specified, use default executable
            ServerStartInfo.WorkingDirectory = Config.InstallFolder
            ServerStartInfo.FileName = $"{Config.InstallFolder}\Palserver.exe"
        Else
            ' Executable specified.
            ServerStartInfo.FileName = Config.GameHost.ServerExecutable
            ServerStartInfo.WorkingDirectory = IO.Path.GetDirectoryName(Config.GameHost.ServerExecutable)
        End If

        ' Clear Server Cache if enabled.
        cacheFolder = $"{Config.InstallFolder}\Pal\Binaries\Win64\cache"
        ' The folder is deleted recursively and recreated empty. A failure is logged and the start
        ' continues. With the option off, or with no folder present, nothing happens.
        If Config.ClearCacheOnStartup Then
            GameLog("Clearing server cache")
            If IO.Directory.Exists(cacheFolder) Then
                Try
                    IO.Directory.Delete(cacheFolder, True)
                    IO.Directory.CreateDirectory(cacheFolder)
                Catch ex As Exception
                    LogException(ex)
                End Try
            End If
        End If

        'Start the server
        ServerStartInfo.WindowStyle = ProcessWindowStyle.Minimized
        ' Example: not a community server, PublicPort 8211 and StartupArgs -players=32 produce
        ' -port=8211 -players=32, with a leading space from the empty first part. If StartupArgs
        ' already contains -port, the port part is left out and only the user's value applies.
        ServerStartInfo.Arguments = If(Config.GameHost.IsCommunityServer, "-EpicApp=PalServer", "")
        ' Port check will not add the port if the port is already specified in the startup args (advanced settings)
        ServerStartInfo.Arguments += If(GSI.Settings.PublicPort <> "" And Not Config.GameHost.StartupArgs.Contains("-port"), $" -port={GSI.Settings.PublicPort}", "")
        ServerStartInfo.Arguments += If(Config.GameHost.StartupArgs <> "", $" {Config.GameHost.StartupArgs}", "")
        ServerStartInfo.RedirectStandardOutput = False
        ServerStartInfo.UseShellExecute = False
        ServerStartInfo.CreateNoWindow = False
        Dim palStarted As Boolean = False
        Dim palError As String = ""
        Try
            GameLog("Starting Palworld Server: " & GSI.Settings.ServerName)
            Await ProcessEventHooks("Server Starting")
            ' Close releases this program's handle to the new process without stopping it; later
            ' checks find the server by name.
            Process.Start(ServerStartInfo).Close()
            ' These update only after Process.Start succeeds. The minimise timer is armed here so
            ' that tmrServerMinimize can hide the window once it appears.
            LastRestartTime = Now
            ManualStop = False
            If Config.MinimizeServerOnStartup Then frmMain.tMinServerWindow.Enabled = True
            palStarted = True
        Catch ex As Exception
            ' On failure the exception is logged, and the method still waits, queries server info
            ' and refreshes the form before it fires the error hook.
            palError = ex.Message
            LogException(ex)
        End Try

        ' Wait 5 seconds to allow server to start.
        Await Task.Delay(5000)

        'Get Server Info
        Await modRcon.GetServerInfo()

        'Update form to show new server info
        frmMain.DisplayServerInfo()

        If palStarted Then
            'Process Discord Hook telling everyone that the server started
            Await ProcessEventHooks("Server Started")
        Else
            Await ProcessEventHooks("Server Start Error")
        End If

    End Sub

    ''' <summary>
    ''' This function forces the server process to close, use option sparingly. Returns true if process is killed, returns false if it is not.
    ''' </summary>
    ''' <returns></returns>
    Friend Async Function ForceStopServer() As Task(Of Boolean)
        ' The result mirrors modUtils.KillProcess on the process found by name. In each case the
        ' log entry is written first, then the matching event hook fires.
        If modUtils.KillProcess(GetProcessID("PalServer-Win64-Test-Cmd.exe")) Then
            GameLog("The game server process was force stopped.")
            Await ProcessEventHooks("Server Force Stopped")
            Return True
        Else
            GameLog("Server Force Stop attempted, ERROR: Unable to stop server process!")
            Await ProcessEventHooks("Server Force Stop Failed")
            Return False
        End If

    End Function
    ''' <summary>
    ''' Rebuilds the whole settings file from GSI.Settings and UnknownConfigs and returns False if
    ''' anything throws. It contains no Await, so all its work finishes before the Task is handed
    ''' back. Of the previous content, only lines beginning with exactly two slashes are kept.
    ''' </summary>
    Friend Async Function WriteINIFile() As Task(Of Boolean)

        ' Under en-US, Double.ToString uses "." as the decimal point, and the Replace calls below
        ' also turn any comma into a dot, so 1.5 is written as 1.5.
        Dim currentCulture As CultureInfo = CultureInfo.CurrentCulture
        Dim enUS = New CultureInfo("en-US")
        CultureInfo.CurrentCulture = enUS

        Try
            ' Writes to the install-folder path each time, replacing any custom path that
            ' ReadINIFile stored in the shared field.
            GSI.ConfigFilePathFull = $"{Config.InstallFolder}\{GSI.ConfigFileName}"
            ' Your list of key-value pairs
            Dim settings As New List(Of String)

            If IO.File.Exists(GSI.ConfigFilePathFull) Then
                'Grab the top few lines from the original config and put them back in top of the new file
                Dim existingLines As String() = IO.File.ReadAllLines(GSI.ConfigFilePathFull)
                For Each line As String In existingLines
                    ' Lines starting with exactly two slashes are collected first, so they sit at
                    ' the front of the comma-joined list inside OptionSettings. Lines with three
                    ' or more slashes and all other lines are dropped.
                    If line.StartsWith("//") And Not line.StartsWith("///") Then
                        settings.Add(line)
                    End If
                Next
            End If

            settings.Add($"Difficulty={GSI.Settings.Difficulty}")
            settings.Add($"DayTimeSpeedRate={GSI.Settings.DayTimeSpeedRate.ToString.Replace(",", ".")}")
            settings.Add($"NightTimeSpeedRate={GSI.Settings.NightTimeSpeedRate.ToString.Replace(",", ".")}")
            settings.Add($"ExpRate={GSI.Settings.ExpRate.ToString.Replace(",", ".")}")
            settings.Add($"PalCaptureRate={GSI.Settings.PalCaptureRate.ToString.Replace(",", ".")}")
            settings.Add($"PalSpawnNumRate={GSI.Settings.PalSpawnNumRate.ToString.Replace(",", ".")}")
            settings.Add($"PalDamageRateAttack={GSI.Settings.PalDamageRateAttack.ToString.Replace(",", ".")}")
            settings.Add($"PalDamageRateDefense={GSI.Settings.PalDamageRateDefense.ToString.Replace(",", ".")}")
            settings.Add($"PlayerDamageRateAttack={GSI.Settings.PlayerDamageRateAttack.ToString.Replace(",", ".")}")
            settings.Add($"PlayerDamageRateDefense={GSI.Settings.PlayerDamageRateDefense.ToString.Replace(",", ".")}")
            settings.Add($"PlayerStomachDecreaceRate={GSI.Settings.PlayerStomachDecreaceRate.ToString.Replace(",", ".")}")
            settings.Add($"PlayerStaminaDecreaceRate={GSI.Settings.PlayerStaminaDecreaceRate.ToString.Replace(",", ".")}")
            settings.Add($"PlayerAutoHPRegeneRate={GSI.Settings.PlayerAutoHpRegenerate.ToString.Replace(",", ".")}")
            settings.Add($"PlayerAutoHpRegeneRateInSleep={GSI.Settings.PlayerAutoHpRegenerateInSleep.ToString.Replace(",", ".")}")
            settings.Add($"PalStomachDecreaceRate={GSI.Settings.PalStomachDecreaceRate.ToString.Replace(",", ".")}")
            settings.Add($"PalStaminaDecreaceRate={GSI.Settings.PalStaminaDecreaceRate.ToString.Replace(",", ".")}")
            settings.Add($"PalAutoHPRegeneRate={GSI.Settings.PalAutoHpRegenerate.ToString.Replace(",", ".")}")
            settings.Add($"PalAutoHpRegeneRateInSleep={GSI.Settings.PalAutoHpRegenerateInSleep.ToString.Replace(",", ".")}")
            settings.Add($"BuildObjectDamageRate={GSI.Settings.BuildObjectDamageRate.ToString.Replace(",", ".")}")
            settings.Add($"BuildObjectDeteriorationDamageRate={GSI.Settings.BuildObjectDeteriorationDamageRate.ToString.Replace(",", ".")}")
            settings.Add($"CollectionDropRate={GSI.Settings.CollectionDropRate.ToString.Replace(",", ".")}")
            settings.Add($"CollectionObjectHpRate={GSI.Settings.CollectionObjectHpRate.ToString.Replace(",", ".")}")
            settings.Add($"CollectionObjectRespawnSpeedRate={GSI.Settings.CollectionObjectRespawnSpeedRate.ToString.Replace(",", ".")}")
            settings.Add($"EnemyDropItemRate={GSI.Settings.EnemyDropItemRate.ToString.Replace(",", ".")}")
            settings.Add($"DeathPenalty={GSI.Settings.DeathPenalty}")
            ' Booleans interpolate as True or False, which ReadINIFile's implicit conversion
            ' parses back.
            settings.Add($"bEnablePlayerToPlayerDamage={GSI.Settings.BEnablePlayerToPlayerDamage}")
            settings.Add($"bEnableFriendlyFire={GSI.Settings.BEnableFriendlyFire}")
            settings.Add($"bEnableInvaderEnemy={GSI.Settings.BEnableInvaderEnemy}")
            settings.Add($"bActiveUNKO={GSI.Settings.BActiveUnko}")
            settings.Add($"bEnableAimAssistPad={GSI.Settings.BEnableAimAssistPad}")
            settings.Add($"bEnableAimAssistKeyboard={GSI.Settings.BEnableAimAssistKeyboard}")
            ' Integers have no decimal separator, so they are written without the Replace used for
            ' doubles.
            settings.Add($"DropItemMaxNum={GSI.Settings.DropItemMaxNum}")
            settings.Add($"DropItemMaxNum_UNKO={GSI.Settings.DropItemMaxNumUnko}")
            settings.Add($"BaseCampMaxNum={GSI.Settings.BaseCampMaxNum}")
            settings.Add($"BaseCampWorkerMaxNum={GSI.Settings.BaseCampWorkerMaxNum}")
            settings.Add($"DropItemAliveMaxHours={GSI.Settings.DropItemAliveMaxHours}")
            settings.Add($"bAutoResetGuildNoOnlinePlayers={GSI.Settings.BAutoResetGuildNoOnlinePlayers}")
            settings.Add($"AutoResetGuildTimeNoOnlinePlayers={GSI.Settings.AutoResetGuildTimeNoOnlinePlayers}")
            settings.Add($"GuildPlayerMaxNum={GSI.Settings.GuildPlayerMaxNum}")
            settings.Add($"PalEggDefaultHatchingTime={GSI.Settings.PalEggDefaultHatchingTime.ToString.Replace(",", ".")}")
            settings.Add($"WorkSpeedRate={GSI.Settings.WorkSpeedRate.ToString.Replace(",", ".")}")
            settings.Add($"bIsMultiplay={GSI.Settings.BIsMultiplay}")
            settings.Add($"bIsPvP={GSI.Settings.BIsPvp}")
            settings.Add($"bCanPickupOtherGuildDeathPenaltyDrop={GSI.Settings.BCanPickUpOtherGuildDeathPenaltyDrop}")
            settings.Add($"bEnableNonLoginPenalty={GSI.Settings.BEnableNonLoginPenalty}")
            settings.Add($"bEnableFastTravel={GSI.Settings.BEnableFastTravel}")
            settings.Add($"bIsStartLocationSelectByMap={GSI.Settings.BIsStartLocationSelectByMap}")
            settings.Add($"bExistPlayerAfterLogout={GSI.Settings.BExistPlayerAfterLogout}")
            settings.Add($"bEnableDefenseOtherGuildPlayer={GSI.Settings.BEnableDefenseOtherGuildPlayer}")
            settings.Add($"CoopPlayerMaxNum={GSI.Settings.CoopPlayerMaxNum}")
            settings.Add($"ServerPlayerMaxNum={GSI.Settings.ServerPlayerMaxNum}")
            ' String values are wrapped in quotes and stripped of commas, because ReadINIFile
            ' splits on every comma and trims the quotes on read. Example: a server name of My,
            ' Server is written as ServerName="My Server".
            settings.Add($"ServerName=""{GSI.Settings.ServerName.Replace(",", "")}""")
            settings.Add($"ServerDescription=""{GSI.Settings.ServerDescription.Replace(",", "")}""")
            settings.Add($"AdminPassword=""{GSI.Settings.AdminPassword.Replace(",", "")}""")
            settings.Add($"ServerPassword=""{GSI.Settings.ServerPassword.Replace(",", "")}""")
            ' Ports are written unquoted, matching how ReadINIFile stores them.
            settings.Add($"PublicPort={GSI.Settings.PublicPort}")
            settings.Add($"PublicIP=""{GSI.Settings.PublicIP.Replace(",", "")}""")
            settings.Add($"RCONEnabled={GSI.Settings.RconEnabled}")
            settings.Add($"RCONPort={GSI.Settings.RconPort}")
            settings.Add($"Region=""{GSI.Settings.Region.Replace(",", "")}""")
            settings.Add($"bUseAuth={GSI.Settings.bUseAuth}")
            settings.Add($"BanListURL=""{GSI.Settings.BanListURL.Replace(",", "")}""")

            ' Pass the unknown configs from the original config file back for loops sake.
            For Each config As KeyValuePair(Of String, String) In UnknownConfigs
                ' Each entry is written as key=value, with the value exactly as it was read, after
                ' all known keys. An empty UnknownConfigs, as when ReadINIFile has not run, adds
                ' nothing.
                settings.Add($"{config.Key}={config.Value}")
            Next

            ' Construct the OptionSettings string
            Dim optionSettings As String = "[/Script/Pal.PalGameWorldSettings]" & vbCrLf & "OptionSettings=(" & String.Join(", ", settings) & ")"

            ' Write the OptionSettings string to the file
            IO.File.WriteAllText(GSI.ConfigFilePathFull, optionSettings)

        Catch ex As Exception
            ' The culture is restored both on this failure path and on the success path below.
            LogException(ex)
            CultureInfo.CurrentCulture = currentCulture
            Return False
        End Try

        CultureInfo.CurrentCulture = currentCulture
        Return True
    End Function

    ''' <summary>
    ''' Returns the first subfolder of SaveGames\0, in the order IO.Directory.GetDirectories gives,
    ''' whose name is exactly 32 characters long, or an empty string if none matches. GetDirectories
    ''' throws if that folder does not exist, and nothing here catches it.
    ''' </summary>
    Friend Function GetServerSaveFolder() As String

        Dim savePath As String = $"{Config.InstallFolder}\Pal\Saved\SaveGames\0"

        For Each dir As String In IO.Directory.GetDirectories(savePath)
            If IO.Path.GetFileName(dir).Length = 32 Then
                Return dir
            End If
        Next

        Return ""

    End Function

End Module
