Imports Telerik.WinControls.UI

Public Class ScheduleTests

    ''' <summary>
    ''' Builds a 30-minute appointment whose resource id carries the action name and whose
    ''' description holds one KEY=VALUE setting per line; the job tests in ServerTests.vb reuse it
    ''' to queue an event due now.
    ''' </summary>
    Friend Shared Function NewEvent(start As Date, action As String, description As String) As Appointment
        Dim apt As New Appointment(start, start.AddMinutes(30), "Test event")
        apt.ResourceIds.Add(New EventId(action))
        apt.Description = description
        Return apt
    End Function

    <Fact>
    Public Sub EventsExportedAndImportedKeepActionStatusBackgroundDescriptionAndRepeat()
        modServer.GSI.Settings.ServerName = "Schedule Test"
        Dim scheduler As New RadScheduler()
        scheduler.Resources.Add(New Resource("Stop Server", "Stop Server"))
        Dim apt As Appointment = NewEvent(New Date(2026, 12, 1, 4, 0, 0), "Stop Server", "SECONDS=60" & vbCrLf & "MESSAGE=Restart soon")
        apt.StatusId = 2
        apt.BackgroundId = 104
        apt.RecurrenceRule = "FREQ=DAILY"
        scheduler.Appointments.Add(apt)
        ' Export and then Import without a file name must read back the same appointment, so every
        ' property checked below has to survive the written calendar.
        scheduled_events.Export(scheduler)

        Dim loaded As RadScheduler = scheduled_events.Import(New RadScheduler())

        Dim back As Appointment = loaded.Appointments.Single()
        Assert.Equal("Stop Server", back.ResourceId.KeyValue.ToString())
        Assert.Equal(2, back.StatusId)
        Assert.Equal(104, back.BackgroundId)
        Assert.Equal("SECONDS=60" & vbCrLf & "MESSAGE=Restart soon", back.Description)
        Assert.Equal(apt.Start, back.Start)
        ' Worked example: FREQ=DAILY from 1 December at 04:00 gives an occurrence at 04:00 on 9
        ' December, so a zero-length window at exactly that time holds one occurrence and a window
        ' a minute later holds none.
        Assert.Single(back.GetOccurrences(New Date(2026, 12, 9, 4, 0, 0), New Date(2026, 12, 9, 4, 0, 0)))
        Assert.Empty(back.GetOccurrences(New Date(2026, 12, 9, 4, 1, 0), New Date(2026, 12, 9, 4, 1, 0)))

        ' A calendar written elsewhere has no PALA status or background.
        File.WriteAllText(modUtils.GetAppDataFolder() & "\other.ics", "BEGIN:VCALENDAR" & vbCrLf & "BEGIN:VEVENT" & vbCrLf & "DTSTART:20261201T040000" & vbCrLf & "SUMMARY:Other" & vbCrLf & "RESOURCES:Commands" & vbCrLf & "END:VEVENT" & vbCrLf & "END:VCALENDAR" & vbCrLf)
        ' Import given a file name reads it from the app data folder, where the line above wrote
        ' it; the event loads although the calendar lacks the status and background fields.
        Assert.Equal("Other", scheduled_events.Import(New RadScheduler(), "other.ics").Appointments.Single().Summary)
    End Sub
End Class
