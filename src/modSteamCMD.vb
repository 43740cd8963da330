' Downloads the SteamCMD zip into the temp folder, extracts it into an existing install folder,
' then runs steamcmd.exe once with "+quit". Download returns False at once if the folder is
' missing and otherwise hands off to Install. Install can also be called alone when the zip is
' already in the temp folder. Both report failures in a message box and return False.
Imports System.IO
Imports SharpCompress.Archives
Imports SharpCompress.Common


Module modSteamCMD
    Friend Function Download(installFolder As String) As Boolean
        If Not Directory.Exists(installFolder) Then
            MsgBox("Unable to locate SteamCMD folder: " & installFolder & ", create the folder and please try again.", MsgBoxStyle.Critical)
            Return False
        End If

        ' Instantiate the WebClient object.
        Using objSteamWebClient As New System.Net.WebClient

            ' Call the DownloadFile method.
            Dim tempSteamFile As String = Path.GetTempPath() & "\steamcmd.zip"

            ' DownloadFile blocks until the file is written and throws if the download fails, so a
            ' failed download never reaches the check below.
            objSteamWebClient.DownloadFile("https://steamcdn-a.akamaihd.net/client/installer/steamcmd.zip", tempSteamFile)

        End Using

        If Not File.Exists(Path.GetTempPath() & "\steamcmd.zip") Then
            MsgBox("Unable to locate SteamCMD ZIP file, please try downloading it again.", MsgBoxStyle.Critical)
            Return False
        End If

        Return Install(installFolder)
    End Function

    Friend Function Install(installFolder As String) As Boolean
        ' Extract the downloaded file.
        Using archive As IArchive = ArchiveFactory.Open(Path.GetTempPath() & "\steamcmd.zip")

            For Each entry As IArchiveEntry In archive.Entries
                If Not entry.IsDirectory Then
                    Console.WriteLine(entry.Key)
                    Dim extractionOptions As ExtractionOptions = New ExtractionOptions With {
                        .ExtractFullPath = True,
                        .Overwrite = True
                    }
                    ' ExtractFullPath keeps the zip's folder layout, and Overwrite replaces files
                    ' from an earlier install.
                    entry.WriteToDirectory(installFolder, extractionOptions)
                End If
            Next

            ' Releases the zip so it can be replaced by a later download, also when extraction fails.
        End Using

        ' steamcmd.exe is expected at the zip's root, directly inside installFolder.
        If Not File.Exists(installFolder & "\steamcmd.exe") Then
            MsgBox("Unable to locate file " & installFolder & "\steamcmd.exe, please try downloading it again.", MsgBoxStyle.Critical)
            Return False
        End If

        Dim steamCmdStartInfo As ProcessStartInfo = New ProcessStartInfo()
        steamCmdStartInfo.Arguments = "+quit"
        steamCmdStartInfo.WorkingDirectory = installFolder
        steamCmdStartInfo.FileName = installFolder & "\steamcmd.exe"
        ' The process is not awaited, so True means only that it was started.
        Process.Start(steamCmdStartInfo)

        Return True
    End Function

End Module
