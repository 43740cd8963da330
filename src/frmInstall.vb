' Lets the user pick the SteamCMD and game server folders, download SteamCMD, and start a stable
' or experimental server install. The controls mirror the shared Config object: DisplaySettings
' copies Config into them on load, and closing copies them back and writes Config out. The install
' button is switched on once the SteamCMD folder exists or contains steamcmd.exe. Before an
' install over an existing server, an optional backup runs first.
Imports System.ComponentModel
Imports Telerik.WinControls
Imports PAL_Admin.modConfig
Imports PAL_Admin.modSteamCMD

Partial Public Class frmInstall

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub DisplaySettings()
        txtInstallFolder.Text = Config.InstallFolder
        txtSteamCMDPath.Text = Config.SteamCMDFolder
        ' The experimental option is checked only when the stored build is exactly "EXPERIMENTAL";
        ' any other value leaves it unchecked.
        rdoExperimentalVersion.IsChecked = Config.ServerBuild = "EXPERIMENTAL"
    End Sub

    Private Sub SaveSettings()
        modConfig.Write()
    End Sub

    ' Install
    Private Sub btnSetInstallFolder_Click(sender As Object, e As EventArgs) Handles btnSetInstallFolder.Click
        FrmInstallFolder.ShowDialog()
        ' The box is re-read from Config after the dialog closes, so it shows a new folder only if
        ' the dialog wrote Config.InstallFolder.
        txtInstallFolder.Text = Config.InstallFolder
    End Sub

    Private Sub btnSteamCMDInstall_Click(sender As Object, e As EventArgs) Handles btnSteamCMDInstall.Click
        If txtSteamCMDPath.Text = "" Then Exit Sub
        If Not IO.Directory.Exists(txtSteamCMDPath.Text) Then
            Try
                IO.Directory.CreateDirectory(txtSteamCMDPath.Text)
            Catch ex As Exception
                RadMessageBox.Show("Unable to create SteamCMD directory, try manually creating the install folder instead.", "Error Creating SteamCMD Folder", MessageBoxButtons.OK, RadMessageIcon.Error)
                LogException(ex)
                Exit Sub
            End Try
        End If

        Download(txtSteamCMDPath.Text)
        ' This checks for the folder, not for steamcmd.exe as the TextChanged handler does.
        If IO.Directory.Exists(txtSteamCMDPath.Text) Then btnInstallGameServer.Enabled = True
    End Sub

    Private Sub btnSetSteamCMDPath_Click(sender As Object, e As EventArgs) Handles btnSetSteamCMDPath.Click
        ofdMain.MultiSelect = False
        If ofdMain.ShowDialog() = DialogResult.OK Then
            ' Setting the box through DisplaySettings also raises TextChanged, which re-checks for
            ' steamcmd.exe.
            Config.SteamCMDFolder = ofdMain.FileName
            SaveSettings()
            DisplaySettings()
        End If
    End Sub

    Private Sub frmInstall_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        DisplaySettings()
    End Sub

    Private Sub frmInstall_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing
        ' Closing saves whatever the controls hold, overwriting values saved earlier in the
        ' session.
        Config.ServerBuild = If(rdoExperimentalVersion.IsChecked, "EXPERIMENTAL", "STABLE")
        Config.InstallFolder = txtInstallFolder.Text
        Config.SteamCMDFolder = txtSteamCMDPath.Text
        SaveSettings()
    End Sub

    Private Sub txtSteamCMDPath_TextChanged(sender As Object, e As EventArgs) Handles txtSteamCMDPath.TextChanged
        ' For example, "C:\steamcmd" is tested as "C:\steamcmd\steamcmd.exe". Each edit that forms
        ' a valid folder saves Config immediately.
        If IO.File.Exists(txtSteamCMDPath.Text & "\steamcmd.exe") Then
            Config.SteamCMDFolder = txtSteamCMDPath.Text
            SaveSettings()
            btnInstallGameServer.Enabled = True
        Else
            btnInstallGameServer.Enabled = False
        End If
    End Sub

    Private Async Sub btnInstallGameServer_Click(sender As Object, e As EventArgs) Handles btnInstallGameServer.Click
        If IO.File.Exists(txtInstallFolder.Text & "\PalServer.exe") AndAlso Config.Backup.OutputPath <> "" Then
            ' Any answer except No runs the backup.
            If Config.Backup.Enabled AndAlso Not RadMessageBox.Show("Would you like to perform a backup before updating the server?", "Backup Server", MessageBoxButtons.YesNo, RadMessageIcon.Exclamation) = DialogResult.No Then
                If Not Await Backup.BeginBackup(Nothing, Nothing) Then
                    ' After a failed backup, only a Yes answer continues the install.
                    If Not RadMessageBox.Show("There was a problem performing the server backup, please check the PALA logs for more information." & vbNewLine & "Would you like to continue the game server update?", "Backup Server", MessageBoxButtons.YesNo, RadMessageIcon.Error) = DialogResult.Yes Then Exit Sub
                End If
            End If
        End If

        Dim version As String
        ' If neither option is checked, "EXPERIMENTAL" is used.
        If rdoStableVersion.IsChecked Then version = "STABLE" Else version = "EXPERIMENTAL"
        modServer.Install(txtInstallFolder.Text, True, version, Nothing)
    End Sub

End Class
