Imports SharpCompress.Archives

''' <summary>
''' Every test here points modConfig.Config and modServer.GSI.Settings at its own data before
''' acting, since those are module-level values that other tests also change.
''' </summary>
Public Class BackupAndLogTests

    ''' <summary>
    ''' Builds a fresh folder under the temp path, made unique by a GUID, holding
    ''' Pal/Saved/SaveGames/world.sav and an empty out folder, then aims the install folder and the
    ''' backup output at it; KeepAmount 2 is the limit the pruning test counts against.
    ''' </summary>
    Private Shared Function NewSavedFolder() As String
        Dim folder As String = Path.Combine(Path.GetTempPath(), "pala-backup-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Path.Combine(folder, "Pal", "Saved", "SaveGames"))
        Directory.CreateDirectory(Path.Combine(folder, "out"))
        File.WriteAllText(Path.Combine(folder, "Pal", "Saved", "SaveGames", "world.sav"), "world")
        modConfig.Config.InstallFolder = folder
        modConfig.Config.Backup = New modConfig.Backup_ With {.Enabled = True, .Compression = True, .OutputPath = Path.Combine(folder, "out"), .Interval = 1, .KeepAmount = 2}
        ' Backup archives are looked up by this name as their prefix, as in BackupTest_*.zip.
        modServer.GSI.Settings.ServerName = "BackupTest"
        Return folder
    End Function

    <Fact>
    Public Async Function BackupZipsTheSavedFolder() As Task
        Dim folder As String = NewSavedFolder()

        Assert.True(Await Backup.Start())

        ' Single() throws on zero or several matches, so this also checks that one Start wrote
        ' exactly one archive.
        Dim zipFile As String = Directory.GetFiles(Path.Combine(folder, "out"), "BackupTest_*.zip").Single()
        Using archive As IArchive = ArchiveFactory.Open(zipFile)
            ' Slashes in the entry key are normalised so the check passes whichever separator the
            ' archive stores.
            Assert.Contains(archive.Entries, Function(entry) entry.Key.Replace("\", "/").EndsWith("SaveGames/world.sav"))
        End Using

        ' Without a save folder there is nothing to back up.
        Directory.Delete(Path.Combine(folder, "Pal"), True)
        Assert.False(Await Backup.Start())
    End Function

    <Theory>
    <InlineData("BackupTest")>
    <InlineData("Backup_Test")>
    Public Async Function PruningKeepsTheNewestBackups(serverName As String) As Task
        Dim folder As String = NewSavedFolder()
        modServer.GSI.Settings.ServerName = serverName
        modConfig.Config.Backup.DeleteOld = True
        ' Three seeded archives plus the one Start writes make four; with KeepAmount 2, the files
        ' that remain must be the newest seed (…003) and the new backup.
        For Each stamp As String In {"20260101000001", "20260101000002", "20260101000003"}
            File.WriteAllText(Path.Combine(folder, "out", $"{serverName}_{stamp}.zip"), stamp)
            ' Pruning orders the archives by creation time.
            Await Task.Delay(1100)
        Next

        Assert.True(Await Backup.Start())

        Dim names As String() = Directory.GetFiles(Path.Combine(folder, "out")).Select(Function(f) Path.GetFileName(f)).ToArray()
        ' With exactly two files and …003 among them, the other one can only be the archive Start
        ' just wrote.
        Assert.Equal(2, names.Length)
        Assert.Contains($"{serverName}_20260101000003.zip", names)
    End Function

    <Fact>
    Public Sub LogViewerListsAndShowsTheServerLogs()
        Dim folder As String = NewSavedFolder()
        Directory.CreateDirectory(Path.Combine(folder, "Pal", "Saved", "logs"))
        File.WriteAllText(Path.Combine(folder, "Pal", "Saved", "logs", "PalServer.log"), "server log line")

        ' After Show, the list must hold exactly one item, the only file in Pal/Saved/logs.
        Using viewer As New frmRemoteLogViewer()
            viewer.Show()
            Assert.Equal("PalServer.log", viewer.lstLogFiles.Items.Cast(Of Telerik.WinControls.UI.RadListDataItem)().Single().Text)
            ' Choosing the first entry is what puts the file's text into txtLogContent.
            viewer.lstLogFiles.SelectedIndex = 0
            Assert.Equal("server log line", viewer.txtLogContent.Text)
        End Using
    End Sub

    <Fact>
    Public Sub GameLogWritesTheDailyFileAndTheLogTab()
        ' The GUID makes the marker unique, so Contains cannot match a line left by an earlier
        ' run.
        Dim marker As String = "log test " & Guid.NewGuid().ToString("N")

        modUtils.GameLog(marker)

        ' The daily file is named from logFolder, "\PALA__pal_" and today's date as yyyyMMdd.
        Assert.Contains(marker, File.ReadAllText(modUtils.logFolder & "\PALA__pal_" & Date.Today.ToString("yyyyMMdd") & ".txt"))
        Assert.Contains(" - " & marker, Global.PAL_Admin.My.MyProject.Forms.frmMain.txtPALALogs.Text)
    End Sub
End Class
