' Shows and edits two stores: the application settings in modConfig.Config and the game server
' settings in modServer.GSI.Settings. On load and on Reload, modServer.ReadINIFile fills the
' server settings, and DisplayConfig then copies both stores into the controls. SaveSettingsINI
' copies the controls back, group by group, then writes the application config and the server INI
' file. Both save paths call SaveSettingsINI: the toolbar button, and the prompt shown while the
' form closes. Each path logs any exception and reports success or failure in a message box.
' DisplayConfig and SaveSettingsINI mirror each other group by group, so a new setting needs a
' line in each.
Imports Telerik.WinControls
Imports Telerik.WinControls.UI

Public Class FrmServerSettings
    ''' <summary>
    ''' Holds the Boolean that ReadINIFile returns when the form loads. It starts as True, and the
    ''' Reload button re-reads the file without updating it.
    ''' </summary>
    Private SettingsFileRead As Boolean = True

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The page styling runs first. The INI is then read before DisplayConfig, so the controls show
    ''' the values just loaded rather than whatever the settings object held before.
    ''' </summary>
    Private Sub FrmServerSettings_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        cbarSettingsStripMain.OverflowButton.Visibility = ElementVisibility.Collapsed
        ' TryCast yields Nothing unless pvSettings uses the backstage view mode. In that case the
        ' next line throws a NullReferenceException, and the rest of Load, including the INI read,
        ' does not run.
        Dim PageElement As Telerik.WinControls.UI.RadPageViewBackstageElement = TryCast(pvSettings.ViewElement, Telerik.WinControls.UI.RadPageViewBackstageElement)
        Dim PageStripItemLayout As Telerik.WinControls.UI.StripViewItemLayout = PageElement.ItemContainer.ItemLayout
        PageStripItemLayout.BackColor = Color.FromArgb(58, 102, 150)
        SettingsFileRead = modServer.ReadINIFile("")
        DisplayConfig()
    End Sub

    ''' <summary>
    ''' Copies every value from modConfig.Config and modServer.GSI.Settings into the controls,
    ''' overwriting anything typed but not saved. Load, Reload and the install-folder button call
    ''' it, each after its store has been refreshed. Setting a control here can raise that control's
    ''' change events, as spnRestartHours does.
    ''' </summary>
    Private Sub DisplayConfig()
        ' A value that a control rejects, such as one outside a spinner's range, is skipped, and
        ' the fields after it are still filled.
        On Error Resume Next
            'Server Settings
            chkKeepAlive.Checked = modConfig.Config.GameHost.KeepAlive
            ' This follows chkKeepAlive, so a positive RestartHours that changes the spinner fires
            ' spnRestartHours_ValueChanged, which checks KeepAlive again. For example,
            ' RestartHours 6 with KeepAlive False shows KeepAlive as checked, and a later save
            ' stores True.
            spnRestartHours.Value = modConfig.Config.GameHost.RestartHours
            spnShutdownDelaySeconds.Value = modConfig.Config.GameHost.ShutdownDelaySeconds
            txtShutdownMessage.Text = modConfig.Config.GameHost.ShutdownMessage
            txtShutdownAbortMessage.Text = modConfig.Config.GameHost.ShutdownAbortMessage
            chkCommunityServer.Checked = modConfig.Config.GameHost.IsCommunityServer
            txtServerExecutable.Text = modConfig.Config.GameHost.ServerExecutable
            txtStartupArguments.Text = modConfig.Config.GameHost.StartupArgs
            txtInstallFolder.Text = modConfig.Config.InstallFolder
            spnPALAQueryPlayerListInterval.Value = modConfig.Config.PlayerListRefreshInterval
            chkPALAClearCacheOnStartup.Checked = modConfig.Config.ClearCacheOnStartup
            chkAutoRestartOnStop.Checked = modConfig.Config.AutoRestartOnManualStop
            chkPALAStartMinimized.Checked = modConfig.Config.MinimizeOnStartup
            chkPALAMinimizeServerOnStartup.Checked = modConfig.Config.MinimizeServerOnStartup
            chkCheckForServerUpdatesOnStart.Checked = modConfig.Config.CheckForServerUpdateOnStart
            txtDiscordWebhookURL.Text = modConfig.Config.DiscordWebHookURL
            'Hosting Type
            rdoHostedSelf.IsChecked = modConfig.Config.GameHost.HostType = hostType.Local
            rdoHostedPingPerfect.IsChecked = modConfig.Config.GameHost.HostType = hostType.PingPerfect
            rdoHostedOther.IsChecked = modConfig.Config.GameHost.HostType = hostType.Other
            txtGameHostHost.Text = modConfig.Config.GameHost.IP
            ' Port is shown through an implicit conversion to text, so 0 shows as "0".
            ' SaveSettingsINI parses it back.
            txtGameHostPort.Text = modConfig.Config.GameHost.Port
            txtGameHostUsername.Text = modConfig.Config.GameHost.Username
            txtGameHostPassword.Text = modConfig.Config.GameHost.Password
            txtGameHostFolder.Text = modConfig.Config.GameHost.Folder
            'Basic Settings
            txtServerName.Text = modServer.GSI.Settings.ServerName
            txtPublicIP.Text = modServer.GSI.Settings.PublicIP
            txtPublicPort.Text = modServer.GSI.Settings.PublicPort
            txtServerPassword.Text = modServer.GSI.Settings.ServerPassword
            spnMaxCoOpPlayers.Value = modServer.GSI.Settings.CoopPlayerMaxNum
            spnMaxPlayers.Value = modServer.GSI.Settings.ServerPlayerMaxNum
            txtServerDescription.Text = modServer.GSI.Settings.ServerDescription
            ' This fills an empty PublicIP from the ipify lookup, and the box shows it.
            If IsNothing(modServer.GSI.Settings.PublicIP) OrElse modServer.GSI.Settings.PublicIP = "" Then modServer.GSI.Settings.PublicIP = modUtils.GetWebData("https://api.ipify.org")
            txtPublicIP.Text = modServer.GSI.Settings.PublicIP
            cmbPrimaryDifficulty.Text = modServer.GSI.Settings.Difficulty
            cmbPrimaryServerRegion.Text = modServer.GSI.Settings.Region
            chkEnableRCON.Checked = modServer.GSI.Settings.RconEnabled
            txtRconPort.Text = modServer.GSI.Settings.RconPort
            txtAdminPassword.Text = modServer.GSI.Settings.AdminPassword
            'Player Settings
            spnPlayerAttackDamageRate.Value = modServer.GSI.Settings.PlayerDamageRateAttack
            spnPlayerDefenseDamageRate.Value = modServer.GSI.Settings.PlayerDamageRateDefense
            spnPlayerStomachDecreaseRate.Value = modServer.GSI.Settings.PlayerStomachDecreaceRate
            spnPlayerStaminaDecreaseRate.Value = modServer.GSI.Settings.PlayerStaminaDecreaceRate
            spnPlayerHPAutoRegenRate.Value = modServer.GSI.Settings.PlayerAutoHpRegenerate
            spnPlayerSleepingHPAutoRegenRate.Value = modServer.GSI.Settings.PlayerAutoHpRegenerateInSleep
            ' The stored penalty is used here as a list position, but SaveSettingsINI saves the
            ' selected item's Tag. The value therefore round-trips only while each item's Tag
            ' equals its index. For example, DeathPenalty 2 selects the third item, and saving
            ' stores whatever that item's Tag holds.
            cmbPlayerDeathPenalty.SelectedIndex = modServer.GSI.Settings.DeathPenalty
            'Environment and Enemy General
            spnEnvDaytimeSpeedRate.Value = modServer.GSI.Settings.DayTimeSpeedRate
            spnEnvNighttimeSpeedRate.Value = modServer.GSI.Settings.NightTimeSpeedRate
            spnEnvExperienceRate.Value = modServer.GSI.Settings.ExpRate
            spnEnvCaptureRate.Value = modServer.GSI.Settings.PalCaptureRate
            spnEnvSpawnRate.Value = modServer.GSI.Settings.PalSpawnNumRate
            spnEnvStomachDecreaseRate.Value = modServer.GSI.Settings.PalStomachDecreaceRate
            spnEnvStaminaDecreaseRate.Value = modServer.GSI.Settings.PalStaminaDecreaceRate
            spnEnvAutoHPRegenRate.Value = modServer.GSI.Settings.PalAutoHpRegenerate
            spnEnvSleepAutoHPRegenRate.Value = modServer.GSI.Settings.PalAutoHpRegenerateInSleep
            'Environment
            spnEnvBuildObjectDamageRate.Value = modServer.GSI.Settings.BuildObjectDamageRate
            spnEnvBuildObjectDeteriorationRate.Value = modServer.GSI.Settings.BuildObjectDeteriorationDamageRate
            spnEnvPalAttackDamageRate.Value = modServer.GSI.Settings.PalDamageRateAttack
            spnEnvPalDefenseDamageRate.Value = modServer.GSI.Settings.PalDamageRateDefense
            'Game Mode Tab 1
            spnGen1CollectionDropRate.Value = modServer.GSI.Settings.CollectionDropRate
            spnGen1CollectionObjectHPRate.Value = modServer.GSI.Settings.CollectionObjectHpRate
            spnGen1CollectionObjectRespawnRate.Value = modServer.GSI.Settings.CollectionObjectRespawnSpeedRate
            spnGen1EnemyDropItemRate.Value = modServer.GSI.Settings.EnemyDropItemRate
            chkGen1PvPDamage.Checked = modServer.GSI.Settings.BEnablePlayerToPlayerDamage
            chkGen1FriendlyFire.Checked = modServer.GSI.Settings.BEnableFriendlyFire
            chkGen1InvaderEnemy.Checked = modServer.GSI.Settings.BEnableInvaderEnemy
            chkGen1ActiveUNKO.Checked = modServer.GSI.Settings.BActiveUnko
            chkGen1ControllerAimAssist.Checked = modServer.GSI.Settings.BEnableAimAssistPad
            chkGen1KeyboardAimAssist.Checked = modServer.GSI.Settings.BEnableAimAssistKeyboard
            spnGen1DroppedItemsMax.Value = modServer.GSI.Settings.DropItemMaxNum
            spnGen1DroppedItemsMaxUNKO.Value = modServer.GSI.Settings.DropItemMaxNumUnko
            spnGen1BasecampMax.Value = modServer.GSI.Settings.BaseCampMaxNum
            spnGen1BasecampWorkerMax.Value = modServer.GSI.Settings.BaseCampWorkerMaxNum
            spnGen1DroppedItemAliveMaxHours.Value = modServer.GSI.Settings.DropItemAliveMaxHours
            chkGen1DeleteGuildsIfNoPlayersOnline.Checked = modServer.GSI.Settings.BAutoResetGuildNoOnlinePlayers
            spnGen1DeleteGuildsAfterHours.Value = modServer.GSI.Settings.AutoResetGuildTimeNoOnlinePlayers
            spnGen1MaxPlayersPerGuild.Value = modServer.GSI.Settings.GuildPlayerMaxNum
            spnGen1DefaultEggHatchTime.Value = modServer.GSI.Settings.PalEggDefaultHatchingTime
            spnGen1WorkSpeedRate.Value = modServer.GSI.Settings.WorkSpeedRate
            'Game Mode Tab 2
            chkGen2IsMultiplayer.Checked = modServer.GSI.Settings.BIsMultiplay
            chkGen2IsPvP.Checked = modServer.GSI.Settings.BIsPvp
            chkGen2CanPickUpOtherGuildPenaltyDrops.Checked = modServer.GSI.Settings.BCanPickUpOtherGuildDeathPenaltyDrop
            chkGen2NonLoginPenalty.Checked = modServer.GSI.Settings.BEnableNonLoginPenalty
            chkGen2FastTravel.Checked = modServer.GSI.Settings.BEnableFastTravel
            chkGen2AllowSelectStartingLocation.Checked = modServer.GSI.Settings.BIsStartLocationSelectByMap
            chkGen2PlayersRemainInWorldOnLogout.Checked = modServer.GSI.Settings.BExistPlayerAfterLogout
            chkGen2DefenseOtherGuildPlayers.Checked = modServer.GSI.Settings.BEnableDefenseOtherGuildPlayer
            chkGen2UseAuth.Checked = modServer.GSI.Settings.bUseAuth
            txtGen2BanlistURL.Text = modServer.GSI.Settings.BanListURL
    End Sub

    ''' <summary>
    ''' Re-reads the INI and redisplays both stores, replacing any unsaved edits on every page.
    ''' </summary>
    Private Sub cbarSettingsReload_Click(sender As Object, e As EventArgs) Handles cbarSettingsReload.Click
        modServer.ReadINIFile("")
        DisplayConfig()
    End Sub

    Private Sub lblFindSteamID_Click(sender As Object, e As EventArgs) Handles lblFindSteamID.Click
        ' Process.Start hands the URL to the shell, which opens it in the default browser.
        Process.Start("https://steamid.io/")
    End Sub

    Private Sub btnToggleShowPassword_Click(sender As Object, e As EventArgs) Handles btnToggleShowPassword.Click
        ' A PasswordChar equal to Nothing is the null character, which means no masking. Each
        ' click therefore flips the box between clear text and asterisks.
        txtServerPassword.PasswordChar = If(txtServerPassword.PasswordChar = Nothing, "*", Nothing)
    End Sub

    Private Sub btnToggleShowAdminPassword_Click(sender As Object, e As EventArgs) Handles btnToggleShowAdminPassword.Click
        ' The same masking toggle, applied to the admin password box.
        txtAdminPassword.PasswordChar = If(txtAdminPassword.PasswordChar = Nothing, "*", Nothing)
    End Sub

    Private Sub spnRestartHours_ValueChanged(sender As Object, e As EventArgs) Handles spnRestartHours.ValueChanged
        ' Only a value above 0 forces KeepAlive on. Setting the spinner back to 0 leaves the
        ' checkbox as it is.
        If spnRestartHours.Value > 0 Then chkKeepAlive.Checked = True
    End Sub

    Private Sub btnSetInstallFolder_Click(sender As Object, e As EventArgs) Handles btnSetInstallFolder.Click
        ' ShowDialog blocks until the folder dialog closes. DisplayConfig then refreshes the
        ' install folder box and, as with Reload, replaces unsaved edits in every other control
        ' with the stored values.
        FrmInstallFolder.ShowDialog()
        DisplayConfig()
    End Sub

    ''' <summary>
    ''' Copies the controls into the two stores in the same grouping DisplayConfig reads them, then
    ''' writes both. It returns the Boolean from WriteINIFile. An exception from any step, such as a
    ''' failed parse, propagates to the caller, and the assignments made before it stay in memory.
    ''' </summary>
    Private Async Function SaveSettingsINI() As Task(Of Boolean)
        'Server Settings
        modConfig.Config.GameHost.KeepAlive = chkKeepAlive.Checked
        modConfig.Config.GameHost.RestartHours = spnRestartHours.Value
        modConfig.Config.GameHost.ShutdownDelaySeconds = spnShutdownDelaySeconds.Value
        modConfig.Config.GameHost.ShutdownMessage = txtShutdownMessage.Text
        modConfig.Config.GameHost.ShutdownAbortMessage = txtShutdownAbortMessage.Text
        modConfig.Config.GameHost.IsCommunityServer = chkCommunityServer.Checked
        modConfig.Config.GameHost.ServerExecutable = txtServerExecutable.Text
        modConfig.Config.GameHost.StartupArgs = txtStartupArguments.Text
        modConfig.Config.PlayerListRefreshInterval = spnPALAQueryPlayerListInterval.Value
        modConfig.Config.AutoRestartOnManualStop = chkAutoRestartOnStop.Checked
        modConfig.Config.ClearCacheOnStartup = chkPALAClearCacheOnStartup.Checked
        modConfig.Config.MinimizeOnStartup = chkPALAStartMinimized.Checked
        modConfig.Config.MinimizeServerOnStartup = chkPALAMinimizeServerOnStartup.Checked
        modConfig.Config.CheckForServerUpdateOnStart = chkCheckForServerUpdatesOnStart.Checked
        modConfig.Config.DiscordWebHookURL = txtDiscordWebhookURL.Text
        'Hosting Type
        modConfig.Config.GameHost.HostType = If(rdoHostedOther.IsChecked, hostType.Other, If(rdoHostedPingPerfect.IsChecked, hostType.PingPerfect, hostType.Local))
        modConfig.Config.GameHost.IP = txtGameHostHost.Text
        ' An empty box saves 0, and "2000" saves 2000. Text that is not a number makes CInt throw
        ' an InvalidCastException, which reaches the caller's Catch and ends the save before
        ' either write runs.
        modConfig.Config.GameHost.Port = If(txtGameHostPort.Text = "", 0, CInt(txtGameHostPort.Text))
        modConfig.Config.GameHost.Username = txtGameHostUsername.Text
        modConfig.Config.GameHost.Password = txtGameHostPassword.Text
        modConfig.Config.GameHost.Folder = txtGameHostFolder.Text
        'Basic Settings
        modServer.GSI.Settings.ServerName = txtServerName.Text
        modServer.GSI.Settings.PublicIP = txtPublicIP.Text
        modServer.GSI.Settings.PublicPort = txtPublicPort.Text
        modServer.GSI.Settings.ServerPassword = txtServerPassword.Text
        modServer.GSI.Settings.CoopPlayerMaxNum = spnMaxCoOpPlayers.Value
        modServer.GSI.Settings.ServerPlayerMaxNum = spnMaxPlayers.Value
        modServer.GSI.Settings.ServerDescription = txtServerDescription.Text
        modServer.GSI.Settings.Region = cmbPrimaryServerRegion.Text
        modServer.GSI.Settings.RconEnabled = chkEnableRCON.Checked
        modServer.GSI.Settings.RconPort = txtRconPort.Text
        modServer.GSI.Settings.AdminPassword = txtAdminPassword.Text
        'Player Settings
        modServer.GSI.Settings.PlayerDamageRateAttack = spnPlayerAttackDamageRate.Value
        modServer.GSI.Settings.PlayerDamageRateDefense = spnPlayerDefenseDamageRate.Value
        modServer.GSI.Settings.PlayerStomachDecreaceRate = spnPlayerStomachDecreaseRate.Value
        modServer.GSI.Settings.PlayerStaminaDecreaceRate = spnPlayerStaminaDecreaseRate.Value
        modServer.GSI.Settings.PlayerAutoHpRegenerate = spnPlayerHPAutoRegenRate.Value
        modServer.GSI.Settings.PlayerAutoHpRegenerateInSleep = spnPlayerSleepingHPAutoRegenRate.Value
        ' Falls back to "0" when nothing is selected or the selected item's Tag is not numeric; an
        ' item tagged "1" saves "1". The selected item's Tag must not be Nothing, because calling
        ' ToString on it would throw before the fallback applies.
        modServer.GSI.Settings.DeathPenalty = If(IsNothing(cmbPlayerDeathPenalty.SelectedItem) OrElse Not IsNumeric(cmbPlayerDeathPenalty.SelectedItem.Tag.ToString), "0", cmbPlayerDeathPenalty.SelectedItem.Tag.ToString)
        'Environment and Enemy General
        modServer.GSI.Settings.DayTimeSpeedRate = spnEnvDaytimeSpeedRate.Value
        modServer.GSI.Settings.NightTimeSpeedRate = spnEnvNighttimeSpeedRate.Value
        modServer.GSI.Settings.ExpRate = spnEnvExperienceRate.Value
        modServer.GSI.Settings.PalCaptureRate = spnEnvCaptureRate.Value
        modServer.GSI.Settings.PalSpawnNumRate = spnEnvSpawnRate.Value
        modServer.GSI.Settings.PalStomachDecreaceRate = spnEnvStomachDecreaseRate.Value
        modServer.GSI.Settings.PalStaminaDecreaceRate = spnEnvStaminaDecreaseRate.Value
        modServer.GSI.Settings.PalAutoHpRegenerate = spnEnvAutoHPRegenRate.Value
        modServer.GSI.Settings.PalAutoHpRegenerateInSleep = spnEnvSleepAutoHPRegenRate.Value
        'Environment
        modServer.GSI.Settings.BuildObjectDamageRate = spnEnvBuildObjectDamageRate.Value
        modServer.GSI.Settings.BuildObjectDeteriorationDamageRate = spnEnvBuildObjectDeteriorationRate.Value
        modServer.GSI.Settings.PalDamageRateAttack = spnEnvPalAttackDamageRate.Value
        modServer.GSI.Settings.PalDamageRateDefense = spnEnvPalDefenseDamageRate.Value
        'Game Mode Tab 1
        modServer.GSI.Settings.CollectionDropRate = spnGen1CollectionDropRate.Value
        modServer.GSI.Settings.CollectionObjectHpRate = spnGen1CollectionObjectHPRate.Value
        modServer.GSI.Settings.CollectionObjectRespawnSpeedRate = spnGen1CollectionObjectRespawnRate.Value
        modServer.GSI.Settings.EnemyDropItemRate = spnGen1EnemyDropItemRate.Value
        modServer.GSI.Settings.BEnablePlayerToPlayerDamage = chkGen1PvPDamage.Checked
        modServer.GSI.Settings.BEnableFriendlyFire = chkGen1FriendlyFire.Checked
        modServer.GSI.Settings.BEnableInvaderEnemy = chkGen1InvaderEnemy.Checked
        modServer.GSI.Settings.BActiveUnko = chkGen1ActiveUNKO.Checked
        modServer.GSI.Settings.BEnableAimAssistPad = chkGen1ControllerAimAssist.Checked
        modServer.GSI.Settings.BEnableAimAssistKeyboard = chkGen1KeyboardAimAssist.Checked
        modServer.GSI.Settings.DropItemMaxNum = spnGen1DroppedItemsMax.Value
        modServer.GSI.Settings.DropItemMaxNumUnko = spnGen1DroppedItemsMaxUNKO.Value
        modServer.GSI.Settings.BaseCampMaxNum = spnGen1BasecampMax.Value
        modServer.GSI.Settings.BaseCampWorkerMaxNum = spnGen1BasecampWorkerMax.Value
        modServer.GSI.Settings.DropItemAliveMaxHours = spnGen1DroppedItemAliveMaxHours.Value
        modServer.GSI.Settings.BAutoResetGuildNoOnlinePlayers = chkGen1DeleteGuildsIfNoPlayersOnline.Checked
        modServer.GSI.Settings.AutoResetGuildTimeNoOnlinePlayers = spnGen1DeleteGuildsAfterHours.Value
        modServer.GSI.Settings.GuildPlayerMaxNum = spnGen1MaxPlayersPerGuild.Value
        modServer.GSI.Settings.PalEggDefaultHatchingTime = spnGen1DefaultEggHatchTime.Value
        modServer.GSI.Settings.WorkSpeedRate = spnGen1WorkSpeedRate.Value
        'Game Mode Tab 2
        modServer.GSI.Settings.BIsMultiplay = chkGen2IsMultiplayer.Checked
        modServer.GSI.Settings.BIsPvp = chkGen2IsPvP.Checked
        modServer.GSI.Settings.BCanPickUpOtherGuildDeathPenaltyDrop = chkGen2CanPickUpOtherGuildPenaltyDrops.Checked
        modServer.GSI.Settings.BEnableNonLoginPenalty = chkGen2NonLoginPenalty.Checked
        modServer.GSI.Settings.BEnableFastTravel = chkGen2FastTravel.Checked
        modServer.GSI.Settings.BIsStartLocationSelectByMap = chkGen2AllowSelectStartingLocation.Checked
        modServer.GSI.Settings.BExistPlayerAfterLogout = chkGen2PlayersRemainInWorldOnLogout.Checked
        modServer.GSI.Settings.BEnableDefenseOtherGuildPlayer = chkGen2DefenseOtherGuildPlayers.Checked
        modServer.GSI.Settings.bUseAuth = chkGen2UseAuth.Checked
        modServer.GSI.Settings.BanListURL = txtGen2BanlistURL.Text
        'Done!
        modConfig.Write()
        ' This result is what SaveSettings and SaveSettingsClosingForm report as success or
        ' failure; the outcome of modConfig.Write does not affect it.
        Return Await modServer.WriteINIFile()
    End Function

    ''' <summary>
    ''' Declared Async Sub so the click handler can await the save. Exceptions from the save itself
    ''' are caught inside SaveSettings.
    ''' </summary>
    Private Async Sub cbarSettingsSave_Click(sender As Object, e As EventArgs) Handles cbarSettingsSave.Click
        Await SaveSettings()
    End Sub

    ''' <summary>
    ''' Saves from the toolbar. Any exception is logged through GameLog and counts as a failure, and
    ''' either outcome ends in a message box.
    ''' </summary>
    Private Async Function SaveSettings() As Task
        Dim savesuccess As Boolean = False
        Try
            savesuccess = Await SaveSettingsINI()
            ' Reached only when the save did not throw; it brings this form back to the front
            ' after the awaited write.
            Me.Activate()
        Catch ex As Exception
            modUtils.GameLog("Error saving Settings: " & ex.Message, False, Nothing)
        End Try
        If savesuccess = True Then
            RadMessageBox.Show("Server config changes successfully saved.  Remember you must stop and restart your server for the changes to take affect.", "Server Config", MessageBoxButtons.OK, RadMessageIcon.Info)
        Else
            RadMessageBox.Show("There was an error saving the Server Config File.", "Server Config", MessageBoxButtons.OK, RadMessageIcon.Error)
        End If
    End Function

    ''' <summary>
    ''' The save used while closing. An overlay covers frm for the whole save, and because
    ''' exceptions are caught, the overlay is always closed before the message box appears.
    ''' </summary>
    Private Async Function SaveSettingsClosingForm(frm As Form) As Task
        Dim savesuccess As Boolean = False
        RadOverlayManager.Show(frm)
        Try
            savesuccess = Await SaveSettingsINI()
        Catch ex As Exception
            modUtils.GameLog("Error saving Settings: " & ex.Message, False, Nothing)
        End Try
        RadOverlayManager.Close()
        If savesuccess = True Then
            RadMessageBox.Show("Server config changes successfully saved.  Remember you must stop and restart your server for the changes to take affect.", "Server Config", MessageBoxButtons.OK, RadMessageIcon.Info)
        Else
            RadMessageBox.Show("There was an error saving the Server Config File.", "Server Config", MessageBoxButtons.OK, RadMessageIcon.Error)
        End If
    End Function

    Private Async Sub FrmServerSettings_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' Answering No skips the save, and either answer reaches Dispose. The overlay is shown
        ' over frmMain rather than over this closing form. e.Cancel is never set, so the prompt
        ' does not hold back the close.
        If RadMessageBox.Show("Would you like to save any changes you have made?", "Save Configuration", MessageBoxButtons.YesNo, RadMessageIcon.Info) = DialogResult.Yes Then
            Await SaveSettingsClosingForm(frmMain)
        End If
        ' Runs after the awaited save when Yes was chosen, or at once on No.
        Me.Dispose()
    End Sub

End Class
