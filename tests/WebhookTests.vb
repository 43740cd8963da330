''' <summary>
''' Checks Discord webhooks two ways: a hook list saved and loaded back through modDiscord, and hook
''' requests caught by a local receiver process that writes one line to its standard output for each
''' request it gets. The save test adds a hook, saves, replaces the list in memory, loads and checks
''' the content, then removes the hook and saves again. The send test starts the receiver on a free
''' port, waits for its first output line, installs three shutdown hooks, calls Shutdown and reads
''' one output line per request, in order.
''' </summary>
Public Class WebhookTests

    <Fact>
    Public Sub HookSavedByTheEditorIsReadBack()
        modDiscord.LoadHooks()
        modDiscord.WebHooks.WebHooks.Add(New modDiscord.DiscordHook_ With {.id = "saved-test", .Name = "Saved", .EventType = "Server Started", .Content = "Up {server_name}", .WebHookURL = "http://127.0.0.1:9/x"})
        modDiscord.SaveHooks()
        ' Emptying the list in memory makes the assertion below check what LoadHooks read from the
        ' file.
        modDiscord.WebHooks = New modDiscord.Hooks_()

        modDiscord.LoadHooks()

        Assert.Equal("Up {server_name}", modDiscord.WebHooks.WebHooks.Single(Function(h) h.id = "saved-test").Content)
        modDiscord.WebHooks.WebHooks.RemoveAll(Function(h) h.id = "saved-test")
        modDiscord.SaveHooks()
    End Sub

    <Fact>
    Public Async Function EventHooksArriveFilledInAndDisabledOnesAreSkipped() As Task
        Dim port As Integer = TestServer.FreePort()
        Dim url As String = $"http://127.0.0.1:{port}/api/webhooks/1/x"
        Dim receiverStart As New ProcessStartInfo(Path.Combine(TestServer.RepoFolder, "stubs", "WebhookReceiver", "bin", "Debug", "net10.0", "WebhookReceiver"), port.ToString()) With {.UseShellExecute = False, .RedirectStandardOutput = True}
        Using receiver As Process = Process.Start(receiverStart)
            receiver.StandardOutput.ReadLine()
            modServer.GSI.Settings.ServerName = "Hook Test"
            modDiscord.WebHooks = New modDiscord.Hooks_ With {.WebHooks = New List(Of modDiscord.DiscordHook_) From {
                New modDiscord.DiscordHook_ With {.EventType = "Server Manual Shutdown (Message)", .Content = "{server_name}: {shutdown_message} in {seconds}s", .WebHookURL = url},
                New modDiscord.DiscordHook_ With {.EventType = "Server Manual Shutdown (Message)", .Content = "disabled", .Enabled = False, .WebHookURL = url},
                New modDiscord.DiscordHook_ With {.EventType = "server manual shutdown (message)", .IsEmbed = True, .Content = "{""content"":""{server_name}""}", .WebHookURL = url}}}

            ' No server runs here: the hooks go out before the shutdown command is sent.
            Await modRcon.Shutdown("30", "Back soon")

            ' The next line is the JSON hook, so the disabled hook sent nothing, and the hook
            ' whose event type is lowercase still fired.
            Assert.EndsWith("(application/x-www-form-urlencoded): Hook Test: Back soon in 30s", receiver.StandardOutput.ReadLine())
            Assert.EndsWith("(application/json): {""content"":""Hook Test""}", receiver.StandardOutput.ReadLine())

            Await modDiscord.SendDiscordEmbed(url, "Title", "Text", 255)
            ' SendDiscordEmbed puts the title, description and colour into a single-item embeds
            ' array.
            Assert.EndsWith("(application/json): {""embeds"":[{""title"":""Title"",""description"":""Text"",""color"":255}]}", receiver.StandardOutput.ReadLine())
            receiver.Kill()
        End Using
    End Function
End Class
