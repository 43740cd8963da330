' Part of the plain stand-in for Telerik UI for WinForms (scheduler): the scheduler control, which
' paints the appointments of the shown day or week on a plain Control, and its navigator.
Imports System.ComponentModel
Imports System.Drawing.Drawing2D
Imports System.Globalization
Imports System.IO
Imports Telerik.WinControls.UI.Scheduler.Dialogs

Namespace Telerik.WinControls.UI
    ''' <summary>
    ''' Only Day and Week exist here; Telerik's SchedulerViewType also has other views, such as
    ''' WorkWeek, Month and Timeline.
    ''' </summary>
    Public Enum SchedulerViewType
        Day
        Week
    End Enum

    Public Enum NavigationStepTypes
        Day
        Week
        Month
    End Enum

    Public Enum AppointmentStatusFillType
        Solid
        Hatch
        Gradient
    End Enum

    ''' <summary>A status: painted as a strip on the left of the appointment.</summary>
    Public Class AppointmentStatusInfo
        Public Property Id As Integer
        Public Property Name As String
        Public Property Color1 As Color
        Public Property Color2 As Color
        Public Property FillType As AppointmentStatusFillType

        Public Sub New(id As Integer, name As String, color1 As Color, color2 As Color, fillType As AppointmentStatusFillType)
            Me.Id = id : Me.Name = name : Me.Color1 = color1 : Me.Color2 = color2 : Me.FillType = fillType
        End Sub
    End Class

    ''' <summary>A background: the appointment is filled from BackColor to BackColor2 and framed with BorderColor.</summary>
    Public Class AppointmentBackgroundInfo
        Public Property Id As Integer
        Public Property Name As String
        Public Property BackColor As Color
        Public Property BackColor2 As Color
        Public Property BorderColor As Color
        Public Property ShadowColor As Color

        Public Sub New(id As Integer, name As String, backColor As Color, backColor2 As Color, borderColor As Color, shadowColor As Color)
            Me.Id = id : Me.Name = name : Me.BackColor = backColor : Me.BackColor2 = backColor2
            Me.BorderColor = borderColor : Me.ShadowColor = shadowColor
        End Sub
    End Class

    ''' <summary>Date format strings of the ruler's hour labels: the hour, and the minutes drawn small beside it.
    ''' A second pair is kept as given; this stand-in draws only the first.</summary>
    Public Class RulerFormatStrings
        Public Property HoursFormat As String
        Public Property MinutesFormat As String
        Public Property HoursFormat2 As String
        Public Property MinutesFormat2 As String

        Public Sub New(hoursFormat As String, minutesFormat As String, hoursFormat2 As String, minutesFormat2 As String)
            Me.HoursFormat = hoursFormat : Me.MinutesFormat = minutesFormat
            Me.HoursFormat2 = hoursFormat2 : Me.MinutesFormat2 = minutesFormat2
        End Sub
    End Class

    Public Class RulerPrimitive
        Public Property FormatStrings As New RulerFormatStrings("HH", "mm", "HH", "mm")
    End Class

    Public Class SchedulerDayViewDataAreaElement
        Public ReadOnly Property Ruler As New RulerPrimitive()
    End Class

    ''' <summary>The day and week views (both day-based) share this element.</summary>
    Public Class SchedulerDayViewElement
        Public ReadOnly Property DataAreaElement As New SchedulerDayViewDataAreaElement()
    End Class

    Public Class RadSchedulerElement
        Public ReadOnly Property ViewElement As New SchedulerDayViewElement()
    End Class

    Public Class SchedulerDailyPrintStyle
    End Class

    ''' <summary>
    ''' This stub has no members and shows no reminders. Telerik's RadSchedulerReminder watches a
    ''' scheduler's appointments and raises reminder events.
    ''' </summary>
    Public Class RadSchedulerReminder
        Inherits Component
    End Class

    Public Class AppointmentEditDialogShowingEventArgs
        Inherits EventArgs
        Public ReadOnly Property Appointment As Appointment
        Public ReadOnly Property AppointmentEditDialog As EditAppointmentDialog

        Public Sub New(appointment As Appointment, dialog As EditAppointmentDialog)
            Me.Appointment = appointment
            AppointmentEditDialog = dialog
        End Sub
    End Class

    ''' <summary>
    ''' Shows the hours of one day or one week as half-hour slots, with the appointments on them.
    ''' Double-clicking an empty slot creates an appointment there, double-clicking an appointment
    ''' edits it (both through EditAppointmentDialog); a click selects one and Delete removes it.
    ''' </summary>
    Public Class RadScheduler
        Inherits Control
        Implements ISupportInitialize

        Private Const HeaderHeight As Integer = 24
        Private Const RulerWidth As Integer = 56
        Private ReadOnly shownParts As New List(Of KeyValuePair(Of RectangleF, Appointment))
        Private selected As Appointment
        Private m_ViewType As SchedulerViewType = SchedulerViewType.Day
        Private m_ShownDate As Date = Date.Today

        Public ReadOnly Property Appointments As New Telerik.WinControls.Data.ObservableCollection(Of Appointment)
        Public ReadOnly Property Resources As New SchedulerResourceCollection()
        Public ReadOnly Property Statuses As New List(Of AppointmentStatusInfo)
        Public ReadOnly Property Backgrounds As New List(Of AppointmentBackgroundInfo)
        Public ReadOnly Property Reminders As New List(Of TimeSpan)
        Public ReadOnly Property SchedulerElement As New RadSchedulerElement()
        ''' <summary>
        ''' This stub keeps the value but never reads it and has no printing. Telerik's RadScheduler
        ''' uses its print style when printing.
        ''' </summary>
        Public Property PrintStyle As SchedulerDailyPrintStyle

        Public Event AppointmentEditDialogShowing As EventHandler(Of AppointmentEditDialogShowingEventArgs)
        Friend Event ShownDatesChanged As EventHandler

        Public Sub New()
            DoubleBuffered = True
            ResizeRedraw = True
            BackColor = Color.White
            AddHandler Appointments.CollectionChanged, Sub() Invalidate()
        End Sub

        Public Property ActiveViewType As SchedulerViewType
            Get
                Return m_ViewType
            End Get
            Set(value As SchedulerViewType)
                m_ViewType = value
                Invalidate()
                RaiseEvent ShownDatesChanged(Me, EventArgs.Empty)
            End Set
        End Property

        ''' <summary>A date inside the shown day or week.</summary>
        Friend Property ShownDate As Date
            Get
                Return m_ShownDate
            End Get
            Set(value As Date)
                m_ShownDate = value.Date
                Invalidate()
                RaiseEvent ShownDatesChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Friend ReadOnly Property FirstShownDay As Date
            Get
                If m_ViewType = SchedulerViewType.Day Then Return m_ShownDate
                Dim firstDay = CultureInfo.CurrentCulture.DateTimeFormat.FirstDayOfWeek
                Return m_ShownDate.AddDays(-((7 + m_ShownDate.DayOfWeek - firstDay) Mod 7))
            End Get
        End Property

        Friend ReadOnly Property ShownDayCount As Integer
            Get
                Return If(m_ViewType = SchedulerViewType.Day, 1, 7)
            End Get
        End Property

        Public Sub Export(stream As Stream, exporter As ISchedulerExporter)
            exporter.Export(Me, stream)
        End Sub

        Public Sub Import(stream As Stream, importer As ISchedulerImporter)
            importer.Import(Me, stream)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Private ReadOnly Property SlotHeight As Single
            Get
                Return Math.Max(1.0F, (ClientSize.Height - HeaderHeight) / 48.0F)
            End Get
        End Property

        Private ReadOnly Property DayWidth As Single
            Get
                Return Math.Max(1.0F, CSng(ClientSize.Width - RulerWidth) / ShownDayCount)
            End Get
        End Property

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g = e.Graphics
            Dim fs = SchedulerElement.ViewElement.DataAreaElement.Ruler.FormatStrings
            Dim first = FirstShownDay, sh = SlotHeight, dw = DayWidth
            Using smallFont As New Font(Font.FontFamily, Font.Size * 0.75F), bigFont As New Font(Font.FontFamily, Font.Size * 1.3F)
                For h = 0 To 23
                    Dim y = HeaderHeight + h * 2 * sh
                    g.DrawLine(Pens.Silver, 0, y, ClientSize.Width, y)
                    g.DrawLine(Pens.Gainsboro, RulerWidth, y + sh, ClientSize.Width, y + sh)
                    Dim hourText = first.AddHours(h).ToString(fs.HoursFormat)
                    Dim w = g.MeasureString(hourText, bigFont).Width
                    g.DrawString(hourText, bigFont, Brushes.Black, RulerWidth - 20 - w, y)
                    g.DrawString(first.AddHours(h).ToString(fs.MinutesFormat), smallFont, Brushes.Black, RulerWidth - 20, y + 2)
                Next
            End Using
            For d = 0 To ShownDayCount - 1
                Dim x = RulerWidth + d * dw
                g.DrawLine(Pens.Silver, x, 0, x, ClientSize.Height)
                Dim day = first.AddDays(d)
                If day = Date.Today Then g.FillRectangle(Brushes.LightYellow, x + 1, 0, dw - 1, HeaderHeight)
                Dim f As New StringFormat() With {.Alignment = StringAlignment.Center, .LineAlignment = StringAlignment.Center}
                g.DrawString(day.ToString("ddd dd MMM"), Font, Brushes.Black, New RectangleF(x, 0, dw, HeaderHeight), f)
            Next
            g.DrawLine(Pens.Gray, 0, HeaderHeight, ClientSize.Width, HeaderHeight)

            shownParts.Clear()
            Dim last = first.AddDays(ShownDayCount)
            For Each apt In Appointments
                Dim length = apt.End - apt.Start
                Dim shown As IEnumerable(Of Appointment) = If(String.IsNullOrEmpty(apt.RecurrenceRule),
                    {apt}, apt.GetOccurrences(first - length, last))
                For Each occ In shown
                    For d = 0 To ShownDayCount - 1
                        Dim dayStart = first.AddDays(d)
                        Dim s = If(occ.Start > dayStart, occ.Start, dayStart)
                        Dim en = If(occ.End < dayStart.AddDays(1), occ.End, dayStart.AddDays(1))
                        If en < s OrElse s >= dayStart.AddDays(1) OrElse (en = s AndAlso s <> occ.Start) Then Continue For
                        Dim rect As New RectangleF(RulerWidth + d * dw + 3, CSng(HeaderHeight + (s - dayStart).TotalMinutes / 30 * sh),
                                                   dw - 8, CSng(Math.Max(sh, (en - s).TotalMinutes / 30 * sh)))
                        PaintAppointment(g, occ, rect, apt Is selected)
                        shownParts.Add(New KeyValuePair(Of RectangleF, Appointment)(rect, apt))
                    Next
                Next
            Next
        End Sub

        Private Sub PaintAppointment(g As Graphics, apt As Appointment, rect As RectangleF, isSelected As Boolean)
            Dim bg = Backgrounds.FirstOrDefault(Function(b) b.Id = apt.BackgroundId)
            If bg Is Nothing Then bg = New AppointmentBackgroundInfo(0, "", Color.White, Color.White, Color.Black, Color.Transparent)
            Using shadow As New SolidBrush(bg.ShadowColor)
                g.FillRectangle(shadow, rect.X + 2, rect.Y + 2, rect.Width, rect.Height)
            End Using
            Using back As New LinearGradientBrush(New RectangleF(rect.X, rect.Y, rect.Width + 1, rect.Height + 1), bg.BackColor, bg.BackColor2, LinearGradientMode.Vertical)
                g.FillRectangle(back, rect)
            End Using
            Dim status = Statuses.FirstOrDefault(Function(st) st.Id = apt.StatusId)
            If status IsNot Nothing Then
                Dim strip As New RectangleF(rect.X, rect.Y, 6, rect.Height)
                Dim stripBrush As Brush
                Select Case status.FillType
                    Case AppointmentStatusFillType.Hatch : stripBrush = New HatchBrush(HatchStyle.WideUpwardDiagonal, status.Color2, status.Color1)
                    Case AppointmentStatusFillType.Gradient : stripBrush = New LinearGradientBrush(New RectangleF(strip.X, strip.Y, strip.Width, strip.Height + 1), status.Color1, status.Color2, LinearGradientMode.Vertical)
                    Case Else : stripBrush = New SolidBrush(status.Color1)
                End Select
                g.FillRectangle(stripBrush, strip)
                stripBrush.Dispose()
            End If
            Using border As New Pen(bg.BorderColor, If(isSelected, 3, 1))
                g.DrawRectangle(border, rect.X, rect.Y, rect.Width, rect.Height)
            End Using
            g.DrawString(apt.Start.ToShortTimeString() & " " & apt.Summary, Font, Brushes.Black, New RectangleF(rect.X + 8, rect.Y + 1, rect.Width - 9, rect.Height - 1))
        End Sub

        Private Function AppointmentAt(p As Point) As Appointment
            For i = shownParts.Count - 1 To 0 Step -1
                If shownParts(i).Key.Contains(p) Then Return shownParts(i).Value
            Next
            Return Nothing
        End Function

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            Focus()
            selected = AppointmentAt(e.Location)
            Invalidate()
        End Sub

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            If e.KeyCode = Keys.Delete AndAlso selected IsNot Nothing Then
                Appointments.Remove(selected)
                selected = Nothing
            End If
        End Sub

        Protected Overrides Sub OnMouseDoubleClick(e As MouseEventArgs)
            MyBase.OnMouseDoubleClick(e)
            Dim apt = AppointmentAt(e.Location)
            If apt Is Nothing Then
                If e.X < RulerWidth OrElse e.Y < HeaderHeight Then Return
                Dim slotStart = FirstShownDay.AddDays(Math.Floor((e.X - RulerWidth) / DayWidth)).AddMinutes(30 * Math.Floor((e.Y - HeaderHeight) / SlotHeight))
                apt = New Appointment(slotStart, slotStart.AddMinutes(30))
            End If
            ShowAppointmentEditDialog(apt)
        End Sub

        ''' <summary>Raises AppointmentEditDialogShowing, then shows the dialog for the appointment.</summary>
        Private Sub ShowAppointmentEditDialog(apt As Appointment)
            Using dialog As New EditAppointmentDialog()
                dialog.Scheduler = Me
                dialog.Appointment = apt
                RaiseEvent AppointmentEditDialogShowing(Me, New AppointmentEditDialogShowingEventArgs(apt, dialog))
                dialog.ShowDialog(FindForm())
            End Using
            Invalidate()
        End Sub
    End Class

    ''' <summary>
    ''' Buttons over a scheduler: previous and next day or week, previous and next NavigationStepType
    ''' (the double arrows), the shown dates, and the Day and Week views.
    ''' </summary>
    Public Class RadSchedulerNavigator
        Inherits Control
        Implements ISupportInitialize

        Private m_Scheduler As RadScheduler
        Private m_DateFormat As String = "d"
        Private ReadOnly dateLabel As New Label() With {.TextAlign = ContentAlignment.MiddleCenter, .AutoSize = False}
        Private ReadOnly buttons As Button()

        Public Property NavigationStepType As NavigationStepTypes = NavigationStepTypes.Week
        ''' <summary>StretchVertically: whether the buttons fill the navigator's height (otherwise one row).</summary>
        Public ReadOnly Property RootElement As New RootRadElement()
        Public Event DayViewClick As EventHandler
        Public Event WeekViewClick As EventHandler

        ''' <summary>
        ''' Only these six buttons are built here. Telerik's navigator also offers a Today button
        ''' and buttons for views such as Month and Timeline.
        ''' </summary>
        Public Sub New()
            Dim fastBack As New Button() With {.Text = "<<"}, back As New Button() With {.Text = "<"}
            Dim forward As New Button() With {.Text = ">"}, fastForward As New Button() With {.Text = ">>"}
            Dim dayButton As New Button() With {.Text = "Day"}, weekButton As New Button() With {.Text = "Week"}
            AddHandler fastBack.Click, Sub() MoveBy(-1, True)
            AddHandler back.Click, Sub() MoveBy(-1, False)
            AddHandler forward.Click, Sub() MoveBy(1, False)
            AddHandler fastForward.Click, Sub() MoveBy(1, True)
            AddHandler dayButton.Click, Sub()
                                            If m_Scheduler IsNot Nothing Then m_Scheduler.ActiveViewType = SchedulerViewType.Day
                                            RaiseEvent DayViewClick(Me, EventArgs.Empty)
                                        End Sub
            AddHandler weekButton.Click, Sub()
                                             If m_Scheduler IsNot Nothing Then m_Scheduler.ActiveViewType = SchedulerViewType.Week
                                             RaiseEvent WeekViewClick(Me, EventArgs.Empty)
                                         End Sub
            buttons = {fastBack, back, forward, fastForward, dayButton, weekButton}
            Controls.AddRange(buttons)
            Controls.Add(dateLabel)
        End Sub

        Public Property AssociatedScheduler As RadScheduler
            Get
                Return m_Scheduler
            End Get
            Set(value As RadScheduler)
                If m_Scheduler IsNot Nothing Then RemoveHandler m_Scheduler.ShownDatesChanged, AddressOf ShowDates
                m_Scheduler = value
                If m_Scheduler IsNot Nothing Then AddHandler m_Scheduler.ShownDatesChanged, AddressOf ShowDates
                ShowDates(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property DateFormat As String
            Get
                Return m_DateFormat
            End Get
            Set(value As String)
                m_DateFormat = value
                ShowDates(Me, EventArgs.Empty)
            End Set
        End Property

        Private Sub MoveBy(direction As Integer, byStepType As Boolean)
            If m_Scheduler Is Nothing Then Return
            Dim d = m_Scheduler.ShownDate
            If byStepType Then
                Select Case NavigationStepType
                    Case NavigationStepTypes.Month : d = d.AddMonths(direction)
                    Case NavigationStepTypes.Week : d = d.AddDays(7 * direction)
                    Case Else : d = d.AddDays(direction)
                End Select
            Else
                d = d.AddDays(m_Scheduler.ShownDayCount * direction)
            End If
            m_Scheduler.ShownDate = d
        End Sub

        Private Sub ShowDates(sender As Object, e As EventArgs)
            If m_Scheduler Is Nothing Then dateLabel.Text = "" : Return
            Dim first = m_Scheduler.FirstShownDay
            dateLabel.Text = first.ToString(m_DateFormat)
            If m_Scheduler.ShownDayCount > 1 Then dateLabel.Text &= " - " & first.AddDays(m_Scheduler.ShownDayCount - 1).ToString(m_DateFormat)
        End Sub

        Protected Overrides Sub OnLayout(e As LayoutEventArgs)
            MyBase.OnLayout(e)
            If buttons Is Nothing Then Return
            Dim h = If(RootElement.StretchVertically, ClientSize.Height - 8, 30)
            Dim x = 4
            For i = 0 To 1
                buttons(i).SetBounds(x, 4, 44, h) : x += 48
            Next
            Dim right = ClientSize.Width - 4
            For i = 5 To 2 Step -1
                right -= If(i > 3, 64, 44)
                buttons(i).SetBounds(right, 4, If(i > 3, 60, 44), h)
                If i = 4 Then right -= 16
            Next
            dateLabel.SetBounds(x, 4, Math.Max(0, right - x - 4), h)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
