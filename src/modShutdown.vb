Imports PAL_Admin.modRcon

Module modShutdown

    Friend AbortShutdown As Boolean = False
    Friend InstantShutdown As Boolean = False

    ''' <summary>
    ''' Returns True only after saving and stopping; False on abort or any exception. Zero or
    ''' negative seconds skips straight to saving and stopping. An abort broadcasts abortMessage,
    ''' or the saved ShutdownAbortMessage when none is given.
    ''' </summary>
    Friend Async Function BeginShutdownCounter(shutdownSeconds As Integer, shutdownMessage As String, Optional Final10Seconds As Boolean = False, Optional abortMessage As String = Nothing) As Task(Of Boolean)

        ' Cleared so a cancel pressed while no countdown ran does not cancel this one.
        AbortShutdown = False

        Try

            If shutdownSeconds > 0 Then

                Dim secondsremaining As Integer = shutdownSeconds
                Dim broadcastmessage As String

                ' The count drops before each broadcast, so shutdownSeconds = 5 announces 4, 3, 2,
                ' 1 over about four seconds.
                While secondsremaining > 1

                    secondsremaining -= 1

                    broadcastmessage = shutdownMessage.Replace("{seconds}", CStr(secondsremaining))

                    ' A milestone fires only if the countdown starts above it.
                    If secondsremaining = 600 Then
                        Await ProcessEventHooks("Server Shutdown 10 Minutes")
                        Await SendMessage(broadcastmessage)
                    ElseIf secondsremaining = 300 Then
                        Await ProcessEventHooks("Server Shutdown 5 Minutes")
                        Await SendMessage(broadcastmessage)
                    ElseIf secondsremaining = 60 Then
                        Await ProcessEventHooks("Server Shutdown 1 Minute")
                        Await SendMessage(broadcastmessage)
                    ElseIf secondsremaining <= 10 And Final10Seconds = True Then
                        ' Set before the hooks run so they can read the current second.
                        AddCustomVar("seconds", CStr(secondsremaining))
                        Await ProcessEventHooks("Server Shutdown Final Seconds")
                        Await SendMessage(broadcastmessage)

                    End If

                    Await Task.Delay(1000)

                    ' Checked after each delay, so an abort takes effect within about a second.
                    If AbortShutdown = True Then

                        Await ProcessEventHooks("Server Shutdown Aborted")
                        Await SendMessage(If(abortMessage, Config.GameHost.ShutdownAbortMessage))

                        Return False

                    End If

                End While

            End If

            Await SaveServerState()

            Await ProcessEventHooks("Server Shutdown")
            Await modServer.ForceStopServer()

            Return True

        Catch ex As Exception

            GameLog("Error in BeginShutdownCounter: " & ex.Message, False, Nothing)

            Return False

        End Try

    End Function

End Module
