' Part of the plain stand-in for Telerik UI for WinForms (scheduler): the dialog that edits or creates
' an appointment, and the checked list of resources it uses.

Namespace Telerik.WinControls.UI
    Public Class RadCheckedListDataItem
        Public Property Text As String
        Public Property Value As Object
        Public Property Checked As Boolean

        Public Overrides Function ToString() As String
            Return Text
        End Function
    End Class

    Public Class RadCheckedListDataItemEventArgs
        Inherits EventArgs
        Public ReadOnly Property Item As RadCheckedListDataItem

        Public Sub New(item As RadCheckedListDataItem)
            Me.Item = item
        End Sub
    End Class

    ''' <summary>A list of RadCheckedListDataItem with check boxes; a click checks or unchecks an item.</summary>
    Public Class RadCheckedDropDownList
        Inherits CheckedListBox

        Public Event ItemCheckedChanged As EventHandler(Of RadCheckedListDataItemEventArgs)

        ''' <summary>
        ''' This stub shows an always-open list of check boxes. Telerik's RadCheckedDropDownList
        ''' keeps its items in a drop-down popup and shows the checked ones in its editor.
        ''' </summary>
        Public Sub New()
            CheckOnClick = True
        End Sub

        Protected Overrides Sub OnItemCheck(e As ItemCheckEventArgs)
            MyBase.OnItemCheck(e)
            Dim item = TryCast(Items(e.Index), RadCheckedListDataItem)
            If item Is Nothing Then Return
            item.Checked = (e.NewValue = CheckState.Checked)
            RaiseEvent ItemCheckedChanged(Me, New RadCheckedListDataItemEventArgs(item))
        End Sub
    End Class
End Namespace

Namespace Telerik.WinControls.UI.Scheduler.Dialogs
    ''' <summary>
    ''' Edits Appointment. OK writes the fields into it and adds it to the scheduler when it is new;
    ''' Cancel changes nothing. The controls sit directly in the dialog's Controls.
    ''' </summary>
    Public Class EditAppointmentDialog
        Inherits RadForm

        Public Property Appointment As Appointment
        Friend Property Scheduler As RadScheduler

        Private ReadOnly labelSubject As New RadLabel() With {.Name = "labelSubject", .Text = "Subject:"}
        Private ReadOnly txtSubject As New RadTextBox() With {.Name = "txtSubject"}
        Private ReadOnly labelStartTime As New RadLabel() With {.Name = "labelStartTime", .Text = "Start time:"}
        Private ReadOnly dateStart As New DateTimePicker() With {.Name = "dateStart", .Format = DateTimePickerFormat.Custom, .CustomFormat = "yyyy/MM/dd HH:mm"}
        Private ReadOnly labelEndTime As New RadLabel() With {.Name = "labelEndTime", .Text = "End time:"}
        Private ReadOnly dateEnd As New DateTimePicker() With {.Name = "dateEnd", .Format = DateTimePickerFormat.Custom, .CustomFormat = "yyyy/MM/dd HH:mm"}
        Private ReadOnly chkAllDay As New RadCheckBox() With {.Name = "chkAllDay", .Text = "All day"}
        Private ReadOnly labelRecurrence As New RadLabel() With {.Name = "labelRecurrence", .Text = "Repeat:"}
        ''' <summary>
        ''' In this stub a None/Daily/Weekly list sets the rule. Telerik's dialog has a Recurrence
        ''' button that opens a separate dialog for the full rule.
        ''' </summary>
        Private ReadOnly cmbRecurrence As New RadDropDownList() With {.Name = "cmbRecurrence", .DropDownStyle = RadDropDownStyle.DropDownList}
        Private ReadOnly labelLocation As New RadLabel() With {.Name = "labelLocation", .Text = "Location:"}
        Private ReadOnly txtLocation As New RadTextBox() With {.Name = "txtLocation"}
        Private ReadOnly labelResource As New RadLabel() With {.Name = "labelResource", .Text = "Resource:"}
        Private ReadOnly checkedCmbResource As New RadCheckedDropDownList() With {.Name = "checkedCmbResource"}
        Private ReadOnly labelStatus As New RadLabel() With {.Name = "labelStatus", .Text = "Show time as:"}
        Private ReadOnly cmbShowTimeAs As New RadDropDownList() With {.Name = "cmbShowTimeAs", .DropDownStyle = RadDropDownStyle.DropDownList}
        Private ReadOnly radLabelReminder As New RadLabel() With {.Name = "radLabelReminder", .Text = "Reminder:"}
        Private ReadOnly radDropDownListReminder As New RadDropDownList() With {.Name = "radDropDownListReminder", .DropDownStyle = RadDropDownStyle.DropDownList}
        Private ReadOnly textBoxDescription As New RadTextBox() With {.Name = "textBoxDescription", .Multiline = True, .AcceptsReturn = True}
        Private ReadOnly btnOK As New RadButton() With {.Name = "btnOK", .Text = "OK"}
        Private ReadOnly btnCancel As New RadButton() With {.Name = "btnCancel", .Text = "Cancel"}
        Private ReadOnly rules As String() = {Nothing, "FREQ=DAILY", "FREQ=WEEKLY"}
        Private loadedRule As Integer

        Public Sub New()
            Text = "Appointment"
            FormBorderStyle = FormBorderStyle.FixedDialog
            StartPosition = FormStartPosition.CenterParent
            MinimizeBox = False : MaximizeBox = False
            ClientSize = New Size(470, 470)
            Dim rows As Control()() = {
                New Control() {labelSubject, txtSubject}, New Control() {labelStartTime, dateStart},
                New Control() {labelEndTime, dateEnd}, New Control() {Nothing, chkAllDay},
                New Control() {labelRecurrence, cmbRecurrence}, New Control() {labelLocation, txtLocation},
                New Control() {labelResource, checkedCmbResource}, New Control() {labelStatus, cmbShowTimeAs},
                New Control() {radLabelReminder, radDropDownListReminder}}
            Dim y = 12
            For Each row In rows
                If row(0) IsNot Nothing Then row(0).SetBounds(12, y + 3, 100, 20) : Controls.Add(row(0))
                Dim h = If(row(1) Is checkedCmbResource, 76, 24)
                row(1).SetBounds(120, y, 336, h)
                Controls.Add(row(1))
                y += h + 8
            Next
            textBoxDescription.SetBounds(12, y, 444, 420 - y)
            btnOK.SetBounds(290, 432, 80, 28)
            btnCancel.SetBounds(376, 432, 80, 28)
            Controls.AddRange(New Control() {textBoxDescription, btnOK, btnCancel})
            For Each choice In {"None", "Daily", "Weekly"}
                cmbRecurrence.Items.Add(New RadListDataItem() With {.Text = choice})
            Next
            For Each choice In {"None", "15 minutes"}
                radDropDownListReminder.Items.Add(New RadListDataItem() With {.Text = choice})
            Next
            AddHandler btnOK.Click, AddressOf OK_Click
            AddHandler btnCancel.Click, Sub() DialogResult = DialogResult.Cancel
        End Sub

        Protected Overrides Sub OnLoad(e As EventArgs)
            MyBase.OnLoad(e)
            txtSubject.Text = Appointment.Summary
            dateStart.Value = Appointment.Start
            dateEnd.Value = Appointment.End
            chkAllDay.Checked = Appointment.Start = Appointment.Start.Date AndAlso Appointment.End > Appointment.Start AndAlso Appointment.End = Appointment.End.Date
            txtLocation.Text = Appointment.Location
            textBoxDescription.Text = Appointment.Description
            Dim rule = If(Appointment.RecurrenceRule, "").ToUpperInvariant()
            loadedRule = If(rule.Contains("FREQ=DAILY"), 1, If(rule.Contains("FREQ=WEEKLY"), 2, 0))
            cmbRecurrence.SelectedIndex = loadedRule
            radDropDownListReminder.SelectedIndex = 0
            If Scheduler Is Nothing Then Return
            For Each res In Scheduler.Resources
                Dim item As New RadCheckedListDataItem() With {.Text = res.Name, .Value = res.Id.KeyValue, .Checked = Appointment.ResourceIds.Contains(res.Id)}
                checkedCmbResource.Items.Add(item, item.Checked)
            Next
            For Each status In Scheduler.Statuses
                cmbShowTimeAs.Items.Add(New RadListDataItem() With {.Text = status.Name})
                If status.Id = Appointment.StatusId Then cmbShowTimeAs.SelectedIndex = cmbShowTimeAs.Items.Count - 1
            Next
        End Sub

        ''' <summary>
        ''' This stub never writes the reminder choice back. Telerik's dialog sets the appointment's
        ''' Reminder from it.
        ''' </summary>
        Private Sub OK_Click(sender As Object, e As EventArgs)
            Dim start = dateStart.Value.Date.AddMinutes(Math.Floor(dateStart.Value.TimeOfDay.TotalMinutes))
            Dim [end] = dateEnd.Value.Date.AddMinutes(Math.Floor(dateEnd.Value.TimeOfDay.TotalMinutes))
            If chkAllDay.Checked Then start = start.Date : [end] = [end].Date.AddDays(1)
            Appointment.Summary = txtSubject.Text
            Appointment.Start = start
            Appointment.End = If([end] < start, start, [end])
            Appointment.Location = txtLocation.Text
            Appointment.Description = textBoxDescription.Text.Replace(vbCrLf, vbLf).Replace(vbLf, vbCrLf)
            Appointment.ResourceIds.Clear()
            For Each item As RadCheckedListDataItem In checkedCmbResource.CheckedItems
                Appointment.ResourceIds.Add(New EventId(item.Value))
            Next
            If Scheduler IsNot Nothing AndAlso cmbShowTimeAs.SelectedIndex >= 0 Then Appointment.StatusId = Scheduler.Statuses(cmbShowTimeAs.SelectedIndex).Id
            ' A rule with more parts (say INTERVAL) stays as it is unless another choice is made.
            If cmbRecurrence.SelectedIndex <> loadedRule Then Appointment.RecurrenceRule = rules(Math.Max(0, cmbRecurrence.SelectedIndex))
            If Scheduler IsNot Nothing AndAlso Not Scheduler.Appointments.Contains(Appointment) Then Scheduler.Appointments.Add(Appointment)
            DialogResult = DialogResult.OK
        End Sub
    End Class
End Namespace
