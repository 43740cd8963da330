Imports Telerik.WinControls

''' <summary>
''' Shows and edits the backup settings in modConfig.Config.Backup that Backup.vb reads.
''' </summary>
Public Class frmBackup

    ''' <summary>
    ''' Fills every control from modConfig.Config.Backup; nothing is written back to the config
    ''' until btnSave is clicked.
    ''' </summary>
    Private Sub frmBackup_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        With modConfig.Config.Backup
            chkBackupEnabled.Checked = .Enabled
            txtBackupOutputPath.Text = .OutputPath
            ' The timer needs a positive interval, so a stored 0 shows as 1 minute.
            spnBackupInterval.Value = Math.Max(1, .Interval)
            chkBackupDeleteOld.Checked = .DeleteOld
            ' A negative stored keep count shows as 0, so the spinner never gets a value below
            ' zero.
            spnBackupKeepAmount.Value = Math.Max(0, .KeepAmount)
            chkBackupCompression.Checked = .Compression
            ' An empty or Nothing LastBackup shows as "Never" instead of a blank label.
            lblLastBackup.Text = If(String.IsNullOrEmpty(.LastBackup), "Never", .LastBackup)
        End With
    End Sub

    Private Sub btnSetBackupOutputPath_Click(sender As Object, e As EventArgs) Handles btnSetBackupOutputPath.Click
        ' Cancelling the dialog leaves the current path as it was; only an OK result copies the
        ' chosen file name into the text box.
        If ofdBackup.ShowDialog() = DialogResult.OK Then txtBackupOutputPath.Text = ofdBackup.FileName
    End Sub

    ''' <summary>
    ''' Each control is copied back into the shared config first, then the config is written, and
    ''' only then is the backup timer reconfigured.
    ''' </summary>
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        With modConfig.Config.Backup
            .Enabled = chkBackupEnabled.Checked
            .OutputPath = txtBackupOutputPath.Text
            .Interval = spnBackupInterval.Value
            .DeleteOld = chkBackupDeleteOld.Checked
            .KeepAmount = spnBackupKeepAmount.Value
            .Compression = chkBackupCompression.Checked
        End With
        ' The file is written before Backup.ConfigTimer is called, so the timer is set up only
        ' after every field above holds its new value.
        modConfig.Write()
        Backup.ConfigTimer()
        RadMessageBox.Show("Backup settings saved.", "Backup Settings", MessageBoxButtons.OK, RadMessageIcon.Info)
    End Sub

End Class
