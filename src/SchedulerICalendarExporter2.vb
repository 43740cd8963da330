' Extends the scheduler's iCalendar exporter so that each exported appointment also carries its
' resource names, background id and status id as extra properties. The constructor keeps the
' resource collection used to turn resource ids into names. The overridden hook first lets the
' base exporter write its own data, then appends the extra properties, using BuildResources to
' join the names.
Imports Telerik.WinControls.Data
Imports Telerik.WinControls.UI
Imports Telerik.WinControls.UI.Scheduler.ICalendar

Public Class SchedulerICalendarExporter2
    Inherits SchedulerICalendarExporter
    Private m_Resources As SchedulerResourceCollection

    Public Sub New(resources As SchedulerResourceCollection)
        m_Resources = resources
    End Sub

    Protected Overrides Sub WriteAdditionalDataForAppointment(appointment As IEvent, calObject As CalObject)
        MyBase.WriteAdditionalDataForAppointment(appointment, calObject)
        ' RESOURCES is written only when the appointment has a resource; the background and status
        ' properties below are written for every appointment.
        If appointment.ResourceId IsNot Nothing Then
            Dim resourceString As String = BuildResources(appointment.ResourceIds)
            calObject.AddProperty("RESOURCES", resourceString)
        End If
        calObject.AddProperty("X-PALA-BACKGROUND", CStr(appointment.BackgroundId))
        calObject.AddProperty("X-PALA-STATUS", CStr(appointment.StatusId))
    End Sub

    Private Function BuildResources(resourceIds As ObservableCollection(Of EventId)) As String
        Dim resources As String = String.Empty
        For Each item In resourceIds
            Dim res As String = m_Resources.GetById(item.KeyValue).Name
            ' Names are comma-joined with no leading comma, e.g. two ids naming "Start Server" and
            ' "Stop Server" give "Start Server,Stop Server"; an empty id list gives an empty
            ' string.
            If resources = String.Empty Then
                resources += res
            Else
                resources += "," & res
            End If
        Next
        Return resources
    End Function
End Class
