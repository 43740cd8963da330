' Tests run one at a time: the program keeps its settings in module-level state (Config, GSI).
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' State from earlier tests stays in Config and GSI, so each test sets the install folder or
''' settings it needs first.
''' </summary>
Public Class ConfigTests

    <Fact>
    Public Sub FirstStartWritesDefaultConfigAndReadsItBack()
        ' Deleting pal.dat forces the first-start path, so Read must create the file and fill in
        ' defaults.
        Dim configFile As String = modUtils.GetAppDataFolder() & "\pal.dat"
        If File.Exists(configFile) Then File.Delete(configFile)

        Assert.True(modConfig.Read())

        Assert.True(File.Exists(configFile))
        Assert.Equal("STABLE", modConfig.Config.ServerBuild)
        Assert.Equal(360, modConfig.Config.Backup.Interval)
        Assert.Equal(120, modConfig.Config.GameHost.ShutdownDelaySeconds)
        modConfig.Config.Backup.KeepAmount = 3
        modConfig.Write()
        ' A new empty Config_ replaces the one in memory, so the KeepAmount of 3 checked next can
        ' only come from the file.
        modConfig.Config = New modConfig.Config_()
        Assert.True(modConfig.Read())
        Assert.Equal(3, modConfig.Config.Backup.KeepAmount)
    End Sub

    <Fact>
    Public Async Function ServerSettingsWrittenComeBackThroughReadINIFile() As Task
        Dim folder As String = Path.Combine(Path.GetTempPath(), "pala-ini-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Path.Combine(folder, "Pal/Saved/Config/WindowsServer"))
        Dim iniFile As String = Path.Combine(folder, modServer.GSI.ConfigFileName)
        ' The seeded line has a quoted value that contains "=" and an unknown key FooBar; the
        ' asserts below check that the password keeps its "=" and that FooBar=42 survives the
        ' rewrite.
        File.WriteAllText(iniFile, "[/Script/Pal.PalGameWorldSettings]" & vbCrLf & "OptionSettings=(ExpRate=1.5,ServerName=""Old"",AdminPassword=""pa=ss"",FooBar=42)")
        modConfig.Config.InstallFolder = folder

        Assert.True(modServer.ReadINIFile(""))
        Assert.Equal(1.5, modServer.GSI.Settings.ExpRate)
        ' A comma separates OptionSettings entries, so the name is expected back as "Fun Fast",
        ' without its comma.
        modServer.GSI.Settings.ServerName = "Fun, Fast"
        Assert.True(Await modServer.WriteINIFile())
        ' Both values are cleared before the re-read, so the asserts see only what came from the
        ' file.
        modServer.GSI.Settings.ServerName = ""
        modServer.GSI.Settings.ExpRate = 1

        Assert.True(modServer.ReadINIFile(""))
        Assert.Equal("Fun Fast", modServer.GSI.Settings.ServerName)
        Assert.Equal(1.5, modServer.GSI.Settings.ExpRate)
        Assert.Equal("pa=ss", modServer.GSI.Settings.AdminPassword)
        Assert.Contains("FooBar=42", File.ReadAllText(iniFile))
        Directory.Delete(folder, True)
    End Function

    <Fact>
    Public Sub HostingTypeSavedByTheSettingsWindowComesBackAfterRead()
        Dim folder As String = Path.Combine(Path.GetTempPath(), "pala-host-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Path.Combine(folder, "Pal/Saved/Config/WindowsServer"))
        modConfig.Config.InstallFolder = folder
        ' SaveSettingsINI and DisplayConfig are non-public instance methods, so they are reached
        ' by reflection with these flags.
        Dim flags As Reflection.BindingFlags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
        Using settings As New FrmServerSettings()
            settings.rdoHostedOther.IsChecked = True
            settings.txtGameHostHost.Text = "127.0.0.1"
            settings.txtGameHostPort.Text = "8212"
            settings.txtGameHostUsername.Text = "admin"
            settings.txtGameHostPassword.Text = "secret"
            settings.txtGameHostFolder.Text = "/palworld"
            ' Result blocks until the Task(Of Boolean) ends and takes its success flag.
            Assert.True(CType(GetType(FrmServerSettings).GetMethod("SaveSettingsINI", flags).Invoke(settings, Nothing), Task(Of Boolean)).Result)
        End Using
        ' Config is replaced so that HostType and Port below must have come through Read from
        ' disk.
        modConfig.Config = New modConfig.Config_()

        Assert.True(modConfig.Read())

        ' HostType is stored as a Short, so the enum is converted before comparing.
        Assert.Equal(CShort(hostType.Other), modConfig.Config.GameHost.HostType)
        Assert.Equal(8212, modConfig.Config.GameHost.Port)
        Using settings As New FrmServerSettings()
            GetType(FrmServerSettings).GetMethod("DisplayConfig", flags).Invoke(settings, Nothing)
            Assert.True(settings.rdoHostedOther.IsChecked)
            Assert.False(settings.rdoHostedSelf.IsChecked)
            Assert.Equal({"127.0.0.1", "8212", "admin", "secret", "/palworld"}, {settings.txtGameHostHost.Text, settings.txtGameHostPort.Text, settings.txtGameHostUsername.Text, settings.txtGameHostPassword.Text, settings.txtGameHostFolder.Text})
            ' An empty Port box saves as 0, and Self hosted saves as hostType.Local.
            settings.rdoHostedSelf.IsChecked = True
            settings.txtGameHostPort.Text = ""
            GetType(FrmServerSettings).GetMethod("SaveSettingsINI", flags).Invoke(settings, Nothing)
        End Using
        Assert.Equal(CShort(hostType.Local), modConfig.Config.GameHost.HostType)
        Assert.Equal(0, modConfig.Config.GameHost.Port)
        Directory.Delete(folder, True)
    End Sub

    <Fact>
    Public Sub AFailedSaveOnCloseIsReportedAndLiftsTheOverlay()
        Using settings As New FrmServerSettings()
            ' "8212x" is not a number, so saving fails; AnswerMessageBoxes("OK") supplies the
            ' click for the error box so the test does not wait on it.
            settings.txtGameHostPort.Text = "8212x"
            TestServer.AnswerMessageBoxes("OK")

            ' The form is passed as the method's single argument, and the Task it returns is kept
            ' to check its state.
            Dim save As Task = CType(GetType(FrmServerSettings).GetMethod("SaveSettingsClosingForm", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(settings, {settings}), Task)

            ' The task must not fault, and no panel with a wait cursor may stay on the form, which
            ' shows the overlay was taken down.
            Assert.False(save.IsFaulted)
            Assert.Empty(settings.Controls.OfType(Of System.Windows.Forms.Panel)().Where(Function(panel) panel.Cursor Is System.Windows.Forms.Cursors.WaitCursor))
        End Using
    End Sub

    <Fact>
    Public Sub SettingsWindowFillsTheFieldsAfterAValueItsControlRejects()
        ' The game writes DeathPenalty=All, which the list cannot select by index.
        modServer.GSI.Settings = New modServer.Settings_ With {.DeathPenalty = "All", .ExpRate = 1.5, .PublicIP = "127.0.0.1"}
        Using settings As New FrmServerSettings()
            ' DisplayConfig must go on past DeathPenalty, whose list cannot select "All", and
            ' still fill the later fields.
            GetType(FrmServerSettings).GetMethod("DisplayConfig", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(settings, Nothing)

            ' The spin editor's Value is Decimal, hence the D suffix on 1.5.
            Assert.Equal(1.5D, settings.spnEnvExperienceRate.Value)
        End Using
    End Sub

End Class
