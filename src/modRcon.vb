' Sends admin commands to a game server on the local machine by running an external rcon
' executable, with the port and password taken from the shared server settings, and parses its
' text replies. Each public wrapper goes through SendCommand and turns an exception into an empty
' string or False, so callers treat an empty reply as failure. GetServerInfo writes the name and
' version into shared server state, and GetPlayers also updates the main form's RCON status icon.
' Shutdown sets custom variables and runs event hooks before it sends the command. Test talks to
' the server through the CoreRCON library instead.
Imports System.Net
Imports System.Text.RegularExpressions
Imports CoreRCON
Imports CoreRCON.Parsers.Standard

Module modRcon
    Friend Async Sub Test()
        ' Sends "info" twice, once raw and once parsed into a Status. Dispose in Finally runs
        ' whether the connection succeeds or not.
        Dim rconClient As RCON

        'Instantiate the RCON object
        rconClient = New RCON(IPAddress.Parse("127.0.0.1"), modServer.GSI.Settings.RconPort, modServer.GSI.Settings.AdminPassword)

        Try
            'Connect to the game server
            Await rconClient.ConnectAsync()
            'Send a command and get the response
            Await rconClient.SendCommandAsync("info")

            'We can also have CoreRCON parse commands for us.
            Dim serverStatus As Status = Await rconClient.SendCommandAsync(Of Status)("info")

            Debug.WriteLine($"Connected to: {serverStatus.Hostname}")
        Catch ex As Exception
            Debug.WriteLine("Error in Test: " & ex.Message)
        Finally
            rconClient.Dispose()
        End Try
    End Sub

    Friend Async Function SaveServerState() As Task(Of String)
        Try
            ' An exception gives the same empty string as an empty reply, so callers cannot tell
            ' the two apart.
            Return Await modRcon.SendCommand("Save")
        Catch ex As Exception
            Return ""
        End Try
    End Function

    Friend Async Function GetServerInfo() As Task(Of String)
        ' Send a command and get the response
        Dim content As String
        Try
            content = Await modRcon.SendCommand("Info")
            If content = "" Then Return content

            'Parse the response
            modServer.GSI.ServerName = Split(content, "]")(1).Trim
            modServer.GSI.ServerVersion = Split(content, "[")(1).Split("]"c)(0)
            Return content
        Catch ex As Exception
            Return ""
        End Try
    End Function

    Friend Async Function SendMessage(content As String) As Task(Of Boolean)
        Dim response As String
        Try
            response = Await modRcon.SendCommand("Broadcast " & content)
            ' An empty reply counts as a failed broadcast.
            If response = "" Then Return False
        Catch ex As Exception
            Return False
        End Try

        Return True
    End Function

    Friend Async Function KickPlayer(userId As String) As Task(Of String)
        Try
            Return Await modRcon.SendCommand("KickPlayer " & userId)
        Catch ex As Exception
            Return ""
        End Try
    End Function

    Friend Async Function BanPlayer(userId As String) As Task(Of String)
        Try
            Return Await modRcon.SendCommand("BanPlayer " & userId)
        Catch ex As Exception
            Return ""
        End Try
    End Function

    Friend Async Function GetPlayers() As Task(Of List(Of Player_))
        Dim content As String
        ' Send a command and get the response
        Dim PlayersList As New List(Of Player_)
        Try
            content = Await modRcon.SendCommand("ShowPlayers")

            'Parse the response
            If content = "" Then

                ' An empty reply marks the RCON link as down and returns an empty list.
                frmMain.SetStatusBarImage(frmMain.ssRCON, False)
                Return PlayersList
            End If
            ' Split the response into lines
            Dim lines As List(Of String) = Split(content, vbLf).ToList
            ' A header plus the empty line after the final line feed makes two entries, so more
            ' than two means at least one player row. For example, "name,uid,steam\nBob,1,2\n"
            ' splits into three entries.
            If lines.Count > 2 Then
                'Remove the header line before the player rows
                lines.RemoveAt(0)
                For Each line As String In lines
                    ' The reply ends with a line feed, which leaves an empty last line.
                    If line = "" Then Continue For
                    Dim lineParts As String() = line.Split(","c)
                    Dim newPlayer As New Player_

                    ' A row with fewer than three fields throws here. The catch sets the status to
                    ' down and returns the players parsed so far.
                    newPlayer.Name = lineParts(0)
                    newPlayer.UserId = lineParts(1)
                    newPlayer.SteamId = lineParts(2)

                    PlayersList.Add(newPlayer)
                Next
            End If
            frmMain.SetStatusBarImage(frmMain.ssRCON, True)
        Catch ex As Exception
            frmMain.SetStatusBarImage(frmMain.ssRCON, False)
            Debug.WriteLine("Error: " & ex.Message)
        End Try

        Return PlayersList
    End Function

    Friend Async Function Shutdown(Optional seconds As String = "", Optional message As String = "") As Task(Of String)
        Try
            ' Called with no arguments, it clears the variables and exits at once with DoExit.
            If seconds = "" And message = "" Then
                Try
                    RemoveCustomVar("seconds")
                    RemoveCustomVar("shutdown_message")
                    Await ProcessEventHooks("Server Manual Shutdown (No Message)")
                    Return Await SendCommand("DoExit")
                Catch ex As Exception
                    Return ""
                End Try
            Else
                AddCustomVar("seconds", seconds)
                AddCustomVar("shutdown_message", message)
                Await ProcessEventHooks("Server Manual Shutdown (Message)")
                ' For example, Shutdown("30", "Back soon") sends "Shutdown 30 Back_soon". Spaces
                ' become underscores so the message stays one token, and an empty seconds value
                ' defaults to 1.
                Return Await SendCommand("Shutdown" & If(seconds <> "", " " & seconds, " 1") & If(message <> "", " " & message.Replace(" ", "_"), ""))
            End If
        Catch ex As Exception
            Return ""
        End Try

    End Function

    Friend Async Function SendCommand(command As String) As Task(Of String)
        Return Await ExecuteCommandAsync(".\rcon\rcon.exe", "-a 127.0.0.1:" & modServer.GSI.Settings.RconPort & " -p """ & EscapeArgument(modServer.GSI.Settings.AdminPassword) & """ """ & EscapeArgument(command) & """")
    End Function

    Private Function EscapeArgument(value As String) As String
        If String.IsNullOrEmpty(value) Then Return value
        ' Each quote is escaped and any backslashes before it are doubled, so say "hi" becomes say
        ' \"hi\".
        Dim escaped As String = Regex.Replace(value, "(\\*)""", "$1$1\""")
        ' Trailing backslashes are doubled because SendCommand adds a closing quote after this
        ' value; x\ becomes x\\ so that quote is not escaped.
        Return Regex.Replace(escaped, "(\\+)$", "$1$1")
    End Function

End Module
