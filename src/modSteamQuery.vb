' Passes a player query for a host and port to QM.GetPlayers and returns its collection.
Imports QueryMaster.GameServer

Module modSteamQuery

    Friend Sub SurroundingSub()
        Dim Answer As Integer = 1
    End Sub

    Friend Function GetPlayers(Host As String, Port As UShort) As QueryMaster.QueryMasterCollection(Of QueryMaster.[GameServer].PlayerInfo)
        Return QM.GetPlayers(Host, Port)
    End Function

End Module
