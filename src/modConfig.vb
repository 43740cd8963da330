' Keeps the application's settings in one JSON file in the app data folder and shares them through
' the module-level Config object. Read loads the file into Config, and it creates a default file
' first when none exists. Write stamps the running version, saves Config, then reloads it through
' Read, so Config matches what is on disk. CreateDefaultConfig fills in starting values and saves
' them through Write. On a fresh machine, the first load therefore runs Read, CreateDefaultConfig,
' Write and then Read again. CheckForExistingConfig moves a config file found in the working
' directory into the app data folder.
Imports System.IO
Imports Newtonsoft.Json

Module modConfig
    ''' <summary>
    ''' The path is built once, when the module is first used, from the app data folder and a fixed
    ''' file name.
    ''' </summary>
    Private ConfigFile As String = GetAppDataFolder() & "\pal.dat"
    ''' <summary>
    ''' Each successful Read replaces this object entirely, so code that keeps an older Config_
    ''' reference will not see reloaded values.
    ''' </summary>
    Friend Config As Config_ = New Config_()
    Friend Class Config_
        Public Property Version As String
        Public Property InstallFolder As String
        Public Property SteamCMDFolder As String
        Public Property Backup As Backup_ = New Backup_()
        Public Property QueryServerOnStartup As Boolean
        Public Property ServerBuild As String
        Public Property GameHost As GameHost_ = New GameHost_()
        Public Property PlayerListRefreshInterval As Integer = 60
        Public Property MinimizeToTray As Boolean = False
        Public Property AutoRestartOnStop As Boolean = True
        Public Property AutoRestartOnManualStop = False
        Public Property ClearCacheOnStartup As Boolean = False
        Public Property MinimizeOnStartup As Boolean = False
        Public Property MinimizeServerOnStartup As Boolean = False
        Public Property CheckForServerUpdateOnStart As Boolean = False
        Public Property DiscordWebHookURL As String = ""
    End Class
    Friend Enum hostType
        Local = 0
        PingPerfect = 1
        Other = 2
    End Enum
    Friend Class GameHost_
        Public Property HostType As Short = 0
        Public Property IP As String = ""
        Public Property Port As Integer = 0
        Public Property Folder As String = ""
        Public Property Username As String = ""
        Public Property Password As String = ""
        Public Property KeepAlive As Boolean = True
        Public Property RestartHours As Integer = 0
        Public Property ShutdownMessage As String = "The Server is shutting down for maintenance. Please check back in a few minutes."
        Public Property ShutdownAbortMessage As String = "Server shutdown aborted by admin."
        Public Property ShutdownDelaySeconds As Integer = 120
        Public Property IsCommunityServer As Boolean = True
        Public Property ServerExecutable As String = ""
        Public Property StartupArgs As String = ""
    End Class
    Friend Class Backup_
        Public Property Enabled As Boolean
        Public Property Compression As Boolean
        Public Property CompressionType As Integer
        Public Property OutputPath As String
        Public Property Interval As Integer
        Public Property DeleteOld As Boolean
        Public Property KeepAmount As Integer
        Public Property LastBackup As String
    End Class
    Friend Sub Write()
        Try
            ' Any saved version is overwritten with the running build, so the file records which
            ' build last wrote it.
            Config.Version = Application.ProductVersion
            File.WriteAllText(ConfigFile, JsonConvert.SerializeObject(Config, Formatting.Indented))
            ' After the save, Config is replaced by a new object deserialized from the file that
            ' was just written.
            Read()
        Catch ex As Exception
            LogException(ex)
        End Try
    End Sub
    Friend Sub CheckForExistingConfig()
        Try
            ' File.Move throws when the destination already exists, so once the app data file is
            ' present, a copy in the working directory is left where it is. That error goes only
            ' to the debug output.
            If File.Exists("pal.dat") Then File.Move("pal.dat", ConfigFile)
        Catch ex As Exception
            Debug.WriteLine("Error in CheckForExistingConfig, Error: " & ex.Message)
        End Try
    End Sub
    Friend Function Read() As Boolean
        Try
            ' CreateDefaultConfig saves a file through Write before the read below takes place.
            If Not File.Exists(ConfigFile) Then CreateDefaultConfig()
            Dim configData As String = File.ReadAllText(ConfigFile)
            ' Properties that are absent from the JSON keep the initial values given in the class
            ' declarations.
            Config = JsonConvert.DeserializeObject(Of Config_)(configData)
        Catch ex As Exception
            LogException(ex)
            ' On failure, Config keeps its previous object and the error is logged.
            Return False
        End Try
        Return True
    End Function
    Private Sub CreateDefaultConfig()
        If IsNothing(Config) Then
            Config = New Config_()
            Config.GameHost = New GameHost_()
            Config.Backup = New Backup_()
        End If
        Config.Version = Application.ProductVersion
        Config.InstallFolder = ""
        Config.SteamCMDFolder = ""
        Config.QueryServerOnStartup = False
        Config.ServerBuild = "STABLE"
        Config.GameHost.IsCommunityServer = True
        Config.GameHost.StartupArgs = ""
        Config.AutoRestartOnStop = True
        Config.MinimizeToTray = False
        Config.ClearCacheOnStartup = False
        Config.MinimizeOnStartup = False
        Config.MinimizeServerOnStartup = False
        Config.CheckForServerUpdateOnStart = False
        Config.Backup.Enabled = False
        Config.Backup.Compression = True
        Config.Backup.CompressionType = 1
        Config.Backup.OutputPath = ""
        Config.Backup.Interval = 360
        Config.Backup.DeleteOld = True
        Config.Backup.KeepAmount = 8
        Config.Backup.LastBackup = ""
        ' A new GameHost_ replaces the one set a few lines above, so the host settings that get
        ' saved are the defaults declared in GameHost_.
        Config.GameHost = New GameHost_()
        Config.GameHost.ServerExecutable = ""
        ' Write saves these defaults and then reads the file back into Config.
        Write()
    End Sub
End Module
