' Saves and loads a RadScheduler's appointments as an iCalendar file in the app data folder, named
' after the server by default. CheckForEvent is polled against the main form's scheduler: each
' non-dismissed appointment due in the current minute goes to ProcessEvent, which picks an action
' from the appointment's resource name. The description holds CR-separated key=value lines, parsed
' by GetEventParams, that feed both shutdown settings and SAY/DHOOK commands.
Imports Telerik.WinControls.UI
Imports Telerik.WinControls.UI.Scheduler.ICalendar
Imports System.IO

Module scheduled_events
    Public Function Export(ByVal scheduler As RadScheduler, Optional ByVal fileName As String = "") As RadScheduler
        If fileName = "" Then fileName = GSI.Settings.ServerName & "_schedule.dat"
        Dim exporter As ISchedulerExporter = New SchedulerICalendarExporter2(scheduler.Resources)
        Try
            Dim exportPath As String = GetAppDataFolder() & "\" & fileName
            Using stream = File.Create(exportPath)
                scheduler.Export(stream, exporter)
            End Using
        Catch ex As Exception
            GameLog("Error exporting scheduler data", False, Nothing)
            LogException(ex)
        End Try
        Return scheduler
    End Function

    Public Function Import(ByVal scheduler As RadScheduler, Optional ByVal fileName As String = "") As RadScheduler
        If fileName = "" Then fileName = GSI.Settings.ServerName & "_schedule.dat"
        Dim importer As ISchedulerImporter = New SchedulerICalendarImporter2(scheduler.Resources)

        Try
            Dim importPath As String = GetAppDataFolder() & "\" & fileName
            If File.Exists(importPath) Then
                ' Appointments are cleared only when a file exists, and before importing, so the
                ' file replaces the schedule instead of adding to it.
                scheduler.Appointments.Clear()
                Using stream = File.OpenRead(importPath)
                    scheduler.Import(stream, importer)
                End Using
            End If
        Catch ex As Exception
            GameLog("Error importing scheduler data", False, Nothing)
            LogException(ex)
        End Try
        Return scheduler
    End Function

    Friend Function CheckForEvent() As String
        Dim sched As RadScheduler = frmMain.SEvents
        If IsNothing(sched) Then
            Return ""
        Else
            For Each apt As Appointment In sched.Appointments.Where(Function(a As Appointment) a.Dismissed <> True)
                ' The "g" format has no seconds, so both strings have minute precision; removing
                ' the space after dots keeps the two formats alike in cultures that write "1. 2.
                ' 2024".
                Dim strStart As String = apt.StartDateTime.ToString("g").Replace(". ", ".")
                Dim strNow As String = Now.ToString("g").Replace(". ", ".")

                'First try to process occurances
                Dim occurences = apt.GetOccurrences(CDate(strNow), CDate(strNow))
                ' Occurrences found at that instant mark a recurring hit; otherwise only an exact
                ' minute match on the start fires.
                If occurences.Count > 0 Then
                    ProcessEvent(apt)
                Else
                    'Non-recurring events
                    If strStart = strNow Then
                        ProcessEvent(apt)
                    End If
                End If
            Next
        End If
        Return ""
    End Function

    Private Function GetEventParams(shutdownParams As String) As Dictionary(Of String, String)
        Dim params As New Dictionary(Of String, String)
        Try
            If shutdownParams = "" Then Return params
            ' "SECONDS=60" CR LF "MESSAGE=Bye" gives keys SECONDS and MESSAGE; the LF left at the
            ' start of the next line is trimmed from its key.
            Dim shutdownPs() As String = shutdownParams.Split(Chr(13))
            For Each p As String In shutdownPs
                Dim ps = p.Split("="c)
                Try
                    ' A line with no "=" or a repeated key throws, is logged, and is skipped, so
                    ' the first value wins; text after a second "=" is dropped.
                    params.Add(ps(0).Trim(Chr(10)), ps(1).Trim)
                Catch ex As Exception
                    WriteToLogFile("Invalid Param count in GetEventParams: " & shutdownParams, "PALA", "")
                    LogException(ex)
                End Try
            Next
        Catch ex As Exception
            WriteToLogFile("Invalid Param count in outer GetEventParams: " & shutdownParams, "PALA", "")
            LogException(ex)
        End Try
        Return params
    End Function

    Private Async Function ProcessEventCommands(params As Dictionary(Of String, String)) As Task(Of Boolean)
        For Each param As KeyValuePair(Of String, String) In params
            ' Keys are matched in upper case here, so shutdown keys such as SECONDS or MESSAGE in
            ' the same description are ignored.
            Select Case param.Key.ToUpper
                Case "SAY"
                    Await SendMessage(param.Value.Replace(" ", "_"))
                Case "DHOOK"
                    Await ProcessEventHooks(param.Value)
            End Select
        Next
    End Function

    Private Async Sub ProcessEvent(apt As Appointment)
        ' Resources other than the four names below do nothing. Being Async Sub, CheckForEvent
        ' does not wait for it.
        If IsNothing(apt.ResourceId) Then Exit Sub
        Select Case apt.ResourceId.KeyValue.ToString.ToUpper
            Case "STOP SERVER"
                Dim params = GetEventParams(apt.Description)
                ' Without a SECONDS line the server is saved and stopped with no countdown.
                Dim delay As String = If(params.ContainsKey("SECONDS"), params.Item("SECONDS"), "0")
                Dim shutMes As String = If(params.ContainsKey("MESSAGE"), params.Item("MESSAGE"), "")
                ' The text is converted to Boolean, so "True" or "False" work and other text
                ' throws.
                Dim final10 As Boolean = If(params.ContainsKey("FINAL10"), params.Item("FINAL10"), False)
                ' SAY and DHOOK commands run before the shutdown countdown starts.
                Await ProcessEventCommands(GetEventParams(apt.Description))
                Await BeginShutdownCounter(CInt(delay), shutMes, final10)
            Case "START SERVER"
                Await ProcessEventCommands(GetEventParams(apt.Description))
                modServer.Start()
            Case "BACKUP SERVER"
                Await ProcessEventCommands(GetEventParams(apt.Description))
                Await Backup.Start()
            Case "COMMANDS"
                Await ProcessEventCommands(GetEventParams(apt.Description))
        End Select
    End Sub

    Public Structure _appointment
        'you can add other sort of data elements here...
        Dim Desc As String
        Dim Subject As String
        Dim Location As String
        Dim Summary As String
        Dim StatusId As String
        Dim ResourceId As String
        Dim StartTime As Date
        Dim EndTime As Date
        Dim Dismissed As Boolean
    End Structure

End Module
