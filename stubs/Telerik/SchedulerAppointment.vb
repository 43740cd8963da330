' Part of the plain stand-in for Telerik UI for WinForms (scheduler): appointments, their ids and
' resources, with daily and weekly repetition (RRULE text) worked out by GetOccurrences.

Namespace Telerik.WinControls.Data
    ''' <summary>A collection that reports additions and removals (ResourceIds, Appointments).</summary>
    Public Class ObservableCollection(Of T)
        Inherits System.Collections.ObjectModel.ObservableCollection(Of T)
    End Class
End Namespace

Namespace Telerik.WinControls.UI
    ''' <summary>An id of an appointment or resource; two ids are equal when their key values are.</summary>
    Public Class EventId
        Public ReadOnly Property KeyValue As Object

        Public Sub New(keyValue As Object)
            Me.KeyValue = keyValue
        End Sub

        Public Overrides Function Equals(obj As Object) As Boolean
            Dim other = TryCast(obj, EventId)
            Return other IsNot Nothing AndAlso Object.Equals(KeyValue, other.KeyValue)
        End Function

        Public Overrides Function GetHashCode() As Integer
            Return If(KeyValue Is Nothing, 0, KeyValue.GetHashCode())
        End Function

        Public Overrides Function ToString() As String
            Return If(KeyValue Is Nothing, "", KeyValue.ToString())
        End Function
    End Class

    Public Interface IEvent
        Property Summary As String
        Property Location As String
        Property Description As String
        Property Start As Date
        Property [End] As Date
        ''' <summary>The RRULE value, for example "FREQ=DAILY"; Nothing when the event does not repeat.</summary>
        Property RecurrenceRule As String
        Property UniqueId As EventId
        ReadOnly Property ResourceId As EventId
        ReadOnly Property ResourceIds As Telerik.WinControls.Data.ObservableCollection(Of EventId)
        Property StatusId As Integer
        Property BackgroundId As Integer
    End Interface

    Public Class Appointment
        Implements IEvent

        Public Property Summary As String = "" Implements IEvent.Summary
        Public Property Location As String = "" Implements IEvent.Location
        Public Property Description As String = "" Implements IEvent.Description
        Public Property Start As Date Implements IEvent.Start
        Public Property [End] As Date Implements IEvent.End
        Public Property RecurrenceRule As String Implements IEvent.RecurrenceRule
        Public Property UniqueId As EventId = New EventId(Guid.NewGuid().ToString()) Implements IEvent.UniqueId
        Public ReadOnly Property ResourceIds As New Telerik.WinControls.Data.ObservableCollection(Of EventId) Implements IEvent.ResourceIds
        Public Property StatusId As Integer Implements IEvent.StatusId
        Public Property BackgroundId As Integer Implements IEvent.BackgroundId
        Public Property Dismissed As Boolean

        Public Sub New()
        End Sub

        Public Sub New(start As Date, [end] As Date, Optional summary As String = "")
            Me.Start = start
            Me.End = [end]
            Me.Summary = summary
        End Sub

        Public ReadOnly Property StartDateTime As Date
            Get
                Return Start
            End Get
        End Property

        ''' <summary>The first resource id, Nothing when the appointment has none.</summary>
        Public ReadOnly Property ResourceId As EventId Implements IEvent.ResourceId
            Get
                Return If(ResourceIds.Count > 0, ResourceIds(0), Nothing)
            End Get
        End Property

        ''' <summary>
        ''' The repetitions of a repeating appointment whose start lies between from and to (both
        ''' included). Reads FREQ (DAILY or WEEKLY), INTERVAL, COUNT and UNTIL of the RRULE.
        ''' An appointment that does not repeat has none.
        ''' </summary>
        Public Function GetOccurrences(from As Date, [to] As Date) As List(Of Appointment)
            Dim result As New List(Of Appointment)
            If String.IsNullOrEmpty(RecurrenceRule) Then Return result
            Dim days = 0, interval = 1, count = Integer.MaxValue
            Dim until = Date.MaxValue
            For Each part In RecurrenceRule.ToUpperInvariant().Split(";"c)
                Dim kv = part.Split("="c)
                If kv.Length <> 2 Then Continue For
                Select Case kv(0).Trim()
                    Case "FREQ" : days = If(kv(1) = "DAILY", 1, If(kv(1) = "WEEKLY", 7, 0))
                    Case "INTERVAL" : interval = Math.Max(1, CInt(kv(1)))
                    Case "COUNT" : count = CInt(kv(1))
                    Case "UNTIL" : until = Scheduler.ICalendar.CalText.ParseDate(kv(1))
                End Select
            Next
            If days = 0 Then Return result
            Dim stepDays = days * interval
            Dim k = If(from > Start, CInt(Math.Floor((from - Start).TotalDays / stepDays)), 0)
            Do While k < count
                Dim s = Start.AddDays(CDbl(k) * stepDays)
                If s > [to] OrElse s > until Then Exit Do
                If s >= from Then
                    Dim occurrence = DirectCast(MemberwiseClone(), Appointment)
                    occurrence.Start = s
                    occurrence.End = s + ([End] - Start)
                    result.Add(occurrence)
                End If
                k += 1
            Loop
            Return result
        End Function
    End Class

    Public Class Resource
        Public Property Id As EventId
        Public Property Name As String

        Public Sub New(id As Object, name As String)
            Me.Id = New EventId(id)
            Me.Name = name
        End Sub
    End Class

    Public Class SchedulerResourceCollection
        Inherits System.Collections.ObjectModel.Collection(Of Resource)

        ''' <summary>The resource whose id has this key value; Nothing for an unknown key.</summary>
        Public Function GetById(keyValue As Object) As Resource
            Return Me.FirstOrDefault(Function(r) Object.Equals(r.Id.KeyValue, keyValue))
        End Function
    End Class
End Namespace
