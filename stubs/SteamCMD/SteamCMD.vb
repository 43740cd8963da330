' Stand-in for Valve's SteamCMD (SteamCMD.exe / steamcmd.exe), as modServer.Install and
' modSteamCMD.Install run it:
'   SteamCMD.exe +force_install_dir "<dir>" +login anonymous +app_update "2394010[ -beta experimental]" validate +quit
' App 2394010 is installed by copying the game server stand-in from the PalServer folder beside
' this program into <dir>/Pal/Binaries/Win64, linking PalServer.exe, Palserver.exe and
' palserver.exe at the top of <dir> to it (Linux names are case-sensitive) and writing
' <dir>/steamapps/appmanifest_2394010.acf. Linux only (links and modes through libc).
Module SteamCMD

    Private Const AppId As String = "2394010"
    Private Const ServerBinary As String = "PalServer-Win64-Test-Cmd"

    Private Declare Function symlink Lib "libc" (target As String, linkPath As String) As Integer
    Private Declare Function chmod Lib "libc" (path As String, mode As Integer) As Integer

    Function Main(args As String()) As Integer
        Console.WriteLine("SteamCMD stand-in: " & String.Join(" ", args))
        Dim installDir As String = Nothing
        Dim i As Integer = 0
        While i < args.Length
            Select Case args(i).ToLower()
                Case "+force_install_dir"
                    i += 1
                    installDir = args(i).Replace("\"c, Path.DirectorySeparatorChar)
                    Console.WriteLine("Install folder: " & installDir)
                Case "+login"
                    i += 1
                    Console.WriteLine("Logging in user '" & args(i) & "'... OK")
                Case "+app_update"
                    i += 1
                    If Not Update(installDir, args(i)) Then Return 1
                Case "validate"
                    Console.WriteLine("Validated: every file was copied afresh.")
                Case "+quit"
                    Console.WriteLine("Quit.")
                    Return 0
                Case Else
                    Console.WriteLine("Unknown argument: " & args(i))
            End Select
            i += 1
        End While
        Return 0
    End Function

    ''' <summary>
    ''' app is "2394010" or "2394010 -beta experimental".
    ''' </summary>
    Private Function Update(installDir As String, app As String) As Boolean
        Dim words As String() = app.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)
        Dim beta As String = If(words.Length > 2 AndAlso words(1) = "-beta", words(2), "public")
        If words.Length = 0 OrElse words(0) <> AppId Then
            Console.WriteLine("ERROR! Failed to install app '" & app & "' (No subscription)")
            Return False
        End If
        If String.IsNullOrEmpty(installDir) Then
            Console.WriteLine("ERROR! No +force_install_dir given")
            Return False
        End If
        Console.WriteLine($"Installing app {AppId} (branch {beta}) into {installDir}")

        ' Started as "<folder>\SteamCMD.exe" the base directory would be the folder above, so the
        ' program's own path is read with its backslashes turned into slashes.
        Dim exe As String = Reflection.Assembly.GetExecutingAssembly().Location.Replace("\"c, Path.DirectorySeparatorChar)
        Dim payload As String = Path.Combine(Path.GetDirectoryName(exe), "PalServer")
        Dim win64 As String = Path.Combine(installDir, "Pal", "Binaries", "Win64")
        Directory.CreateDirectory(win64)
        For Each source As String In Directory.GetFiles(payload)
            File.Copy(source, Path.Combine(win64, Path.GetFileName(source)), True)
            Console.WriteLine("  " & Path.Combine("Pal", "Binaries", "Win64", Path.GetFileName(source)))
        Next
        ' Unzipped and copied files lose the executable bit; 493 is rwxr-xr-x.
        chmod(Path.Combine(win64, ServerBinary), 493)

        For Each name As String In {"PalServer.exe", "Palserver.exe", "palserver.exe"}
            Dim link As String = Path.Combine(installDir, name)
            File.Delete(link)
            symlink("Pal/Binaries/Win64/" & ServerBinary, link)
            Console.WriteLine("  " & name & " -> Pal/Binaries/Win64/" & ServerBinary)
        Next

        Directory.CreateDirectory(Path.Combine(installDir, "steamapps"))
        Dim manifest As String = "" &
            """AppState""" & vbLf & "{" & vbLf &
            vbTab & """appid""" & vbTab & """" & AppId & """" & vbLf &
            vbTab & """installdir""" & vbTab & """" & installDir & """" & vbLf &
            vbTab & """LastUpdated""" & vbTab & """" & DateTimeOffset.UtcNow.ToUnixTimeSeconds() & """" & vbLf &
            vbTab & """BetaKey""" & vbTab & """" & beta & """" & vbLf & "}" & vbLf
        File.WriteAllText(Path.Combine(installDir, "steamapps", "appmanifest_" & AppId & ".acf"), manifest)
        Console.WriteLine($"Success! App '{AppId}' fully installed.")
        Return True
    End Function

End Module
