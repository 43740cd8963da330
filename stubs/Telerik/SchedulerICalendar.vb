' Part of the plain stand-in for Telerik UI for WinForms (scheduler): export and import of the
' scheduler's appointments as iCalendar (RFC 5545) text, one VEVENT per appointment, written plainly.
Imports System.Globalization
Imports System.IO
Imports System.Text

Namespace Telerik.WinControls.UI
    Public Interface ISchedulerExporter
        Sub Export(scheduler As RadScheduler, stream As Stream)
    End Interface

    Public Interface ISchedulerImporter
        Sub Import(scheduler As RadScheduler, stream As Stream)
    End Interface
End Namespace

Namespace Telerik.WinControls.UI.Scheduler.ICalendar
    ''' <summary>One property line; Value is the text as it stands in the file (still escaped).</summary>
    Public Class CalProperty
        Public Property Name As String
        Public Property Value As String

        Public Sub New(name As String, value As String)
            Me.Name = name
            Me.Value = value
        End Sub

        ''' <summary>The value with its escapes (\n \, \; \\) undone.</summary>
        Public Shared Function ToText(prop As CalProperty) As String
            Return CalText.Unescape(prop.Value)
        End Function
    End Class

    ''' <summary>A component (VCALENDAR, VEVENT...) with its properties and inner components.</summary>
    Public Class CalObject
        Public Property Name As String
        Public ReadOnly Property Properties As New List(Of CalProperty)
        Public ReadOnly Property Children As New List(Of CalObject)

        Public Sub New(name As String)
            Me.Name = name
        End Sub

        ''' <summary>Adds a property; value is written as given (line breaks become \n).</summary>
        Public Sub AddProperty(name As String, value As String)
            Properties.Add(New CalProperty(name.ToUpperInvariant(), value))
        End Sub

        ''' <summary>The first property with this name, Nothing when there is none.</summary>
        Default Public ReadOnly Property Item(name As String) As CalProperty
            Get
                Return Properties.FirstOrDefault(Function(p) String.Equals(p.Name, name, StringComparison.OrdinalIgnoreCase))
            End Get
        End Property
    End Class

    Friend Module CalText
        Private ReadOnly DateFormats As String() = {"yyyyMMdd'T'HHmmss", "yyyyMMdd'T'HHmm", "yyyyMMdd"}

        Function Escape(text As String) As String
            If text Is Nothing Then Return ""
            Return text.Replace("\", "\\").Replace(";", "\;").Replace(",", "\,").Replace(vbCrLf, "\n").Replace(vbCr, "\n").Replace(vbLf, "\n")
        End Function

        ''' <summary>Undoes the escapes; \n comes back as CR LF.</summary>
        Function Unescape(text As String) As String
            If text Is Nothing Then Return ""
            Dim sb As New StringBuilder()
            Dim i = 0
            Do While i < text.Length
                Dim c = text(i)
                If c = "\"c AndAlso i + 1 < text.Length Then
                    i += 1
                    c = text(i)
                    If c = "n"c OrElse c = "N"c Then sb.Append(vbCrLf) Else sb.Append(c)
                Else
                    sb.Append(c)
                End If
                i += 1
            Loop
            Return sb.ToString()
        End Function

        ''' <summary>Local (floating) date-time text, for example 20240131T093000.</summary>
        Function FormatDate(value As Date) As String
            Return value.ToString("yyyyMMdd'T'HHmmss", CultureInfo.InvariantCulture)
        End Function

        ''' <summary>Reads a DATE or DATE-TIME value; a UTC one (ending in Z) is turned into local time.</summary>
        Function ParseDate(text As String) As Date
            text = text.Trim()
            If text.EndsWith("Z", StringComparison.OrdinalIgnoreCase) Then
                Dim utc = Date.ParseExact(text.Substring(0, text.Length - 1), DateFormats, CultureInfo.InvariantCulture, DateTimeStyles.AssumeUniversal Or DateTimeStyles.AdjustToUniversal)
                Return Date.SpecifyKind(Date.SpecifyKind(utc, DateTimeKind.Utc).ToLocalTime(), DateTimeKind.Unspecified)
            End If
            Return Date.ParseExact(text, DateFormats, CultureInfo.InvariantCulture, DateTimeStyles.None)
        End Function

        Sub Write(obj As CalObject, writer As TextWriter)
            writer.WriteLine("BEGIN:" & obj.Name)
            For Each p In obj.Properties
                writer.WriteLine(p.Name & ":" & If(p.Value, "").Replace(vbCrLf, "\n").Replace(vbCr, "\n").Replace(vbLf, "\n"))
            Next
            For Each child In obj.Children
                Write(child, writer)
            Next
            writer.WriteLine("END:" & obj.Name)
        End Sub

        ''' <summary>Reads the text into a holder whose Children are the top components (VCALENDAR).</summary>
        Function Parse(text As String) As CalObject
            Dim root As New CalObject("")
            Dim stack As New Stack(Of CalObject)
            stack.Push(root)
            ' Unfolds continuation lines (those starting with a space or a tab).
            Dim lines As New List(Of String)
            For Each line In text.Replace(vbCrLf, vbLf).Split(ChrW(10))
                If line.Length > 0 AndAlso (line(0) = " "c OrElse line(0) = vbTab) AndAlso lines.Count > 0 Then
                    lines(lines.Count - 1) &= line.Substring(1)
                ElseIf line.Trim().Length > 0 Then
                    lines.Add(line.TrimEnd(ChrW(13)))
                End If
            Next
            For Each line In lines
                ' The value starts after the first colon that is not inside a quoted parameter.
                Dim colon = -1, quoted = False
                For i = 0 To line.Length - 1
                    If line(i) = """"c Then quoted = Not quoted
                    If line(i) = ":"c AndAlso Not quoted Then colon = i : Exit For
                Next
                If colon < 0 Then Continue For
                Dim name = line.Substring(0, colon).Split(";"c)(0).Trim().ToUpperInvariant()
                Dim value = line.Substring(colon + 1)
                If name = "BEGIN" Then
                    Dim child As New CalObject(value.Trim().ToUpperInvariant())
                    stack.Peek().Children.Add(child)
                    stack.Push(child)
                ElseIf name = "END" Then
                    If stack.Count > 1 Then stack.Pop()
                Else
                    stack.Peek().Properties.Add(New CalProperty(name, value))
                End If
            Next
            Return root
        End Function
    End Module

    Public Class SchedulerICalendarExporter
        Implements ISchedulerExporter

        Public Sub Export(scheduler As RadScheduler, stream As Stream) Implements ISchedulerExporter.Export
            Dim calendar As New CalObject("VCALENDAR")
            calendar.AddProperty("VERSION", "2.0")
            calendar.AddProperty("PRODID", "-//PAL Admin//Scheduled Events//EN")
            For Each appointment As IEvent In scheduler.Appointments
                Dim ev As New CalObject("VEVENT")
                ev.AddProperty("UID", CalText.Escape(appointment.UniqueId.ToString()))
                ev.AddProperty("DTSTAMP", CalText.FormatDate(Date.UtcNow) & "Z")
                ev.AddProperty("DTSTART", CalText.FormatDate(appointment.Start))
                ev.AddProperty("DTEND", CalText.FormatDate(appointment.End))
                ev.AddProperty("SUMMARY", CalText.Escape(appointment.Summary))
                ev.AddProperty("DESCRIPTION", CalText.Escape(appointment.Description))
                ev.AddProperty("LOCATION", CalText.Escape(appointment.Location))
                If Not String.IsNullOrEmpty(appointment.RecurrenceRule) Then ev.AddProperty("RRULE", appointment.RecurrenceRule)
                WriteAdditionalDataForAppointment(appointment, ev)
                calendar.Children.Add(ev)
            Next
            Using writer As New StreamWriter(stream, New UTF8Encoding(False), 4096, True)
                writer.NewLine = vbCrLf
                CalText.Write(calendar, writer)
            End Using
        End Sub

        ''' <summary>Called for each appointment after its standard properties are added.</summary>
        Protected Overridable Sub WriteAdditionalDataForAppointment(appointment As IEvent, calObject As CalObject)
        End Sub
    End Class

    Public Class SchedulerICalendarImporter
        Implements ISchedulerImporter

        ''' <summary>Adds the file's appointments to the scheduler (existing ones stay).</summary>
        Public Sub Import(scheduler As RadScheduler, stream As Stream) Implements ISchedulerImporter.Import
            Dim text As String
            Using reader As New StreamReader(stream, Encoding.UTF8, True, 4096, True)
                text = reader.ReadToEnd()
            End Using
            Dim appointments As New List(Of IEvent)
            For Each calendar In CalText.Parse(text).Children.Where(Function(c) c.Name = "VCALENDAR")
                GetAppointments(calendar, appointments)
            Next
            For Each appointment In appointments
                scheduler.Appointments.Add(DirectCast(appointment, Appointment))
            Next
        End Sub

        ''' <summary>Adds one appointment per VEVENT of the calendar to the collection.</summary>
        Protected Overridable Sub GetAppointments(calendar As CalObject, collection As ICollection(Of IEvent))
            For Each ev In calendar.Children.Where(Function(c) c.Name = "VEVENT")
                Dim appointment As New Appointment()
                If ev("UID") IsNot Nothing Then appointment.UniqueId = New EventId(CalProperty.ToText(ev("UID")))
                If ev("DTSTART") IsNot Nothing Then appointment.Start = CalText.ParseDate(ev("DTSTART").Value)
                appointment.End = If(ev("DTEND") IsNot Nothing, CalText.ParseDate(ev("DTEND").Value), appointment.Start)
                If ev("SUMMARY") IsNot Nothing Then appointment.Summary = CalProperty.ToText(ev("SUMMARY"))
                If ev("DESCRIPTION") IsNot Nothing Then appointment.Description = CalProperty.ToText(ev("DESCRIPTION"))
                If ev("LOCATION") IsNot Nothing Then appointment.Location = CalProperty.ToText(ev("LOCATION"))
                If ev("RRULE") IsNot Nothing Then appointment.RecurrenceRule = ev("RRULE").Value.Trim()
                ApplyAdditionalData(appointment, ev)
                collection.Add(appointment)
            Next
        End Sub

        ''' <summary>Called for each imported appointment after its standard properties are read.</summary>
        Protected Overridable Sub ApplyAdditionalData(appointment As IEvent, calObject As CalObject)
        End Sub
    End Class
End Namespace
