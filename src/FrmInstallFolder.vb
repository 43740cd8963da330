' Lets the user choose the server install folder and reports what it contains. Loading fills the
' text box from Config.InstallFolder. Picking a folder changes the box, and its TextChanged
' handler runs the validation, which checks for palserver.exe and the Palworld config file and can
' import that file. The result is shown in the status label. On closing, the user is asked whether
' to store the box's text back into Config and write it out.
Imports System.ComponentModel
Imports Telerik.WinControls

Public Class FrmInstallFolder
    Private Sub FrmInstallFolder_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Setting a different value raises TextChanged, so the stored folder is validated, and may
        ' prompt for import, as soon as the form loads.
        txtInstallFolder.Text = Config.InstallFolder
    End Sub

    Private Sub btnSetInstallFolder_Click(sender As Object, e As EventArgs) Handles btnSetInstallFolder.Click

        ofdInstallFolder.MultiSelect = False

        ' If the dialog is cancelled, or the same folder is picked again, TextChanged does not
        ' fire, and the earlier status is put back.
        Dim folderStatus As String = lblInstallFolderStatus.Text
        ' An empty label marks that no validation has run yet.
        lblInstallFolderStatus.Text = ""

        'Used for the folder picker dialog
        If ofdInstallFolder.ShowDialog = DialogResult.OK Then
            'Update the given folder location to the selected folder location.
            txtInstallFolder.Text = ofdInstallFolder.FileName
        End If
        If lblInstallFolderStatus.Text = "" Then lblInstallFolderStatus.Text = folderStatus

    End Sub
    ''' <summary>
    ''' Besides building the label text, this imports the config file when the user agrees, so each
    ''' call can change the loaded settings.
    ''' </summary>
    Private Function ValidateInstallInfo(filePath As String) As String
        Dim installInfo As String
        installInfo = "Install Folder Status: " & vbNewLine & vbNewLine

        'Check for palserver.exe
        If (ExistingServerInstall(filePath)) Then
            installInfo &= "Found the palserver.exe file, using existing installation folder." & vbNewLine & vbNewLine
        Else
            installInfo &= "Unable to locate palserver.exe at this location, if this is a new server install, this is okay. If this is an existing server, please check the path and try again." & vbNewLine & vbNewLine
        End If

        If (ExistingConfigFile(filePath)) Then
            Dim resp = RadMessageBox.Show(Me, "Found an existing Palworld config file, would you like to import it into PALA now?", "Import Palworld Config", MessageBoxButtons.YesNo, Telerik.WinControls.RadMessageIcon.Question)
            If resp = DialogResult.Yes Then
                ReadINIFile(filePath & "\" & GSI.ConfigFileName)
                installInfo &= "Found an existing Palworld config file. Import of config file completed." + vbNewLine
            Else
                installInfo &= "Found an existing Palworld config file. Import was bypassed by user." + vbNewLine
            End If
        Else
            installInfo &= "No Palworld configuration file found at this location, if this is a new server install, this is okay. If this is an existing server, please check the path and try again." + vbNewLine
        End If


        Return installInfo
    End Function

    Private Function ExistingServerInstall(filePath As String) As Boolean
        ' The folder and file name are joined with a backslash, for example "C:\Pal" gives
        ' "C:\Pal\palserver.exe".
        If System.IO.File.Exists(filePath & "\palserver.exe") Then
            Return True
        Else
            Return False
        End If
    End Function

    Private Function ExistingConfigFile(filePath As String) As Boolean
        If System.IO.File.Exists(filePath & "\" & GSI.ConfigFileName) Then
            Return True
        Else
            Return False
        End If
    End Function

    Private Sub txtInstallFolder_TextChanged(sender As Object, e As EventArgs) Handles txtInstallFolder.TextChanged
        ' This runs on every text change, including each typed keystroke, so the checks and the
        ' import prompt repeat while a path is edited.
        lblInstallFolderStatus.Text = ValidateInstallInfo(txtInstallFolder.Text)
    End Sub

    Private Async Sub FrmInstallFolder_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing

        ' Either answer lets the form close. Only Yes copies the text into Config and writes it
        ' out.
        If (RadMessageBox.Show(Me, "Save any changes to the installation folder?", "Save Install Folder", MessageBoxButtons.YesNo, Global.Telerik.WinControls.RadMessageIcon.Question) = DialogResult.Yes) Then
            'Save the new install folder
            Config.InstallFolder = txtInstallFolder.Text
            modConfig.Write()
        End If

    End Sub

End Class
