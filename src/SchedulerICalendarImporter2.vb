Imports Telerik.WinControls.UI.Scheduler.ICalendar
Imports Telerik.WinControls.UI

''' <summary>
''' Importer that also restores appointment resources and the custom X-PALA status and background
''' fields, and keeps only one appointment per UniqueId.
''' </summary>
Public Class SchedulerICalendarImporter2
    Inherits SchedulerICalendarImporter

    Private m_Resources As SchedulerResourceCollection

    Public Sub New(resources As SchedulerResourceCollection)
        m_Resources = resources
    End Sub

    ''' <summary>
    ''' Add the appointments in the calendar in the provided collection.
    ''' </summary>
    ''' <param name="calendar">the data source of the importer</param>
    ''' <param name="collection">the collection to fill with appointments</param>
    Protected Overrides Sub GetAppointments(calendar As CalObject, collection As ICollection(Of IEvent))
        MyBase.GetAppointments(calendar, collection)
        ' Keyed by UniqueId, so a later appointment with the same id replaces an earlier one. The
        ' collection is then refilled from the dictionary.
        Dim h As New Dictionary(Of EventId, IEvent)

        Dim appointment As IEvent
        For Each appointment In collection
            h(appointment.UniqueId) = appointment
        Next
        collection.Clear()
        For Each appointment In h.Values
            collection.Add(appointment)
        Next
    End Sub

    ''' <summary>
    ''' Import the additional data from the source calObject to the target appointment.
    ''' </summary>
    ''' <param name="appointment">the imported appointment</param>
    ''' <param name="calObject">the data source of the importer</param>
    Protected Overrides Sub ApplyAdditionalData(appointment As IEvent, calObject As CalObject)
        MyBase.ApplyAdditionalData(appointment, calObject)
        Dim prop As CalProperty

        prop = calObject("RESOURCES")
        If prop IsNot Nothing Then
            Me.AddResourceIds(prop, appointment)
        End If

        'NOTES: You should add additional fields like this
        prop = calObject("X-PALA-STATUS")
        ' Status and background are read back as integer text. A file from elsewhere may lack them.
        If prop IsNot Nothing Then appointment.StatusId = CInt(prop.Value)
        prop = calObject("X-PALA-BACKGROUND")
        If prop IsNot Nothing Then appointment.BackgroundId = CInt(prop.Value)
    End Sub

    Private Sub AddResourceIds(prop As CalProperty, appointment As IEvent)
        ' Ids may be separated by semicolons or commas, and empty entries are dropped. For
        ' example, "Stop Server;;Backup Server" gives two ids.
        Dim resourceIds As String() = CalProperty.ToText(prop).Split(New [Char]() {";"c, ","c}, StringSplitOptions.RemoveEmptyEntries)
        For Each resourceId As String In resourceIds
            ' An id the scheduler does not know is added as a new resource whose name is the id.
            ' This lets a loaded file bring its own resources.
            If m_Resources.GetById(resourceId) Is Nothing Then
                m_Resources.Add(New Resource(resourceId, resourceId))
            End If
            appointment.ResourceIds.Add(New EventId(resourceId))
        Next
    End Sub
End Class
