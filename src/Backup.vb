' Runs timed backups of the server's Pal\Saved folder. A Windows Forms timer fires BeginBackup,
' which calls Start. Start prunes old backups and then zips the save folder into the output path
' as ServerName_yyyyMMddHHmmss.zip. On success the backup time is written back to the config.
' InitBackup must run once to attach the Tick handler, and ConfigTimer can be rerun to apply new
' interval and enabled settings.
Imports System.IO
Imports System.Threading

Module Backup
    ''' <summary>
    ''' A Forms timer raises Tick on the UI thread; only the copy and compression inside ZipFolder
    ''' are moved off it.
    ''' </summary>
    Friend tmrBackup As System.Windows.Forms.Timer = New System.Windows.Forms.Timer()

    Friend Sub InitBackup()
        tmrBackup.Enabled = False
        ' The interval is configured in minutes; e.g. 30 becomes 30 * 60 * 1000 = 1,800,000 ms.
        tmrBackup.Interval = Config.Backup.Interval * 60 * 1000
        ' The handler is attached only here; ConfigTimer changes only the interval and running
        ' state.
        AddHandler tmrBackup.Tick, AddressOf BeginBackup
        ConfigTimer()
    End Sub

    Friend Sub ConfigTimer()
        ' Setting Interval throws for values below 1 ms, e.g. a zero-minute setting; the catch
        ' writes to debug output and the remaining steps are skipped.
        Try
            tmrBackup.Interval = Config.Backup.Interval * 60 * 1000
            tmrBackup.Enabled = Config.Backup.Enabled

            If Config.Backup.Enabled Then
                tmrBackup.Start()
            Else
                tmrBackup.Stop()
            End If
        Catch ex As Exception
            Debug.WriteLine("Backup timer ConfigTimer function error: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Returns False only when an exception was logged; with DeleteOld off it does nothing and
    ''' returns True. The Compression setting decides whether old backups are looked for as zip
    ''' files or as plain folders, each sorted oldest first by creation time.
    ''' </summary>
    Private Function DeleteOldBackups() As Boolean
        Try
            If Config.Backup.DeleteOld Then
                If Config.Backup.Compression Then
                    Dim dirInfo As New DirectoryInfo(Config.Backup.OutputPath)
                    Dim files = dirInfo.GetFiles(GSI.Settings.ServerName & "*.zip")
                    Dim orderedFiles = files.OrderBy(Function(x As FileInfo) x.CreationTime)

                    Dim deleteCount = 0
                    For Each fi In orderedFiles
                        If Not fi.Name.StartsWith(GSI.Settings.ServerName) Then Continue For
                        ' Stops once fewer than KeepAmount remain; e.g. 5 zips with KeepAmount 3
                        ' deletes three, leaving 2, so the backup made next brings the total to 3.
                        If (orderedFiles.Count() - deleteCount) <= Config.Backup.KeepAmount - 1 Then Exit For

                        deleteCount += 1
                        ' Extract date from file name: the stamp follows the last "_", as a server
                        ' name may hold "_" too.
                        Dim fileDate As String = fi.Name.Split("_").Last().Replace(".zip", "")
                        ' Deletes every top-level file carrying the same stamp, the zip itself
                        ' included, so other files from that run go too.
                        Dim searchPattern As String = $"*_{fileDate}*.*"
                        Dim relatedFiles As String() = Directory.GetFiles(Config.Backup.OutputPath, searchPattern, SearchOption.TopDirectoryOnly)

                        For Each relatedFile In relatedFiles
                            File.Delete(relatedFile)
                        Next
                    Next
                Else
                    Dim dirInfo As New DirectoryInfo(Config.Backup.OutputPath)
                    Dim dirs = dirInfo.GetDirectories(GSI.ServerName & "*")
                    Dim orderedDirs = dirs.OrderBy(Function(x As DirectoryInfo) x.CreationTime)

                    Dim deleteCount = 0
                    For Each di In orderedDirs
                        If Not di.Name.StartsWith(GSI.Settings.ServerName) Then Continue For
                        ' Same cut-off as the zip branch: e.g. 4 folders with KeepAmount 2 deletes
                        ' three, leaving one.
                        If (orderedDirs.Count() - deleteCount) < Config.Backup.KeepAmount Then Exit For

                        deleteCount += 1

                        My.Computer.FileSystem.DeleteDirectory(Config.Backup.OutputPath & "\" & di.Name, FileIO.DeleteDirectoryOption.DeleteAllContents)

                        ' Extract date from folder name
                        Dim fileDate As String = di.Name.Split("_").Last().Replace(".zip", "")
                        Dim searchPattern As String = $"*_{fileDate}*.*"
                        Directory.GetFiles(Config.Backup.OutputPath, searchPattern, SearchOption.TopDirectoryOnly).ToList().
                            ForEach(Sub(fName) System.IO.File.Delete(fName))
                    Next
                End If
            End If
        Catch ex As Exception
            GameLog($"ERROR: Exception while deleting old backups: {ex.Message}", False, Nothing)
            LogException(ex)
            Return False
        End Try

        Return True
    End Function

    ''' <summary>
    ''' Used as the Tick handler, so the timer discards the returned task and its result matters
    ''' only to direct callers. LastBackup is saved to the config only after a successful backup.
    ''' </summary>
    Friend Async Function BeginBackup(ByVal sender As Object, ByVal e As EventArgs) As Task(Of Boolean)
        If Not Config.Backup.Enabled Then Return False
        Dim success = Await Start()

        If Not success Then
            GameLog("ERROR: Unable to complete backup!", False, Nothing)
            Return False
        End If

        Config.Backup.LastBackup = DateAndTime.Now
        modConfig.Write()
        Return True
    End Function

    Friend Async Function Start() As Task(Of Boolean)
        ' The stamp has 14 digits and no underscore, so old-backup pruning reads it back as the
        ' last "_" part of the name.
        Dim runTime As String = DateTime.Now.ToString("yyyyMMddHHmmss")
        ' Stays False unless ZipFolder completes, and is returned as the result.
        Dim worldFolderSuccess = False

        ' Check output folder
        If Config.Backup.OutputPath = "" Or Not IO.Directory.Exists(Config.Backup.OutputPath) Then
            GameLog("Unable to begin backup, invalid 'Destination Folder'.", False, Nothing)
            Return False
        End If

        Try
            ' Pruning runs before the new zip exists, so the new zip is never counted or deleted;
            ' a pruning failure is logged but the backup still goes ahead.
            If Config.Backup.DeleteOld Then
                If Not DeleteOldBackups() Then GameLog("Deleting old backups failed!", False, Nothing)
            End If
        Catch ex As Exception
            GameLog("Error deleting old backups: " & ex.Message, False, Nothing)
        End Try


        ' Unsafe characters are stripped from the server name so that it can form part of a file
        ' name.
        Dim zipPath = $"{Config.Backup.OutputPath}\{RemoveUnsafeCharacters(GSI.Settings.ServerName)}_{runTime}.zip"

        Try
            ' Backup saved folder
            Dim tempWorldFolder As String = $"{Path.GetTempPath()}tempbackup"
            ' ZipFolder copies the save folder into this same temp folder, so a leftover from an
            ' earlier run is cleared first to keep stale files out of the archive.
            If Directory.Exists(tempWorldFolder) Then DeleteDirectoryWithRetry(tempWorldFolder, FileIO.DeleteDirectoryOption.DeleteAllContents)
            Directory.CreateDirectory(tempWorldFolder)

            Try
                ' Any exception rethrown by ZipFolder lands in the catch below and turns the
                ' result to False.
                Await ZipFolder(Config.InstallFolder + "\Pal\Saved", zipPath)
                worldFolderSuccess = True
            Catch ex As Exception
                worldFolderSuccess = False
                GameLog("ERROR: Exception while backing up save game: " & ex.Message, False, Nothing)
                LogException(ex)
            End Try
        Catch ex As Exception
            ' Reached on failures while preparing the temp folder, before any zipping starts.
            GameLog($"Error during server backup of config files: {ex.Message}", False, Nothing)
            LogException(ex)
            Return False
        End Try

        Return worldFolderSuccess
    End Function

    Friend Async Function ZipFolder(ByVal sourceFolder As String, ByVal outputFile As String, Optional ByVal compress As Boolean = True) As Task
        ' Copying and compression run on a thread-pool thread so that the awaiting caller on the
        ' UI thread is not blocked.
        Await Threading.Tasks.Task.Run(Sub()
                                           Try
                                               If compress Then
                                                   Dim tempWorldFolder As String = System.IO.Path.GetTempPath & "\tempbackup"
                                                   My.Computer.FileSystem.CopyDirectory(sourceFolder, tempWorldFolder, True)

                                                   ' The archive is built from the temp copy rather
                                                   ' than the live save folder, using the highest
                                                   ' Deflate compression level.
                                                   Using zip = SharpCompress.Archives.Zip.ZipArchive.Create
                                                       zip.DeflateCompressionLevel = SharpCompress.Compressors.Deflate.CompressionLevel.BestCompression
                                                       zip.AddAllFromDirectory(tempWorldFolder, "*.*", SearchOption.AllDirectories)
                                                       zip.SaveTo(outputFile, SharpCompress.Common.CompressionType.Deflate)
                                                   End Using

                                                   ' The temp copy is removed only after a successful
                                                   ' save; on an exception it remains until Start
                                                   ' clears it on the next run.
                                                   My.Computer.FileSystem.DeleteDirectory(tempWorldFolder, FileIO.DeleteDirectoryOption.DeleteAllContents)
                                               Else
                                                   ' Without compression, the folder is copied beside
                                                   ' where the zip would be, named as the zip path
                                                   ' minus ".zip".
                                                   My.Computer.FileSystem.CopyDirectory(sourceFolder, outputFile.Replace(".zip", ""), True)
                                               End If
                                           Catch ex As Exception
                                               GameLog($"ERROR: Unable to create backup of: {sourceFolder}", False, Nothing)
                                               LogException(ex)
                                               ' Passed on so the caller reports the backup as failed.
                                               Throw
                                           End Try
                                       End Sub)
    End Function
End Module
