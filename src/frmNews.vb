''' <summary>
''' Shows the news text from the updates page that the main menu's updates item opens.
''' </summary>
Public Class frmNews
    Private Const NewsURL As String = "https://updates.example/resources/server-admin/"

    Private Sub frmNews_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim news As String = modUtils.GetWebData(NewsURL)
        txtNews.Text = If(news = "", $"Unable to read the latest news from {NewsURL}.", news)
    End Sub

End Class
