' Hosts the scheduler form that loads saved events when it opens, saves them when it closes, and
' reshapes the scheduler's appointment edit dialog. Load sets the view, replaces the status and
' background palettes, imports events and makes sure four action resources exist. When the edit
' dialog is about to show, new appointments get default values and a Shown handler is attached;
' that handler relabels and hides fields and hooks the resource checked list, whose handler
' prefills the description for restart actions. The dialog field set in the showing handler is
' shared with that checked-list handler, so the showing handler must run first.
Imports System.ComponentModel
Imports Telerik.WinControls.UI
Imports Telerik.WinControls.UI.Scheduler
Imports Telerik.WinControls.UI.Scheduler.Dialogs
Public Class frmScheduler
    ''' <summary>
    ''' Overwritten each time an edit dialog is about to show, so it refers to the most recently
    ''' opened appointment.
    ''' </summary>
    Private CurrentAppointment As Appointment
    ''' <summary>
    ''' Read by checkedCmbResource_ItemCheckedChanged to find the description box; it is Nothing
    ''' until the first edit dialog has been shown.
    ''' </summary>
    Private CurrentAppointmentDialog As EditAppointmentDialog
    Private Sub frmScheduler_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The view type chosen here decides which view element the ruler cast at the end of this
        ' method receives.
        calScheduledEvents.ActiveViewType = SchedulerViewType.Week
        ' The status and background lists are replaced before the import runs.
        SetupAppointmentView()
        ' The scheduler returned by the import is assigned back to the field, so all later code
        ' works on that instance.
        calScheduledEvents = scheduled_events.Import(calScheduledEvents, "")
        Dim resources = calScheduledEvents.Resources
        Dim ActionsList = New List(Of String) From {
            "Start Server",
            "Stop Server",
            "Backup Server",
            "Commands"}
        ' Each action name is compared case-insensitively against existing resources, e.g. an
        ' imported "start server" matches "Start Server" and nothing is added; only missing names
        ' are added, using the name as both id and display name.
        For Each item In ActionsList
            Dim foundResource = False
            For Each resource In resources
                If resource.Name.ToUpper = item.ToUpper Then
                    foundResource = True
                End If
            Next
            If foundResource = False Then
                calScheduledEvents.Resources.Add(New Resource(item, item))
            End If
        Next

        ' TryCast gives Nothing when the view element is not a SchedulerDayViewElement, and the
        ' member access would then throw; "hh" and "mm" show the ruler's hours in 12-hour form and
        ' minutes.
        Dim ruler As RulerPrimitive = TryCast(calScheduledEvents.SchedulerElement.ViewElement, SchedulerDayViewElement).DataAreaElement.Ruler
        ruler.FormatStrings = New RulerFormatStrings("hh", "mm", "hh", "mm")
    End Sub
    ''' <summary>
    ''' Setup Custom Appointment View
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetupAppointmentView()

        ' Status ids are 0, 2, 3, 4 and 5; id 2 ("Open") is the default given to new appointments
        ' in the edit-dialog handler.
        calScheduledEvents.Statuses.Clear()
        calScheduledEvents.Statuses.Add(New AppointmentStatusInfo(0, "None", Color.White, Color.White, AppointmentStatusFillType.Solid))
        calScheduledEvents.Statuses.Add(New AppointmentStatusInfo(2, "Open", Color.LightGreen, Color.Green, AppointmentStatusFillType.Hatch))
        calScheduledEvents.Statuses.Add(New AppointmentStatusInfo(3, "Closed", Color.PaleVioletRed, Color.Red, AppointmentStatusFillType.Hatch))
        calScheduledEvents.Statuses.Add(New AppointmentStatusInfo(4, "Available", Color.Green, Color.White, AppointmentStatusFillType.Gradient))
        calScheduledEvents.Statuses.Add(New AppointmentStatusInfo(5, "Unavailable", Color.Red, Color.White, AppointmentStatusFillType.Gradient))
        calScheduledEvents.Reminders.Clear()
        ' Background ids run from 100 to 118: 100 to 109 use one colour for both fill colours, 110
        ' to 118 pair white with a colour; 104 ("Orange") is the default for new appointments.
        calScheduledEvents.Backgrounds.Clear()
        calScheduledEvents.Backgrounds.Add(New AppointmentBackgroundInfo(100, "White", Color.White, Color.White, Color.Black, Color.Transparent))
        calScheduledEvents.Backgrounds.Add(New AppointmentBackgroundInfo(101, "Gray", Color.LightGray, Color.LightGray, Color.Black, Color.Transparent))
        calScheduledEvents.Backgrounds.Add(New AppointmentBackgroundInfo(102, "Dark Red", Color.MediumVioletRed, Color.MediumVioletRed, Color.Black, Color.Transparent))
        calScheduledEvents.Backgrounds.Add(New AppointmentBackgroundInfo(103, "Red", Color.Red, Color.Red, Color.Black, Color.Transparent))
        calScheduledEvents.Backgrounds.Add(New AppointmentBackgroundInfo(104, "Orange", Color.Orange, Color.Orange, Color.Black, Color.Transparent))
        calScheduledEvents.Backgrounds.Add(New AppointmentBackgroundInfo(105, "Yellow", Color.Yellow, Color.Yellow, Color.Black, Color.Transparent))
        calScheduledEvents.Backgrounds.Add(New AppointmentBackgroundInfo(106, "Green", Color.DarkSeaGreen, Color.DarkSeaGreen, Color.Black, Color.Transparent))
        calScheduledEvents.Backgrounds.Add(New AppointmentBackgroundInfo(107, "Light Blue", Color.LightBlue, Color.LightBlue, Color.Black, Color.Transparent))
        calScheduledEvents.Backgrounds.Add(New AppointmentBackgroundInfo(108, "Blue", Color.CornflowerBlue, Color.CornflowerBlue, Color.Black, Color.Transparent))
        calScheduledEvents.Backgrounds.Add(New AppointmentBackgroundInfo(109, "Purple", Color.MediumPurple, Color.MediumPurple, Color.Black, Color.Transparent))
        calScheduledEvents.Backgrounds.Add(New AppointmentBackgroundInfo(110, "White/Gray", Color.White, Color.LightGray, Color.Black, Color.Transparent))
        calScheduledEvents.Backgrounds.Add(New AppointmentBackgroundInfo(111, "White/Dark Red", Color.White, Color.MediumVioletRed, Color.Black, Color.Transparent))
        calScheduledEvents.Backgrounds.Add(New AppointmentBackgroundInfo(112, "White/Red", Color.White, Color.Red, Color.Black, Color.Transparent))
        calScheduledEvents.Backgrounds.Add(New AppointmentBackgroundInfo(113, "White/Orange", Color.White, Color.Orange, Color.Black, Color.Transparent))
        calScheduledEvents.Backgrounds.Add(New AppointmentBackgroundInfo(114, "White/Yellow", Color.White, Color.Yellow, Color.Black, Color.Transparent))
        calScheduledEvents.Backgrounds.Add(New AppointmentBackgroundInfo(115, "White/Green", Color.White, Color.DarkSeaGreen, Color.Black, Color.Transparent))
        calScheduledEvents.Backgrounds.Add(New AppointmentBackgroundInfo(116, "White/Light Blue", Color.White, Color.LightBlue, Color.Black, Color.Transparent))
        calScheduledEvents.Backgrounds.Add(New AppointmentBackgroundInfo(117, "White/Blue", Color.White, Color.CornflowerBlue, Color.Black, Color.Transparent))
        calScheduledEvents.Backgrounds.Add(New AppointmentBackgroundInfo(118, "White/Purple", Color.White, Color.MediumPurple, Color.Black, Color.Transparent))
    End Sub
    ''' <summary>
    ''' Save Scheduled Events on Close
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub frmScheduler_Closing(sender As Object, e As CancelEventArgs) Handles MyBase.Closing
        ' Events are exported before the scheduler is handed to frmMain, and the form is disposed
        ' at the end of the handler.
        scheduled_events.Export(calScheduledEvents, "")
        frmMain.SEvents = calScheduledEvents
        Dispose()
    End Sub
    ''' <summary>
    ''' On opening our custom appoinment dialogue, check if it is a new event or editing an existing one
    ''' Set up default values or pull in the existing values and set up the custom appointment dialogue
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    ''' 
    Private Sub calScheduledEvents_AppointmentEditDialogShowing(sender As Object, e As AppointmentEditDialogShowingEventArgs) Handles calScheduledEvents.AppointmentEditDialogShowing
        ' CType throws if the scheduler passes an appointment that is not an Appointment.
        CurrentAppointment = CType(e.Appointment, Appointment)
        CurrentAppointmentDialog = CType(e.AppointmentEditDialog, EditAppointmentDialog)
        ' Removing before adding keeps one subscription when the same dialog is shown again; VB
        ' delegates compare by target and method, so the new delegate in RemoveHandler matches the
        ' one added earlier.
        If CurrentAppointmentDialog IsNot Nothing Then
            RemoveHandler CurrentAppointmentDialog.Shown, New EventHandler(AddressOf AppointmentEditDialog_Shown)
            AddHandler CurrentAppointmentDialog.Shown, New EventHandler(AddressOf AppointmentEditDialog_Shown)
        End If
        ' Find with True searches nested controls by name and the first match is taken; the
        ' reminder controls are hidden so the reminder set in the Shown handler cannot be changed.
        Dim Reminder As Control = CurrentAppointmentDialog.Controls.Find("radDropDownListReminder", True)(0)
        If Reminder IsNot Nothing Then
            Reminder.Visible = False
        End If
        Dim Labreminder As Control = CurrentAppointmentDialog.Controls.Find("radLabelReminder", True)(0)
        If Labreminder IsNot Nothing Then
            Labreminder.Visible = False
        End If
        ' An appointment not yet in the scheduler's collection is treated as new and receives the
        ' defaults below; existing appointments keep their values.
        Dim EventExists = calScheduledEvents.Appointments.Contains(e.Appointment)
        If EventExists = False Then
            e.Appointment.Summary = "New PALA Scheduled Event"
            e.Appointment.Location = ""
            e.Appointment.BackgroundId = 104
            e.Appointment.StatusId = 2
        End If
        ' Same remove-then-add pattern on the dialog from the event args, so the Shown handler
        ' stays subscribed once.
        RemoveHandler e.AppointmentEditDialog.Shown, New EventHandler(AddressOf AppointmentEditDialog_Shown)
        AddHandler e.AppointmentEditDialog.Shown, New EventHandler(AddressOf AppointmentEditDialog_Shown)
    End Sub
    ''' <summary>
    ''' If they're wanting to add a backup to the list fill in the defaults
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub checkedCmbResource_ItemCheckedChanged(ByVal sender As Object, ByVal e As RadCheckedListDataItemEventArgs)
        ' Only checking an item acts, unchecking does nothing; the item text is upper-cased so the
        ' match ignores case.
        If e.Item.Checked = True Then
            Select Case e.Item.Text.ToUpper
                Case "LOCAL SERVER RESTART"
                    Dim CurrentDesc As Control = CurrentAppointmentDialog.Controls.Find("textBoxDescription", True)(0)
                    If IsNothing(CurrentDesc) Or CurrentDesc.Text = "" Then
                        ' The description is filled only while empty, so text the user typed is
                        ' kept; the result is three lines: RESTART=TRUE, MINUTES=5, SECONDS=10.
                        CurrentDesc.Text = $"RESTART=TRUE{vbNewLine}MINUTES=5{vbNewLine}SECONDS=10"
                    End If
                Case "REMOTE SERVER RESTART"
                    Dim CurrentDesc As Control = CurrentAppointmentDialog.Controls.Find("textBoxDescription", True)(0)
                    If IsNothing(CurrentDesc) Or CurrentDesc.Text = "" Then
                        ' Same as the local case but without the RESTART line, giving two lines:
                        ' MINUTES=5 and SECONDS=10.
                        CurrentDesc.Text = $"MINUTES=5{vbNewLine}SECONDS=10"
                    End If
                ' Matched but leaves the description unchanged.
                Case "PERFORM COMMANDS"
            End Select
        End If
    End Sub
    ''' <summary>
    ''' Runs once the dialog is displayed, after the defaults above have been set, and renames or
    ''' hides the dialog's built-in controls.
    ''' </summary>
    Private Sub AppointmentEditDialog_Shown(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim currentDialog As Telerik.WinControls.UI.Scheduler.Dialogs.EditAppointmentDialog = TryCast(sender, Telerik.WinControls.UI.Scheduler.Dialogs.EditAppointmentDialog)
        ' Controls.Item looks only at the dialog's direct children, unlike the recursive Find
        ' calls below; TryCast gives Nothing when the control is missing or of another type.
        Dim reminderList As RadDropDownList = TryCast(currentDialog.Controls.Item("radDropDownListReminder"), RadDropDownList)
        Dim ResourceList As RadCheckedDropDownList = TryCast(currentDialog.Controls.Item("checkedCmbResource"), RadCheckedDropDownList)
        ' Remove-then-add keeps a single checked-change subscription when the dialog is shown
        ' again.
        RemoveHandler ResourceList.ItemCheckedChanged, AddressOf checkedCmbResource_ItemCheckedChanged
        AddHandler ResourceList.ItemCheckedChanged, AddressOf checkedCmbResource_ItemCheckedChanged
        currentDialog.Text = "PALA Scheduled Event"
        Dim LabResource As Control = currentDialog.Controls.Find("labelResource", True)(0)
        If LabResource IsNot Nothing Then
            LabResource.Text = "Action Type:"
        End If
        ' All-day, location and status controls are hidden, while the appointment values set for
        ' new events are still kept.
        Dim AllDayLab As Control = currentDialog.Controls.Find("chkAllDay", True)(0)
        If AllDayLab IsNot Nothing Then
            AllDayLab.Visible = False
        End If
        Dim LocationLab As Control = currentDialog.Controls.Find("labelLocation", True)(0)
        If LocationLab IsNot Nothing Then
            LocationLab.Visible = False
        End If
        Dim LocationText As Control = currentDialog.Controls.Find("txtLocation", True)(0)
        If LocationText IsNot Nothing Then
            LocationText.Visible = False
        End If
        Dim NameLab As Control = currentDialog.Controls.Find("labelSubject", True)(0)
        If NameLab IsNot Nothing Then
            NameLab.Text = "Event Name:"
        End If
        Dim StatusLab As Control = currentDialog.Controls.Find("labelStatus", True)(0)
        If StatusLab IsNot Nothing Then
            StatusLab.Visible = False
        End If
        Dim StatusCombo As Control = currentDialog.Controls.Find("cmbShowTimeAs", True)(0)
        If StatusCombo IsNot Nothing Then
            StatusCombo.Visible = False
        End If
        ' Selects the second entry of the hidden reminder list.
        reminderList.SelectedIndex = 1
    End Sub
    ''' <summary>
    ''' Handle changing the ruler range
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub schNavEvents_WeekViewClick(sender As Object, e As EventArgs) Handles schNavEvents.WeekViewClick
        ' Reapplies the hour and minute ruler format used at load after switching to week view.
        Dim ruler As RulerPrimitive = TryCast(calScheduledEvents.SchedulerElement.ViewElement, SchedulerDayViewElement).DataAreaElement.Ruler
        ruler.FormatStrings = New RulerFormatStrings("hh", "mm", "hh", "mm")
    End Sub
    ''' <summary>
    ''' Handle changing the ruler range
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub schNavEvents_DayViewClick(sender As Object, e As EventArgs) Handles schNavEvents.DayViewClick
        ' Same ruler format as at load and on week view, applied after switching to day view.
        Dim ruler As RulerPrimitive = TryCast(calScheduledEvents.SchedulerElement.ViewElement, SchedulerDayViewElement).DataAreaElement.Ruler
        ruler.FormatStrings = New RulerFormatStrings("hh", "mm", "hh", "mm")
    End Sub
End Class
