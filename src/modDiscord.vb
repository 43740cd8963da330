' Keeps Discord webhook definitions in a JSON file under the app data folder, expands placeholders
' in their message text, and posts them to Discord. LoadHooks fills the shared WebHooks object
' from disk, and SaveHooks writes that same object back. ProcessEventHooks and
' ProcessEventHookByName pick matching hooks from WebHooks, expand a copy of each through
' ParseHookContent, and hand it to SendPostRequest. CustomVars is shared state read at send time,
' so a variable set through AddCustomVar affects every later message that uses its token.
Imports System.Collections.Specialized
Imports System.Drawing
Imports System.Net
Imports System.Text
Imports System.Threading.Tasks
Imports Newtonsoft.Json
Imports Telerik.WinControls

Module modDiscord

    Friend WebHooks As New Hooks_
    Private HookFile As String = $"{GetAppDataFolder()}\discord_hooks.json"
    ''' <summary>
    ''' Keys match case-insensitively, but ParseHookContent replaces tokens case-sensitively using
    ''' the stored key's spelling.
    ''' </summary>
    Friend CustomVars As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)

    Friend Sub LoadHooks()
        Try
            ' On first run the file holds "{}", which deserializes to a Hooks_ with no DefaultHook
            ' and an empty WebHooks list.
            If Not IO.File.Exists(HookFile) Then IO.File.WriteAllText(HookFile, "{}")
            Dim json As String = IO.File.ReadAllText(HookFile)
            ' If reading or deserializing throws, the assignment is skipped and WebHooks keeps its
            ' previous value.
            WebHooks = JsonConvert.DeserializeObject(Of Hooks_)(json)
        Catch ex As Exception
            GameLog("Error loading discord hooks: " & ex.Message, False, Nothing)
        End Try
    End Sub

    Friend Sub SaveHooks()
        Try
            IO.File.WriteAllText(HookFile, JsonConvert.SerializeObject(WebHooks, Formatting.Indented))
        Catch ex As Exception
            GameLog("Error saving discord hooks: " & ex.Message, False, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Built-in tokens are replaced before custom ones. A Nothing content throws here, and the
    ''' per-hook Try in the callers catches it.
    ''' </summary>
    Private Function ParseHookContent(content As String) As String
        content = content.Replace("{server_name}", GSI.Settings.ServerName)
        content = content.Replace("{server_version}", frmMain.lblServerVersion.Text)
        content = content.Replace("{server_ip}", GSI.Settings.PublicIP)
        content = content.Replace("{server_port}", GSI.Settings.PublicPort)
        content = content.Replace("{datetime}", Date.Now.ToString)
        ' Date.Now.Date keeps a midnight time component, so {date} gives a culture-formatted date
        ' followed by that time.
        content = content.Replace("{date}", Date.Now.Date.ToString)
        ' TimeOfDay is a TimeSpan, so {time} looks like 14:05:09.1234567 rather than a clock
        ' string.
        content = content.Replace("{time}", Date.Now.TimeOfDay.ToString)
        ' The Integer count is converted implicitly to the replacement string.
        content = content.Replace("{current_players}", GSI.Players.Where(Function(player) player.IsOnline).Count)
        content = content.Replace("{max_players}", GSI.Settings.ServerPlayerMaxNum)

        ' Each key becomes a braced token, for example key map matches {map}. A custom variable
        ' named server_name never matches, because its token was already replaced above.
        For Each customVar In CustomVars
            content = content.Replace($"{{{customVar.Key}}}", customVar.Value)
        Next

        Return content
    End Function

    ''' <summary>
    ''' An existing key keeps its first spelling. Adding Map and then map updates the value, but
    ''' only {Map} is replaced.
    ''' </summary>
    Friend Function AddCustomVar(name As String, value As String) As Boolean
        Try
            If CustomVars.ContainsKey(name) Then
                CustomVars(name) = value
            Else
                CustomVars.Add(name, value)
            End If
        Catch ex As Exception
            GameLog("Error Adding Custom Variable: " & name & " - Error: " & ex.Message, False, Nothing)
            Return False
        End Try

        Return True
    End Function

    ''' <summary>
    ''' Returns True even when the name was not present.
    ''' </summary>
    Friend Function RemoveCustomVar(name As String) As Boolean
        Try
            If CustomVars.ContainsKey(name) Then
                CustomVars.Remove(name)
            End If
        Catch ex As Exception
            GameLog("Error Removing Custom Variable: " & name & " - Error: " & ex.Message, False, Nothing)
            Return False
        End Try

        Return True
    End Function

    ''' <summary>
    ''' Sends {"embeds":[{"title":...,"description":...,"color":...}]}. There is no Try, so upload
    ''' errors reach the awaiting caller.
    ''' </summary>
    Public Async Function SendDiscordEmbed(webhookUrl As String, title As String, description As String, color As Integer) As Task
        Using webClient As New WebClient()
            Dim embed As New Dictionary(Of String, Object)
            embed.Add("title", title)
            embed.Add("description", description)
            embed.Add("color", color)

            Dim payload As New Dictionary(Of String, Object)
            payload.Add("embeds", New List(Of Dictionary(Of String, Object)) From {embed})

            ' Posted as a JSON body, like the embed hooks in SendPostRequest.
            webClient.Headers.Add("Content-Type", "application/json")
            Await webClient.UploadDataTaskAsync(webhookUrl, "POST", Encoding.UTF8.GetBytes(JsonConvert.SerializeObject(payload)))
        End Using
    End Function

    ''' <summary>
    ''' Root object of discord_hooks.json.
    ''' </summary>
    Friend Class Hooks_
        Public Property DefaultHook As String
        Public Property WebHooks As New List(Of DiscordHook_)
    End Class

    ''' <summary>
    ''' Enabled and IsEmbed keep these defaults when the JSON omits them.
    ''' </summary>
    Friend Class DiscordHook_
        Public Property id As String
        Public Property Enabled As Boolean = True
        Public Property EventType As String
        Public Property Name As String
        Public Property Content As String
        Public Property WebHookURL As String
        Public Property IsEmbed As Boolean = False
    End Class

    Friend Async Function SendPostRequest(hook As DiscordHook_) As Task(Of Boolean)
        ' A disabled hook returns False without touching the network.
        If Not hook.Enabled Then Return False
        Try
            ' In embed mode, Content is sent unchanged after placeholder expansion, so it must
            ' already be a complete JSON payload.
            If hook.IsEmbed Then
                Using client As New WebClient()
                    ' Add headers for JSON content type
                    client.Headers.Add("Content-Type", "application/json")

                    ' Convert the hook content to bytes
                    Dim jsonPayload As Byte() = Encoding.UTF8.GetBytes(hook.Content)

                    ' Upload the hook content as JSON data
                    client.UploadData(hook.WebHookURL, "POST", jsonPayload)
                End Using

            Else
                ' In plain mode, Content is sent form-encoded as the single content field.
                Using client As New WebClient()
                    Dim nvc1 As New NameValueCollection
                    nvc1.Add("content", hook.Content)
                    client.UploadValues(hook.WebHookURL, "POST", nvc1)
                End Using
            End If

        Catch ex As Exception
            GameLog($"Error sending discord hook, make sure the Webhook URL is correct. Error: {ex.Message}", False, Nothing)
            Return False
        End Try

        Return True
    End Function

    ''' <summary>
    ''' EventType is compared case-insensitively. A hook with a Nothing EventType makes the query
    ''' throw, which is logged and leaves the list empty.
    ''' </summary>
    Friend Async Function ProcessEventHooks(eventName As String) As Task(Of List(Of DiscordHook_))
        Dim HooksToSend As New List(Of DiscordHook_)
        Try
            HooksToSend = WebHooks.WebHooks.Where(Function(x) x.EventType.ToUpper = eventName.ToUpper).ToList
        Catch ex As Exception
            GameLog($"Error getting event hooks: {ex.Message}", False, Nothing)
        End Try

        ' Parse the content of each enabled hook
        For Each event_ As DiscordHook_ In HooksToSend
            If Not event_.Enabled Then Continue For

            Try
                ' Expanding placeholders into a copy leaves the stored Content template intact for
                ' later events.
                Dim parsedHook As New DiscordHook_ With {
                        .id = event_.id,
                        .Enabled = event_.Enabled,
                        .EventType = event_.EventType,
                        .Name = event_.Name,
                        .Content = ParseHookContent(event_.Content),
                        .WebHookURL = event_.WebHookURL,
                        .IsEmbed = event_.IsEmbed
                    }

                ' Send the parsed hook
                ' Hooks are sent one after another; one failure does not stop the rest.
                Await modDiscord.SendPostRequest(parsedHook)
            Catch ex As Exception
                GameLog($"Error sending event hook: {ex.Message}", False, Nothing)
            End Try
        Next

        ' Returns the matched stored hooks, including disabled ones, with unexpanded content. It
        ' does not report whether sending succeeded.
        Return HooksToSend
    End Function

    ''' <summary>
    ''' Works like ProcessEventHooks, but matches on Name case-insensitively instead of EventType.
    ''' </summary>
    Friend Async Function ProcessEventHookByName(hookName As String) As Task(Of List(Of DiscordHook_))
        Dim HooksToSend As New List(Of DiscordHook_)
        Try
            HooksToSend = WebHooks.WebHooks.Where(Function(x) x.Name.ToUpper = hookName.ToUpper).ToList
        Catch ex As Exception
            GameLog($"Error getting event hooks: {ex.Message}", False, Nothing)
        End Try

        ' Send all matching hooks asynchronously
        For Each event_ As DiscordHook_ In HooksToSend
            If Not event_.Enabled Then Continue For
            Try
                Dim parsedHook As New DiscordHook_ With {
                        .id = event_.id,
                        .Enabled = event_.Enabled,
                        .EventType = event_.EventType,
                        .Name = event_.Name,
                        .Content = ParseHookContent(event_.Content),
                        .WebHookURL = event_.WebHookURL,
                        .IsEmbed = event_.IsEmbed
                    }
                Await modDiscord.SendPostRequest(parsedHook)
            Catch ex As Exception
                GameLog($"Error sending event hook: {ex.Message}", False, Nothing)
            End Try
        Next

        ' As above, this returns the unexpanded stored hooks rather than the copies that were
        ' sent.
        Return HooksToSend
    End Function
End Module
