Partial Class frmMain
    Inherits Telerik.WinControls.UI.RadForm

    Friend tMinServerWindow As New System.Windows.Forms.Timer
    Friend WithEvents SEvents As New Telerik.WinControls.UI.RadScheduler
    Friend WithEvents SReminders As New Telerik.WinControls.UI.RadSchedulerReminder

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents gridPlayers As Telerik.WinControls.UI.RadGridView
    Friend WithEvents lblServerName As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblServerVersion As Telerik.WinControls.UI.RadLabel
    Friend WithEvents mnuToggleMin2Tray As Telerik.WinControls.UI.RadMenuItem
    Friend WithEvents ssRCON As Telerik.WinControls.UI.RadLabelElement
    Friend WithEvents ilMain As System.Windows.Forms.ImageList
    Friend WithEvents btnSendServerMessage As Telerik.WinControls.UI.RadButton

    Public Sub New()
        InitializeComponent()
    End Sub

    Friend Sub UpdateStatusBar()
        SetStatusBarImage(ssRCON, modServer.GSI.Settings.RconEnabled)
    End Sub

    Private Sub SetUI()
        UpdateStatusBar()
    End Sub

    Private Sub frmMain_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
    End Sub

    Private Sub cbarMainServerConfig_Click(sender As Object, e As EventArgs) Handles cbarMainServerConfig.Click
        My.Forms.FrmServerSettings.ShowDialog()
    End Sub

    Private Sub mnuServerShutdownMessage_Click(sender As Object, e As EventArgs) Handles mnuServerShutdownMessage.Click
        modShutdown.InstantShutdown = False
        My.Forms.FrmShutdown.ShowDialog()
    End Sub

    Private Sub cbarMainServerStart_Click(sender As Object, e As EventArgs) Handles cbarMainServerStart.Click
        modServer.Start()
    End Sub

    Private Sub mnuMainExitApp_Click(sender As Object, e As EventArgs) Handles mnuMainExitApp.Click
        Me.Close()
    End Sub

    Private Sub mnuMainShowEULA_Click(sender As Object, e As EventArgs) Handles mnuMainShowEULA.Click
        My.Forms.FrmEULA.ShowDialog()
    End Sub

    Friend Sub DisplayServerInfo()
        lblServerVersion.Text = modServer.GSI.ServerVersion
        lblServerName.Text = modServer.GSI.ServerName
    End Sub

    Private Sub DisplayPlayerList()
        If IsNothing(modServer.GSI) OrElse IsNothing(modServer.GSI.Players) Then Return
        gridPlayers.Rows.Clear()
        For Each o As modServer.Player_ In modServer.GSI.Players
            gridPlayers.Rows.Add(New Object() {"", o.IsOnline, o.Name, o.UserId, o.SteamId, o.LastOnline})
        Next
    End Sub

    Private Sub cbarMainInstall_Click(sender As Object, e As EventArgs) Handles cbarMainInstall.Click
        My.Forms.frmInstall.ShowDialog()
    End Sub

    Private Sub cbarMainNews_Click(sender As Object, e As EventArgs) Handles cbarMainNews.Click
        My.Forms.frmNews.ShowDialog()
    End Sub

    Private Sub cbarMainBackups_Click(sender As Object, e As EventArgs) Handles cbarMainBackups.Click
        My.Forms.frmBackup.ShowDialog()
    End Sub

    Private Sub mnuLogsGameServerLogs_Click(sender As Object, e As EventArgs) Handles mnuLogsGameServerLogs.Click
        If modConfig.Config.GameHost.HostType = hostType.Local Then
            Process.Start(modConfig.Config.InstallFolder & "\Pal\Saved\logs")
        Else
            My.Forms.frmRemoteLogViewer.ShowDialog()
        End If
    End Sub

    Private Sub mnuLogsPALLogs_Click(sender As Object, e As EventArgs) Handles mnuLogsPALLogs.Click
        If Not System.IO.Directory.Exists(modUtils.logFolder) Then System.IO.Directory.CreateDirectory(modUtils.logFolder)
        Process.Start(modUtils.logFolder)
    End Sub

    Private Sub mnuLogsGameServerFolder_Click(sender As Object, e As EventArgs) Handles mnuLogsGameServerFolder.Click
        Process.Start(modConfig.Config.InstallFolder)
    End Sub

    Private Sub mnuMainPALAUpdates_Click(sender As Object, e As EventArgs) Handles mnuMainPALAUpdates.Click
        Process.Start("https://updates.example/resources/server-admin/")
    End Sub

    Private Sub mnuJoinDiscord_Click(sender As Object, e As EventArgs) Handles mnuJoinDiscord.Click
        Process.Start("https://discord.gg/INVITE_CODE")
    End Sub

    Private Sub mnuDonate_Click(sender As Object, e As EventArgs) Handles mnuDonate.Click
        Telerik.WinControls.RadMessageBox.Show(Me, "If you'd like to donate, please send your donation to donations@mail.example via PayPal!", "Thank you for your support!", MessageBoxButtons.OK, Telerik.WinControls.RadMessageIcon.Info)
    End Sub

    Private Sub mnuToolsNetworkInfo_Click(sender As Object, e As EventArgs) Handles mnuToolsNetworkInfo.Click
        My.Forms.FrmNetworkInformation.ShowDialog()
    End Sub

    Private Sub mnuPlayersUnBan_Clicked(sender As Object, e As EventArgs) Handles mnuPlayersUnBan.Click
        If Not System.IO.File.Exists(modConfig.Config.InstallFolder & "\Pal\Saved\SaveGames\banlist.txt") Then
            Telerik.WinControls.RadMessageBox.Show(Me, "Unable to locate the banlist, please check that the PALA game Install folder is set correctly and try again.", "UnBan Player", MessageBoxButtons.OK, Telerik.WinControls.RadMessageIcon.Exclamation)
        Else
            My.Forms.frmUnbanPlayer.ShowDialog()
        End If
    End Sub

    Private Sub mnuPlayerListDeletePALARecord_Clicked(sender As Object, e As EventArgs) Handles mnuPlayerListDeletePALARecord.Click
        If IsNothing(gridPlayers.CurrentRow) Then Return
        Dim playerName As String = gridPlayers.CurrentRow.Cells("playerName").Value.ToString()
        Dim userId As String = gridPlayers.CurrentRow.Cells("userId").Value.ToString()
        If modPlayers.IsPlayerInList(userId) Then
            If Telerik.WinControls.RadMessageBox.Show(Me, "Are you sure you want to delete " & playerName & "'s data from PALA (No game data for this player will be touched)?", "Delete Player's PALA Data", MessageBoxButtons.YesNo, Telerik.WinControls.RadMessageIcon.Exclamation) = DialogResult.No Then Return
        End If
        modPlayers.DeletePlayerByUserId(userId)
        modPlayers.SavePlayers()
        DisplayPlayerList()
    End Sub

    Private Sub mnuPlayersTeleportToPlayer_Clicked(sender As Object, e As EventArgs) Handles mnuPlayersTeleportToPlayer.Click
        If IsNothing(gridPlayers.CurrentRow) Then Return
        Dim playerName As String = gridPlayers.CurrentRow.Cells("playerName").Value.ToString()
        Dim userId As String = gridPlayers.CurrentRow.Cells("userId").Value.ToString()
        Dim steamId As String = gridPlayers.CurrentRow.Cells("steamId").Value.ToString()
        If modPlayers.IsPlayerInList(userId) Then Clipboard.SetText("/TeleportToPlayer " & steamId)
    End Sub

    Private Sub mnuPlayersTeleportPlayerToYou_Clicked(sender As Object, e As EventArgs) Handles mnuPlayersTeleportPlayerToYou.Click
        If IsNothing(gridPlayers.CurrentRow) Then Return
        Dim playerName As String = gridPlayers.CurrentRow.Cells("playerName").Value.ToString()
        Dim userId As String = gridPlayers.CurrentRow.Cells("userId").Value.ToString()
        Dim steamId As String = gridPlayers.CurrentRow.Cells("steamId").Value.ToString()
        If modPlayers.IsPlayerInList(userId) Then Clipboard.SetText("/TeleportToMe " & steamId)
    End Sub

    Private Sub mnuPlayerFileOptionsCopyFile_Clicked(sender As Object, e As EventArgs) Handles mnuPlayerFileOptionsCopyFile.Click
        If IsNothing(gridPlayers.CurrentRow) Then Return
        Dim userId As String = gridPlayers.CurrentRow.Cells("userId").Value.ToString()
        If modPlayers.IsPlayerInList(userId) Then
            Dim files As String() = New String() {modServer.GetServerSaveFolder() & "\players\" & modPlayers.GetPlayerFileName(CLng(userId))}
            Clipboard.SetDataObject(New DataObject(DataFormats.FileDrop, files))
        End If
    End Sub

    Private Sub mnuPlayerFileOptionsCopyPlayerFileName_Clicked(sender As Object, e As EventArgs) Handles mnuPlayerFileOptionsCopyPlayerFileName.Click
        If IsNothing(gridPlayers.CurrentRow) Then Return
        Dim userId As String = gridPlayers.CurrentRow.Cells("userId").Value.ToString()
        If modPlayers.IsPlayerInList(userId) Then Clipboard.SetText(modPlayers.GetPlayerFileName(CLng(userId)))
    End Sub

    Private Sub mnuPlayerFileOptionsCopyPlayerFilePathToClipboard_Clicked(sender As Object, e As EventArgs) Handles mnuPlayerFileOptionsCopyPlayerFilePathToClipboard.Click
        If IsNothing(gridPlayers.CurrentRow) Then Return
        Dim userId As String = gridPlayers.CurrentRow.Cells("userId").Value.ToString()
        If modPlayers.IsPlayerInList(userId) Then Clipboard.SetText(modServer.GetServerSaveFolder() & "\players\" & modPlayers.GetPlayerFileName(CLng(userId)))
    End Sub

    Private Sub mnuPlayerFileOptionsBrowseToPlayerFileLocation_Clicked(sender As Object, e As EventArgs) Handles mnuPlayerFileOptionsBrowseToPlayerFileLocation.Click
        If IsNothing(gridPlayers.CurrentRow) Then Return
        Dim userId As String = gridPlayers.CurrentRow.Cells("userId").Value.ToString()
        If modPlayers.IsPlayerInList(userId) Then Process.Start(modServer.GetServerSaveFolder() & "\players\")
    End Sub

    Private Sub mnuShowPALA_Clicked(sender As Object, e As EventArgs) Handles mnuShowPALA.Click
        ShowPALAWindow()
    End Sub

    Private Sub ShowPALAWindow()
        Me.Show()
        Me.WindowState = FormWindowState.Normal
        Me.ShowInTaskbar = True
    End Sub

    Private Sub mnuToggleMin2Tray_Clicked(sender As Object, e As EventArgs) Handles mnuToggleMin2Tray.Click
        mnuToggleMin2Tray.IsChecked = Not mnuToggleMin2Tray.IsChecked
        modConfig.Config.MinimizeToTray = mnuToggleMin2Tray.IsChecked
        modConfig.Write()
    End Sub

    Private Sub frmMain_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        If modConfig.Config.MinimizeToTray Then
            If Me.WindowState = FormWindowState.Minimized Then Me.ShowInTaskbar = False
        End If
    End Sub

    Private Sub niMain_TrayIconMouseDoubleClick(sender As Object, e As EventArgs) Handles niMain.TrayIconMouseDoubleClick
        ShowPALAWindow()
    End Sub

    Private Sub gridPlayers_ContextMenuOpening(sender As Object, e As Telerik.WinControls.UI.ContextMenuOpeningEventArgs) Handles gridPlayers.ContextMenuOpening
        e.Cancel = True
    End Sub

    Private Sub mnuPlayerListCopy_Clicked(sender As Object, e As EventArgs) Handles mnuPlayerListCopy.Click
        If gridPlayers.SelectedRows.Count = 0 Then Return
        Clipboard.SetText(gridPlayers.SelectedRows(0).Cells(gridPlayers.CurrentColumn.Name).Value.ToString())
    End Sub

    Private Sub gridPlayers_DoubleClick(sender As Object, e As EventArgs) Handles gridPlayers.DoubleClick
        If gridPlayers.SelectedRows.Count = 0 Then Return
        If gridPlayers.CurrentColumn.Name <> "steamId" Then Return
        Process.Start("https://steamcommunity.com/profiles/" & gridPlayers.SelectedRows(0).Cells(gridPlayers.CurrentColumn.Name).Value.ToString())
    End Sub

    Friend Sub SetStatusBarImage(o As Telerik.WinControls.UI.RadLabelElement, Optional Status As Boolean = False)
        If o Is Nothing Then Return
        If Status Then
            o.Image = ilMain.Images("GreenLight.png")
        ElseIf Not Status Then
            o.Image = ilMain.Images("RedLight.png")
        Else
            o.Image = ilMain.Images("YellowLight.png")
        End If
    End Sub

    Private Sub frmMain_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        modUtils.GameLog("************************** PALA Shutdown **************************", False, Nothing)
    End Sub

    Private Sub mnuMainAdminLoginText_Click(sender As Object, e As EventArgs) Handles mnuMainAdminLoginText.Click
        Clipboard.SetText("/AdminPassword " & modServer.GSI.Settings.AdminPassword)
    End Sub

    Private Sub cbarDiscord_Click(sender As Object, e As EventArgs) Handles cbarDiscord.Click
        My.Forms.frmDiscord.ShowDialog()
    End Sub

    Private Sub txtServerMessage_KeyUp(sender As Object, e As KeyEventArgs) Handles txtServerMessage.KeyUp
        If e.KeyCode = Keys.Return Then btnSendServerMessage.PerformClick()
    End Sub

    Private Sub cbarMainScheduledEvents_Click(sender As Object, e As EventArgs) Handles cbarMainScheduledEvents.Click
        My.Forms.frmScheduler.ShowDialog()
        SEvents = scheduled_events.Import(SEvents, "")
    End Sub

    Private Sub tmrScheduledEvents_Tick(sender As Object, e As EventArgs) Handles tmrScheduledEvents.Tick
        scheduled_events.CheckForEvent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
