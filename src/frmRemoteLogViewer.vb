''' <summary>
''' Controls and layout come from InitializeComponent in the designer partial.
''' </summary>
Public Class frmRemoteLogViewer

    ''' <summary>
    ''' Fills the list with every file in the log folder, showing the file name and keeping the full
    ''' path in Tag.
    ''' </summary>
    Private Sub frmRemoteLogViewer_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The same folder the local branch of the Logs menu opens.
        Dim logFolder As String = Config.InstallFolder & "\Pal\Saved\logs"
        lstLogFiles.Items.Clear()
        ' A missing folder leaves the list empty after the Clear above.
        If Not IO.Directory.Exists(logFolder) Then Exit Sub
        For Each logFile As String In IO.Directory.GetFiles(logFolder)
            Dim itm As New Telerik.WinControls.UI.RadListDataItem
            itm.Text = IO.Path.GetFileName(logFile)
            itm.Tag = logFile
            lstLogFiles.Items.Add(itm)
        Next
    End Sub

    Private Sub lstLogFiles_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstLogFiles.SelectedIndexChanged
        ' Index -1 means nothing is selected, for example after the list is cleared.
        If lstLogFiles.SelectedIndex = -1 Then Exit Sub
        Dim logFile As String = lstLogFiles.SelectedItem.Tag
        Try
            ' The radio button decides between showing the text here and letting the shell open
            ' the file with its default handler.
            If rdoInternalViewer.IsChecked Then
                txtLogContent.Text = IO.File.ReadAllText(logFile)
            Else
                Process.Start(logFile)
            End If
        Catch ex As Exception
            ' Read or launch errors are logged, and the text box keeps its previous content.
            LogException(ex)
        End Try
    End Sub

    Private Sub btnFontSmaller_Click(sender As Object, e As EventArgs) Handles btnFontSmaller.Click
        ' Stops shrinking at size 1, so a 2-point font goes to 1 and then stays there.
        If txtLogContent.Font.Size > 1 Then txtLogContent.Font = New Font(txtLogContent.Font.FontFamily, txtLogContent.Font.Size - 1)
    End Sub

    Private Sub btnFontLarger_Click(sender As Object, e As EventArgs) Handles btnFontLarger.Click
        txtLogContent.Font = New Font(txtLogContent.Font.FontFamily, txtLogContent.Font.Size + 1)
    End Sub
End Class
