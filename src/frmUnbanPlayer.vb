' Shows each line of the game's banlist.txt, under the configured install folder, as one list item
' and removes the chosen entry from that file. The list is rebuilt from the file on load and after
' every unban, so it follows the file. The SteamId used is the text before the first space of the
' selected line, and an unban rewrites the whole file.
Imports System.ComponentModel
Imports System.IO
Imports Telerik.WinControls
Imports Telerik.WinControls.UI

Public Class frmUnbanPlayer

    Private Sub frmUnbanPlayer_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        DisplayBannedPlayers()
    End Sub

    Private Sub btnUnbanPlayer_Click(sender As Object, e As EventArgs) Handles btnUnbanPlayer.Click
        If lstBannedPlayers.SelectedItems.Count <= 0 Then Exit Sub
        ' For a selected line "X Y", the SteamId is "X"; a line with no space is used whole.
        Dim steamId As String = lstBannedPlayers.SelectedItem.Text.Split(" "c)(0)
        ' Nothing is read or written unless the user answers Yes.
        If RadMessageBox.Show(Me, $"Are you sure you want to unban player: {lstBannedPlayers.SelectedItem.Text}?", "UnBan Player", MessageBoxButtons.YesNo, Telerik.WinControls.RadMessageIcon.Question) <> DialogResult.Yes Then Exit Sub
        If Not lstBannedPlayers.Items.Cast(Of ListViewDataItem).Any(Function(item) item.Text.Split(" "c)(0) = steamId) Then
            RadMessageBox.Show(Me, $"Unable to locate the SteamID: {steamId} in the banlist, please check the SteamId and try again.", "UnBan Player", MessageBoxButtons.OK, Telerik.WinControls.RadMessageIcon.Error)
            Exit Sub
        End If
        Dim tmpBans As List(Of String) = IO.File.ReadAllLines(Config.InstallFolder & "\Pal\Saved\SaveGames\banlist.txt").ToList
        ' Lines whose text before the first space is the SteamId are dropped, as the list shows
        ' them. Every other line is written back in its original order.
        tmpBans.RemoveAll(Function(line) line.Split(" "c)(0).Equals(steamId))
        ' WriteAllLines replaces the old file contents with the remaining lines.
        IO.File.WriteAllLines(Config.InstallFolder & "\Pal\Saved\SaveGames\banlist.txt", tmpBans)
        RadMessageBox.Show(Me, $"SteamID: {steamId} has been removed from the banlist.", "UnBan Player", MessageBoxButtons.OK, Telerik.WinControls.RadMessageIcon.Info)
        ' Reloading from the file makes the list show what was actually written.
        DisplayBannedPlayers()
    End Sub

    Private Sub DisplayBannedPlayers()
        ' Clearing first means a missing file leaves an empty list rather than stale entries.
        lstBannedPlayers.Items.Clear()
        If Not File.Exists(Config.InstallFolder & "\Pal\Saved\SaveGames\banlist.txt") Then
            RadMessageBox.Show(Me, "Unable to locate the banlist, please check that the PALA game Install folder is set correctly and try again.", "UnBan Player", MessageBoxButtons.OK, Telerik.WinControls.RadMessageIcon.Error)
            Exit Sub
        End If
        Dim bans As List(Of String) = IO.File.ReadAllLines(Config.InstallFolder & "\Pal\Saved\SaveGames\banlist.txt").ToList
        ' Each file line becomes one item, blank lines included, in file order.
        For Each ban As String In bans
            lstBannedPlayers.Items.Add(ban)
        Next
    End Sub

    Private Sub frmUnbanPlayer_Closing(sender As Object, e As CancelEventArgs) Handles MyBase.Closing
        Dispose()
    End Sub
End Class
