''' <summary>
''' Edits the shared webhook list in WebHooks. The list box shows each hook by name and keeps its id
''' in the item's Tag. Choosing an item copies that hook's fields into the editor controls. Add
''' fills the editor with a draft and sets NewHook, and Save then either appends the draft under a
''' new GUID or swaps it in for the selected hook. Each add, edit or delete is written out through
''' modDiscord.SaveHooks and the list is rebuilt, and closing the form also stores the default hook
''' URL.
''' </summary>
Public Class frmDiscord
    ''' <summary>
    ''' Set by Add and cleared by Save or Cancel; it decides whether Save appends a new hook or
    ''' replaces the selected one.
    ''' </summary>
    Dim NewHook As Boolean = False

    Private Sub frmDiscord_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LoadHooks()
        DisplayHooks()
    End Sub

    Private Sub DisplayHooks()
        txtDefaultHook.Text = WebHooks.DefaultHook
        lstWebHooks.Items.Clear()
        For Each hook As DiscordHook_ In WebHooks.WebHooks
            Dim itm As New Telerik.WinControls.UI.RadListDataItem
            itm.Text = hook.Name
            itm.Tag = hook.id
            lstWebHooks.Items.Add(itm)
        Next
        If lstWebHooks.Items.Count > 0 Then
            ' Setting the index raises SelectedIndexChanged, which loads the first hook into the
            ' editor; with an empty list the editor keeps whatever it last showed.
            lstWebHooks.SelectedIndex = 0
        End If
    End Sub

    Private Function GetHook(HookID As String) As DiscordHook_
        ' Matches on the id kept in the list item's Tag and returns Nothing when no hook has that
        ' id.
        Return WebHooks.WebHooks.Find(Function(item) item.id = HookID)
    End Function

    Private Function UpdateHook(HookID As String, hook As DiscordHook_) As Boolean
        Dim matchedHook As DiscordHook_ = GetHook(HookID)
        If Not IsNothing(matchedHook) Then
            ' Remove then Add moves the edited hook to the end of the list, so after a redisplay
            ' it shows last.
            WebHooks.WebHooks.Remove(matchedHook)
            WebHooks.WebHooks.Add(hook)
            Return True
        Else
            Return False
        End If
    End Function

    Private Sub lstWebHooks_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstWebHooks.SelectedIndexChanged
        DisplayHook()
    End Sub

    Private Sub DisplayHook()
        ' The index is -1 when nothing is selected, for example while the list is being cleared.
        If lstWebHooks.SelectedIndex = -1 Then Exit Sub
        Dim hook As DiscordHook_ = GetHook(lstWebHooks.SelectedItem.Tag)
        txtHookName.Text = hook.Name
        cmbHookEventType.Text = hook.EventType
        txtHookContent.Text = hook.Content
        chkHookEnabled.Checked = hook.Enabled
        txtHookURL.Text = hook.WebHookURL
        chkIsEmbed.Checked = hook.IsEmbed
    End Sub

    Private Sub SaveHooks()
        modDiscord.SaveHooks()
        DisplayHooks()
    End Sub

    Private Sub btnAddHook_Click(sender As Object, e As EventArgs) Handles btnAddHook.Click
        NewHook = True
        txtHookName.Text = "New Hook"
        ' The first event type in the combo becomes the draft's default, so the combo needs at
        ' least one item.
        cmbHookEventType.Text = cmbHookEventType.Items(0).Text
        txtHookContent.Text = "New Hook Content"
        chkHookEnabled.Checked = True
        txtHookURL.Text = If(WebHooks.DefaultHook <> "", WebHooks.DefaultHook, "")
        chkIsEmbed.Checked = False
    End Sub

    Private Sub btnDeleteHook_Click(sender As Object, e As EventArgs) Handles btnDeleteHook.Click
        If lstWebHooks.SelectedIndex = -1 Then Exit Sub
        If Telerik.WinControls.RadMessageBox.Show(
            "Are you sure you want to delete this webhook?",
            "Delete Webhook",
            MessageBoxButtons.YesNo,
            Telerik.WinControls.RadMessageIcon.Question) = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If
        Dim hook As DiscordHook_ = GetHook(lstWebHooks.SelectedItem.Tag)
        WebHooks.WebHooks.Remove(hook)
        DisplayHooks()
        SaveHooks()
    End Sub

    Private Sub btnSaveHook_Click(sender As Object, e As EventArgs) Handles btnSaveHook.Click
        ' With no draft and no selection there is nothing to save.
        If NewHook = False And lstWebHooks.SelectedIndex = -1 Then Exit Sub
        Dim hook As New DiscordHook_
        If lstWebHooks.SelectedIndex = -1 Or NewHook = True Then
            hook.id = System.Guid.NewGuid.ToString
        End If
        hook.Name = txtHookName.Text
        hook.EventType = cmbHookEventType.Text
        hook.Content = txtHookContent.Text
        hook.Enabled = chkHookEnabled.Checked
        hook.WebHookURL = txtHookURL.Text
        hook.IsEmbed = chkIsEmbed.Checked
        ' An existing hook keeps the selected item's id, so the id stays the same across edits.
        If NewHook = False Then
            hook.id = lstWebHooks.SelectedItem.Tag
            UpdateHook(hook.id, hook)
        Else
            WebHooks.WebHooks.Add(hook)
        End If
        NewHook = False
        SaveHooks()
        Telerik.WinControls.RadMessageBox.Show("Webhook saved successfully.", "Webhook Saved", MessageBoxButtons.OK, Telerik.WinControls.RadMessageIcon.Info)
        DisplayHooks()
    End Sub

    Private Sub frmDiscord_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' The default hook URL is stored only here on close, not by the Save button.
        WebHooks.DefaultHook = txtDefaultHook.Text
        modDiscord.SaveHooks()
    End Sub

    Private Sub btnCancelHook_Click(sender As Object, e As EventArgs) Handles btnCancelHook.Click
        NewHook = False
        ' Reloads the selected hook over the draft; with nothing selected the draft text stays in
        ' the controls.
        DisplayHook()
    End Sub

    Private Sub lblEmbedBuilder_Click(sender As Object, e As EventArgs) Handles lblEmbedBuilder.Click
        ' Opens the page in the system's default browser.
        Diagnostics.Process.Start("https://embed-visualizer.example/")
    End Sub

    Private Sub lblHowToCreateWebHooks_Click(sender As Object, e As EventArgs) Handles lblHowToCreateWebHooks.Click
        Diagnostics.Process.Start("https://support.discord.com/hc/en-us/articles/228383668-Intro-to-Webhooks")
    End Sub
End Class
