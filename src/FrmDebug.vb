' Shows the reply to the ShowPlayers command from modRcon in a text box, which can then be copied
' to the clipboard.
Imports Telerik.WinControls

Public Class FrmDebug
    Private Sub btnCopyToClipboard_Click(sender As Object, e As EventArgs) Handles btnCopyToClipboard.Click
        ' SetText rejects empty text, so copying is skipped then.
        If Not String.IsNullOrEmpty(txtContent.Text) Then
            Clipboard.SetText(txtContent.Text)
        End If
    End Sub

    Private Async Sub btnGatherInfo_Click(sender As Object, e As EventArgs) Handles btnGatherInfo.Click
        Try
            ' Grab output of ShowPlayers
            Dim response = Await modRcon.SendCommand("ShowPlayers")
            ' Bare line feeds become CRLF so the text box shows each line separately.
            response = response.Replace(vbLf, vbNewLine)
            txtContent.Text = response
        Catch ex As Exception
            RadMessageBox.Show(Me, "Error performing debug task, placing exception information in content window.", "Debug Error", MessageBoxButtons.OK)
            txtContent.Text = ex.Message & vbNewLine & vbNewLine & ex.StackTrace
        End Try
    End Sub
End Class
