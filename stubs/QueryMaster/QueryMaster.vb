' Stand-in for the QueryMaster Steam server query library, which no registry serves. It holds only
' what PAL Admin calls: QM.GetPlayers (the A2S_PLAYER query over UDP), the read-only collection it
' returns and the PlayerInfo rows in it.
Imports System.Collections.ObjectModel
Imports System.Net
Imports System.Net.Sockets

Namespace QueryMaster

    ''' <summary>
    ''' A read-only list of query results.
    ''' </summary>
    Public Class QueryMasterCollection(Of T)
        Inherits ReadOnlyCollection(Of T)

        Public Sub New(items As IList(Of T))
            MyBase.New(items)
        End Sub
    End Class

    Namespace GameServer

        ''' <summary>
        ''' One player row of an A2S_PLAYER reply: name, score and time connected.
        ''' </summary>
        Public Class PlayerInfo
            Public Property Name As String
            Public Property Score As Integer
            Public Property Time As TimeSpan
        End Class

    End Namespace

End Namespace

''' <summary>
''' Global so that modSteamQuery reaches it without importing QueryMaster.
''' </summary>
Public Module QM

    Private Const TimeoutMs As Integer = 2000

    ''' <summary>
    ''' Asks the server at Host:Port for its players. Returns Nothing when it does not answer in time.
    ''' </summary>
    Public Function GetPlayers(Host As String, Port As UShort) As QueryMaster.QueryMasterCollection(Of QueryMaster.GameServer.PlayerInfo)
        Using udp As New UdpClient()
            udp.Client.ReceiveTimeout = TimeoutMs
            udp.Connect(Host, Port)
            Dim challenge As Byte() = {&HFF, &HFF, &HFF, &HFF}
            Dim reply As Byte()
            Try
                ' A server answers the first request with 'A' and a challenge, which is sent back in
                ' place of FFFFFFFF; some answer 'D' straight away.
                For attempt As Integer = 1 To 2
                    Dim request As Byte() = {&HFF, &HFF, &HFF, &HFF, &H55, challenge(0), challenge(1), challenge(2), challenge(3)}
                    udp.Send(request, request.Length)
                    Dim from As IPEndPoint = Nothing
                    reply = udp.Receive(from)
                    If reply.Length >= 9 AndAlso reply(4) = &H41 Then
                        challenge = {reply(5), reply(6), reply(7), reply(8)}
                    ElseIf reply.Length >= 6 AndAlso reply(4) = &H44 Then
                        Return ParsePlayers(reply)
                    Else
                        Return Nothing
                    End If
                Next
            Catch ex As SocketException
                ' No answer within the timeout, or the port is closed.
            End Try
        End Using
        Return Nothing
    End Function

    ''' <summary>
    ''' 'D' reply: FFFFFFFF 'D', player count, then per player an index byte, a zero-ended UTF-8 name,
    ''' a 32-bit score and a 32-bit float of seconds connected.
    ''' </summary>
    Private Function ParsePlayers(data As Byte()) As QueryMaster.QueryMasterCollection(Of QueryMaster.GameServer.PlayerInfo)
        Dim players As New List(Of QueryMaster.GameServer.PlayerInfo)
        Dim count As Integer = data(5)
        Dim pos As Integer = 6
        For i As Integer = 1 To count
            If pos >= data.Length Then Exit For
            pos += 1 ' index
            Dim nameEnd As Integer = Array.IndexOf(data, CByte(0), pos)
            If nameEnd < 0 OrElse nameEnd + 9 > data.Length Then Exit For
            Dim player As New QueryMaster.GameServer.PlayerInfo
            player.Name = Text.Encoding.UTF8.GetString(data, pos, nameEnd - pos)
            pos = nameEnd + 1
            player.Score = BitConverter.ToInt32(data, pos)
            player.Time = TimeSpan.FromSeconds(BitConverter.ToSingle(data, pos + 4))
            pos += 8
            players.Add(player)
        Next
        Return New QueryMaster.QueryMasterCollection(Of QueryMaster.GameServer.PlayerInfo)(players)
    End Function

End Module
