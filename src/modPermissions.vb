Imports System.IO
Imports Newtonsoft.Json

Module modPermissions

    Friend Class Permissions_
        Public Property SystemRanks As List(Of SystemRank_)
        Public Property UserRanks As List(Of UserRank_)
        Public Property CommandGroups As List(Of CommandGroup_)
    End Class
    Friend Class SystemRank_
        Public Property Index_DontChange As Integer
        Public Property Name_DontChange As String
        Public Property ChatPrefix As String
        Public Property PrefixColour As String
    End Class

    Friend Class UserRank_
        Public Property Index As Integer
        Public Property Rank As String
        Public Property ChatPrefix As String
        Public Property PrefixColour As String
        Public Property Permissions As List(Of String)
    End Class
    Friend Class CommandGroup_
        Public Property GroupName As String
        Public Property Permissions As List(Of String)
    End Class
    Private PermissionsConfigFile As String
    Friend Perms As Permissions_ = New Permissions_()

    Friend Function Read() As Boolean
        Try
            ' The path is rebuilt on every Read, so a changed InstallFolder takes effect at the
            ' next Read.
            PermissionsConfigFile = Config.InstallFolder & "\Config\UserPermissions.json"
            Dim configData As String = File.ReadAllText(PermissionsConfigFile)
            Perms = JsonConvert.DeserializeObject(Of Permissions_)(configData)
        Catch ex As Exception
            LogException(ex)
            ' When the file is missing or unreadable, Perms keeps its previous contents.
            Return False
        End Try
        Return True
    End Function
    Friend Function Write() As Boolean
        ' This method has no error handling. A failed write throws to the caller instead of
        ' returning False, and so does a call made before any Read has set the path.
        File.WriteAllText(PermissionsConfigFile, JsonConvert.SerializeObject(Perms, Formatting.Indented))
        Return True
    End Function
End Module
