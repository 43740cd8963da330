' Keeps a shared in-memory roster of players, saved as JSON in the app data folder and refreshed
' from the server's ShowPlayers reply. LoadPlayers replaces the roster from disk and marks
' everyone offline. GetPlayers then marks the players in the reply online, stamps LastOnline and
' adds newcomers. SavePlayers writes the roster back. The lookup helpers search the same list by
' UserId, and the hex helpers build save-file names from numeric ids.
Imports System.IO
Imports Newtonsoft.Json

Module modPlayers

    Private playerList As New List(Of Player_)
    Private playerFilePath As String = modUtils.GetAppDataFolder() & "\players.json"
    Public Function ConvertToHex(playerUID As Long) As String
        ' Base-16 output is lowercase, so 255 gives "ff" and then "FF"; a negative id gives
        ' 16-digit two's complement, so -1 gives sixteen F's.
        Dim hexString As String = Convert.ToString(playerUID, 16)
        Return hexString.ToUpper()
    End Function
    Public Function GetPlayerFileName(userID As Long) As String
        Return PadString(ConvertToHex(userID)) & ".sav"
    End Function

    Friend Function SavePlayers() As Boolean
        Try
            ' When GSI.Players is Nothing, nothing is written and False is returned; write errors
            ' also return False and are logged only to debug output.
            If IsNothing(GSI.Players) Then Return False
            File.WriteAllText(playerFilePath, JsonConvert.SerializeObject(playerList))
        Catch ex As Exception
            Debug.WriteLine("Error saving player list! Error: " & ex.Message)
            Return False
        End Try
        Return True
    End Function

    Friend Function LoadPlayers() As List(Of Player_)
        Try
            If IsNothing(playerList) Then playerList = New List(Of Player_)
            playerList.Clear()
            If IsNothing(playerFilePath) Then playerFilePath = modUtils.GetAppDataFolder() & "\players.json"
            If Not File.Exists(playerFilePath) Then
                Return playerList
            End If
            ' This replaces the list object, and everyone starts offline because live status only
            ' comes from GetPlayers.
            playerList = JsonConvert.DeserializeObject(Of List(Of Player_))(File.ReadAllText(playerFilePath))
            For Each plr As Player_ In playerList
                plr.IsOnline = False
            Next
        Catch ex As Exception
            ' A read or JSON parse error is logged, and the list stays as emptied by Clear.
            GameLog("Error in LoadPlayers: " & ex.Message, False, Nothing)
            LogException(ex)
        End Try
        Return playerList
    End Function

    Friend Function GetPlayerByUserId(userId As String) As Player_
        Dim player = playerList.Find(Function(item) item.UserId = userId)
        If Not IsNothing(player) Then
            ' The match is taken out of the roster, so it is gone from later saves unless added
            ' back; Nothing is returned when there is no match.
            playerList.Remove(player)
            Return player
        End If
        Return player
    End Function

    Friend Function DeletePlayerByUserId(userId As String) As Boolean
        Dim player = playerList.Find(Function(item) item.UserId = userId)
        If Not IsNothing(player) Then
            playerList.Remove(player)
            Return True
        End If
        Return False
    End Function

    Friend Function IsPlayerInList(userId As String) As Boolean
        Dim player = playerList.Find(Function(item) item.UserId = userId)
        If Not IsNothing(player) Then Return True
        Return False
    End Function

    Friend Async Function GetPlayers() As Task(Of List(Of Player_))
        Try
            ' All players are reset to offline first, so anyone absent from the reply stays
            ' offline.
            For Each p As Player_ In playerList
                p.IsOnline = False
            Next
            Dim lst As List(Of String) = Split(Await SendCommand("ShowPlayers"), vbLf).ToList
            ' A reply "header\nBob,1,2\n" splits into three entries; dropping the first and last
            ' leaves just the Bob line.
            If lst.Count > 2 Then
                lst.RemoveAt(0)
                lst.RemoveAt(lst.Count - 1)
                For Each ln As String In lst
                    If ln = "" Then Continue For
                    ln = ln.Replace(vbCrLf, "").Replace(vbCr, "")
                    ' Fields are name, UserId and SteamId in that order; index 1 is the lookup
                    ' key.
                    Dim lineParts As String() = ln.Split(","c)
                    Dim pl As Player_ = playerList.Find(Function(item) item.UserId = lineParts(1))
                    If Not IsNothing(pl) AndAlso Not pl.UserId = "" AndAlso Not CLng(pl.UserId) = 0 Then
                        pl.LastOnline = Now
                        pl.IsOnline = True
                        ' Removing then re-adding moves the known player to the end of the roster.
                        playerList.RemoveAll(Function(item) item.UserId = lineParts(1))
                        playerList.Add(pl)
                    ElseIf IsNothing(pl) OrElse CLng(pl.UserId) <> 0 Then
                        Dim plr As New Player_
                        plr.Name = lineParts(0).Trim
                        plr.UserId = lineParts(1).Trim
                        ' NUL characters are stripped from the SteamId text.
                        plr.SteamId = lineParts(2).Trim.Replace(Chr(0), "")
                        plr.LastOnline = Now
                        plr.IsOnline = True
                        playerList.Add(plr)
                    End If
                Next
            End If
        Catch ex As Exception
            ' An error stops parsing the remaining lines, but the zero-id cleanup below still
            ' runs.
            Debug.WriteLine("Error: " & ex.Message)
        End Try
        Dim n As Integer
        ' Walking backwards keeps RemoveAt from shifting entries not yet checked; entries whose
        ' UserId converts to 0 are dropped.
        For n = playerList.Count - 1 To 0 Step -1
            If CLng(playerList(n).UserId) = 0 Then playerList.RemoveAt(n)
        Next
        Return playerList
    End Function
End Module
