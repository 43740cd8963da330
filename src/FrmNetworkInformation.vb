''' <summary>
''' On load, fills the external IP from a public web service, the host name and the local IP.
''' </summary>
Public Class FrmNetworkInformation
    Private Sub FrmNetworkInformation_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        txtExternalIP.Text = GetWebData("https://api.ipify.org")
        txtHostName.Text = System.Net.Dns.GetHostName
        txtLocalIP.Text = GetMyLocalIP()
    End Sub
End Class
