' Main-form handlers that act on the game server over RCON and refresh the player grid. Each
' handler awaits a call into modRcon, modPlayers or ServerInfo and then updates the UI or shows a
' message box. The player-list timer does its work only while modServer reports the server as
' running.
Imports Newtonsoft.Json
Imports Telerik.WinControls
Imports Telerik.WinControls.Enumerations
Imports Telerik.WinControls.UI
Imports Telerik.WinControls.UI.Docking
Imports Telerik.WinControls.UI.Export
Partial Public Class frmMain
    Inherits Telerik.WinControls.UI.RadForm

    Private Async Sub mnuPlayersBan_Clicked(sender As Object, e As EventArgs) Handles mnuPlayersBan.Click
        ' Nothing happens when no row is selected. The name appears only in the prompt; the userId
        ' cell is what gets passed to the ban.
        If Not IsNothing(gridPlayers.CurrentRow) Then
            Dim playerName As String
            Dim playerId As String
            playerName = gridPlayers.CurrentRow.Cells("playerName").Value.ToString
            playerId = gridPlayers.CurrentRow.Cells("userId").Value.ToString

            Dim result As DialogResult = RadMessageBox.Show(Me, $"Are you sure you want to ban player: {playerName}?", "Ban Player", MessageBoxButtons.YesNo, RadMessageIcon.Question)
            If result = DialogResult.Yes Then
                ' The ban reply is only written to debug output, and the grid is not refreshed
                ' here.
                Dim response As String = Await modRcon.BanPlayer(playerId)
                Debug.WriteLine(response)
            End If
        End If


    End Sub

    Private Async Sub mnuMainDebug_Click(sender As Object, e As EventArgs) Handles mnuMainDebug.Click
        FrmDebug.ShowDialog()
    End Sub

    Private Async Sub tmrPlayerList_Tick(sender As Object, e As EventArgs) Handles tmrPlayerList.Tick
        ' When the server is not running the tick is skipped, so the grid keeps its last contents.
        If modServer.IsRunning Then
            Dim gsi As modServer.GameServerInfo_ = modServer.GSI
            gsi.Players = Await modPlayers.GetPlayers()
            modPlayers.SavePlayers()
            DisplayPlayerList()
        End If
    End Sub

    Private Async Sub btnSendServerMessage_Click(sender As Object, e As EventArgs) Handles btnSendServerMessage.Click
        If modServer.GSI.Settings.RconEnabled Then
            ' Spaces become underscores before sending, so "hello world" goes out as hello_world.
            ' The text box is cleared only when RCON is enabled.
            Await modRcon.SendMessage(txtServerMessage.Text.Replace(" ", "_"))
            txtServerMessage.Text = ""
        End If
    End Sub

    Private Async Sub cbarMainSaveServerState_Click(sender As Object, e As EventArgs) Handles cbarMainSaveServerState.Click
        Dim responce As String = Await modRcon.SaveServerState()
        ' Any non-empty reply counts as success, and an empty reply is reported as the server
        ' being offline or RCON being disabled.
        If responce <> "" Then
            RadMessageBox.Show("Server state saved successfully.", "Server State Saved", MessageBoxButtons.OK, RadMessageIcon.Info)
        Else
            RadMessageBox.Show("Unable to save server state, please make sure the server is online and RCON is enabled.", "Server State Save Failed", MessageBoxButtons.OK, RadMessageIcon.Error)
        End If
    End Sub

    Private Async Sub ssRCON_Click(sender As Object, e As EventArgs) Handles ssRCON.Click
        Await ServerInfo()
    End Sub
End Class
