Partial Class frmMain
    Inherits Telerik.WinControls.UI.RadForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Dim GridViewTextBoxColumn1 As Telerik.WinControls.UI.GridViewTextBoxColumn = New Telerik.WinControls.UI.GridViewTextBoxColumn()
        Dim GridViewCheckBoxColumn1 As Telerik.WinControls.UI.GridViewCheckBoxColumn = New Telerik.WinControls.UI.GridViewCheckBoxColumn()
        Dim GridViewTextBoxColumn2 As Telerik.WinControls.UI.GridViewTextBoxColumn = New Telerik.WinControls.UI.GridViewTextBoxColumn()
        Dim GridViewTextBoxColumn3 As Telerik.WinControls.UI.GridViewTextBoxColumn = New Telerik.WinControls.UI.GridViewTextBoxColumn()
        Dim GridViewTextBoxColumn4 As Telerik.WinControls.UI.GridViewTextBoxColumn = New Telerik.WinControls.UI.GridViewTextBoxColumn()
        Dim GridViewTextBoxColumn5 As Telerik.WinControls.UI.GridViewTextBoxColumn = New Telerik.WinControls.UI.GridViewTextBoxColumn()
        Dim TableViewDefinition1 As Telerik.WinControls.UI.TableViewDefinition = New Telerik.WinControls.UI.TableViewDefinition()
        Me.ofdMain = New Telerik.WinControls.UI.RadOpenFolderDialog()
        Me.ttMain = New System.Windows.Forms.ToolTip(Me.components)
        Me.mnuMainFile = New Telerik.WinControls.UI.RadMenuItem()
        Me.mnuMainExitApp = New Telerik.WinControls.UI.RadMenuItem()
        Me.mnuMainHelp = New Telerik.WinControls.UI.RadMenuItem()
        Me.mnuMainShowEULA = New Telerik.WinControls.UI.RadMenuItem()
        Me.mnuMainPALAUpdates = New Telerik.WinControls.UI.RadMenuItem()
        Me.mnuJoinDiscord = New Telerik.WinControls.UI.RadMenuItem()
        Me.RadCommandBar1 = New Telerik.WinControls.UI.RadCommandBar()
        Me.CommandBarRowElement1 = New Telerik.WinControls.UI.CommandBarRowElement()
        Me.cbarMainStripMain = New Telerik.WinControls.UI.CommandBarStripElement()
        Me.cbarMainConnectToServer = New Telerik.WinControls.UI.CommandBarButton()
        Me.CommandBarSeparator2 = New Telerik.WinControls.UI.CommandBarSeparator()
        Me.cbarMainInstall = New Telerik.WinControls.UI.CommandBarButton()
        Me.cbarMainServerConfig = New Telerik.WinControls.UI.CommandBarButton()
        Me.cbarDiscord = New Telerik.WinControls.UI.CommandBarButton()
        Me.CommandBarSeparator3 = New Telerik.WinControls.UI.CommandBarSeparator()
        Me.cbarMainServerStart = New Telerik.WinControls.UI.CommandBarButton()
        Me.cbarMainStop = New Telerik.WinControls.UI.CommandBarDropDownButton()
        Me.mnuServerShutdown = New Telerik.WinControls.UI.RadMenuItem()
        Me.mnuServerShutdownMessage = New Telerik.WinControls.UI.RadMenuItem()
        Me.mnuServerForceShutdown = New Telerik.WinControls.UI.RadMenuItem()
        Me.cbarMainSaveServerState = New Telerik.WinControls.UI.CommandBarButton()
        Me.cbarMainBackups = New Telerik.WinControls.UI.CommandBarButton()
        Me.CommandBarSeparator4 = New Telerik.WinControls.UI.CommandBarSeparator()
        Me.cbarMainNews = New Telerik.WinControls.UI.CommandBarButton()
        Me.cbarMainScheduledEvents = New Telerik.WinControls.UI.CommandBarButton()
        Me.RadButton1 = New Telerik.WinControls.UI.RadButton()
        Me.tmrQueryServer = New System.Windows.Forms.Timer(Me.components)
        Me.gridPlayers = New Telerik.WinControls.UI.RadGridView()
        Me.RadLabel1 = New Telerik.WinControls.UI.RadLabel()
        Me.lblServerName = New Telerik.WinControls.UI.RadLabel()
        Me.lblServerVersion = New Telerik.WinControls.UI.RadLabel()
        Me.RadLabel5 = New Telerik.WinControls.UI.RadLabel()
        Me.mnuMainLogs = New Telerik.WinControls.UI.RadMenuItem()
        Me.mnuLogsGameServerLogs = New Telerik.WinControls.UI.RadMenuItem()
        Me.mnuLogsPALLogs = New Telerik.WinControls.UI.RadMenuItem()
        Me.RadMenuSeparatorItem1 = New Telerik.WinControls.UI.RadMenuSeparatorItem()
        Me.mnuLogsGameServerFolder = New Telerik.WinControls.UI.RadMenuItem()
        Me.mnuDonate = New Telerik.WinControls.UI.RadMenuItem()
        Me.RadMenu1 = New Telerik.WinControls.UI.RadMenu()
        Me.mnuTools = New Telerik.WinControls.UI.RadMenuItem()
        Me.mnuToolsNetworkInfo = New Telerik.WinControls.UI.RadMenuItem()
        Me.mnuMainAdmin = New Telerik.WinControls.UI.RadMenuItem()
        Me.mnuMainAdminLoginText = New Telerik.WinControls.UI.RadMenuItem()
        Me.mnuMainDebug = New Telerik.WinControls.UI.RadMenuItem()
        Me.tmrKeepAlive = New System.Windows.Forms.Timer(Me.components)
        Me.ctxPlayerList = New Telerik.WinControls.UI.RadContextMenu(Me.components)
        Me.mnuPlayerListCopy = New Telerik.WinControls.UI.RadMenuItem()
        Me.mnuPlayersKick = New Telerik.WinControls.UI.RadMenuItem()
        Me.RadMenuSeparatorItem2 = New Telerik.WinControls.UI.RadMenuSeparatorItem()
        Me.mnuPlayersBan = New Telerik.WinControls.UI.RadMenuItem()
        Me.mnuPlayersUnBan = New Telerik.WinControls.UI.RadMenuItem()
        Me.RadMenuSeparatorItem3 = New Telerik.WinControls.UI.RadMenuSeparatorItem()
        Me.mnuPlayerListDeletePALARecord = New Telerik.WinControls.UI.RadMenuItem()
        Me.RadMenuSeparatorItem4 = New Telerik.WinControls.UI.RadMenuSeparatorItem()
        Me.mnuPlayersTeleportToPlayer = New Telerik.WinControls.UI.RadMenuItem()
        Me.mnuPlayersTeleportPlayerToYou = New Telerik.WinControls.UI.RadMenuItem()
        Me.mnuPlayerFileOptions = New Telerik.WinControls.UI.RadMenuItem()
        Me.mnuPlayerFileOptionsCopyFile = New Telerik.WinControls.UI.RadMenuItem()
        Me.mnuPlayerFileOptionsCopyPlayerFileName = New Telerik.WinControls.UI.RadMenuItem()
        Me.mnuPlayerFileOptionsCopyPlayerFilePathToClipboard = New Telerik.WinControls.UI.RadMenuItem()
        Me.mnuPlayerFileOptionsBrowseToPlayerFileLocation = New Telerik.WinControls.UI.RadMenuItem()
        Me.RadContextMenuManager1 = New Telerik.WinControls.UI.RadContextMenuManager()
        Me.tmrPlayerList = New System.Windows.Forms.Timer(Me.components)
        Me.niMain = New Telerik.WinControls.UI.RadNotifyIcon()
        Me.ctxPALATray = New Telerik.WinControls.UI.RadContextMenu(Me.components)
        Me.mnuShowPALA = New Telerik.WinControls.UI.RadMenuItem()
        Me.mnuToggleMin2Tray = New Telerik.WinControls.UI.RadMenuItem()
        Me.ssMain = New Telerik.WinControls.UI.RadStatusStrip()
        Me.ilMain = New System.Windows.Forms.ImageList(Me.components)
        Me.RadLabelElement1 = New Telerik.WinControls.UI.RadLabelElement()
        Me.CommandBarSeparator1 = New Telerik.WinControls.UI.CommandBarSeparator()
        Me.RadLabelElement2 = New Telerik.WinControls.UI.RadLabelElement()
        Me.CommandBarSeparator5 = New Telerik.WinControls.UI.CommandBarSeparator()
        Me.ssRCON = New Telerik.WinControls.UI.RadLabelElement()
        Me.lblSBTelnet = New Telerik.WinControls.UI.RadLabelElement()
        Me.RadLabelElement3 = New Telerik.WinControls.UI.RadLabelElement()
        Me.pvMain = New Telerik.WinControls.UI.RadPageView()
        Me.pvpPlayerList = New Telerik.WinControls.UI.RadPageViewPage()
        Me.pvpPALALogs = New Telerik.WinControls.UI.RadPageViewPage()
        Me.txtPALALogs = New Telerik.WinControls.UI.RadTextBox()
        Me.gbServerInfo = New Telerik.WinControls.UI.RadGroupBox()
        Me.txtServerMessage = New Telerik.WinControls.UI.RadTextBox()
        Me.btnSendServerMessage = New Telerik.WinControls.UI.RadButton()
        Me.RadLabel2 = New Telerik.WinControls.UI.RadLabel()
        Me.tmrScheduledEvents = New System.Windows.Forms.Timer(Me.components)
        CType(Me.RadCommandBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadButton1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridPlayers, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridPlayers.MasterTemplate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblServerName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblServerVersion, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadMenu1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ssMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pvMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pvMain.SuspendLayout()
        Me.pvpPlayerList.SuspendLayout()
        Me.pvpPALALogs.SuspendLayout()
        CType(Me.txtPALALogs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gbServerInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbServerInfo.SuspendLayout()
        CType(Me.txtServerMessage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnSendServerMessage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'mnuMainFile
        '
        Me.mnuMainFile.Items.AddRange(New Telerik.WinControls.RadItem() {Me.mnuMainExitApp})
        Me.mnuMainFile.Name = "mnuMainFile"
        Me.mnuMainFile.Text = "&File"
        Me.mnuMainFile.UseCompatibleTextRendering = False
        '
        'mnuMainExitApp
        '
        Me.mnuMainExitApp.Image = CType(resources.GetObject("mnuMainExitApp.Image"), System.Drawing.Image)
        Me.mnuMainExitApp.Name = "mnuMainExitApp"
        Me.mnuMainExitApp.Text = "&Exit"
        Me.mnuMainExitApp.UseCompatibleTextRendering = False
        '
        'mnuMainHelp
        '
        Me.mnuMainHelp.Image = Nothing
        Me.mnuMainHelp.Items.AddRange(New Telerik.WinControls.RadItem() {Me.mnuMainShowEULA, Me.mnuMainPALAUpdates, Me.mnuJoinDiscord})
        Me.mnuMainHelp.Name = "mnuMainHelp"
        Me.mnuMainHelp.Text = "&Help"
        Me.mnuMainHelp.UseCompatibleTextRendering = False
        '
        'mnuMainShowEULA
        '
        Me.mnuMainShowEULA.Image = CType(resources.GetObject("mnuMainShowEULA.Image"), System.Drawing.Image)
        Me.mnuMainShowEULA.Name = "mnuMainShowEULA"
        Me.mnuMainShowEULA.Text = "Show EULA"
        '
        'mnuMainPALAUpdates
        '
        Me.mnuMainPALAUpdates.Image = CType(resources.GetObject("mnuMainPALAUpdates.Image"), System.Drawing.Image)
        Me.mnuMainPALAUpdates.Name = "mnuMainPALAUpdates"
        Me.mnuMainPALAUpdates.Text = "View Latest PALA Updates"
        '
        'mnuJoinDiscord
        '
        Me.mnuJoinDiscord.Image = CType(resources.GetObject("mnuJoinDiscord.Image"), System.Drawing.Image)
        Me.mnuJoinDiscord.Name = "mnuJoinDiscord"
        Me.mnuJoinDiscord.Text = "&Join our Discord!"
        '
        'RadCommandBar1
        '
        Me.RadCommandBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.RadCommandBar1.Location = New System.Drawing.Point(0, 25)
        Me.RadCommandBar1.Name = "RadCommandBar1"
        Me.RadCommandBar1.Rows.AddRange(New Telerik.WinControls.UI.CommandBarRowElement() {Me.CommandBarRowElement1})
        Me.RadCommandBar1.Size = New System.Drawing.Size(821, 31)
        Me.RadCommandBar1.TabIndex = 253
        '
        'CommandBarRowElement1
        '
        Me.CommandBarRowElement1.MinSize = New System.Drawing.Size(25, 25)
        Me.CommandBarRowElement1.Name = "CommandBarRowElement1"
        Me.CommandBarRowElement1.Strips.AddRange(New Telerik.WinControls.UI.CommandBarStripElement() {Me.cbarMainStripMain})
        '
        'cbarMainStripMain
        '
        Me.cbarMainStripMain.DisplayName = "CommandBarStripElement1"
        Me.cbarMainStripMain.EnableDragging = False
        Me.cbarMainStripMain.Items.AddRange(New Telerik.WinControls.UI.RadCommandBarBaseItem() {Me.cbarMainConnectToServer, Me.CommandBarSeparator2, Me.cbarMainInstall, Me.cbarMainServerConfig, Me.cbarDiscord, Me.CommandBarSeparator3, Me.cbarMainServerStart, Me.cbarMainStop, Me.cbarMainSaveServerState, Me.cbarMainBackups, Me.CommandBarSeparator4, Me.cbarMainNews, Me.cbarMainScheduledEvents})
        Me.cbarMainStripMain.Name = "cbarMainStripMain"
        '
        'cbarMainConnectToServer
        '
        Me.cbarMainConnectToServer.BorderColor = System.Drawing.Color.Transparent
        Me.cbarMainConnectToServer.BorderColor2 = System.Drawing.Color.Transparent
        Me.cbarMainConnectToServer.BorderColor3 = System.Drawing.Color.Transparent
        Me.cbarMainConnectToServer.BorderColor4 = System.Drawing.Color.Transparent
        Me.cbarMainConnectToServer.DisplayName = "CommandBarButton1"
        Me.cbarMainConnectToServer.Image = CType(resources.GetObject("cbarMainConnectToServer.Image"), System.Drawing.Image)
        Me.cbarMainConnectToServer.Name = "cbarMainConnectToServer"
        Me.cbarMainConnectToServer.Text = ""
        Me.cbarMainConnectToServer.ToolTipText = "Toggle Server Query"
        Me.cbarMainConnectToServer.Visibility = Telerik.WinControls.ElementVisibility.Hidden
        Me.cbarMainConnectToServer.VisibleInOverflowMenu = False
        Me.cbarMainConnectToServer.VisibleInStrip = False
        '
        'CommandBarSeparator2
        '
        Me.CommandBarSeparator2.DisplayName = "CommandBarSeparator2"
        Me.CommandBarSeparator2.Name = "CommandBarSeparator2"
        Me.CommandBarSeparator2.VisibleInOverflowMenu = False
        Me.CommandBarSeparator2.VisibleInStrip = False
        '
        'cbarMainInstall
        '
        Me.cbarMainInstall.BorderColor = System.Drawing.Color.Transparent
        Me.cbarMainInstall.BorderColor2 = System.Drawing.Color.Transparent
        Me.cbarMainInstall.BorderColor3 = System.Drawing.Color.Transparent
        Me.cbarMainInstall.BorderColor4 = System.Drawing.Color.Transparent
        Me.cbarMainInstall.DisplayName = "CommandBarButton1"
        Me.cbarMainInstall.Image = CType(resources.GetObject("cbarMainInstall.Image"), System.Drawing.Image)
        Me.cbarMainInstall.Name = "cbarMainInstall"
        Me.cbarMainInstall.Text = ""
        Me.cbarMainInstall.ToolTipText = "Install / Update SteamCMD and/or the Game Server"
        '
        'cbarMainServerConfig
        '
        Me.cbarMainServerConfig.BorderColor = System.Drawing.Color.Transparent
        Me.cbarMainServerConfig.BorderColor2 = System.Drawing.Color.Transparent
        Me.cbarMainServerConfig.BorderColor3 = System.Drawing.Color.Transparent
        Me.cbarMainServerConfig.BorderColor4 = System.Drawing.Color.Transparent
        Me.cbarMainServerConfig.DisplayName = "CommandBarButton3"
        Me.cbarMainServerConfig.Image = CType(resources.GetObject("cbarMainServerConfig.Image"), System.Drawing.Image)
        Me.cbarMainServerConfig.Name = "cbarMainServerConfig"
        Me.cbarMainServerConfig.Text = "CommandBarButton3"
        Me.cbarMainServerConfig.ToolTipText = "Edit Server Settings"
        '
        'cbarDiscord
        '
        Me.cbarDiscord.DisplayName = "CommandBarButton1"
        Me.cbarDiscord.Image = CType(resources.GetObject("cbarDiscord.Image"), System.Drawing.Image)
        Me.cbarDiscord.Name = "cbarDiscord"
        Me.cbarDiscord.Text = ""
        Me.cbarDiscord.ToolTipText = "Discord Settings"
        '
        'CommandBarSeparator3
        '
        Me.CommandBarSeparator3.DisplayName = "CommandBarSeparator3"
        Me.CommandBarSeparator3.Name = "CommandBarSeparator3"
        Me.CommandBarSeparator3.VisibleInOverflowMenu = False
        '
        'cbarMainServerStart
        '
        Me.cbarMainServerStart.BorderColor = System.Drawing.Color.Transparent
        Me.cbarMainServerStart.BorderColor2 = System.Drawing.Color.Transparent
        Me.cbarMainServerStart.BorderColor3 = System.Drawing.Color.Transparent
        Me.cbarMainServerStart.BorderColor4 = System.Drawing.Color.Transparent
        Me.cbarMainServerStart.DisplayName = "Start Server"
        Me.cbarMainServerStart.Image = CType(resources.GetObject("cbarMainServerStart.Image"), System.Drawing.Image)
        Me.cbarMainServerStart.Name = "cbarMainServerStart"
        Me.cbarMainServerStart.Text = "Start Server"
        Me.cbarMainServerStart.ToolTipText = "Start Server"
        '
        'cbarMainStop
        '
        Me.cbarMainStop.DisplayName = "CommandBarDropDownButton1"
        Me.cbarMainStop.Image = CType(resources.GetObject("cbarMainStop.Image"), System.Drawing.Image)
        Me.cbarMainStop.Items.AddRange(New Telerik.WinControls.RadItem() {Me.mnuServerShutdown, Me.mnuServerShutdownMessage, Me.mnuServerForceShutdown})
        Me.cbarMainStop.Name = "cbarMainStop"
        Me.cbarMainStop.Text = "CommandBarDropDownButton1"
        '
        'mnuServerShutdown
        '
        Me.mnuServerShutdown.Name = "mnuServerShutdown"
        Me.mnuServerShutdown.Text = "Shutdown Now"
        Me.mnuServerShutdown.ToolTipText = "Shut the server down, without a countdown"
        '
        'mnuServerShutdownMessage
        '
        Me.mnuServerShutdownMessage.Name = "mnuServerShutdownMessage"
        Me.mnuServerShutdownMessage.Text = "Shutdown w/ Message"
        Me.mnuServerShutdownMessage.ToolTipText = "Cleanly shut down the server, after X seconds, and display the message to your pl" &
    "ayers." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "This can take a minute or two, be patient and let it finish."
        '
        'mnuServerForceShutdown
        '
        Me.mnuServerForceShutdown.Name = "mnuServerForceShutdown"
        Me.mnuServerForceShutdown.Text = "Kill Server Process"
        Me.mnuServerForceShutdown.ToolTipText = "Immediatly kill the game server process.  Shutting down this way is NOT recommend" &
    "ed." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "You should only do this as a last resort if your server is unresponsive or" &
    " some such thing."
        '
        'cbarMainSaveServerState
        '
        Me.cbarMainSaveServerState.DisplayName = "CommandBarButton1"
        Me.cbarMainSaveServerState.Image = CType(resources.GetObject("cbarMainSaveServerState.Image"), System.Drawing.Image)
        Me.cbarMainSaveServerState.Name = "cbarMainSaveServerState"
        Me.cbarMainSaveServerState.Text = ""
        Me.cbarMainSaveServerState.ToolTipText = "Save Game State (This is done by the server automatically, but if you're paranoid" &
    ", here ya go. ;) )"
        '
        'cbarMainBackups
        '
        Me.cbarMainBackups.BorderColor = System.Drawing.Color.Transparent
        Me.cbarMainBackups.BorderColor2 = System.Drawing.Color.Transparent
        Me.cbarMainBackups.BorderColor3 = System.Drawing.Color.Transparent
        Me.cbarMainBackups.BorderColor4 = System.Drawing.Color.Transparent
        Me.cbarMainBackups.DisplayName = "CommandBarButton1"
        Me.cbarMainBackups.Image = CType(resources.GetObject("cbarMainBackups.Image"), System.Drawing.Image)
        Me.cbarMainBackups.Name = "cbarMainBackups"
        Me.cbarMainBackups.Text = ""
        Me.cbarMainBackups.ToolTipText = "Game Server Backups"
        '
        'CommandBarSeparator4
        '
        Me.CommandBarSeparator4.DisplayName = "CommandBarSeparator4"
        Me.CommandBarSeparator4.Name = "CommandBarSeparator4"
        Me.CommandBarSeparator4.VisibleInOverflowMenu = False
        '
        'cbarMainNews
        '
        Me.cbarMainNews.BorderColor = System.Drawing.Color.Transparent
        Me.cbarMainNews.BorderColor2 = System.Drawing.Color.Transparent
        Me.cbarMainNews.BorderColor3 = System.Drawing.Color.Transparent
        Me.cbarMainNews.BorderColor4 = System.Drawing.Color.Transparent
        Me.cbarMainNews.DisplayName = "STN News"
        Me.cbarMainNews.Image = CType(resources.GetObject("cbarMainNews.Image"), System.Drawing.Image)
        Me.cbarMainNews.Name = "cbarMainNews"
        Me.cbarMainNews.Text = ""
        Me.cbarMainNews.ToolTipText = "View the latest Palworld News"
        '
        'cbarMainScheduledEvents
        '
        Me.cbarMainScheduledEvents.DisplayName = "CommandBarButton1"
        Me.cbarMainScheduledEvents.Image = CType(resources.GetObject("cbarMainScheduledEvents.Image"), System.Drawing.Image)
        Me.cbarMainScheduledEvents.Name = "cbarMainScheduledEvents"
        Me.cbarMainScheduledEvents.Text = ""
        Me.cbarMainScheduledEvents.ToolTipText = "Event Scheduler"
        '
        'RadButton1
        '
        Me.RadButton1.Location = New System.Drawing.Point(12, 590)
        Me.RadButton1.Name = "RadButton1"
        Me.RadButton1.Size = New System.Drawing.Size(110, 24)
        Me.RadButton1.TabIndex = 254
        Me.RadButton1.Text = "RadButton1"
        Me.RadButton1.Visible = False
        '
        'tmrQueryServer
        '
        Me.tmrQueryServer.Enabled = True
        Me.tmrQueryServer.Interval = 60000
        '
        'gridPlayers
        '
        Me.gridPlayers.AutoScroll = True
        Me.gridPlayers.Location = New System.Drawing.Point(3, 3)
        '
        '
        '
        Me.gridPlayers.MasterTemplate.AllowAddNewRow = False
        Me.gridPlayers.MasterTemplate.AllowColumnChooser = False
        Me.gridPlayers.MasterTemplate.AllowColumnReorder = False
        Me.gridPlayers.MasterTemplate.AllowDeleteRow = False
        Me.gridPlayers.MasterTemplate.AllowDragToGroup = False
        Me.gridPlayers.MasterTemplate.AllowEditRow = False
        Me.gridPlayers.MasterTemplate.AllowRowResize = False
        Me.gridPlayers.MasterTemplate.AutoSizeColumnsMode = Telerik.WinControls.UI.GridViewAutoSizeColumnsMode.Fill
        GridViewTextBoxColumn1.HeaderText = "Id"
        GridViewTextBoxColumn1.IsVisible = False
        GridViewTextBoxColumn1.Name = "Id"
        GridViewTextBoxColumn1.ReadOnly = True
        GridViewTextBoxColumn1.VisibleInColumnChooser = False
        GridViewCheckBoxColumn1.HeaderText = "Is Online"
        GridViewCheckBoxColumn1.MinWidth = 75
        GridViewCheckBoxColumn1.Name = "isOnline"
        GridViewCheckBoxColumn1.ReadOnly = True
        GridViewCheckBoxColumn1.Width = 75
        GridViewTextBoxColumn2.HeaderText = "Name"
        GridViewTextBoxColumn2.MinWidth = 100
        GridViewTextBoxColumn2.Name = "playerName"
        GridViewTextBoxColumn2.ReadOnly = True
        GridViewTextBoxColumn2.Width = 152
        GridViewTextBoxColumn3.HeaderText = "User ID"
        GridViewTextBoxColumn3.MaxWidth = 100
        GridViewTextBoxColumn3.MinWidth = 100
        GridViewTextBoxColumn3.Name = "userId"
        GridViewTextBoxColumn3.ReadOnly = True
        GridViewTextBoxColumn3.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter
        GridViewTextBoxColumn3.Width = 100
        GridViewTextBoxColumn4.HeaderText = "Steam ID"
        GridViewTextBoxColumn4.MaxWidth = 200
        GridViewTextBoxColumn4.MinWidth = 25
        GridViewTextBoxColumn4.Name = "steamId"
        GridViewTextBoxColumn4.ReadOnly = True
        GridViewTextBoxColumn4.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter
        GridViewTextBoxColumn4.Width = 145
        GridViewTextBoxColumn5.DataType = GetType(Date)
        GridViewTextBoxColumn5.HeaderText = "Last Online"
        GridViewTextBoxColumn5.Name = "lastOnline"
        GridViewTextBoxColumn5.Width = 294
        Me.gridPlayers.MasterTemplate.Columns.AddRange(New Telerik.WinControls.UI.GridViewDataColumn() {GridViewTextBoxColumn1, GridViewCheckBoxColumn1, GridViewTextBoxColumn2, GridViewTextBoxColumn3, GridViewTextBoxColumn4, GridViewTextBoxColumn5})
        Me.gridPlayers.MasterTemplate.EnableAlternatingRowColor = True
        Me.gridPlayers.MasterTemplate.EnableGrouping = False
        Me.gridPlayers.MasterTemplate.ShowFilteringRow = False
        Me.gridPlayers.MasterTemplate.ShowRowHeaderColumn = False
        Me.gridPlayers.MasterTemplate.ViewDefinition = TableViewDefinition1
        Me.gridPlayers.Name = "gridPlayers"
        Me.RadContextMenuManager1.SetRadContextMenu(Me.gridPlayers, Me.ctxPlayerList)
        Me.gridPlayers.ShowGroupPanel = False
        Me.gridPlayers.ShowGroupPanelScrollbars = False
        Me.gridPlayers.ShowRowErrors = False
        Me.gridPlayers.Size = New System.Drawing.Size(768, 370)
        Me.gridPlayers.TabIndex = 255
        Me.gridPlayers.TitleText = "Online Players"
        '
        'RadLabel1
        '
        Me.RadLabel1.Location = New System.Drawing.Point(35, 30)
        Me.RadLabel1.Name = "RadLabel1"
        Me.RadLabel1.Size = New System.Drawing.Size(73, 18)
        Me.RadLabel1.TabIndex = 256
        Me.RadLabel1.Text = "Server Name:"
        '
        'lblServerName
        '
        Me.lblServerName.Location = New System.Drawing.Point(114, 30)
        Me.lblServerName.Name = "lblServerName"
        Me.lblServerName.Size = New System.Drawing.Size(15, 18)
        Me.lblServerName.TabIndex = 258
        Me.lblServerName.Text = "--"
        '
        'lblServerVersion
        '
        Me.lblServerVersion.Location = New System.Drawing.Point(114, 48)
        Me.lblServerVersion.Name = "lblServerVersion"
        Me.lblServerVersion.Size = New System.Drawing.Size(15, 18)
        Me.lblServerVersion.TabIndex = 263
        Me.lblServerVersion.Text = "--"
        '
        'RadLabel5
        '
        Me.RadLabel5.Location = New System.Drawing.Point(30, 48)
        Me.RadLabel5.Name = "RadLabel5"
        Me.RadLabel5.Size = New System.Drawing.Size(78, 18)
        Me.RadLabel5.TabIndex = 261
        Me.RadLabel5.Text = "Game Version:"
        '
        'mnuMainLogs
        '
        Me.mnuMainLogs.Items.AddRange(New Telerik.WinControls.RadItem() {Me.mnuLogsGameServerLogs, Me.mnuLogsPALLogs, Me.RadMenuSeparatorItem1, Me.mnuLogsGameServerFolder})
        Me.mnuMainLogs.Name = "mnuMainLogs"
        Me.mnuMainLogs.Text = "&Logs && Folders"
        '
        'mnuLogsGameServerLogs
        '
        Me.mnuLogsGameServerLogs.Image = CType(resources.GetObject("mnuLogsGameServerLogs.Image"), System.Drawing.Image)
        Me.mnuLogsGameServerLogs.Name = "mnuLogsGameServerLogs"
        Me.mnuLogsGameServerLogs.Text = "Game Server Logs"
        '
        'mnuLogsPALLogs
        '
        Me.mnuLogsPALLogs.Image = CType(resources.GetObject("mnuLogsPALLogs.Image"), System.Drawing.Image)
        Me.mnuLogsPALLogs.Name = "mnuLogsPALLogs"
        Me.mnuLogsPALLogs.Text = "Pal Admin Logs"
        '
        'RadMenuSeparatorItem1
        '
        Me.RadMenuSeparatorItem1.Name = "RadMenuSeparatorItem1"
        Me.RadMenuSeparatorItem1.Text = "RadMenuSeparatorItem1"
        Me.RadMenuSeparatorItem1.TextAlignment = System.Drawing.ContentAlignment.MiddleLeft
        '
        'mnuLogsGameServerFolder
        '
        Me.mnuLogsGameServerFolder.Image = CType(resources.GetObject("mnuLogsGameServerFolder.Image"), System.Drawing.Image)
        Me.mnuLogsGameServerFolder.Name = "mnuLogsGameServerFolder"
        Me.mnuLogsGameServerFolder.Text = "Game Server Folder"
        '
        'mnuDonate
        '
        Me.mnuDonate.Name = "mnuDonate"
        Me.mnuDonate.Text = "&Donate!"
        '
        'RadMenu1
        '
        Me.RadMenu1.Items.AddRange(New Telerik.WinControls.RadItem() {Me.mnuMainFile, Me.mnuTools, Me.mnuMainAdmin, Me.mnuMainLogs, Me.mnuMainHelp, Me.mnuDonate, Me.mnuMainDebug})
        Me.RadMenu1.Location = New System.Drawing.Point(0, 0)
        Me.RadMenu1.Name = "RadMenu1"
        Me.RadMenu1.Size = New System.Drawing.Size(821, 25)
        Me.RadMenu1.TabIndex = 252
        '
        'mnuTools
        '
        Me.mnuTools.Items.AddRange(New Telerik.WinControls.RadItem() {Me.mnuToolsNetworkInfo})
        Me.mnuTools.Name = "mnuTools"
        Me.mnuTools.Text = "&Tools"
        '
        'mnuToolsNetworkInfo
        '
        Me.mnuToolsNetworkInfo.Image = CType(resources.GetObject("mnuToolsNetworkInfo.Image"), System.Drawing.Image)
        Me.mnuToolsNetworkInfo.Name = "mnuToolsNetworkInfo"
        Me.mnuToolsNetworkInfo.Text = "Network Information"
        '
        'mnuMainAdmin
        '
        Me.mnuMainAdmin.Items.AddRange(New Telerik.WinControls.RadItem() {Me.mnuMainAdminLoginText})
        Me.mnuMainAdmin.Name = "mnuMainAdmin"
        Me.mnuMainAdmin.Text = "&Admin"
        '
        'mnuMainAdminLoginText
        '
        Me.mnuMainAdminLoginText.Name = "mnuMainAdminLoginText"
        Me.mnuMainAdminLoginText.Text = "Copy Admin Login to Clipboard"
        Me.mnuMainAdminLoginText.ToolTipText = "Copy the admin login command to your clipboard, paste it into the ingame console " &
    "to give yourself admin access"
        '
        'mnuMainDebug
        '
        Me.mnuMainDebug.Name = "mnuMainDebug"
        Me.mnuMainDebug.Text = "Debug"
        Me.mnuMainDebug.Visibility = Telerik.WinControls.ElementVisibility.Collapsed
        '
        'tmrKeepAlive
        '
        Me.tmrKeepAlive.Enabled = True
        Me.tmrKeepAlive.Interval = 60000
        '
        'ctxPlayerList
        '
        Me.ctxPlayerList.Items.AddRange(New Telerik.WinControls.RadItem() {Me.mnuPlayerListCopy, Me.mnuPlayersKick, Me.RadMenuSeparatorItem2, Me.mnuPlayersBan, Me.mnuPlayersUnBan, Me.RadMenuSeparatorItem3, Me.mnuPlayerListDeletePALARecord, Me.RadMenuSeparatorItem4, Me.mnuPlayersTeleportToPlayer, Me.mnuPlayersTeleportPlayerToYou, Me.mnuPlayerFileOptions})
        '
        'mnuPlayerListCopy
        '
        Me.mnuPlayerListCopy.Name = "mnuPlayerListCopy"
        Me.mnuPlayerListCopy.Text = "&Copy"
        '
        'mnuPlayersKick
        '
        Me.mnuPlayersKick.Image = CType(resources.GetObject("mnuPlayersKick.Image"), System.Drawing.Image)
        Me.mnuPlayersKick.Name = "mnuPlayersKick"
        Me.mnuPlayersKick.Text = "&Kick player"
        '
        'RadMenuSeparatorItem2
        '
        Me.RadMenuSeparatorItem2.Name = "RadMenuSeparatorItem2"
        Me.RadMenuSeparatorItem2.Text = "RadMenuSeparatorItem2"
        Me.RadMenuSeparatorItem2.TextAlignment = System.Drawing.ContentAlignment.MiddleLeft
        '
        'mnuPlayersBan
        '
        Me.mnuPlayersBan.Image = CType(resources.GetObject("mnuPlayersBan.Image"), System.Drawing.Image)
        Me.mnuPlayersBan.Name = "mnuPlayersBan"
        Me.mnuPlayersBan.Text = "Ban Player"
        '
        'mnuPlayersUnBan
        '
        Me.mnuPlayersUnBan.Image = CType(resources.GetObject("mnuPlayersUnBan.Image"), System.Drawing.Image)
        Me.mnuPlayersUnBan.Name = "mnuPlayersUnBan"
        Me.mnuPlayersUnBan.Text = "UnBan Player"
        '
        'RadMenuSeparatorItem3
        '
        Me.RadMenuSeparatorItem3.Name = "RadMenuSeparatorItem3"
        Me.RadMenuSeparatorItem3.Text = "RadMenuSeparatorItem3"
        Me.RadMenuSeparatorItem3.TextAlignment = System.Drawing.ContentAlignment.MiddleLeft
        '
        'mnuPlayerListDeletePALARecord
        '
        Me.mnuPlayerListDeletePALARecord.Image = CType(resources.GetObject("mnuPlayerListDeletePALARecord.Image"), System.Drawing.Image)
        Me.mnuPlayerListDeletePALARecord.Name = "mnuPlayerListDeletePALARecord"
        Me.mnuPlayerListDeletePALARecord.Text = "Delete Player's PALA Data"
        Me.mnuPlayerListDeletePALARecord.ToolTipText = "This will NOT delete any player data that affects the in game character.  It only " &
    "deletes what PALA knows about this player."
        '
        'RadMenuSeparatorItem4
        '
        Me.RadMenuSeparatorItem4.Name = "RadMenuSeparatorItem4"
        Me.RadMenuSeparatorItem4.Text = "RadMenuSeparatorItem4"
        Me.RadMenuSeparatorItem4.TextAlignment = System.Drawing.ContentAlignment.MiddleLeft
        '
        'mnuPlayersTeleportToPlayer
        '
        Me.mnuPlayersTeleportToPlayer.Image = CType(resources.GetObject("mnuPlayersTeleportToPlayer.Image"), System.Drawing.Image)
        Me.mnuPlayersTeleportToPlayer.Name = "mnuPlayersTeleportToPlayer"
        Me.mnuPlayersTeleportToPlayer.Text = "Teleport To Player"
        '
        'mnuPlayersTeleportPlayerToYou
        '
        Me.mnuPlayersTeleportPlayerToYou.Image = CType(resources.GetObject("mnuPlayersTeleportPlayerToYou.Image"), System.Drawing.Image)
        Me.mnuPlayersTeleportPlayerToYou.Name = "mnuPlayersTeleportPlayerToYou"
        Me.mnuPlayersTeleportPlayerToYou.Text = "Teleport Player to You"
        '
        'mnuPlayerFileOptions
        '
        Me.mnuPlayerFileOptions.Items.AddRange(New Telerik.WinControls.RadItem() {Me.mnuPlayerFileOptionsCopyFile, Me.mnuPlayerFileOptionsCopyPlayerFileName, Me.mnuPlayerFileOptionsCopyPlayerFilePathToClipboard, Me.mnuPlayerFileOptionsBrowseToPlayerFileLocation})
        Me.mnuPlayerFileOptions.Name = "mnuPlayerFileOptions"
        Me.mnuPlayerFileOptions.Text = "Player File Options"
        '
        'mnuPlayerFileOptionsCopyFile
        '
        Me.mnuPlayerFileOptionsCopyFile.Name = "mnuPlayerFileOptionsCopyFile"
        Me.mnuPlayerFileOptionsCopyFile.Text = "Copy Player File to Clipboard"
        '
        'mnuPlayerFileOptionsCopyPlayerFileName
        '
        Me.mnuPlayerFileOptionsCopyPlayerFileName.Name = "mnuPlayerFileOptionsCopyPlayerFileName"
        Me.mnuPlayerFileOptionsCopyPlayerFileName.Text = "Copy Player Filename to Clipboard"
        '
        'mnuPlayerFileOptionsCopyPlayerFilePathToClipboard
        '
        Me.mnuPlayerFileOptionsCopyPlayerFilePathToClipboard.Name = "mnuPlayerFileOptionsCopyPlayerFilePathToClipboard"
        Me.mnuPlayerFileOptionsCopyPlayerFilePathToClipboard.Text = "Copy Player Filepath to Clipboard"
        '
        'mnuPlayerFileOptionsBrowseToPlayerFileLocation
        '
        Me.mnuPlayerFileOptionsBrowseToPlayerFileLocation.Name = "mnuPlayerFileOptionsBrowseToPlayerFileLocation"
        Me.mnuPlayerFileOptionsBrowseToPlayerFileLocation.Text = "Browse to Player File Location"
        '
        'tmrPlayerList
        '
        Me.tmrPlayerList.Interval = 60000
        '
        'niMain
        '
        Me.niMain.TrayContextMenu = Me.ctxPALATray
        Me.niMain.TrayIcon = CType(resources.GetObject("niMain.TrayIcon"), System.Drawing.Icon)
        '
        'ctxPALATray
        '
        Me.ctxPALATray.Items.AddRange(New Telerik.WinControls.RadItem() {Me.mnuShowPALA, Me.mnuToggleMin2Tray})
        '
        'mnuShowPALA
        '
        Me.mnuShowPALA.Name = "mnuShowPALA"
        Me.mnuShowPALA.Text = "Show PALA"
        '
        'mnuToggleMin2Tray
        '
        Me.mnuToggleMin2Tray.Name = "mnuToggleMin2Tray"
        Me.mnuToggleMin2Tray.Text = "Toggle Mimize to Tray"
        '
        'ssMain
        '
        Me.ssMain.ImageList = Me.ilMain
        Me.ssMain.Items.AddRange(New Telerik.WinControls.RadItem() {Me.RadLabelElement1, Me.CommandBarSeparator1, Me.RadLabelElement2, Me.CommandBarSeparator5, Me.ssRCON})
        Me.ssMain.Location = New System.Drawing.Point(0, 647)
        Me.ssMain.Name = "ssMain"
        Me.ssMain.Size = New System.Drawing.Size(821, 40)
        Me.ssMain.SizingGrip = False
        Me.ssMain.TabIndex = 267
        '
        'ilMain
        '
        Me.ilMain.ImageStream = CType(resources.GetObject("ilMain.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ilMain.TransparentColor = System.Drawing.Color.Transparent
        Me.ilMain.Images.SetKeyName(0, "GreenLight.png")
        Me.ilMain.Images.SetKeyName(1, "RedLight.png")
        Me.ilMain.Images.SetKeyName(2, "YellowLight.png")
        '
        'RadLabelElement1
        '
        Me.RadLabelElement1.Name = "RadLabelElement1"
        Me.ssMain.SetSpring(Me.RadLabelElement1, False)
        Me.RadLabelElement1.Text = ""
        Me.RadLabelElement1.TextWrap = True
        '
        'CommandBarSeparator1
        '
        Me.CommandBarSeparator1.Name = "CommandBarSeparator1"
        Me.ssMain.SetSpring(Me.CommandBarSeparator1, False)
        Me.CommandBarSeparator1.VisibleInOverflowMenu = False
        '
        'RadLabelElement2
        '
        Me.RadLabelElement2.Alignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadLabelElement2.Name = "RadLabelElement2"
        Me.ssMain.SetSpring(Me.RadLabelElement2, True)
        Me.RadLabelElement2.Text = "PALA (Palworld Admin)"
        Me.RadLabelElement2.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadLabelElement2.TextWrap = True
        '
        'CommandBarSeparator5
        '
        Me.CommandBarSeparator5.Name = "CommandBarSeparator5"
        Me.ssMain.SetSpring(Me.CommandBarSeparator5, False)
        Me.CommandBarSeparator5.VisibleInOverflowMenu = False
        '
        'ssRCON
        '
        Me.ssRCON.Image = CType(resources.GetObject("ssRCON.Image"), System.Drawing.Image)
        Me.ssRCON.ImageAlignment = System.Drawing.ContentAlignment.TopCenter
        Me.ssRCON.ImageKey = "YellowLight.png"
        Me.ssRCON.Name = "ssRCON"
        Me.ssMain.SetSpring(Me.ssRCON, False)
        Me.ssRCON.Text = "RCON"
        Me.ssRCON.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.ssRCON.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ssRCON.TextWrap = True
        Me.ssRCON.ToolTipText = "The current status of the RCON connection."
        '
        'lblSBTelnet
        '
        Me.lblSBTelnet.Image = CType(resources.GetObject("lblSBTelnet.Image"), System.Drawing.Image)
        Me.lblSBTelnet.ImageAlignment = System.Drawing.ContentAlignment.TopCenter
        Me.lblSBTelnet.ImageKey = "RedLight.png"
        Me.lblSBTelnet.Name = "lblSBTelnet"
        Me.lblSBTelnet.Text = "Telnet"
        Me.lblSBTelnet.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.lblSBTelnet.TextWrap = True
        Me.lblSBTelnet.ToolTipText = "The telnet connection status to the game server, click Server Connection in the t" &
    "oolbar to Connect/Disconnect RAT with the game server."
        Me.lblSBTelnet.UseCompatibleTextRendering = False
        '
        'RadLabelElement3
        '
        Me.RadLabelElement3.Image = CType(resources.GetObject("RadLabelElement3.Image"), System.Drawing.Image)
        Me.RadLabelElement3.ImageAlignment = System.Drawing.ContentAlignment.TopCenter
        Me.RadLabelElement3.ImageKey = "RedLight.png"
        Me.RadLabelElement3.Name = "RadLabelElement3"
        Me.RadLabelElement3.Text = "Telnet"
        Me.RadLabelElement3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.RadLabelElement3.TextWrap = True
        Me.RadLabelElement3.ToolTipText = "The telnet connection status to the game server, click Server Connection in the t" &
    "oolbar to Connect/Disconnect RAT with the game server."
        Me.RadLabelElement3.UseCompatibleTextRendering = False
        '
        'pvMain
        '
        Me.pvMain.Controls.Add(Me.pvpPlayerList)
        Me.pvMain.Controls.Add(Me.pvpPALALogs)
        Me.pvMain.DefaultPage = Me.pvpPlayerList
        Me.pvMain.Location = New System.Drawing.Point(14, 166)
        Me.pvMain.Name = "pvMain"
        Me.pvMain.SelectedPage = Me.pvpPlayerList
        Me.pvMain.Size = New System.Drawing.Size(795, 418)
        Me.pvMain.TabIndex = 268
        CType(Me.pvMain.GetChildAt(0), Telerik.WinControls.UI.RadPageViewStripElement).StripButtons = Telerik.WinControls.UI.StripViewButtons.All
        '
        'pvpPlayerList
        '
        Me.pvpPlayerList.Controls.Add(Me.gridPlayers)
        Me.pvpPlayerList.ItemSize = New System.Drawing.SizeF(69.0!, 29.0!)
        Me.pvpPlayerList.Location = New System.Drawing.Point(6, 35)
        Me.pvpPlayerList.Name = "pvpPlayerList"
        Me.pvpPlayerList.Size = New System.Drawing.Size(783, 377)
        Me.pvpPlayerList.Text = "Player List"
        '
        'pvpPALALogs
        '
        Me.pvpPALALogs.Controls.Add(Me.txtPALALogs)
        Me.pvpPALALogs.ItemSize = New System.Drawing.SizeF(72.0!, 29.0!)
        Me.pvpPALALogs.Location = New System.Drawing.Point(6, 35)
        Me.pvpPALALogs.Name = "pvpPALALogs"
        Me.pvpPALALogs.Size = New System.Drawing.Size(783, 377)
        Me.pvpPALALogs.Text = "PALA Logs"
        '
        'txtPALALogs
        '
        Me.txtPALALogs.AutoScroll = True
        Me.txtPALALogs.AutoSize = False
        Me.txtPALALogs.Location = New System.Drawing.Point(3, 3)
        Me.txtPALALogs.Multiline = True
        Me.txtPALALogs.Name = "txtPALALogs"
        Me.txtPALALogs.ReadOnly = True
        Me.txtPALALogs.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtPALALogs.Size = New System.Drawing.Size(777, 371)
        Me.txtPALALogs.TabIndex = 0
        '
        'gbServerInfo
        '
        Me.gbServerInfo.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.gbServerInfo.Controls.Add(Me.RadLabel1)
        Me.gbServerInfo.Controls.Add(Me.lblServerName)
        Me.gbServerInfo.Controls.Add(Me.RadLabel5)
        Me.gbServerInfo.Controls.Add(Me.lblServerVersion)
        Me.gbServerInfo.HeaderMargin = New System.Windows.Forms.Padding(1)
        Me.gbServerInfo.HeaderText = "[ Server Information ]"
        Me.gbServerInfo.Location = New System.Drawing.Point(14, 71)
        Me.gbServerInfo.Name = "gbServerInfo"
        Me.gbServerInfo.Size = New System.Drawing.Size(795, 78)
        Me.gbServerInfo.TabIndex = 269
        Me.gbServerInfo.Text = "[ Server Information ]"
        '
        'txtServerMessage
        '
        Me.txtServerMessage.Location = New System.Drawing.Point(150, 600)
        Me.txtServerMessage.Name = "txtServerMessage"
        Me.txtServerMessage.Size = New System.Drawing.Size(570, 24)
        Me.txtServerMessage.TabIndex = 270
        '
        'btnSendServerMessage
        '
        Me.btnSendServerMessage.Location = New System.Drawing.Point(726, 600)
        Me.btnSendServerMessage.Name = "btnSendServerMessage"
        Me.btnSendServerMessage.Size = New System.Drawing.Size(82, 24)
        Me.btnSendServerMessage.TabIndex = 271
        Me.btnSendServerMessage.Text = "&Send"
        '
        'RadLabel2
        '
        Me.RadLabel2.Location = New System.Drawing.Point(19, 601)
        Me.RadLabel2.Name = "RadLabel2"
        Me.RadLabel2.Size = New System.Drawing.Size(113, 18)
        Me.RadLabel2.TabIndex = 272
        Me.RadLabel2.Text = "Send Server Message"
        '
        'tmrScheduledEvents
        '
        Me.tmrScheduledEvents.Enabled = True
        Me.tmrScheduledEvents.Interval = 60000
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(821, 687)
        Me.Controls.Add(Me.RadLabel2)
        Me.Controls.Add(Me.btnSendServerMessage)
        Me.Controls.Add(Me.txtServerMessage)
        Me.Controls.Add(Me.gbServerInfo)
        Me.Controls.Add(Me.pvMain)
        Me.Controls.Add(Me.ssMain)
        Me.Controls.Add(Me.RadButton1)
        Me.Controls.Add(Me.RadCommandBar1)
        Me.Controls.Add(Me.RadMenu1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "PAL Admin"
        CType(Me.RadCommandBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadButton1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridPlayers.MasterTemplate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridPlayers, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblServerName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblServerVersion, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadMenu1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ssMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pvMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pvMain.ResumeLayout(False)
        Me.pvpPlayerList.ResumeLayout(False)
        Me.pvpPALALogs.ResumeLayout(False)
        CType(Me.txtPALALogs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gbServerInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbServerInfo.ResumeLayout(False)
        Me.gbServerInfo.PerformLayout()
        CType(Me.txtServerMessage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnSendServerMessage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
