<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmServerSettings
    Inherits Telerik.WinControls.UI.RadForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim RadListDataItem1 As Telerik.WinControls.UI.RadListDataItem = New Telerik.WinControls.UI.RadListDataItem()
        Dim RadListDataItem2 As Telerik.WinControls.UI.RadListDataItem = New Telerik.WinControls.UI.RadListDataItem()
        Dim RadListDataItem3 As Telerik.WinControls.UI.RadListDataItem = New Telerik.WinControls.UI.RadListDataItem()
        Dim RadListDataItem4 As Telerik.WinControls.UI.RadListDataItem = New Telerik.WinControls.UI.RadListDataItem()
        Dim RadListDataItem5 As Telerik.WinControls.UI.RadListDataItem = New Telerik.WinControls.UI.RadListDataItem()
        Dim RadListDataItem6 As Telerik.WinControls.UI.RadListDataItem = New Telerik.WinControls.UI.RadListDataItem()
        Dim RadListDataItem7 As Telerik.WinControls.UI.RadListDataItem = New Telerik.WinControls.UI.RadListDataItem()
        Dim RadListDataItem8 As Telerik.WinControls.UI.RadListDataItem = New Telerik.WinControls.UI.RadListDataItem()
        Dim RadListDataItem9 As Telerik.WinControls.UI.RadListDataItem = New Telerik.WinControls.UI.RadListDataItem()
        Dim RadListDataItem10 As Telerik.WinControls.UI.RadListDataItem = New Telerik.WinControls.UI.RadListDataItem()
        Dim RadListDataItem11 As Telerik.WinControls.UI.RadListDataItem = New Telerik.WinControls.UI.RadListDataItem()
        Dim RadListDataItem12 As Telerik.WinControls.UI.RadListDataItem = New Telerik.WinControls.UI.RadListDataItem()
        Me.cbarSettings = New Telerik.WinControls.UI.RadCommandBar()
        Me.CommandBarRowElement1 = New Telerik.WinControls.UI.CommandBarRowElement()
        Me.cbarSettingsStripMain = New Telerik.WinControls.UI.CommandBarStripElement()
        Me.cbarSettingsSave = New Telerik.WinControls.UI.CommandBarButton()
        Me.cbarSettingsReload = New Telerik.WinControls.UI.CommandBarButton()
        Me.pvSettings = New Telerik.WinControls.UI.RadPageView()
        Me.pvpPrimary = New Telerik.WinControls.UI.RadPageViewPage()
        Me.pvpRCON = New Telerik.WinControls.UI.RadPageViewPage()
        Me.pvpHostingType = New Telerik.WinControls.UI.RadPageViewPage()
        Me.pvpPlayer = New Telerik.WinControls.UI.RadPageViewPage()
        Me.pvpEnvironment = New Telerik.WinControls.UI.RadPageViewPage()
        Me.pvpGeneral1 = New Telerik.WinControls.UI.RadPageViewPage()
        Me.pvpGeneral2 = New Telerik.WinControls.UI.RadPageViewPage()
        Me.pvpPalaConfig = New Telerik.WinControls.UI.RadPageViewPage()
        Me.RadLabel4 = New Telerik.WinControls.UI.RadLabel()
        Me.txtServerName = New Telerik.WinControls.UI.RadTextBox()
        Me.RadLabel25 = New Telerik.WinControls.UI.RadLabel()
        Me.txtServerDescription = New Telerik.WinControls.UI.RadTextBox()
        Me.RadLabel5 = New Telerik.WinControls.UI.RadLabel()
        Me.txtPublicIP = New Telerik.WinControls.UI.RadTextBox()
        Me.RadLabel8 = New Telerik.WinControls.UI.RadLabel()
        Me.txtPublicPort = New Telerik.WinControls.UI.RadTextBox()
        Me.RadLabel9 = New Telerik.WinControls.UI.RadLabel()
        Me.txtServerPassword = New Telerik.WinControls.UI.RadTextBox()
        Me.btnToggleShowPassword = New Telerik.WinControls.UI.RadButton()
        Me.RadLabel24 = New Telerik.WinControls.UI.RadLabel()
        Me.spnMaxPlayers = New Telerik.WinControls.UI.RadSpinEditor()
        Me.RadLabel3 = New Telerik.WinControls.UI.RadLabel()
        Me.spnMaxCoOpPlayers = New Telerik.WinControls.UI.RadSpinEditor()
        Me.RadLabel6 = New Telerik.WinControls.UI.RadLabel()
        Me.cmbPrimaryDifficulty = New Telerik.WinControls.UI.RadDropDownList()
        Me.RadLabel64 = New Telerik.WinControls.UI.RadLabel()
        Me.cmbPrimaryServerRegion = New Telerik.WinControls.UI.RadDropDownList()
        Me.lblFindSteamID = New System.Windows.Forms.Label()
        Me.chkEnableRCON = New Telerik.WinControls.UI.RadCheckBox()
        Me.RadLabel7 = New Telerik.WinControls.UI.RadLabel()
        Me.txtRconPort = New Telerik.WinControls.UI.RadTextBox()
        Me.RadLabel23 = New Telerik.WinControls.UI.RadLabel()
        Me.txtAdminPassword = New Telerik.WinControls.UI.RadTextBox()
        Me.btnToggleShowAdminPassword = New Telerik.WinControls.UI.RadButton()
        Me.rdoHostedSelf = New Telerik.WinControls.UI.RadRadioButton()
        Me.rdoHostedPingPerfect = New Telerik.WinControls.UI.RadRadioButton()
        Me.rdoHostedOther = New Telerik.WinControls.UI.RadRadioButton()
        Me.RadGroupBox1 = New Telerik.WinControls.UI.RadGroupBox()
        Me.RadLabel98 = New Telerik.WinControls.UI.RadLabel()
        Me.txtGameHostHost = New Telerik.WinControls.UI.RadTextBox()
        Me.RadLabel99 = New Telerik.WinControls.UI.RadLabel()
        Me.txtGameHostPort = New Telerik.WinControls.UI.RadTextBox()
        Me.RadLabel100 = New Telerik.WinControls.UI.RadLabel()
        Me.txtGameHostUsername = New Telerik.WinControls.UI.RadTextBox()
        Me.RadLabel102 = New Telerik.WinControls.UI.RadLabel()
        Me.txtGameHostPassword = New Telerik.WinControls.UI.RadTextBox()
        Me.RadLabel103 = New Telerik.WinControls.UI.RadLabel()
        Me.txtGameHostFolder = New Telerik.WinControls.UI.RadTextBox()
        Me.btnGameHostTest = New Telerik.WinControls.UI.RadButton()
        Me.RadLabel33 = New Telerik.WinControls.UI.RadLabel()
        Me.spnPlayerAttackDamageRate = New Telerik.WinControls.UI.RadSpinEditor()
        Me.RadLabel36 = New Telerik.WinControls.UI.RadLabel()
        Me.spnPlayerDefenseDamageRate = New Telerik.WinControls.UI.RadSpinEditor()
        Me.RadLabel35 = New Telerik.WinControls.UI.RadLabel()
        Me.spnPlayerStomachDecreaseRate = New Telerik.WinControls.UI.RadSpinEditor()
        Me.RadLabel38 = New Telerik.WinControls.UI.RadLabel()
        Me.spnPlayerStaminaDecreaseRate = New Telerik.WinControls.UI.RadSpinEditor()
        Me.RadLabel37 = New Telerik.WinControls.UI.RadLabel()
        Me.spnPlayerHPAutoRegenRate = New Telerik.WinControls.UI.RadSpinEditor()
        Me.RadLabel40 = New Telerik.WinControls.UI.RadLabel()
        Me.spnPlayerSleepingHPAutoRegenRate = New Telerik.WinControls.UI.RadSpinEditor()
        Me.RadLabel52 = New Telerik.WinControls.UI.RadLabel()
        Me.cmbPlayerDeathPenalty = New Telerik.WinControls.UI.RadDropDownList()
        Me.RadLabel46 = New Telerik.WinControls.UI.RadLabel()
        Me.spnEnvDaytimeSpeedRate = New Telerik.WinControls.UI.RadSpinEditor()
        Me.RadLabel18 = New Telerik.WinControls.UI.RadLabel()
        Me.spnEnvNighttimeSpeedRate = New Telerik.WinControls.UI.RadSpinEditor()
        Me.RadLabel32 = New Telerik.WinControls.UI.RadLabel()
        Me.spnEnvExperienceRate = New Telerik.WinControls.UI.RadSpinEditor()
        Me.RadLabel31 = New Telerik.WinControls.UI.RadLabel()
        Me.spnEnvCaptureRate = New Telerik.WinControls.UI.RadSpinEditor()
        Me.RadLabel34 = New Telerik.WinControls.UI.RadLabel()
        Me.spnEnvSpawnRate = New Telerik.WinControls.UI.RadSpinEditor()
        Me.RadLabel22 = New Telerik.WinControls.UI.RadLabel()
        Me.spnEnvPalAttackDamageRate = New Telerik.WinControls.UI.RadSpinEditor()
        Me.RadLabel21 = New Telerik.WinControls.UI.RadLabel()
        Me.spnEnvPalDefenseDamageRate = New Telerik.WinControls.UI.RadSpinEditor()
        Me.RadLabel39 = New Telerik.WinControls.UI.RadLabel()
        Me.spnEnvStomachDecreaseRate = New Telerik.WinControls.UI.RadSpinEditor()
        Me.RadLabel42 = New Telerik.WinControls.UI.RadLabel()
        Me.spnEnvStaminaDecreaseRate = New Telerik.WinControls.UI.RadSpinEditor()
        Me.RadLabel41 = New Telerik.WinControls.UI.RadLabel()
        Me.spnEnvAutoHPRegenRate = New Telerik.WinControls.UI.RadSpinEditor()
        Me.RadLabel44 = New Telerik.WinControls.UI.RadLabel()
        Me.spnEnvSleepAutoHPRegenRate = New Telerik.WinControls.UI.RadSpinEditor()
        Me.RadLabel43 = New Telerik.WinControls.UI.RadLabel()
        Me.spnEnvBuildObjectDamageRate = New Telerik.WinControls.UI.RadSpinEditor()
        Me.RadLabel45 = New Telerik.WinControls.UI.RadLabel()
        Me.spnEnvBuildObjectDeteriorationRate = New Telerik.WinControls.UI.RadSpinEditor()
        Me.RadLabel51 = New Telerik.WinControls.UI.RadLabel()
        Me.spnGen1CollectionDropRate = New Telerik.WinControls.UI.RadSpinEditor()
        Me.RadLabel50 = New Telerik.WinControls.UI.RadLabel()
        Me.spnGen1CollectionObjectHPRate = New Telerik.WinControls.UI.RadSpinEditor()
        Me.RadLabel49 = New Telerik.WinControls.UI.RadLabel()
        Me.spnGen1CollectionObjectRespawnRate = New Telerik.WinControls.UI.RadSpinEditor()
        Me.RadLabel48 = New Telerik.WinControls.UI.RadLabel()
        Me.spnGen1EnemyDropItemRate = New Telerik.WinControls.UI.RadSpinEditor()
        Me.RadLabel61 = New Telerik.WinControls.UI.RadLabel()
        Me.spnGen1WorkSpeedRate = New Telerik.WinControls.UI.RadSpinEditor()
        Me.RadLabel58 = New Telerik.WinControls.UI.RadLabel()
        Me.spnGen1DefaultEggHatchTime = New Telerik.WinControls.UI.RadSpinEditor()
        Me.RadLabel59 = New Telerik.WinControls.UI.RadLabel()
        Me.spnGen1MaxPlayersPerGuild = New Telerik.WinControls.UI.RadSpinEditor()
        Me.RadLabel60 = New Telerik.WinControls.UI.RadLabel()
        Me.spnGen1DeleteGuildsAfterHours = New Telerik.WinControls.UI.RadSpinEditor()
        Me.RadLabel56 = New Telerik.WinControls.UI.RadLabel()
        Me.spnGen1DroppedItemsMax = New Telerik.WinControls.UI.RadSpinEditor()
        Me.RadLabel55 = New Telerik.WinControls.UI.RadLabel()
        Me.spnGen1DroppedItemsMaxUNKO = New Telerik.WinControls.UI.RadSpinEditor()
        Me.RadLabel54 = New Telerik.WinControls.UI.RadLabel()
        Me.spnGen1BasecampMax = New Telerik.WinControls.UI.RadSpinEditor()
        Me.RadLabel53 = New Telerik.WinControls.UI.RadLabel()
        Me.spnGen1BasecampWorkerMax = New Telerik.WinControls.UI.RadSpinEditor()
        Me.RadLabel57 = New Telerik.WinControls.UI.RadLabel()
        Me.spnGen1DroppedItemAliveMaxHours = New Telerik.WinControls.UI.RadSpinEditor()
        Me.chkGen1PvPDamage = New Telerik.WinControls.UI.RadCheckBox()
        Me.chkGen1FriendlyFire = New Telerik.WinControls.UI.RadCheckBox()
        Me.chkGen1InvaderEnemy = New Telerik.WinControls.UI.RadCheckBox()
        Me.chkGen1ActiveUNKO = New Telerik.WinControls.UI.RadCheckBox()
        Me.chkGen1ControllerAimAssist = New Telerik.WinControls.UI.RadCheckBox()
        Me.chkGen1KeyboardAimAssist = New Telerik.WinControls.UI.RadCheckBox()
        Me.chkGen1DeleteGuildsIfNoPlayersOnline = New Telerik.WinControls.UI.RadCheckBox()
        Me.chkGen2IsMultiplayer = New Telerik.WinControls.UI.RadCheckBox()
        Me.chkGen2IsPvP = New Telerik.WinControls.UI.RadCheckBox()
        Me.chkGen2CanPickUpOtherGuildPenaltyDrops = New Telerik.WinControls.UI.RadCheckBox()
        Me.chkGen2NonLoginPenalty = New Telerik.WinControls.UI.RadCheckBox()
        Me.chkGen2FastTravel = New Telerik.WinControls.UI.RadCheckBox()
        Me.chkGen2AllowSelectStartingLocation = New Telerik.WinControls.UI.RadCheckBox()
        Me.chkGen2PlayersRemainInWorldOnLogout = New Telerik.WinControls.UI.RadCheckBox()
        Me.chkGen2DefenseOtherGuildPlayers = New Telerik.WinControls.UI.RadCheckBox()
        Me.chkGen2UseAuth = New Telerik.WinControls.UI.RadCheckBox()
        Me.RadLabel63 = New Telerik.WinControls.UI.RadLabel()
        Me.txtGen2BanlistURL = New Telerik.WinControls.UI.RadTextBox()
        Me.chkKeepAlive = New Telerik.WinControls.UI.RadCheckBox()
        Me.RadLabel13 = New Telerik.WinControls.UI.RadLabel()
        Me.spnRestartHours = New Telerik.WinControls.UI.RadSpinEditor()
        Me.RadLabel15 = New Telerik.WinControls.UI.RadLabel()
        Me.spnShutdownDelaySeconds = New Telerik.WinControls.UI.RadSpinEditor()
        Me.RadLabel66 = New Telerik.WinControls.UI.RadLabel()
        Me.spnPALAQueryPlayerListInterval = New Telerik.WinControls.UI.RadSpinEditor()
        Me.chkAutoRestartOnStop = New Telerik.WinControls.UI.RadCheckBox()
        Me.chkCommunityServer = New Telerik.WinControls.UI.RadCheckBox()
        Me.chkPALAClearCacheOnStartup = New Telerik.WinControls.UI.RadCheckBox()
        Me.chkPALAStartMinimized = New Telerik.WinControls.UI.RadCheckBox()
        Me.chkPALAMinimizeServerOnStartup = New Telerik.WinControls.UI.RadCheckBox()
        Me.chkCheckForServerUpdatesOnStart = New Telerik.WinControls.UI.RadCheckBox()
        Me.RadLabel11 = New Telerik.WinControls.UI.RadLabel()
        Me.txtShutdownMessage = New Telerik.WinControls.UI.RadTextBox()
        Me.RadLabel19 = New Telerik.WinControls.UI.RadLabel()
        Me.txtShutdownAbortMessage = New Telerik.WinControls.UI.RadTextBox()
        Me.RadLabel67 = New Telerik.WinControls.UI.RadLabel()
        Me.txtServerExecutable = New Telerik.WinControls.UI.RadTextBox()
        Me.RadLabel27 = New Telerik.WinControls.UI.RadLabel()
        Me.txtStartupArguments = New Telerik.WinControls.UI.RadTextBox()
        Me.RadLabel65 = New Telerik.WinControls.UI.RadLabel()
        Me.txtInstallFolder = New Telerik.WinControls.UI.RadTextBox()
        Me.btnSetInstallFolder = New Telerik.WinControls.UI.RadButton()
        Me.RadLabel2 = New Telerik.WinControls.UI.RadLabel()
        Me.txtDiscordWebhookURL = New Telerik.WinControls.UI.RadTextBox()
        CType(Me.cbarSettings, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pvSettings, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pvSettings.SuspendLayout()
        Me.pvpPrimary.SuspendLayout()
        Me.pvpRCON.SuspendLayout()
        Me.pvpHostingType.SuspendLayout()
        Me.pvpPlayer.SuspendLayout()
        Me.pvpEnvironment.SuspendLayout()
        Me.pvpGeneral1.SuspendLayout()
        Me.pvpGeneral2.SuspendLayout()
        Me.pvpPalaConfig.SuspendLayout()
        CType(Me.RadLabel4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtServerName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtServerDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPublicIP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPublicPort, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtServerPassword, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnToggleShowPassword, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spnMaxPlayers, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spnMaxCoOpPlayers, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPrimaryDifficulty, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel64, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPrimaryServerRegion, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkEnableRCON, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRconPort, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAdminPassword, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnToggleShowAdminPassword, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rdoHostedSelf, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rdoHostedPingPerfect, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rdoHostedOther, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RadGroupBox1.SuspendLayout()
        CType(Me.RadLabel98, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGameHostHost, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel99, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGameHostPort, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel100, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGameHostUsername, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel102, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGameHostPassword, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel103, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGameHostFolder, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnGameHostTest, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spnPlayerAttackDamageRate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spnPlayerDefenseDamageRate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spnPlayerStomachDecreaseRate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel38, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spnPlayerStaminaDecreaseRate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel37, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spnPlayerHPAutoRegenRate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel40, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spnPlayerSleepingHPAutoRegenRate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel52, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPlayerDeathPenalty, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel46, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spnEnvDaytimeSpeedRate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spnEnvNighttimeSpeedRate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spnEnvExperienceRate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spnEnvCaptureRate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spnEnvSpawnRate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spnEnvPalAttackDamageRate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spnEnvPalDefenseDamageRate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel39, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spnEnvStomachDecreaseRate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel42, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spnEnvStaminaDecreaseRate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel41, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spnEnvAutoHPRegenRate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel44, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spnEnvSleepAutoHPRegenRate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel43, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spnEnvBuildObjectDamageRate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel45, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spnEnvBuildObjectDeteriorationRate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel51, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spnGen1CollectionDropRate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel50, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spnGen1CollectionObjectHPRate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel49, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spnGen1CollectionObjectRespawnRate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel48, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spnGen1EnemyDropItemRate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel61, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spnGen1WorkSpeedRate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel58, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spnGen1DefaultEggHatchTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel59, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spnGen1MaxPlayersPerGuild, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel60, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spnGen1DeleteGuildsAfterHours, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel56, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spnGen1DroppedItemsMax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel55, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spnGen1DroppedItemsMaxUNKO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel54, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spnGen1BasecampMax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel53, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spnGen1BasecampWorkerMax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel57, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spnGen1DroppedItemAliveMaxHours, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkGen1PvPDamage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkGen1FriendlyFire, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkGen1InvaderEnemy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkGen1ActiveUNKO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkGen1ControllerAimAssist, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkGen1KeyboardAimAssist, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkGen1DeleteGuildsIfNoPlayersOnline, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkGen2IsMultiplayer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkGen2IsPvP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkGen2CanPickUpOtherGuildPenaltyDrops, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkGen2NonLoginPenalty, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkGen2FastTravel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkGen2AllowSelectStartingLocation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkGen2PlayersRemainInWorldOnLogout, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkGen2DefenseOtherGuildPlayers, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkGen2UseAuth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel63, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGen2BanlistURL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkKeepAlive, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spnRestartHours, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spnShutdownDelaySeconds, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel66, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spnPALAQueryPlayerListInterval, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAutoRestartOnStop, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCommunityServer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPALAClearCacheOnStartup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPALAStartMinimized, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPALAMinimizeServerOnStartup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCheckForServerUpdatesOnStart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShutdownMessage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShutdownAbortMessage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel67, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtServerExecutable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtStartupArguments, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel65, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtInstallFolder, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnSetInstallFolder, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDiscordWebhookURL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cbarSettings
        '
        Me.cbarSettings.Dock = System.Windows.Forms.DockStyle.Top
        Me.cbarSettings.Location = New System.Drawing.Point(0, 0)
        Me.cbarSettings.Name = "cbarSettings"
        Me.cbarSettings.Size = New System.Drawing.Size(960, 30)
        Me.cbarSettings.TabIndex = 0
        Me.cbarSettings.Rows.AddRange(New Telerik.WinControls.UI.CommandBarRowElement() {Me.CommandBarRowElement1})
        '
        'CommandBarRowElement1
        '
        Me.CommandBarRowElement1.Name = "CommandBarRowElement1"
        Me.CommandBarRowElement1.Strips.AddRange(New Telerik.WinControls.UI.CommandBarStripElement() {Me.cbarSettingsStripMain})
        '
        'cbarSettingsStripMain
        '
        Me.cbarSettingsStripMain.Name = "cbarSettingsStripMain"
        Me.cbarSettingsStripMain.Items.AddRange(New Telerik.WinControls.UI.RadCommandBarBaseItem() {Me.cbarSettingsSave, Me.cbarSettingsReload})
        '
        'cbarSettingsSave
        '
        Me.cbarSettingsSave.DisplayName = "Save"
        Me.cbarSettingsSave.DrawText = True
        Me.cbarSettingsSave.Name = "cbarSettingsSave"
        Me.cbarSettingsSave.Text = "Save"
        Me.cbarSettingsSave.ToolTipText = "Save the settings and write the server config file"
        '
        'cbarSettingsReload
        '
        Me.cbarSettingsReload.DisplayName = "Reload"
        Me.cbarSettingsReload.DrawText = True
        Me.cbarSettingsReload.Name = "cbarSettingsReload"
        Me.cbarSettingsReload.Text = "Reload"
        Me.cbarSettingsReload.ToolTipText = "Reload the settings from the server config file"
        '
        'pvSettings
        '
        Me.pvSettings.Controls.Add(Me.pvpPrimary)
        Me.pvSettings.Controls.Add(Me.pvpRCON)
        Me.pvSettings.Controls.Add(Me.pvpHostingType)
        Me.pvSettings.Controls.Add(Me.pvpPlayer)
        Me.pvSettings.Controls.Add(Me.pvpEnvironment)
        Me.pvSettings.Controls.Add(Me.pvpGeneral1)
        Me.pvSettings.Controls.Add(Me.pvpGeneral2)
        Me.pvSettings.Controls.Add(Me.pvpPalaConfig)
        Me.pvSettings.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pvSettings.Location = New System.Drawing.Point(0, 30)
        Me.pvSettings.Name = "pvSettings"
        Me.pvSettings.SelectedPage = Me.pvpPrimary
        Me.pvSettings.Size = New System.Drawing.Size(960, 450)
        Me.pvSettings.TabIndex = 1
        Me.pvSettings.ViewMode = Telerik.WinControls.UI.PageViewMode.Backstage
        '
        'pvpPrimary
        '
        Me.pvpPrimary.Controls.Add(Me.RadLabel4)
        Me.pvpPrimary.Controls.Add(Me.txtServerName)
        Me.pvpPrimary.Controls.Add(Me.RadLabel25)
        Me.pvpPrimary.Controls.Add(Me.txtServerDescription)
        Me.pvpPrimary.Controls.Add(Me.RadLabel5)
        Me.pvpPrimary.Controls.Add(Me.txtPublicIP)
        Me.pvpPrimary.Controls.Add(Me.RadLabel8)
        Me.pvpPrimary.Controls.Add(Me.txtPublicPort)
        Me.pvpPrimary.Controls.Add(Me.RadLabel9)
        Me.pvpPrimary.Controls.Add(Me.txtServerPassword)
        Me.pvpPrimary.Controls.Add(Me.btnToggleShowPassword)
        Me.pvpPrimary.Controls.Add(Me.RadLabel24)
        Me.pvpPrimary.Controls.Add(Me.spnMaxPlayers)
        Me.pvpPrimary.Controls.Add(Me.RadLabel3)
        Me.pvpPrimary.Controls.Add(Me.spnMaxCoOpPlayers)
        Me.pvpPrimary.Controls.Add(Me.RadLabel6)
        Me.pvpPrimary.Controls.Add(Me.cmbPrimaryDifficulty)
        Me.pvpPrimary.Controls.Add(Me.RadLabel64)
        Me.pvpPrimary.Controls.Add(Me.cmbPrimaryServerRegion)
        Me.pvpPrimary.Controls.Add(Me.lblFindSteamID)
        Me.pvpPrimary.Location = New System.Drawing.Point(205, 4)
        Me.pvpPrimary.Name = "pvpPrimary"
        Me.pvpPrimary.Size = New System.Drawing.Size(751, 442)
        Me.pvpPrimary.Text = "Basic Settings"
        '
        'pvpRCON
        '
        Me.pvpRCON.Controls.Add(Me.chkEnableRCON)
        Me.pvpRCON.Controls.Add(Me.RadLabel7)
        Me.pvpRCON.Controls.Add(Me.txtRconPort)
        Me.pvpRCON.Controls.Add(Me.RadLabel23)
        Me.pvpRCON.Controls.Add(Me.txtAdminPassword)
        Me.pvpRCON.Controls.Add(Me.btnToggleShowAdminPassword)
        Me.pvpRCON.Location = New System.Drawing.Point(205, 4)
        Me.pvpRCON.Name = "pvpRCON"
        Me.pvpRCON.Size = New System.Drawing.Size(751, 442)
        Me.pvpRCON.Text = "RCON"
        '
        'pvpHostingType
        '
        Me.pvpHostingType.Controls.Add(Me.rdoHostedSelf)
        Me.pvpHostingType.Controls.Add(Me.rdoHostedPingPerfect)
        Me.pvpHostingType.Controls.Add(Me.rdoHostedOther)
        Me.pvpHostingType.Controls.Add(Me.RadGroupBox1)
        Me.pvpHostingType.Location = New System.Drawing.Point(205, 4)
        Me.pvpHostingType.Name = "pvpHostingType"
        Me.pvpHostingType.Size = New System.Drawing.Size(751, 442)
        Me.pvpHostingType.Text = "Hosting Type"
        '
        'pvpPlayer
        '
        Me.pvpPlayer.Controls.Add(Me.RadLabel33)
        Me.pvpPlayer.Controls.Add(Me.spnPlayerAttackDamageRate)
        Me.pvpPlayer.Controls.Add(Me.RadLabel36)
        Me.pvpPlayer.Controls.Add(Me.spnPlayerDefenseDamageRate)
        Me.pvpPlayer.Controls.Add(Me.RadLabel35)
        Me.pvpPlayer.Controls.Add(Me.spnPlayerStomachDecreaseRate)
        Me.pvpPlayer.Controls.Add(Me.RadLabel38)
        Me.pvpPlayer.Controls.Add(Me.spnPlayerStaminaDecreaseRate)
        Me.pvpPlayer.Controls.Add(Me.RadLabel37)
        Me.pvpPlayer.Controls.Add(Me.spnPlayerHPAutoRegenRate)
        Me.pvpPlayer.Controls.Add(Me.RadLabel40)
        Me.pvpPlayer.Controls.Add(Me.spnPlayerSleepingHPAutoRegenRate)
        Me.pvpPlayer.Controls.Add(Me.RadLabel52)
        Me.pvpPlayer.Controls.Add(Me.cmbPlayerDeathPenalty)
        Me.pvpPlayer.Location = New System.Drawing.Point(205, 4)
        Me.pvpPlayer.Name = "pvpPlayer"
        Me.pvpPlayer.Size = New System.Drawing.Size(751, 442)
        Me.pvpPlayer.Text = "Player"
        '
        'pvpEnvironment
        '
        Me.pvpEnvironment.Controls.Add(Me.RadLabel46)
        Me.pvpEnvironment.Controls.Add(Me.spnEnvDaytimeSpeedRate)
        Me.pvpEnvironment.Controls.Add(Me.RadLabel18)
        Me.pvpEnvironment.Controls.Add(Me.spnEnvNighttimeSpeedRate)
        Me.pvpEnvironment.Controls.Add(Me.RadLabel32)
        Me.pvpEnvironment.Controls.Add(Me.spnEnvExperienceRate)
        Me.pvpEnvironment.Controls.Add(Me.RadLabel31)
        Me.pvpEnvironment.Controls.Add(Me.spnEnvCaptureRate)
        Me.pvpEnvironment.Controls.Add(Me.RadLabel34)
        Me.pvpEnvironment.Controls.Add(Me.spnEnvSpawnRate)
        Me.pvpEnvironment.Controls.Add(Me.RadLabel22)
        Me.pvpEnvironment.Controls.Add(Me.spnEnvPalAttackDamageRate)
        Me.pvpEnvironment.Controls.Add(Me.RadLabel21)
        Me.pvpEnvironment.Controls.Add(Me.spnEnvPalDefenseDamageRate)
        Me.pvpEnvironment.Controls.Add(Me.RadLabel39)
        Me.pvpEnvironment.Controls.Add(Me.spnEnvStomachDecreaseRate)
        Me.pvpEnvironment.Controls.Add(Me.RadLabel42)
        Me.pvpEnvironment.Controls.Add(Me.spnEnvStaminaDecreaseRate)
        Me.pvpEnvironment.Controls.Add(Me.RadLabel41)
        Me.pvpEnvironment.Controls.Add(Me.spnEnvAutoHPRegenRate)
        Me.pvpEnvironment.Controls.Add(Me.RadLabel44)
        Me.pvpEnvironment.Controls.Add(Me.spnEnvSleepAutoHPRegenRate)
        Me.pvpEnvironment.Controls.Add(Me.RadLabel43)
        Me.pvpEnvironment.Controls.Add(Me.spnEnvBuildObjectDamageRate)
        Me.pvpEnvironment.Controls.Add(Me.RadLabel45)
        Me.pvpEnvironment.Controls.Add(Me.spnEnvBuildObjectDeteriorationRate)
        Me.pvpEnvironment.Location = New System.Drawing.Point(205, 4)
        Me.pvpEnvironment.Name = "pvpEnvironment"
        Me.pvpEnvironment.Size = New System.Drawing.Size(751, 442)
        Me.pvpEnvironment.Text = "Environment"
        '
        'pvpGeneral1
        '
        Me.pvpGeneral1.Controls.Add(Me.RadLabel51)
        Me.pvpGeneral1.Controls.Add(Me.spnGen1CollectionDropRate)
        Me.pvpGeneral1.Controls.Add(Me.RadLabel50)
        Me.pvpGeneral1.Controls.Add(Me.spnGen1CollectionObjectHPRate)
        Me.pvpGeneral1.Controls.Add(Me.RadLabel49)
        Me.pvpGeneral1.Controls.Add(Me.spnGen1CollectionObjectRespawnRate)
        Me.pvpGeneral1.Controls.Add(Me.RadLabel48)
        Me.pvpGeneral1.Controls.Add(Me.spnGen1EnemyDropItemRate)
        Me.pvpGeneral1.Controls.Add(Me.RadLabel61)
        Me.pvpGeneral1.Controls.Add(Me.spnGen1WorkSpeedRate)
        Me.pvpGeneral1.Controls.Add(Me.RadLabel58)
        Me.pvpGeneral1.Controls.Add(Me.spnGen1DefaultEggHatchTime)
        Me.pvpGeneral1.Controls.Add(Me.RadLabel59)
        Me.pvpGeneral1.Controls.Add(Me.spnGen1MaxPlayersPerGuild)
        Me.pvpGeneral1.Controls.Add(Me.RadLabel60)
        Me.pvpGeneral1.Controls.Add(Me.spnGen1DeleteGuildsAfterHours)
        Me.pvpGeneral1.Controls.Add(Me.RadLabel56)
        Me.pvpGeneral1.Controls.Add(Me.spnGen1DroppedItemsMax)
        Me.pvpGeneral1.Controls.Add(Me.RadLabel55)
        Me.pvpGeneral1.Controls.Add(Me.spnGen1DroppedItemsMaxUNKO)
        Me.pvpGeneral1.Controls.Add(Me.RadLabel54)
        Me.pvpGeneral1.Controls.Add(Me.spnGen1BasecampMax)
        Me.pvpGeneral1.Controls.Add(Me.RadLabel53)
        Me.pvpGeneral1.Controls.Add(Me.spnGen1BasecampWorkerMax)
        Me.pvpGeneral1.Controls.Add(Me.RadLabel57)
        Me.pvpGeneral1.Controls.Add(Me.spnGen1DroppedItemAliveMaxHours)
        Me.pvpGeneral1.Controls.Add(Me.chkGen1PvPDamage)
        Me.pvpGeneral1.Controls.Add(Me.chkGen1FriendlyFire)
        Me.pvpGeneral1.Controls.Add(Me.chkGen1InvaderEnemy)
        Me.pvpGeneral1.Controls.Add(Me.chkGen1ActiveUNKO)
        Me.pvpGeneral1.Controls.Add(Me.chkGen1ControllerAimAssist)
        Me.pvpGeneral1.Controls.Add(Me.chkGen1KeyboardAimAssist)
        Me.pvpGeneral1.Controls.Add(Me.chkGen1DeleteGuildsIfNoPlayersOnline)
        Me.pvpGeneral1.Location = New System.Drawing.Point(205, 4)
        Me.pvpGeneral1.Name = "pvpGeneral1"
        Me.pvpGeneral1.Size = New System.Drawing.Size(751, 442)
        Me.pvpGeneral1.Text = "Game Mode 1"
        '
        'pvpGeneral2
        '
        Me.pvpGeneral2.Controls.Add(Me.chkGen2IsMultiplayer)
        Me.pvpGeneral2.Controls.Add(Me.chkGen2IsPvP)
        Me.pvpGeneral2.Controls.Add(Me.chkGen2CanPickUpOtherGuildPenaltyDrops)
        Me.pvpGeneral2.Controls.Add(Me.chkGen2NonLoginPenalty)
        Me.pvpGeneral2.Controls.Add(Me.chkGen2FastTravel)
        Me.pvpGeneral2.Controls.Add(Me.chkGen2AllowSelectStartingLocation)
        Me.pvpGeneral2.Controls.Add(Me.chkGen2PlayersRemainInWorldOnLogout)
        Me.pvpGeneral2.Controls.Add(Me.chkGen2DefenseOtherGuildPlayers)
        Me.pvpGeneral2.Controls.Add(Me.chkGen2UseAuth)
        Me.pvpGeneral2.Controls.Add(Me.RadLabel63)
        Me.pvpGeneral2.Controls.Add(Me.txtGen2BanlistURL)
        Me.pvpGeneral2.Location = New System.Drawing.Point(205, 4)
        Me.pvpGeneral2.Name = "pvpGeneral2"
        Me.pvpGeneral2.Size = New System.Drawing.Size(751, 442)
        Me.pvpGeneral2.Text = "Game Mode 2"
        '
        'pvpPalaConfig
        '
        Me.pvpPalaConfig.Controls.Add(Me.chkKeepAlive)
        Me.pvpPalaConfig.Controls.Add(Me.RadLabel13)
        Me.pvpPalaConfig.Controls.Add(Me.spnRestartHours)
        Me.pvpPalaConfig.Controls.Add(Me.RadLabel15)
        Me.pvpPalaConfig.Controls.Add(Me.spnShutdownDelaySeconds)
        Me.pvpPalaConfig.Controls.Add(Me.RadLabel66)
        Me.pvpPalaConfig.Controls.Add(Me.spnPALAQueryPlayerListInterval)
        Me.pvpPalaConfig.Controls.Add(Me.chkAutoRestartOnStop)
        Me.pvpPalaConfig.Controls.Add(Me.chkCommunityServer)
        Me.pvpPalaConfig.Controls.Add(Me.chkPALAClearCacheOnStartup)
        Me.pvpPalaConfig.Controls.Add(Me.chkPALAStartMinimized)
        Me.pvpPalaConfig.Controls.Add(Me.chkPALAMinimizeServerOnStartup)
        Me.pvpPalaConfig.Controls.Add(Me.chkCheckForServerUpdatesOnStart)
        Me.pvpPalaConfig.Controls.Add(Me.RadLabel11)
        Me.pvpPalaConfig.Controls.Add(Me.txtShutdownMessage)
        Me.pvpPalaConfig.Controls.Add(Me.RadLabel19)
        Me.pvpPalaConfig.Controls.Add(Me.txtShutdownAbortMessage)
        Me.pvpPalaConfig.Controls.Add(Me.RadLabel67)
        Me.pvpPalaConfig.Controls.Add(Me.txtServerExecutable)
        Me.pvpPalaConfig.Controls.Add(Me.RadLabel27)
        Me.pvpPalaConfig.Controls.Add(Me.txtStartupArguments)
        Me.pvpPalaConfig.Controls.Add(Me.RadLabel65)
        Me.pvpPalaConfig.Controls.Add(Me.txtInstallFolder)
        Me.pvpPalaConfig.Controls.Add(Me.btnSetInstallFolder)
        Me.pvpPalaConfig.Controls.Add(Me.RadLabel2)
        Me.pvpPalaConfig.Controls.Add(Me.txtDiscordWebhookURL)
        Me.pvpPalaConfig.Location = New System.Drawing.Point(205, 4)
        Me.pvpPalaConfig.Name = "pvpPalaConfig"
        Me.pvpPalaConfig.Size = New System.Drawing.Size(751, 442)
        Me.pvpPalaConfig.Text = "PALA Config"
        '
        'RadLabel4
        '
        Me.RadLabel4.Location = New System.Drawing.Point(15, 18)
        Me.RadLabel4.Name = "RadLabel4"
        Me.RadLabel4.Size = New System.Drawing.Size(68, 18)
        Me.RadLabel4.TabIndex = 0
        Me.RadLabel4.Text = "Server Name"
        '
        'txtServerName
        '
        Me.txtServerName.Location = New System.Drawing.Point(215, 15)
        Me.txtServerName.Name = "txtServerName"
        Me.txtServerName.Size = New System.Drawing.Size(450, 24)
        Me.txtServerName.TabIndex = 1
        '
        'RadLabel25
        '
        Me.RadLabel25.Location = New System.Drawing.Point(15, 48)
        Me.RadLabel25.Name = "RadLabel25"
        Me.RadLabel25.Size = New System.Drawing.Size(107, 18)
        Me.RadLabel25.TabIndex = 2
        Me.RadLabel25.Text = "Server Description"
        '
        'txtServerDescription
        '
        Me.txtServerDescription.Location = New System.Drawing.Point(215, 45)
        Me.txtServerDescription.Name = "txtServerDescription"
        Me.txtServerDescription.Size = New System.Drawing.Size(450, 24)
        Me.txtServerDescription.TabIndex = 3
        '
        'RadLabel5
        '
        Me.RadLabel5.Location = New System.Drawing.Point(15, 78)
        Me.RadLabel5.Name = "RadLabel5"
        Me.RadLabel5.Size = New System.Drawing.Size(57, 18)
        Me.RadLabel5.TabIndex = 4
        Me.RadLabel5.Text = "Public IP"
        '
        'txtPublicIP
        '
        Me.txtPublicIP.Location = New System.Drawing.Point(215, 75)
        Me.txtPublicIP.Name = "txtPublicIP"
        Me.txtPublicIP.Size = New System.Drawing.Size(140, 24)
        Me.txtPublicIP.TabIndex = 5
        '
        'RadLabel8
        '
        Me.RadLabel8.Location = New System.Drawing.Point(370, 78)
        Me.RadLabel8.Name = "RadLabel8"
        Me.RadLabel8.Size = New System.Drawing.Size(68, 18)
        Me.RadLabel8.TabIndex = 6
        Me.RadLabel8.Text = "Public Port"
        '
        'txtPublicPort
        '
        Me.txtPublicPort.Location = New System.Drawing.Point(570, 75)
        Me.txtPublicPort.Name = "txtPublicPort"
        Me.txtPublicPort.Size = New System.Drawing.Size(100, 24)
        Me.txtPublicPort.TabIndex = 7
        '
        'RadLabel9
        '
        Me.RadLabel9.Location = New System.Drawing.Point(15, 108)
        Me.RadLabel9.Name = "RadLabel9"
        Me.RadLabel9.Size = New System.Drawing.Size(90, 18)
        Me.RadLabel9.TabIndex = 8
        Me.RadLabel9.Text = "Server Password"
        '
        'txtServerPassword
        '
        Me.txtServerPassword.Location = New System.Drawing.Point(215, 105)
        Me.txtServerPassword.Name = "txtServerPassword"
        Me.txtServerPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtServerPassword.Size = New System.Drawing.Size(140, 24)
        Me.txtServerPassword.TabIndex = 9
        '
        'btnToggleShowPassword
        '
        Me.btnToggleShowPassword.Location = New System.Drawing.Point(361, 105)
        Me.btnToggleShowPassword.Name = "btnToggleShowPassword"
        Me.btnToggleShowPassword.Size = New System.Drawing.Size(50, 24)
        Me.btnToggleShowPassword.TabIndex = 10
        Me.btnToggleShowPassword.Text = "Show"
        '
        'RadLabel24
        '
        Me.RadLabel24.Location = New System.Drawing.Point(15, 138)
        Me.RadLabel24.Name = "RadLabel24"
        Me.RadLabel24.Size = New System.Drawing.Size(68, 18)
        Me.RadLabel24.TabIndex = 11
        Me.RadLabel24.Text = "Max Players"
        '
        'spnMaxPlayers
        '
        Me.spnMaxPlayers.Location = New System.Drawing.Point(215, 135)
        Me.spnMaxPlayers.Maximum = New Decimal(New Integer() {32, 0, 0, 0})
        Me.spnMaxPlayers.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.spnMaxPlayers.Name = "spnMaxPlayers"
        Me.spnMaxPlayers.Size = New System.Drawing.Size(100, 24)
        Me.spnMaxPlayers.TabIndex = 12
        '
        'RadLabel3
        '
        Me.RadLabel3.Location = New System.Drawing.Point(370, 138)
        Me.RadLabel3.Name = "RadLabel3"
        Me.RadLabel3.Size = New System.Drawing.Size(101, 18)
        Me.RadLabel3.TabIndex = 13
        Me.RadLabel3.Text = "Max Co-op Players"
        '
        'spnMaxCoOpPlayers
        '
        Me.spnMaxCoOpPlayers.Location = New System.Drawing.Point(570, 135)
        Me.spnMaxCoOpPlayers.Maximum = New Decimal(New Integer() {32, 0, 0, 0})
        Me.spnMaxCoOpPlayers.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.spnMaxCoOpPlayers.Name = "spnMaxCoOpPlayers"
        Me.spnMaxCoOpPlayers.Size = New System.Drawing.Size(100, 24)
        Me.spnMaxCoOpPlayers.TabIndex = 14
        '
        'RadLabel6
        '
        Me.RadLabel6.Location = New System.Drawing.Point(15, 168)
        Me.RadLabel6.Name = "RadLabel6"
        Me.RadLabel6.Size = New System.Drawing.Size(63, 18)
        Me.RadLabel6.TabIndex = 15
        Me.RadLabel6.Text = "Difficulty"
        '
        'cmbPrimaryDifficulty
        '
        Me.cmbPrimaryDifficulty.Location = New System.Drawing.Point(215, 165)
        Me.cmbPrimaryDifficulty.Name = "cmbPrimaryDifficulty"
        Me.cmbPrimaryDifficulty.Size = New System.Drawing.Size(150, 24)
        Me.cmbPrimaryDifficulty.TabIndex = 16
        RadListDataItem1.Text = "None"
        Me.cmbPrimaryDifficulty.Items.Add(RadListDataItem1)
        RadListDataItem2.Text = "Normal"
        Me.cmbPrimaryDifficulty.Items.Add(RadListDataItem2)
        RadListDataItem3.Text = "Difficult"
        Me.cmbPrimaryDifficulty.Items.Add(RadListDataItem3)
        '
        'RadLabel64
        '
        Me.RadLabel64.Location = New System.Drawing.Point(370, 168)
        Me.RadLabel64.Name = "RadLabel64"
        Me.RadLabel64.Size = New System.Drawing.Size(79, 18)
        Me.RadLabel64.TabIndex = 17
        Me.RadLabel64.Text = "Server Region"
        '
        'cmbPrimaryServerRegion
        '
        Me.cmbPrimaryServerRegion.Location = New System.Drawing.Point(570, 165)
        Me.cmbPrimaryServerRegion.Name = "cmbPrimaryServerRegion"
        Me.cmbPrimaryServerRegion.Size = New System.Drawing.Size(150, 24)
        Me.cmbPrimaryServerRegion.TabIndex = 18
        RadListDataItem4.Text = "NA"
        Me.cmbPrimaryServerRegion.Items.Add(RadListDataItem4)
        RadListDataItem5.Text = "EU"
        Me.cmbPrimaryServerRegion.Items.Add(RadListDataItem5)
        RadListDataItem6.Text = "ASIA"
        Me.cmbPrimaryServerRegion.Items.Add(RadListDataItem6)
        RadListDataItem7.Text = "SA"
        Me.cmbPrimaryServerRegion.Items.Add(RadListDataItem7)
        RadListDataItem8.Text = "OC"
        Me.cmbPrimaryServerRegion.Items.Add(RadListDataItem8)
        '
        'lblFindSteamID
        '
        Me.lblFindSteamID.AutoSize = True
        Me.lblFindSteamID.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblFindSteamID.ForeColor = System.Drawing.Color.RoyalBlue
        Me.lblFindSteamID.Location = New System.Drawing.Point(15, 198)
        Me.lblFindSteamID.Name = "lblFindSteamID"
        Me.lblFindSteamID.Size = New System.Drawing.Size(160, 13)
        Me.lblFindSteamID.TabIndex = 19
        Me.lblFindSteamID.Text = "Look up a Steam ID (steamid.io)"
        '
        'chkEnableRCON
        '
        Me.chkEnableRCON.Location = New System.Drawing.Point(15, 18)
        Me.chkEnableRCON.Name = "chkEnableRCON"
        Me.chkEnableRCON.Size = New System.Drawing.Size(95, 18)
        Me.chkEnableRCON.TabIndex = 20
        Me.chkEnableRCON.Text = "Enable RCON"
        '
        'RadLabel7
        '
        Me.RadLabel7.Location = New System.Drawing.Point(15, 48)
        Me.RadLabel7.Name = "RadLabel7"
        Me.RadLabel7.Size = New System.Drawing.Size(57, 18)
        Me.RadLabel7.TabIndex = 21
        Me.RadLabel7.Text = "RCON Port"
        '
        'txtRconPort
        '
        Me.txtRconPort.Location = New System.Drawing.Point(215, 45)
        Me.txtRconPort.Name = "txtRconPort"
        Me.txtRconPort.Size = New System.Drawing.Size(100, 24)
        Me.txtRconPort.TabIndex = 22
        '
        'RadLabel23
        '
        Me.RadLabel23.Location = New System.Drawing.Point(15, 78)
        Me.RadLabel23.Name = "RadLabel23"
        Me.RadLabel23.Size = New System.Drawing.Size(85, 18)
        Me.RadLabel23.TabIndex = 23
        Me.RadLabel23.Text = "Admin Password"
        '
        'txtAdminPassword
        '
        Me.txtAdminPassword.Location = New System.Drawing.Point(215, 75)
        Me.txtAdminPassword.Name = "txtAdminPassword"
        Me.txtAdminPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtAdminPassword.Size = New System.Drawing.Size(140, 24)
        Me.txtAdminPassword.TabIndex = 24
        '
        'btnToggleShowAdminPassword
        '
        Me.btnToggleShowAdminPassword.Location = New System.Drawing.Point(361, 75)
        Me.btnToggleShowAdminPassword.Name = "btnToggleShowAdminPassword"
        Me.btnToggleShowAdminPassword.Size = New System.Drawing.Size(50, 24)
        Me.btnToggleShowAdminPassword.TabIndex = 25
        Me.btnToggleShowAdminPassword.Text = "Show"
        '
        'rdoHostedSelf
        '
        Me.rdoHostedSelf.CheckState = System.Windows.Forms.CheckState.Checked
        Me.rdoHostedSelf.Location = New System.Drawing.Point(15, 18)
        Me.rdoHostedSelf.Name = "rdoHostedSelf"
        Me.rdoHostedSelf.Size = New System.Drawing.Size(199, 18)
        Me.rdoHostedSelf.TabIndex = 26
        Me.rdoHostedSelf.Text = "Self hosted (this computer)"
        '
        'rdoHostedPingPerfect
        '
        Me.rdoHostedPingPerfect.Location = New System.Drawing.Point(15, 48)
        Me.rdoHostedPingPerfect.Name = "rdoHostedPingPerfect"
        Me.rdoHostedPingPerfect.Size = New System.Drawing.Size(160, 18)
        Me.rdoHostedPingPerfect.TabIndex = 27
        Me.rdoHostedPingPerfect.Text = "PingPerfect game host"
        '
        'rdoHostedOther
        '
        Me.rdoHostedOther.Location = New System.Drawing.Point(15, 78)
        Me.rdoHostedOther.Name = "rdoHostedOther"
        Me.rdoHostedOther.Size = New System.Drawing.Size(121, 18)
        Me.rdoHostedOther.TabIndex = 28
        Me.rdoHostedOther.Text = "Other game host"
        '
        'RadGroupBox1
        '
        Me.RadGroupBox1.Controls.Add(Me.RadLabel98)
        Me.RadGroupBox1.Controls.Add(Me.txtGameHostHost)
        Me.RadGroupBox1.Controls.Add(Me.RadLabel99)
        Me.RadGroupBox1.Controls.Add(Me.txtGameHostPort)
        Me.RadGroupBox1.Controls.Add(Me.RadLabel100)
        Me.RadGroupBox1.Controls.Add(Me.txtGameHostUsername)
        Me.RadGroupBox1.Controls.Add(Me.RadLabel102)
        Me.RadGroupBox1.Controls.Add(Me.txtGameHostPassword)
        Me.RadGroupBox1.Controls.Add(Me.RadLabel103)
        Me.RadGroupBox1.Controls.Add(Me.txtGameHostFolder)
        Me.RadGroupBox1.Controls.Add(Me.btnGameHostTest)
        Me.RadGroupBox1.HeaderText = "Game Host Connection"
        Me.RadGroupBox1.Location = New System.Drawing.Point(15, 115)
        Me.RadGroupBox1.Name = "RadGroupBox1"
        Me.RadGroupBox1.Size = New System.Drawing.Size(560, 230)
        Me.RadGroupBox1.TabIndex = 29
        Me.RadGroupBox1.Text = "Game Host Connection"
        '
        'RadLabel98
        '
        Me.RadLabel98.Location = New System.Drawing.Point(15, 31)
        Me.RadLabel98.Name = "RadLabel98"
        Me.RadLabel98.Size = New System.Drawing.Size(40, 18)
        Me.RadLabel98.TabIndex = 30
        Me.RadLabel98.Text = "Host"
        '
        'txtGameHostHost
        '
        Me.txtGameHostHost.Location = New System.Drawing.Point(120, 28)
        Me.txtGameHostHost.Name = "txtGameHostHost"
        Me.txtGameHostHost.Size = New System.Drawing.Size(300, 24)
        Me.txtGameHostHost.TabIndex = 31
        '
        'RadLabel99
        '
        Me.RadLabel99.Location = New System.Drawing.Point(15, 61)
        Me.RadLabel99.Name = "RadLabel99"
        Me.RadLabel99.Size = New System.Drawing.Size(40, 18)
        Me.RadLabel99.TabIndex = 32
        Me.RadLabel99.Text = "Port"
        '
        'txtGameHostPort
        '
        Me.txtGameHostPort.Location = New System.Drawing.Point(120, 58)
        Me.txtGameHostPort.Name = "txtGameHostPort"
        Me.txtGameHostPort.Size = New System.Drawing.Size(300, 24)
        Me.txtGameHostPort.TabIndex = 33
        '
        'RadLabel100
        '
        Me.RadLabel100.Location = New System.Drawing.Point(15, 91)
        Me.RadLabel100.Name = "RadLabel100"
        Me.RadLabel100.Size = New System.Drawing.Size(52, 18)
        Me.RadLabel100.TabIndex = 34
        Me.RadLabel100.Text = "Username"
        '
        'txtGameHostUsername
        '
        Me.txtGameHostUsername.Location = New System.Drawing.Point(120, 88)
        Me.txtGameHostUsername.Name = "txtGameHostUsername"
        Me.txtGameHostUsername.Size = New System.Drawing.Size(300, 24)
        Me.txtGameHostUsername.TabIndex = 35
        '
        'RadLabel102
        '
        Me.RadLabel102.Location = New System.Drawing.Point(15, 121)
        Me.RadLabel102.Name = "RadLabel102"
        Me.RadLabel102.Size = New System.Drawing.Size(52, 18)
        Me.RadLabel102.TabIndex = 36
        Me.RadLabel102.Text = "Password"
        '
        'txtGameHostPassword
        '
        Me.txtGameHostPassword.Location = New System.Drawing.Point(120, 118)
        Me.txtGameHostPassword.Name = "txtGameHostPassword"
        Me.txtGameHostPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtGameHostPassword.Size = New System.Drawing.Size(300, 24)
        Me.txtGameHostPassword.TabIndex = 37
        '
        'RadLabel103
        '
        Me.RadLabel103.Location = New System.Drawing.Point(15, 151)
        Me.RadLabel103.Name = "RadLabel103"
        Me.RadLabel103.Size = New System.Drawing.Size(79, 18)
        Me.RadLabel103.TabIndex = 38
        Me.RadLabel103.Text = "Server Folder"
        '
        'txtGameHostFolder
        '
        Me.txtGameHostFolder.Location = New System.Drawing.Point(120, 148)
        Me.txtGameHostFolder.Name = "txtGameHostFolder"
        Me.txtGameHostFolder.Size = New System.Drawing.Size(300, 24)
        Me.txtGameHostFolder.TabIndex = 39
        '
        'btnGameHostTest
        '
        Me.btnGameHostTest.Location = New System.Drawing.Point(120, 183)
        Me.btnGameHostTest.Name = "btnGameHostTest"
        Me.btnGameHostTest.Size = New System.Drawing.Size(120, 24)
        Me.btnGameHostTest.TabIndex = 40
        Me.btnGameHostTest.Text = "Test Connection"
        '
        'RadLabel33
        '
        Me.RadLabel33.Location = New System.Drawing.Point(15, 18)
        Me.RadLabel33.Name = "RadLabel33"
        Me.RadLabel33.Size = New System.Drawing.Size(107, 18)
        Me.RadLabel33.TabIndex = 41
        Me.RadLabel33.Text = "Attack Damage Rate"
        '
        'spnPlayerAttackDamageRate
        '
        Me.spnPlayerAttackDamageRate.DecimalPlaces = 2
        Me.spnPlayerAttackDamageRate.Location = New System.Drawing.Point(215, 15)
        Me.spnPlayerAttackDamageRate.Maximum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.spnPlayerAttackDamageRate.Name = "spnPlayerAttackDamageRate"
        Me.spnPlayerAttackDamageRate.Size = New System.Drawing.Size(100, 24)
        Me.spnPlayerAttackDamageRate.Step = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.spnPlayerAttackDamageRate.TabIndex = 42
        '
        'RadLabel36
        '
        Me.RadLabel36.Location = New System.Drawing.Point(15, 48)
        Me.RadLabel36.Name = "RadLabel36"
        Me.RadLabel36.Size = New System.Drawing.Size(112, 18)
        Me.RadLabel36.TabIndex = 43
        Me.RadLabel36.Text = "Defense Damage Rate"
        '
        'spnPlayerDefenseDamageRate
        '
        Me.spnPlayerDefenseDamageRate.DecimalPlaces = 2
        Me.spnPlayerDefenseDamageRate.Location = New System.Drawing.Point(215, 45)
        Me.spnPlayerDefenseDamageRate.Maximum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.spnPlayerDefenseDamageRate.Name = "spnPlayerDefenseDamageRate"
        Me.spnPlayerDefenseDamageRate.Size = New System.Drawing.Size(100, 24)
        Me.spnPlayerDefenseDamageRate.Step = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.spnPlayerDefenseDamageRate.TabIndex = 44
        '
        'RadLabel35
        '
        Me.RadLabel35.Location = New System.Drawing.Point(15, 78)
        Me.RadLabel35.Name = "RadLabel35"
        Me.RadLabel35.Size = New System.Drawing.Size(118, 18)
        Me.RadLabel35.TabIndex = 45
        Me.RadLabel35.Text = "Hunger Decrease Rate"
        '
        'spnPlayerStomachDecreaseRate
        '
        Me.spnPlayerStomachDecreaseRate.DecimalPlaces = 2
        Me.spnPlayerStomachDecreaseRate.Location = New System.Drawing.Point(215, 75)
        Me.spnPlayerStomachDecreaseRate.Maximum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.spnPlayerStomachDecreaseRate.Name = "spnPlayerStomachDecreaseRate"
        Me.spnPlayerStomachDecreaseRate.Size = New System.Drawing.Size(100, 24)
        Me.spnPlayerStomachDecreaseRate.Step = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.spnPlayerStomachDecreaseRate.TabIndex = 46
        '
        'RadLabel38
        '
        Me.RadLabel38.Location = New System.Drawing.Point(15, 108)
        Me.RadLabel38.Name = "RadLabel38"
        Me.RadLabel38.Size = New System.Drawing.Size(123, 18)
        Me.RadLabel38.TabIndex = 47
        Me.RadLabel38.Text = "Stamina Decrease Rate"
        '
        'spnPlayerStaminaDecreaseRate
        '
        Me.spnPlayerStaminaDecreaseRate.DecimalPlaces = 2
        Me.spnPlayerStaminaDecreaseRate.Location = New System.Drawing.Point(215, 105)
        Me.spnPlayerStaminaDecreaseRate.Maximum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.spnPlayerStaminaDecreaseRate.Name = "spnPlayerStaminaDecreaseRate"
        Me.spnPlayerStaminaDecreaseRate.Size = New System.Drawing.Size(100, 24)
        Me.spnPlayerStaminaDecreaseRate.Step = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.spnPlayerStaminaDecreaseRate.TabIndex = 48
        '
        'RadLabel37
        '
        Me.RadLabel37.Location = New System.Drawing.Point(15, 138)
        Me.RadLabel37.Name = "RadLabel37"
        Me.RadLabel37.Size = New System.Drawing.Size(118, 18)
        Me.RadLabel37.TabIndex = 49
        Me.RadLabel37.Text = "HP Regeneration Rate"
        '
        'spnPlayerHPAutoRegenRate
        '
        Me.spnPlayerHPAutoRegenRate.DecimalPlaces = 2
        Me.spnPlayerHPAutoRegenRate.Location = New System.Drawing.Point(215, 135)
        Me.spnPlayerHPAutoRegenRate.Maximum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.spnPlayerHPAutoRegenRate.Name = "spnPlayerHPAutoRegenRate"
        Me.spnPlayerHPAutoRegenRate.Size = New System.Drawing.Size(100, 24)
        Me.spnPlayerHPAutoRegenRate.Step = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.spnPlayerHPAutoRegenRate.TabIndex = 50
        '
        'RadLabel40
        '
        Me.RadLabel40.Location = New System.Drawing.Point(15, 168)
        Me.RadLabel40.Name = "RadLabel40"
        Me.RadLabel40.Size = New System.Drawing.Size(178, 18)
        Me.RadLabel40.TabIndex = 51
        Me.RadLabel40.Text = "HP Regeneration Rate (Sleeping)"
        '
        'spnPlayerSleepingHPAutoRegenRate
        '
        Me.spnPlayerSleepingHPAutoRegenRate.DecimalPlaces = 2
        Me.spnPlayerSleepingHPAutoRegenRate.Location = New System.Drawing.Point(215, 165)
        Me.spnPlayerSleepingHPAutoRegenRate.Maximum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.spnPlayerSleepingHPAutoRegenRate.Name = "spnPlayerSleepingHPAutoRegenRate"
        Me.spnPlayerSleepingHPAutoRegenRate.Size = New System.Drawing.Size(100, 24)
        Me.spnPlayerSleepingHPAutoRegenRate.Step = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.spnPlayerSleepingHPAutoRegenRate.TabIndex = 52
        '
        'RadLabel52
        '
        Me.RadLabel52.Location = New System.Drawing.Point(15, 198)
        Me.RadLabel52.Name = "RadLabel52"
        Me.RadLabel52.Size = New System.Drawing.Size(79, 18)
        Me.RadLabel52.TabIndex = 53
        Me.RadLabel52.Text = "Death Penalty"
        '
        'cmbPlayerDeathPenalty
        '
        Me.cmbPlayerDeathPenalty.DropDownStyle = Telerik.WinControls.RadDropDownStyle.DropDownList
        Me.cmbPlayerDeathPenalty.Location = New System.Drawing.Point(215, 195)
        Me.cmbPlayerDeathPenalty.Name = "cmbPlayerDeathPenalty"
        Me.cmbPlayerDeathPenalty.Size = New System.Drawing.Size(150, 24)
        Me.cmbPlayerDeathPenalty.TabIndex = 54
        RadListDataItem9.Tag = "0"
        RadListDataItem9.Text = "None"
        Me.cmbPlayerDeathPenalty.Items.Add(RadListDataItem9)
        RadListDataItem10.Tag = "1"
        RadListDataItem10.Text = "Item"
        Me.cmbPlayerDeathPenalty.Items.Add(RadListDataItem10)
        RadListDataItem11.Tag = "2"
        RadListDataItem11.Text = "ItemAndEquipment"
        Me.cmbPlayerDeathPenalty.Items.Add(RadListDataItem11)
        RadListDataItem12.Tag = "3"
        RadListDataItem12.Text = "All"
        Me.cmbPlayerDeathPenalty.Items.Add(RadListDataItem12)
        '
        'RadLabel46
        '
        Me.RadLabel46.Location = New System.Drawing.Point(15, 18)
        Me.RadLabel46.Name = "RadLabel46"
        Me.RadLabel46.Size = New System.Drawing.Size(112, 18)
        Me.RadLabel46.TabIndex = 55
        Me.RadLabel46.Text = "Day Time Speed Rate"
        '
        'spnEnvDaytimeSpeedRate
        '
        Me.spnEnvDaytimeSpeedRate.DecimalPlaces = 2
        Me.spnEnvDaytimeSpeedRate.Location = New System.Drawing.Point(215, 15)
        Me.spnEnvDaytimeSpeedRate.Maximum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.spnEnvDaytimeSpeedRate.Name = "spnEnvDaytimeSpeedRate"
        Me.spnEnvDaytimeSpeedRate.Size = New System.Drawing.Size(100, 24)
        Me.spnEnvDaytimeSpeedRate.Step = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.spnEnvDaytimeSpeedRate.TabIndex = 56
        '
        'RadLabel18
        '
        Me.RadLabel18.Location = New System.Drawing.Point(15, 48)
        Me.RadLabel18.Name = "RadLabel18"
        Me.RadLabel18.Size = New System.Drawing.Size(123, 18)
        Me.RadLabel18.TabIndex = 57
        Me.RadLabel18.Text = "Night Time Speed Rate"
        '
        'spnEnvNighttimeSpeedRate
        '
        Me.spnEnvNighttimeSpeedRate.DecimalPlaces = 2
        Me.spnEnvNighttimeSpeedRate.Location = New System.Drawing.Point(215, 45)
        Me.spnEnvNighttimeSpeedRate.Maximum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.spnEnvNighttimeSpeedRate.Name = "spnEnvNighttimeSpeedRate"
        Me.spnEnvNighttimeSpeedRate.Size = New System.Drawing.Size(100, 24)
        Me.spnEnvNighttimeSpeedRate.Step = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.spnEnvNighttimeSpeedRate.TabIndex = 58
        '
        'RadLabel32
        '
        Me.RadLabel32.Location = New System.Drawing.Point(15, 78)
        Me.RadLabel32.Name = "RadLabel32"
        Me.RadLabel32.Size = New System.Drawing.Size(90, 18)
        Me.RadLabel32.TabIndex = 59
        Me.RadLabel32.Text = "Experience Rate"
        '
        'spnEnvExperienceRate
        '
        Me.spnEnvExperienceRate.DecimalPlaces = 2
        Me.spnEnvExperienceRate.Location = New System.Drawing.Point(215, 75)
        Me.spnEnvExperienceRate.Maximum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.spnEnvExperienceRate.Name = "spnEnvExperienceRate"
        Me.spnEnvExperienceRate.Size = New System.Drawing.Size(100, 24)
        Me.spnEnvExperienceRate.Step = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.spnEnvExperienceRate.TabIndex = 60
        '
        'RadLabel31
        '
        Me.RadLabel31.Location = New System.Drawing.Point(15, 108)
        Me.RadLabel31.Name = "RadLabel31"
        Me.RadLabel31.Size = New System.Drawing.Size(96, 18)
        Me.RadLabel31.TabIndex = 61
        Me.RadLabel31.Text = "Pal Capture Rate"
        '
        'spnEnvCaptureRate
        '
        Me.spnEnvCaptureRate.DecimalPlaces = 2
        Me.spnEnvCaptureRate.Location = New System.Drawing.Point(215, 105)
        Me.spnEnvCaptureRate.Maximum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.spnEnvCaptureRate.Name = "spnEnvCaptureRate"
        Me.spnEnvCaptureRate.Size = New System.Drawing.Size(100, 24)
        Me.spnEnvCaptureRate.Step = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.spnEnvCaptureRate.TabIndex = 62
        '
        'RadLabel34
        '
        Me.RadLabel34.Location = New System.Drawing.Point(15, 138)
        Me.RadLabel34.Name = "RadLabel34"
        Me.RadLabel34.Size = New System.Drawing.Size(85, 18)
        Me.RadLabel34.TabIndex = 63
        Me.RadLabel34.Text = "Pal Spawn Rate"
        '
        'spnEnvSpawnRate
        '
        Me.spnEnvSpawnRate.DecimalPlaces = 2
        Me.spnEnvSpawnRate.Location = New System.Drawing.Point(215, 135)
        Me.spnEnvSpawnRate.Maximum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.spnEnvSpawnRate.Name = "spnEnvSpawnRate"
        Me.spnEnvSpawnRate.Size = New System.Drawing.Size(100, 24)
        Me.spnEnvSpawnRate.Step = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.spnEnvSpawnRate.TabIndex = 64
        '
        'RadLabel22
        '
        Me.RadLabel22.Location = New System.Drawing.Point(15, 168)
        Me.RadLabel22.Name = "RadLabel22"
        Me.RadLabel22.Size = New System.Drawing.Size(129, 18)
        Me.RadLabel22.TabIndex = 65
        Me.RadLabel22.Text = "Pal Attack Damage Rate"
        '
        'spnEnvPalAttackDamageRate
        '
        Me.spnEnvPalAttackDamageRate.DecimalPlaces = 2
        Me.spnEnvPalAttackDamageRate.Location = New System.Drawing.Point(215, 165)
        Me.spnEnvPalAttackDamageRate.Maximum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.spnEnvPalAttackDamageRate.Name = "spnEnvPalAttackDamageRate"
        Me.spnEnvPalAttackDamageRate.Size = New System.Drawing.Size(100, 24)
        Me.spnEnvPalAttackDamageRate.Step = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.spnEnvPalAttackDamageRate.TabIndex = 66
        '
        'RadLabel21
        '
        Me.RadLabel21.Location = New System.Drawing.Point(15, 198)
        Me.RadLabel21.Name = "RadLabel21"
        Me.RadLabel21.Size = New System.Drawing.Size(134, 18)
        Me.RadLabel21.TabIndex = 67
        Me.RadLabel21.Text = "Pal Defense Damage Rate"
        '
        'spnEnvPalDefenseDamageRate
        '
        Me.spnEnvPalDefenseDamageRate.DecimalPlaces = 2
        Me.spnEnvPalDefenseDamageRate.Location = New System.Drawing.Point(215, 195)
        Me.spnEnvPalDefenseDamageRate.Maximum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.spnEnvPalDefenseDamageRate.Name = "spnEnvPalDefenseDamageRate"
        Me.spnEnvPalDefenseDamageRate.Size = New System.Drawing.Size(100, 24)
        Me.spnEnvPalDefenseDamageRate.Step = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.spnEnvPalDefenseDamageRate.TabIndex = 68
        '
        'RadLabel39
        '
        Me.RadLabel39.Location = New System.Drawing.Point(370, 18)
        Me.RadLabel39.Name = "RadLabel39"
        Me.RadLabel39.Size = New System.Drawing.Size(140, 18)
        Me.RadLabel39.TabIndex = 69
        Me.RadLabel39.Text = "Pal Hunger Decrease Rate"
        '
        'spnEnvStomachDecreaseRate
        '
        Me.spnEnvStomachDecreaseRate.DecimalPlaces = 2
        Me.spnEnvStomachDecreaseRate.Location = New System.Drawing.Point(570, 15)
        Me.spnEnvStomachDecreaseRate.Maximum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.spnEnvStomachDecreaseRate.Name = "spnEnvStomachDecreaseRate"
        Me.spnEnvStomachDecreaseRate.Size = New System.Drawing.Size(100, 24)
        Me.spnEnvStomachDecreaseRate.Step = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.spnEnvStomachDecreaseRate.TabIndex = 70
        '
        'RadLabel42
        '
        Me.RadLabel42.Location = New System.Drawing.Point(370, 48)
        Me.RadLabel42.Name = "RadLabel42"
        Me.RadLabel42.Size = New System.Drawing.Size(145, 18)
        Me.RadLabel42.TabIndex = 71
        Me.RadLabel42.Text = "Pal Stamina Decrease Rate"
        '
        'spnEnvStaminaDecreaseRate
        '
        Me.spnEnvStaminaDecreaseRate.DecimalPlaces = 2
        Me.spnEnvStaminaDecreaseRate.Location = New System.Drawing.Point(570, 45)
        Me.spnEnvStaminaDecreaseRate.Maximum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.spnEnvStaminaDecreaseRate.Name = "spnEnvStaminaDecreaseRate"
        Me.spnEnvStaminaDecreaseRate.Size = New System.Drawing.Size(100, 24)
        Me.spnEnvStaminaDecreaseRate.Step = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.spnEnvStaminaDecreaseRate.TabIndex = 72
        '
        'RadLabel41
        '
        Me.RadLabel41.Location = New System.Drawing.Point(370, 78)
        Me.RadLabel41.Name = "RadLabel41"
        Me.RadLabel41.Size = New System.Drawing.Size(140, 18)
        Me.RadLabel41.TabIndex = 73
        Me.RadLabel41.Text = "Pal HP Regeneration Rate"
        '
        'spnEnvAutoHPRegenRate
        '
        Me.spnEnvAutoHPRegenRate.DecimalPlaces = 2
        Me.spnEnvAutoHPRegenRate.Location = New System.Drawing.Point(570, 75)
        Me.spnEnvAutoHPRegenRate.Maximum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.spnEnvAutoHPRegenRate.Name = "spnEnvAutoHPRegenRate"
        Me.spnEnvAutoHPRegenRate.Size = New System.Drawing.Size(100, 24)
        Me.spnEnvAutoHPRegenRate.Step = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.spnEnvAutoHPRegenRate.TabIndex = 74
        '
        'RadLabel44
        '
        Me.RadLabel44.Location = New System.Drawing.Point(370, 108)
        Me.RadLabel44.Name = "RadLabel44"
        Me.RadLabel44.Size = New System.Drawing.Size(162, 18)
        Me.RadLabel44.TabIndex = 75
        Me.RadLabel44.Text = "Pal HP Regen Rate (Sleeping)"
        '
        'spnEnvSleepAutoHPRegenRate
        '
        Me.spnEnvSleepAutoHPRegenRate.DecimalPlaces = 2
        Me.spnEnvSleepAutoHPRegenRate.Location = New System.Drawing.Point(570, 105)
        Me.spnEnvSleepAutoHPRegenRate.Maximum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.spnEnvSleepAutoHPRegenRate.Name = "spnEnvSleepAutoHPRegenRate"
        Me.spnEnvSleepAutoHPRegenRate.Size = New System.Drawing.Size(100, 24)
        Me.spnEnvSleepAutoHPRegenRate.Step = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.spnEnvSleepAutoHPRegenRate.TabIndex = 76
        '
        'RadLabel43
        '
        Me.RadLabel43.Location = New System.Drawing.Point(370, 138)
        Me.RadLabel43.Name = "RadLabel43"
        Me.RadLabel43.Size = New System.Drawing.Size(118, 18)
        Me.RadLabel43.TabIndex = 77
        Me.RadLabel43.Text = "Building Damage Rate"
        '
        'spnEnvBuildObjectDamageRate
        '
        Me.spnEnvBuildObjectDamageRate.DecimalPlaces = 2
        Me.spnEnvBuildObjectDamageRate.Location = New System.Drawing.Point(570, 135)
        Me.spnEnvBuildObjectDamageRate.Maximum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.spnEnvBuildObjectDamageRate.Name = "spnEnvBuildObjectDamageRate"
        Me.spnEnvBuildObjectDamageRate.Size = New System.Drawing.Size(100, 24)
        Me.spnEnvBuildObjectDamageRate.Step = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.spnEnvBuildObjectDamageRate.TabIndex = 78
        '
        'RadLabel45
        '
        Me.RadLabel45.Location = New System.Drawing.Point(370, 168)
        Me.RadLabel45.Name = "RadLabel45"
        Me.RadLabel45.Size = New System.Drawing.Size(156, 18)
        Me.RadLabel45.TabIndex = 79
        Me.RadLabel45.Text = "Building Deterioration Rate"
        '
        'spnEnvBuildObjectDeteriorationRate
        '
        Me.spnEnvBuildObjectDeteriorationRate.DecimalPlaces = 2
        Me.spnEnvBuildObjectDeteriorationRate.Location = New System.Drawing.Point(570, 165)
        Me.spnEnvBuildObjectDeteriorationRate.Maximum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.spnEnvBuildObjectDeteriorationRate.Name = "spnEnvBuildObjectDeteriorationRate"
        Me.spnEnvBuildObjectDeteriorationRate.Size = New System.Drawing.Size(100, 24)
        Me.spnEnvBuildObjectDeteriorationRate.Step = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.spnEnvBuildObjectDeteriorationRate.TabIndex = 80
        '
        'RadLabel51
        '
        Me.RadLabel51.Location = New System.Drawing.Point(15, 18)
        Me.RadLabel51.Name = "RadLabel51"
        Me.RadLabel51.Size = New System.Drawing.Size(112, 18)
        Me.RadLabel51.TabIndex = 81
        Me.RadLabel51.Text = "Gathering Drop Rate"
        '
        'spnGen1CollectionDropRate
        '
        Me.spnGen1CollectionDropRate.DecimalPlaces = 2
        Me.spnGen1CollectionDropRate.Location = New System.Drawing.Point(215, 15)
        Me.spnGen1CollectionDropRate.Maximum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.spnGen1CollectionDropRate.Name = "spnGen1CollectionDropRate"
        Me.spnGen1CollectionDropRate.Size = New System.Drawing.Size(100, 24)
        Me.spnGen1CollectionDropRate.Step = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.spnGen1CollectionDropRate.TabIndex = 82
        '
        'RadLabel50
        '
        Me.RadLabel50.Location = New System.Drawing.Point(15, 48)
        Me.RadLabel50.Name = "RadLabel50"
        Me.RadLabel50.Size = New System.Drawing.Size(145, 18)
        Me.RadLabel50.TabIndex = 83
        Me.RadLabel50.Text = "Gatherable Object HP Rate"
        '
        'spnGen1CollectionObjectHPRate
        '
        Me.spnGen1CollectionObjectHPRate.DecimalPlaces = 2
        Me.spnGen1CollectionObjectHPRate.Location = New System.Drawing.Point(215, 45)
        Me.spnGen1CollectionObjectHPRate.Maximum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.spnGen1CollectionObjectHPRate.Name = "spnGen1CollectionObjectHPRate"
        Me.spnGen1CollectionObjectHPRate.Size = New System.Drawing.Size(100, 24)
        Me.spnGen1CollectionObjectHPRate.Step = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.spnGen1CollectionObjectHPRate.TabIndex = 84
        '
        'RadLabel49
        '
        Me.RadLabel49.Location = New System.Drawing.Point(15, 78)
        Me.RadLabel49.Name = "RadLabel49"
        Me.RadLabel49.Size = New System.Drawing.Size(134, 18)
        Me.RadLabel49.TabIndex = 85
        Me.RadLabel49.Text = "Gatherable Respawn Rate"
        '
        'spnGen1CollectionObjectRespawnRate
        '
        Me.spnGen1CollectionObjectRespawnRate.DecimalPlaces = 2
        Me.spnGen1CollectionObjectRespawnRate.Location = New System.Drawing.Point(215, 75)
        Me.spnGen1CollectionObjectRespawnRate.Maximum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.spnGen1CollectionObjectRespawnRate.Name = "spnGen1CollectionObjectRespawnRate"
        Me.spnGen1CollectionObjectRespawnRate.Size = New System.Drawing.Size(100, 24)
        Me.spnGen1CollectionObjectRespawnRate.Step = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.spnGen1CollectionObjectRespawnRate.TabIndex = 86
        '
        'RadLabel48
        '
        Me.RadLabel48.Location = New System.Drawing.Point(15, 108)
        Me.RadLabel48.Name = "RadLabel48"
        Me.RadLabel48.Size = New System.Drawing.Size(118, 18)
        Me.RadLabel48.TabIndex = 87
        Me.RadLabel48.Text = "Enemy Item Drop Rate"
        '
        'spnGen1EnemyDropItemRate
        '
        Me.spnGen1EnemyDropItemRate.DecimalPlaces = 2
        Me.spnGen1EnemyDropItemRate.Location = New System.Drawing.Point(215, 105)
        Me.spnGen1EnemyDropItemRate.Maximum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.spnGen1EnemyDropItemRate.Name = "spnGen1EnemyDropItemRate"
        Me.spnGen1EnemyDropItemRate.Size = New System.Drawing.Size(100, 24)
        Me.spnGen1EnemyDropItemRate.Step = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.spnGen1EnemyDropItemRate.TabIndex = 88
        '
        'RadLabel61
        '
        Me.RadLabel61.Location = New System.Drawing.Point(15, 138)
        Me.RadLabel61.Name = "RadLabel61"
        Me.RadLabel61.Size = New System.Drawing.Size(90, 18)
        Me.RadLabel61.TabIndex = 89
        Me.RadLabel61.Text = "Work Speed Rate"
        '
        'spnGen1WorkSpeedRate
        '
        Me.spnGen1WorkSpeedRate.DecimalPlaces = 2
        Me.spnGen1WorkSpeedRate.Location = New System.Drawing.Point(215, 135)
        Me.spnGen1WorkSpeedRate.Maximum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.spnGen1WorkSpeedRate.Name = "spnGen1WorkSpeedRate"
        Me.spnGen1WorkSpeedRate.Size = New System.Drawing.Size(100, 24)
        Me.spnGen1WorkSpeedRate.Step = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.spnGen1WorkSpeedRate.TabIndex = 90
        '
        'RadLabel58
        '
        Me.RadLabel58.Location = New System.Drawing.Point(15, 168)
        Me.RadLabel58.Name = "RadLabel58"
        Me.RadLabel58.Size = New System.Drawing.Size(145, 18)
        Me.RadLabel58.TabIndex = 91
        Me.RadLabel58.Text = "Egg Hatching Time (Hours)"
        '
        'spnGen1DefaultEggHatchTime
        '
        Me.spnGen1DefaultEggHatchTime.DecimalPlaces = 1
        Me.spnGen1DefaultEggHatchTime.Location = New System.Drawing.Point(215, 165)
        Me.spnGen1DefaultEggHatchTime.Maximum = New Decimal(New Integer() {240, 0, 0, 0})
        Me.spnGen1DefaultEggHatchTime.Name = "spnGen1DefaultEggHatchTime"
        Me.spnGen1DefaultEggHatchTime.Size = New System.Drawing.Size(100, 24)
        Me.spnGen1DefaultEggHatchTime.TabIndex = 92
        '
        'RadLabel59
        '
        Me.RadLabel59.Location = New System.Drawing.Point(15, 198)
        Me.RadLabel59.Name = "RadLabel59"
        Me.RadLabel59.Size = New System.Drawing.Size(123, 18)
        Me.RadLabel59.TabIndex = 93
        Me.RadLabel59.Text = "Max Players per Guild"
        '
        'spnGen1MaxPlayersPerGuild
        '
        Me.spnGen1MaxPlayersPerGuild.Location = New System.Drawing.Point(215, 195)
        Me.spnGen1MaxPlayersPerGuild.Maximum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.spnGen1MaxPlayersPerGuild.Name = "spnGen1MaxPlayersPerGuild"
        Me.spnGen1MaxPlayersPerGuild.Size = New System.Drawing.Size(100, 24)
        Me.spnGen1MaxPlayersPerGuild.TabIndex = 94
        '
        'RadLabel60
        '
        Me.RadLabel60.Location = New System.Drawing.Point(15, 228)
        Me.RadLabel60.Name = "RadLabel60"
        Me.RadLabel60.Size = New System.Drawing.Size(145, 18)
        Me.RadLabel60.TabIndex = 95
        Me.RadLabel60.Text = "Guild Reset After (Hours)"
        '
        'spnGen1DeleteGuildsAfterHours
        '
        Me.spnGen1DeleteGuildsAfterHours.Location = New System.Drawing.Point(215, 225)
        Me.spnGen1DeleteGuildsAfterHours.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.spnGen1DeleteGuildsAfterHours.Name = "spnGen1DeleteGuildsAfterHours"
        Me.spnGen1DeleteGuildsAfterHours.Size = New System.Drawing.Size(100, 24)
        Me.spnGen1DeleteGuildsAfterHours.TabIndex = 96
        '
        'RadLabel56
        '
        Me.RadLabel56.Location = New System.Drawing.Point(370, 18)
        Me.RadLabel56.Name = "RadLabel56"
        Me.RadLabel56.Size = New System.Drawing.Size(101, 18)
        Me.RadLabel56.TabIndex = 97
        Me.RadLabel56.Text = "Max Dropped Items"
        '
        'spnGen1DroppedItemsMax
        '
        Me.spnGen1DroppedItemsMax.Location = New System.Drawing.Point(570, 15)
        Me.spnGen1DroppedItemsMax.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.spnGen1DroppedItemsMax.Name = "spnGen1DroppedItemsMax"
        Me.spnGen1DroppedItemsMax.Size = New System.Drawing.Size(100, 24)
        Me.spnGen1DroppedItemsMax.TabIndex = 98
        '
        'RadLabel55
        '
        Me.RadLabel55.Location = New System.Drawing.Point(370, 48)
        Me.RadLabel55.Name = "RadLabel55"
        Me.RadLabel55.Size = New System.Drawing.Size(140, 18)
        Me.RadLabel55.TabIndex = 99
        Me.RadLabel55.Text = "Max Dropped Items (UNKO)"
        '
        'spnGen1DroppedItemsMaxUNKO
        '
        Me.spnGen1DroppedItemsMaxUNKO.Location = New System.Drawing.Point(570, 45)
        Me.spnGen1DroppedItemsMaxUNKO.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.spnGen1DroppedItemsMaxUNKO.Name = "spnGen1DroppedItemsMaxUNKO"
        Me.spnGen1DroppedItemsMaxUNKO.Size = New System.Drawing.Size(100, 24)
        Me.spnGen1DroppedItemsMaxUNKO.TabIndex = 100
        '
        'RadLabel54
        '
        Me.RadLabel54.Location = New System.Drawing.Point(370, 78)
        Me.RadLabel54.Name = "RadLabel54"
        Me.RadLabel54.Size = New System.Drawing.Size(85, 18)
        Me.RadLabel54.TabIndex = 101
        Me.RadLabel54.Text = "Max Base Camps"
        '
        'spnGen1BasecampMax
        '
        Me.spnGen1BasecampMax.Location = New System.Drawing.Point(570, 75)
        Me.spnGen1BasecampMax.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.spnGen1BasecampMax.Name = "spnGen1BasecampMax"
        Me.spnGen1BasecampMax.Size = New System.Drawing.Size(100, 24)
        Me.spnGen1BasecampMax.TabIndex = 102
        '
        'RadLabel53
        '
        Me.RadLabel53.Location = New System.Drawing.Point(370, 108)
        Me.RadLabel53.Name = "RadLabel53"
        Me.RadLabel53.Size = New System.Drawing.Size(145, 18)
        Me.RadLabel53.TabIndex = 103
        Me.RadLabel53.Text = "Max Workers per Base Camp"
        '
        'spnGen1BasecampWorkerMax
        '
        Me.spnGen1BasecampWorkerMax.Location = New System.Drawing.Point(570, 105)
        Me.spnGen1BasecampWorkerMax.Maximum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.spnGen1BasecampWorkerMax.Name = "spnGen1BasecampWorkerMax"
        Me.spnGen1BasecampWorkerMax.Size = New System.Drawing.Size(100, 24)
        Me.spnGen1BasecampWorkerMax.TabIndex = 104
        '
        'RadLabel57
        '
        Me.RadLabel57.Location = New System.Drawing.Point(370, 138)
        Me.RadLabel57.Name = "RadLabel57"
        Me.RadLabel57.Size = New System.Drawing.Size(167, 18)
        Me.RadLabel57.TabIndex = 105
        Me.RadLabel57.Text = "Dropped Item Lifetime (Hours)"
        '
        'spnGen1DroppedItemAliveMaxHours
        '
        Me.spnGen1DroppedItemAliveMaxHours.Location = New System.Drawing.Point(570, 135)
        Me.spnGen1DroppedItemAliveMaxHours.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.spnGen1DroppedItemAliveMaxHours.Name = "spnGen1DroppedItemAliveMaxHours"
        Me.spnGen1DroppedItemAliveMaxHours.Size = New System.Drawing.Size(100, 24)
        Me.spnGen1DroppedItemAliveMaxHours.TabIndex = 106
        '
        'chkGen1PvPDamage
        '
        Me.chkGen1PvPDamage.Location = New System.Drawing.Point(370, 168)
        Me.chkGen1PvPDamage.Name = "chkGen1PvPDamage"
        Me.chkGen1PvPDamage.Size = New System.Drawing.Size(173, 18)
        Me.chkGen1PvPDamage.TabIndex = 107
        Me.chkGen1PvPDamage.Text = "Player vs Player Damage"
        '
        'chkGen1FriendlyFire
        '
        Me.chkGen1FriendlyFire.Location = New System.Drawing.Point(370, 198)
        Me.chkGen1FriendlyFire.Name = "chkGen1FriendlyFire"
        Me.chkGen1FriendlyFire.Size = New System.Drawing.Size(108, 18)
        Me.chkGen1FriendlyFire.TabIndex = 108
        Me.chkGen1FriendlyFire.Text = "Friendly Fire"
        '
        'chkGen1InvaderEnemy
        '
        Me.chkGen1InvaderEnemy.Location = New System.Drawing.Point(370, 228)
        Me.chkGen1InvaderEnemy.Name = "chkGen1InvaderEnemy"
        Me.chkGen1InvaderEnemy.Size = New System.Drawing.Size(128, 18)
        Me.chkGen1InvaderEnemy.TabIndex = 109
        Me.chkGen1InvaderEnemy.Text = "Invading Enemies"
        '
        'chkGen1ActiveUNKO
        '
        Me.chkGen1ActiveUNKO.Location = New System.Drawing.Point(370, 258)
        Me.chkGen1ActiveUNKO.Name = "chkGen1ActiveUNKO"
        Me.chkGen1ActiveUNKO.Size = New System.Drawing.Size(95, 18)
        Me.chkGen1ActiveUNKO.TabIndex = 110
        Me.chkGen1ActiveUNKO.Text = "Active UNKO"
        '
        'chkGen1ControllerAimAssist
        '
        Me.chkGen1ControllerAimAssist.Location = New System.Drawing.Point(370, 288)
        Me.chkGen1ControllerAimAssist.Name = "chkGen1ControllerAimAssist"
        Me.chkGen1ControllerAimAssist.Size = New System.Drawing.Size(160, 18)
        Me.chkGen1ControllerAimAssist.TabIndex = 111
        Me.chkGen1ControllerAimAssist.Text = "Controller Aim Assist"
        '
        'chkGen1KeyboardAimAssist
        '
        Me.chkGen1KeyboardAimAssist.Location = New System.Drawing.Point(370, 318)
        Me.chkGen1KeyboardAimAssist.Name = "chkGen1KeyboardAimAssist"
        Me.chkGen1KeyboardAimAssist.Size = New System.Drawing.Size(147, 18)
        Me.chkGen1KeyboardAimAssist.TabIndex = 112
        Me.chkGen1KeyboardAimAssist.Text = "Keyboard Aim Assist"
        '
        'chkGen1DeleteGuildsIfNoPlayersOnline
        '
        Me.chkGen1DeleteGuildsIfNoPlayersOnline.Location = New System.Drawing.Point(370, 348)
        Me.chkGen1DeleteGuildsIfNoPlayersOnline.Name = "chkGen1DeleteGuildsIfNoPlayersOnline"
        Me.chkGen1DeleteGuildsIfNoPlayersOnline.Size = New System.Drawing.Size(251, 18)
        Me.chkGen1DeleteGuildsIfNoPlayersOnline.TabIndex = 113
        Me.chkGen1DeleteGuildsIfNoPlayersOnline.Text = "Reset Guilds With No Players Online"
        '
        'chkGen2IsMultiplayer
        '
        Me.chkGen2IsMultiplayer.Location = New System.Drawing.Point(15, 18)
        Me.chkGen2IsMultiplayer.Name = "chkGen2IsMultiplayer"
        Me.chkGen2IsMultiplayer.Size = New System.Drawing.Size(95, 18)
        Me.chkGen2IsMultiplayer.TabIndex = 114
        Me.chkGen2IsMultiplayer.Text = "Multiplayer"
        '
        'chkGen2IsPvP
        '
        Me.chkGen2IsPvP.Location = New System.Drawing.Point(15, 48)
        Me.chkGen2IsPvP.Name = "chkGen2IsPvP"
        Me.chkGen2IsPvP.Size = New System.Drawing.Size(128, 18)
        Me.chkGen2IsPvP.TabIndex = 115
        Me.chkGen2IsPvP.Text = "Player vs Player"
        '
        'chkGen2CanPickUpOtherGuildPenaltyDrops
        '
        Me.chkGen2CanPickUpOtherGuildPenaltyDrops.Location = New System.Drawing.Point(15, 78)
        Me.chkGen2CanPickUpOtherGuildPenaltyDrops.Name = "chkGen2CanPickUpOtherGuildPenaltyDrops"
        Me.chkGen2CanPickUpOtherGuildPenaltyDrops.Size = New System.Drawing.Size(264, 18)
        Me.chkGen2CanPickUpOtherGuildPenaltyDrops.TabIndex = 116
        Me.chkGen2CanPickUpOtherGuildPenaltyDrops.Text = "Can Pick Up Other Guilds' Death Drops"
        '
        'chkGen2NonLoginPenalty
        '
        Me.chkGen2NonLoginPenalty.Location = New System.Drawing.Point(15, 108)
        Me.chkGen2NonLoginPenalty.Name = "chkGen2NonLoginPenalty"
        Me.chkGen2NonLoginPenalty.Size = New System.Drawing.Size(134, 18)
        Me.chkGen2NonLoginPenalty.TabIndex = 117
        Me.chkGen2NonLoginPenalty.Text = "Non-Login Penalty"
        '
        'chkGen2FastTravel
        '
        Me.chkGen2FastTravel.Location = New System.Drawing.Point(15, 138)
        Me.chkGen2FastTravel.Name = "chkGen2FastTravel"
        Me.chkGen2FastTravel.Size = New System.Drawing.Size(95, 18)
        Me.chkGen2FastTravel.TabIndex = 118
        Me.chkGen2FastTravel.Text = "Fast Travel"
        '
        'chkGen2AllowSelectStartingLocation
        '
        Me.chkGen2AllowSelectStartingLocation.Location = New System.Drawing.Point(15, 168)
        Me.chkGen2AllowSelectStartingLocation.Name = "chkGen2AllowSelectStartingLocation"
        Me.chkGen2AllowSelectStartingLocation.Size = New System.Drawing.Size(206, 18)
        Me.chkGen2AllowSelectStartingLocation.TabIndex = 119
        Me.chkGen2AllowSelectStartingLocation.Text = "Choose Start Location on Map"
        '
        'chkGen2PlayersRemainInWorldOnLogout
        '
        Me.chkGen2PlayersRemainInWorldOnLogout.Location = New System.Drawing.Point(15, 198)
        Me.chkGen2PlayersRemainInWorldOnLogout.Name = "chkGen2PlayersRemainInWorldOnLogout"
        Me.chkGen2PlayersRemainInWorldOnLogout.Size = New System.Drawing.Size(245, 18)
        Me.chkGen2PlayersRemainInWorldOnLogout.TabIndex = 120
        Me.chkGen2PlayersRemainInWorldOnLogout.Text = "Players Stay in World After Logout"
        '
        'chkGen2DefenseOtherGuildPlayers
        '
        Me.chkGen2DefenseOtherGuildPlayers.Location = New System.Drawing.Point(15, 228)
        Me.chkGen2DefenseOtherGuildPlayers.Name = "chkGen2DefenseOtherGuildPlayers"
        Me.chkGen2DefenseOtherGuildPlayers.Size = New System.Drawing.Size(297, 18)
        Me.chkGen2DefenseOtherGuildPlayers.TabIndex = 121
        Me.chkGen2DefenseOtherGuildPlayers.Text = "Base Defense Against Other Guilds' Players"
        '
        'chkGen2UseAuth
        '
        Me.chkGen2UseAuth.Location = New System.Drawing.Point(15, 258)
        Me.chkGen2UseAuth.Name = "chkGen2UseAuth"
        Me.chkGen2UseAuth.Size = New System.Drawing.Size(141, 18)
        Me.chkGen2UseAuth.TabIndex = 122
        Me.chkGen2UseAuth.Text = "Use Authentication"
        '
        'RadLabel63
        '
        Me.RadLabel63.Location = New System.Drawing.Point(15, 288)
        Me.RadLabel63.Name = "RadLabel63"
        Me.RadLabel63.Size = New System.Drawing.Size(74, 18)
        Me.RadLabel63.TabIndex = 123
        Me.RadLabel63.Text = "Ban List URL"
        '
        'txtGen2BanlistURL
        '
        Me.txtGen2BanlistURL.Location = New System.Drawing.Point(215, 285)
        Me.txtGen2BanlistURL.Name = "txtGen2BanlistURL"
        Me.txtGen2BanlistURL.Size = New System.Drawing.Size(450, 24)
        Me.txtGen2BanlistURL.TabIndex = 124
        '
        'chkKeepAlive
        '
        Me.chkKeepAlive.Location = New System.Drawing.Point(15, 18)
        Me.chkKeepAlive.Name = "chkKeepAlive"
        Me.chkKeepAlive.Size = New System.Drawing.Size(134, 18)
        Me.chkKeepAlive.TabIndex = 125
        Me.chkKeepAlive.Text = "Keep Server Alive"
        '
        'RadLabel13
        '
        Me.RadLabel13.Location = New System.Drawing.Point(15, 48)
        Me.RadLabel13.Name = "RadLabel13"
        Me.RadLabel13.Size = New System.Drawing.Size(173, 18)
        Me.RadLabel13.TabIndex = 126
        Me.RadLabel13.Text = "Restart Every (Hours, 0 = Off)"
        '
        'spnRestartHours
        '
        Me.spnRestartHours.Location = New System.Drawing.Point(215, 45)
        Me.spnRestartHours.Maximum = New Decimal(New Integer() {168, 0, 0, 0})
        Me.spnRestartHours.Name = "spnRestartHours"
        Me.spnRestartHours.Size = New System.Drawing.Size(100, 24)
        Me.spnRestartHours.TabIndex = 127
        '
        'RadLabel15
        '
        Me.RadLabel15.Location = New System.Drawing.Point(15, 78)
        Me.RadLabel15.Name = "RadLabel15"
        Me.RadLabel15.Size = New System.Drawing.Size(140, 18)
        Me.RadLabel15.TabIndex = 128
        Me.RadLabel15.Text = "Shutdown Delay (Seconds)"
        '
        'spnShutdownDelaySeconds
        '
        Me.spnShutdownDelaySeconds.Location = New System.Drawing.Point(215, 75)
        Me.spnShutdownDelaySeconds.Maximum = New Decimal(New Integer() {3600, 0, 0, 0})
        Me.spnShutdownDelaySeconds.Name = "spnShutdownDelaySeconds"
        Me.spnShutdownDelaySeconds.Size = New System.Drawing.Size(100, 24)
        Me.spnShutdownDelaySeconds.TabIndex = 129
        '
        'RadLabel66
        '
        Me.RadLabel66.Location = New System.Drawing.Point(15, 108)
        Me.RadLabel66.Name = "RadLabel66"
        Me.RadLabel66.Size = New System.Drawing.Size(167, 18)
        Me.RadLabel66.TabIndex = 130
        Me.RadLabel66.Text = "Player List Refresh (Seconds)"
        '
        'spnPALAQueryPlayerListInterval
        '
        Me.spnPALAQueryPlayerListInterval.Location = New System.Drawing.Point(215, 105)
        Me.spnPALAQueryPlayerListInterval.Maximum = New Decimal(New Integer() {3600, 0, 0, 0})
        Me.spnPALAQueryPlayerListInterval.Name = "spnPALAQueryPlayerListInterval"
        Me.spnPALAQueryPlayerListInterval.Size = New System.Drawing.Size(100, 24)
        Me.spnPALAQueryPlayerListInterval.TabIndex = 131
        '
        'chkAutoRestartOnStop
        '
        Me.chkAutoRestartOnStop.Location = New System.Drawing.Point(370, 18)
        Me.chkAutoRestartOnStop.Name = "chkAutoRestartOnStop"
        Me.chkAutoRestartOnStop.Size = New System.Drawing.Size(245, 18)
        Me.chkAutoRestartOnStop.TabIndex = 132
        Me.chkAutoRestartOnStop.Text = "Restart Server After a Manual Stop"
        '
        'chkCommunityServer
        '
        Me.chkCommunityServer.Location = New System.Drawing.Point(370, 48)
        Me.chkCommunityServer.Name = "chkCommunityServer"
        Me.chkCommunityServer.Size = New System.Drawing.Size(128, 18)
        Me.chkCommunityServer.TabIndex = 133
        Me.chkCommunityServer.Text = "Community Server"
        '
        'chkPALAClearCacheOnStartup
        '
        Me.chkPALAClearCacheOnStartup.Location = New System.Drawing.Point(370, 78)
        Me.chkPALAClearCacheOnStartup.Name = "chkPALAClearCacheOnStartup"
        Me.chkPALAClearCacheOnStartup.Size = New System.Drawing.Size(167, 18)
        Me.chkPALAClearCacheOnStartup.TabIndex = 134
        Me.chkPALAClearCacheOnStartup.Text = "Clear Cache on Startup"
        '
        'chkPALAStartMinimized
        '
        Me.chkPALAStartMinimized.Location = New System.Drawing.Point(370, 108)
        Me.chkPALAStartMinimized.Name = "chkPALAStartMinimized"
        Me.chkPALAStartMinimized.Size = New System.Drawing.Size(186, 18)
        Me.chkPALAStartMinimized.TabIndex = 135
        Me.chkPALAStartMinimized.Text = "Start PAL Admin Minimized"
        '
        'chkPALAMinimizeServerOnStartup
        '
        Me.chkPALAMinimizeServerOnStartup.Location = New System.Drawing.Point(370, 138)
        Me.chkPALAMinimizeServerOnStartup.Name = "chkPALAMinimizeServerOnStartup"
        Me.chkPALAMinimizeServerOnStartup.Size = New System.Drawing.Size(238, 18)
        Me.chkPALAMinimizeServerOnStartup.TabIndex = 136
        Me.chkPALAMinimizeServerOnStartup.Text = "Minimize Server Window on Startup"
        '
        'chkCheckForServerUpdatesOnStart
        '
        Me.chkCheckForServerUpdatesOnStart.Location = New System.Drawing.Point(370, 168)
        Me.chkCheckForServerUpdatesOnStart.Name = "chkCheckForServerUpdatesOnStart"
        Me.chkCheckForServerUpdatesOnStart.Size = New System.Drawing.Size(238, 18)
        Me.chkCheckForServerUpdatesOnStart.TabIndex = 137
        Me.chkCheckForServerUpdatesOnStart.Text = "Check for Server Updates on Start"
        '
        'RadLabel11
        '
        Me.RadLabel11.Location = New System.Drawing.Point(15, 198)
        Me.RadLabel11.Name = "RadLabel11"
        Me.RadLabel11.Size = New System.Drawing.Size(96, 18)
        Me.RadLabel11.TabIndex = 138
        Me.RadLabel11.Text = "Shutdown Message"
        '
        'txtShutdownMessage
        '
        Me.txtShutdownMessage.Location = New System.Drawing.Point(215, 195)
        Me.txtShutdownMessage.Name = "txtShutdownMessage"
        Me.txtShutdownMessage.Size = New System.Drawing.Size(480, 24)
        Me.txtShutdownMessage.TabIndex = 139
        '
        'RadLabel19
        '
        Me.RadLabel19.Location = New System.Drawing.Point(15, 228)
        Me.RadLabel19.Name = "RadLabel19"
        Me.RadLabel19.Size = New System.Drawing.Size(129, 18)
        Me.RadLabel19.TabIndex = 140
        Me.RadLabel19.Text = "Shutdown Abort Message"
        '
        'txtShutdownAbortMessage
        '
        Me.txtShutdownAbortMessage.Location = New System.Drawing.Point(215, 225)
        Me.txtShutdownAbortMessage.Name = "txtShutdownAbortMessage"
        Me.txtShutdownAbortMessage.Size = New System.Drawing.Size(480, 24)
        Me.txtShutdownAbortMessage.TabIndex = 141
        '
        'RadLabel67
        '
        Me.RadLabel67.Location = New System.Drawing.Point(15, 258)
        Me.RadLabel67.Name = "RadLabel67"
        Me.RadLabel67.Size = New System.Drawing.Size(101, 18)
        Me.RadLabel67.TabIndex = 142
        Me.RadLabel67.Text = "Server Executable"
        '
        'txtServerExecutable
        '
        Me.txtServerExecutable.Location = New System.Drawing.Point(215, 255)
        Me.txtServerExecutable.Name = "txtServerExecutable"
        Me.txtServerExecutable.Size = New System.Drawing.Size(480, 24)
        Me.txtServerExecutable.TabIndex = 143
        '
        'RadLabel27
        '
        Me.RadLabel27.Location = New System.Drawing.Point(15, 288)
        Me.RadLabel27.Name = "RadLabel27"
        Me.RadLabel27.Size = New System.Drawing.Size(101, 18)
        Me.RadLabel27.TabIndex = 144
        Me.RadLabel27.Text = "Startup Arguments"
        '
        'txtStartupArguments
        '
        Me.txtStartupArguments.Location = New System.Drawing.Point(215, 285)
        Me.txtStartupArguments.Name = "txtStartupArguments"
        Me.txtStartupArguments.Size = New System.Drawing.Size(480, 24)
        Me.txtStartupArguments.TabIndex = 145
        '
        'RadLabel65
        '
        Me.RadLabel65.Location = New System.Drawing.Point(15, 318)
        Me.RadLabel65.Name = "RadLabel65"
        Me.RadLabel65.Size = New System.Drawing.Size(123, 18)
        Me.RadLabel65.TabIndex = 146
        Me.RadLabel65.Text = "Server Install Folder"
        '
        'txtInstallFolder
        '
        Me.txtInstallFolder.Location = New System.Drawing.Point(215, 315)
        Me.txtInstallFolder.Name = "txtInstallFolder"
        Me.txtInstallFolder.Size = New System.Drawing.Size(440, 24)
        Me.txtInstallFolder.TabIndex = 147
        '
        'btnSetInstallFolder
        '
        Me.btnSetInstallFolder.Location = New System.Drawing.Point(663, 315)
        Me.btnSetInstallFolder.Name = "btnSetInstallFolder"
        Me.btnSetInstallFolder.Size = New System.Drawing.Size(32, 24)
        Me.btnSetInstallFolder.TabIndex = 148
        Me.btnSetInstallFolder.Text = "..."
        '
        'RadLabel2
        '
        Me.RadLabel2.Location = New System.Drawing.Point(15, 348)
        Me.RadLabel2.Name = "RadLabel2"
        Me.RadLabel2.Size = New System.Drawing.Size(112, 18)
        Me.RadLabel2.TabIndex = 149
        Me.RadLabel2.Text = "Discord Webhook URL"
        '
        'txtDiscordWebhookURL
        '
        Me.txtDiscordWebhookURL.Location = New System.Drawing.Point(215, 345)
        Me.txtDiscordWebhookURL.Name = "txtDiscordWebhookURL"
        Me.txtDiscordWebhookURL.Size = New System.Drawing.Size(480, 24)
        Me.txtDiscordWebhookURL.TabIndex = 150
        '
        'FrmServerSettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(960, 480)
        Me.Controls.Add(Me.pvSettings)
        Me.Controls.Add(Me.cbarSettings)
        Me.Name = "FrmServerSettings"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Server Settings"
        CType(Me.cbarSettings, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pvSettings, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pvSettings.ResumeLayout(False)
        Me.pvSettings.PerformLayout()
        Me.pvpPrimary.ResumeLayout(False)
        Me.pvpPrimary.PerformLayout()
        Me.pvpRCON.ResumeLayout(False)
        Me.pvpRCON.PerformLayout()
        Me.pvpHostingType.ResumeLayout(False)
        Me.pvpHostingType.PerformLayout()
        Me.pvpPlayer.ResumeLayout(False)
        Me.pvpPlayer.PerformLayout()
        Me.pvpEnvironment.ResumeLayout(False)
        Me.pvpEnvironment.PerformLayout()
        Me.pvpGeneral1.ResumeLayout(False)
        Me.pvpGeneral1.PerformLayout()
        Me.pvpGeneral2.ResumeLayout(False)
        Me.pvpGeneral2.PerformLayout()
        Me.pvpPalaConfig.ResumeLayout(False)
        Me.pvpPalaConfig.PerformLayout()
        CType(Me.RadLabel4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtServerName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtServerDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPublicIP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPublicPort, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtServerPassword, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnToggleShowPassword, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spnMaxPlayers, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spnMaxCoOpPlayers, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbPrimaryDifficulty, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel64, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbPrimaryServerRegion, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkEnableRCON, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRconPort, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAdminPassword, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnToggleShowAdminPassword, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rdoHostedSelf, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rdoHostedPingPerfect, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rdoHostedOther, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RadGroupBox1.ResumeLayout(False)
        Me.RadGroupBox1.PerformLayout()
        CType(Me.RadLabel98, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGameHostHost, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel99, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGameHostPort, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel100, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGameHostUsername, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel102, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGameHostPassword, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel103, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGameHostFolder, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnGameHostTest, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spnPlayerAttackDamageRate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spnPlayerDefenseDamageRate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spnPlayerStomachDecreaseRate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel38, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spnPlayerStaminaDecreaseRate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel37, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spnPlayerHPAutoRegenRate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel40, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spnPlayerSleepingHPAutoRegenRate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel52, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbPlayerDeathPenalty, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel46, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spnEnvDaytimeSpeedRate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spnEnvNighttimeSpeedRate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spnEnvExperienceRate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spnEnvCaptureRate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spnEnvSpawnRate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spnEnvPalAttackDamageRate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spnEnvPalDefenseDamageRate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel39, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spnEnvStomachDecreaseRate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel42, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spnEnvStaminaDecreaseRate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel41, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spnEnvAutoHPRegenRate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel44, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spnEnvSleepAutoHPRegenRate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel43, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spnEnvBuildObjectDamageRate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel45, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spnEnvBuildObjectDeteriorationRate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel51, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spnGen1CollectionDropRate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel50, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spnGen1CollectionObjectHPRate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel49, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spnGen1CollectionObjectRespawnRate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel48, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spnGen1EnemyDropItemRate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel61, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spnGen1WorkSpeedRate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel58, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spnGen1DefaultEggHatchTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel59, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spnGen1MaxPlayersPerGuild, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel60, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spnGen1DeleteGuildsAfterHours, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel56, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spnGen1DroppedItemsMax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel55, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spnGen1DroppedItemsMaxUNKO, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel54, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spnGen1BasecampMax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel53, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spnGen1BasecampWorkerMax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel57, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spnGen1DroppedItemAliveMaxHours, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkGen1PvPDamage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkGen1FriendlyFire, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkGen1InvaderEnemy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkGen1ActiveUNKO, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkGen1ControllerAimAssist, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkGen1KeyboardAimAssist, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkGen1DeleteGuildsIfNoPlayersOnline, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkGen2IsMultiplayer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkGen2IsPvP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkGen2CanPickUpOtherGuildPenaltyDrops, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkGen2NonLoginPenalty, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkGen2FastTravel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkGen2AllowSelectStartingLocation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkGen2PlayersRemainInWorldOnLogout, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkGen2DefenseOtherGuildPlayers, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkGen2UseAuth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel63, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGen2BanlistURL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkKeepAlive, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spnRestartHours, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spnShutdownDelaySeconds, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel66, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spnPALAQueryPlayerListInterval, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAutoRestartOnStop, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCommunityServer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPALAClearCacheOnStartup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPALAStartMinimized, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPALAMinimizeServerOnStartup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCheckForServerUpdatesOnStart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShutdownMessage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShutdownAbortMessage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel67, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtServerExecutable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtStartupArguments, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel65, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtInstallFolder, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnSetInstallFolder, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDiscordWebhookURL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents RadLabel9 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel10 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel8 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel5 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtPublicIP As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents txtPublicPort As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents txtServerOwner As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents txtServerPassword As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents chkEnableRCON As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents txtServerName As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents RadLabel4 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents chkCommunityServer As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents ttMain As ToolTip
    Friend WithEvents cbarSettings As Telerik.WinControls.UI.RadCommandBar
    Friend WithEvents CommandBarRowElement1 As Telerik.WinControls.UI.CommandBarRowElement
    Friend WithEvents cbarSettingsStripMain As Telerik.WinControls.UI.CommandBarStripElement
    Friend WithEvents cbarSettingsSave As Telerik.WinControls.UI.CommandBarButton
    Friend WithEvents cbarSettingsReload As Telerik.WinControls.UI.CommandBarButton
    Friend WithEvents RadLabel101 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadPanel17 As Telerik.WinControls.UI.RadPanel
    Friend WithEvents lblFindSteamID As Label
    Friend WithEvents btnToggleShowPassword As Telerik.WinControls.UI.RadButton
    Friend WithEvents RadLabel14 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents DocumentContainer1 As Telerik.WinControls.UI.Docking.DocumentContainer
    Friend WithEvents pvSettings As Telerik.WinControls.UI.RadPageView
    Friend WithEvents pvpPrimary As Telerik.WinControls.UI.RadPageViewPage
    Friend WithEvents pvpRCON As Telerik.WinControls.UI.RadPageViewPage
    Friend WithEvents RadLabel1 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadPanel2 As Telerik.WinControls.UI.RadPanel
    Friend WithEvents CommandBarRowElement2 As Telerik.WinControls.UI.CommandBarRowElement
    Friend WithEvents btnToggleShowAdminPassword As Telerik.WinControls.UI.RadButton
    Friend WithEvents RadLabel23 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtAdminPassword As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents RadLabel16 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel7 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtRconPort As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents spnMaxPlayers As Telerik.WinControls.UI.RadSpinEditor
    Friend WithEvents RadLabel24 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents spnMaxCoOpPlayers As Telerik.WinControls.UI.RadSpinEditor
    Friend WithEvents RadLabel3 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel25 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtServerDescription As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents CommandBarRowElement3 As Telerik.WinControls.UI.CommandBarRowElement
    Friend WithEvents pvpHostingType As Telerik.WinControls.UI.RadPageViewPage
    Friend WithEvents RadLabel97 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadPanel12 As Telerik.WinControls.UI.RadPanel
    Friend WithEvents RadGroupBox1 As Telerik.WinControls.UI.RadGroupBox
    Friend WithEvents RadLabel103 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents btnGameHostTest As Telerik.WinControls.UI.RadButton
    Friend WithEvents RadLabel98 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtGameHostHost As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents RadLabel99 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtGameHostUsername As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents txtGameHostPort As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents txtGameHostPassword As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents txtGameHostFolder As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents RadLabel100 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel102 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents rdoHostedOther As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents rdoHostedPingPerfect As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents rdoHostedSelf As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents pvpPlayer As Telerik.WinControls.UI.RadPageViewPage
    Friend WithEvents RadLabel17 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadPanel3 As Telerik.WinControls.UI.RadPanel
    Friend WithEvents pvpEnvironment As Telerik.WinControls.UI.RadPageViewPage
    Friend WithEvents pvpGeneral1 As Telerik.WinControls.UI.RadPageViewPage
    Friend WithEvents pvpGeneral2 As Telerik.WinControls.UI.RadPageViewPage
    Friend WithEvents pvpPalaConfig As Telerik.WinControls.UI.RadPageViewPage
    Friend WithEvents spnPlayerSleepingHPAutoRegenRate As Telerik.WinControls.UI.RadSpinEditor
    Friend WithEvents RadLabel40 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents spnPlayerHPAutoRegenRate As Telerik.WinControls.UI.RadSpinEditor
    Friend WithEvents RadLabel37 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents spnPlayerStaminaDecreaseRate As Telerik.WinControls.UI.RadSpinEditor
    Friend WithEvents RadLabel38 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents spnPlayerStomachDecreaseRate As Telerik.WinControls.UI.RadSpinEditor
    Friend WithEvents RadLabel35 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents spnPlayerDefenseDamageRate As Telerik.WinControls.UI.RadSpinEditor
    Friend WithEvents RadLabel36 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents spnPlayerAttackDamageRate As Telerik.WinControls.UI.RadSpinEditor
    Friend WithEvents RadLabel33 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents spnEnvDaytimeSpeedRate As Telerik.WinControls.UI.RadSpinEditor
    Friend WithEvents RadLabel46 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadPanel5 As Telerik.WinControls.UI.RadPanel
    Friend WithEvents spnEnvSpawnRate As Telerik.WinControls.UI.RadSpinEditor
    Friend WithEvents RadLabel34 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents spnEnvCaptureRate As Telerik.WinControls.UI.RadSpinEditor
    Friend WithEvents RadLabel31 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents spnEnvExperienceRate As Telerik.WinControls.UI.RadSpinEditor
    Friend WithEvents RadLabel32 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents spnEnvNighttimeSpeedRate As Telerik.WinControls.UI.RadSpinEditor
    Friend WithEvents RadLabel18 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel20 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents spnEnvSleepAutoHPRegenRate As Telerik.WinControls.UI.RadSpinEditor
    Friend WithEvents RadLabel44 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents spnEnvAutoHPRegenRate As Telerik.WinControls.UI.RadSpinEditor
    Friend WithEvents RadLabel41 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents spnEnvStaminaDecreaseRate As Telerik.WinControls.UI.RadSpinEditor
    Friend WithEvents RadLabel42 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents spnEnvStomachDecreaseRate As Telerik.WinControls.UI.RadSpinEditor
    Friend WithEvents RadLabel39 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel47 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents chkGen1PvPDamage As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents RadPanel6 As Telerik.WinControls.UI.RadPanel
    Friend WithEvents spnGen1DefaultEggHatchTime As Telerik.WinControls.UI.RadSpinEditor
    Friend WithEvents RadLabel58 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents spnGen1MaxPlayersPerGuild As Telerik.WinControls.UI.RadSpinEditor
    Friend WithEvents RadLabel59 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents spnGen1DeleteGuildsAfterHours As Telerik.WinControls.UI.RadSpinEditor
    Friend WithEvents RadLabel60 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents chkGen1DeleteGuildsIfNoPlayersOnline As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents spnGen1DroppedItemAliveMaxHours As Telerik.WinControls.UI.RadSpinEditor
    Friend WithEvents RadLabel57 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents spnGen1BasecampWorkerMax As Telerik.WinControls.UI.RadSpinEditor
    Friend WithEvents RadLabel53 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents spnGen1BasecampMax As Telerik.WinControls.UI.RadSpinEditor
    Friend WithEvents RadLabel54 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents spnGen1DroppedItemsMaxUNKO As Telerik.WinControls.UI.RadSpinEditor
    Friend WithEvents RadLabel55 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents spnGen1DroppedItemsMax As Telerik.WinControls.UI.RadSpinEditor
    Friend WithEvents RadLabel56 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents chkGen1KeyboardAimAssist As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents chkGen1ControllerAimAssist As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents chkGen1ActiveUNKO As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents chkGen1InvaderEnemy As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents chkGen1FriendlyFire As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents spnGen1EnemyDropItemRate As Telerik.WinControls.UI.RadSpinEditor
    Friend WithEvents RadLabel48 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents spnGen1CollectionObjectRespawnRate As Telerik.WinControls.UI.RadSpinEditor
    Friend WithEvents RadLabel49 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents spnGen1CollectionObjectHPRate As Telerik.WinControls.UI.RadSpinEditor
    Friend WithEvents RadLabel50 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents spnGen1CollectionDropRate As Telerik.WinControls.UI.RadSpinEditor
    Friend WithEvents RadLabel51 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents spnGen1WorkSpeedRate As Telerik.WinControls.UI.RadSpinEditor
    Friend WithEvents RadLabel61 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel62 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadPanel7 As Telerik.WinControls.UI.RadPanel
    Friend WithEvents chkGen2IsMultiplayer As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents chkGen2DefenseOtherGuildPlayers As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents chkGen2PlayersRemainInWorldOnLogout As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents chkGen2AllowSelectStartingLocation As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents chkGen2FastTravel As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents chkGen2NonLoginPenalty As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents chkGen2CanPickUpOtherGuildPenaltyDrops As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents chkGen2IsPvP As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents chkGen2UseAuth As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents RadLabel63 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtGen2BanlistURL As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents RadLabel12 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadPanel1 As Telerik.WinControls.UI.RadPanel
    Friend WithEvents txtShutdownMessage As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents RadLabel15 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents spnShutdownDelaySeconds As Telerik.WinControls.UI.RadSpinEditor
    Friend WithEvents RadLabel13 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents spnRestartHours As Telerik.WinControls.UI.RadSpinEditor
    Friend WithEvents chkKeepAlive As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents RadLabel11 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel6 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents cmbPrimaryDifficulty As Telerik.WinControls.UI.RadDropDownList
    Friend WithEvents RadLabel26 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents spnEnvBuildObjectDeteriorationRate As Telerik.WinControls.UI.RadSpinEditor
    Friend WithEvents RadLabel45 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents spnEnvBuildObjectDamageRate As Telerik.WinControls.UI.RadSpinEditor
    Friend WithEvents RadLabel43 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents cmbPrimaryServerRegion As Telerik.WinControls.UI.RadDropDownList
    Friend WithEvents RadLabel64 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents cmbPlayerDeathPenalty As Telerik.WinControls.UI.RadDropDownList
    Friend WithEvents RadLabel52 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents spnEnvPalDefenseDamageRate As Telerik.WinControls.UI.RadSpinEditor
    Friend WithEvents RadLabel21 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents spnEnvPalAttackDamageRate As Telerik.WinControls.UI.RadSpinEditor
    Friend WithEvents RadLabel22 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel27 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtStartupArguments As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents RadLabel30 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel65 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtInstallFolder As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents btnSetInstallFolder As Telerik.WinControls.UI.RadButton
    Friend WithEvents ofdSettings As Telerik.WinControls.UI.RadOpenFolderDialog
    Friend WithEvents spnPALAQueryPlayerListInterval As Telerik.WinControls.UI.RadSpinEditor
    Friend WithEvents RadLabel66 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel67 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtServerExecutable As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents chkAutoRestartOnStop As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents chkPALAClearCacheOnStartup As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents chkPALAStartMinimized As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents chkPALAMinimizeServerOnStartup As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents chkCheckForServerUpdatesOnStart As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents RadLabel2 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtDiscordWebhookURL As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents txtShutdownAbortMessage As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents RadLabel19 As Telerik.WinControls.UI.RadLabel
End Class
