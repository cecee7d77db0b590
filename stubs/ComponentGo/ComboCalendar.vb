' Stand-in for ComponentGo.Calendars.ComboCalendar: one control that holds the day, week and month views over
' one list of appointments and shows the view that fits the number of days asked for.
Namespace ComponentGo.Calendars

    Public Class ComboCalendar
        Inherits Control

        Public Event SelectionChanged As EventHandler(Of AppointmentEventArgs)
        Public Event AppointmentChanged As EventHandler(Of AppointmentEventArgs)

        Private ReadOnly m_Appointments As New AppointmentCollection
        Private ReadOnly m_Daily As New DailyCalendar
        Private ReadOnly m_Weekly As New WeeklyCalendar
        Private ReadOnly m_Monthly As New MonthlyCalendar
        Private m_View As CalendarView = CalendarView.MonthView
        Private m_VisibleDays As Integer
        Private m_FirstDateTime As DateTime = Today

        Public Property EnableEditInPlace() As Boolean
        Public Property ToolbarVisible() As Boolean

        Public Sub New()
            m_Monthly.VisibleWeeks = 5
            For Each View As CalendarBase In Views()
                View.IsStandalone = False
                View.Appointments = m_Appointments
                View.m_FirstDate = m_FirstDateTime
                View.Dock = DockStyle.Fill
                AddHandler View.SelectionChanged, AddressOf View_SelectionChanged
                AddHandler View.AppointmentChanged, AddressOf View_AppointmentChanged
                Controls.Add(View)
            Next
            ShowView()
        End Sub

        Private Function Views() As CalendarBase()
            Return New CalendarBase() {m_Daily, m_Weekly, m_Monthly}
        End Function

        Public ReadOnly Property Appointments() As AppointmentCollection
            Get
                Return m_Appointments
            End Get
        End Property

        Public ReadOnly Property DailyCalendar() As DailyCalendar
            Get
                Return m_Daily
            End Get
        End Property

        Public ReadOnly Property WeeklyCalendar() As WeeklyCalendar
            Get
                Return m_Weekly
            End Get
        End Property

        Public ReadOnly Property MonthlyCalendar() As MonthlyCalendar
            Get
                Return m_Monthly
            End Get
        End Property

        ''' <summary>
        ''' The view on screen.
        ''' </summary>
        Public ReadOnly Property CurrentCalendar() As CalendarBase
            Get
                Select Case m_View
                    Case CalendarView.DayView
                        Return m_Daily
                    Case CalendarView.WeekView
                        Return m_Weekly
                    Case Else
                        Return m_Monthly
                End Select
            End Get
        End Property

        Public Property CurrentView() As CalendarView
            Get
                Return m_View
            End Get
            Set(ByVal value As CalendarView)
                m_View = value
                ShowView()
            End Set
        End Property

        ''' <summary>
        ''' Up to 6 days show in the day view, 7 in the week view, more as whole weeks in the month view.
        ''' </summary>
        Public Property VisibleDays() As Integer
            Get
                Return m_VisibleDays
            End Get
            Set(ByVal value As Integer)
                m_VisibleDays = Math.Max(1, value)
                If m_VisibleDays <= 6 Then
                    m_Daily.Days = m_VisibleDays
                    m_View = CalendarView.DayView
                ElseIf m_VisibleDays = 7 Then
                    m_View = CalendarView.WeekView
                Else
                    m_View = CalendarView.MonthView
                End If
                FitMonthWeeks()
                ShowView()
            End Set
        End Property

        ''' <summary>
        ''' The first day shown; the month view starts at the week that holds it.
        ''' </summary>
        Public Property FirstDateTime() As DateTime
            Get
                Return m_FirstDateTime
            End Get
            Set(ByVal value As DateTime)
                m_FirstDateTime = value
                For Each View As CalendarBase In Views()
                    View.m_FirstDate = value.Date
                    View.Invalidate()
                Next
                FitMonthWeeks()
            End Set
        End Property

        ''' <summary>
        ''' Scrolls so that the given day is shown, if it is not already.
        ''' </summary>
        Public Sub EnsureVisible(ByVal Day As DateTime)
            Dim View As CalendarBase = CurrentCalendar
            If Day.Date >= View.FirstShownDay() AndAlso Day.Date <= View.LastShownDay() Then Exit Sub
            FirstDateTime = Day.Date
        End Sub

        Public Property SelectedDateBegin() As DateTime
            Get
                Return CurrentCalendar.SelectedDateBegin
            End Get
            Set(ByVal value As DateTime)
                SetSelectedDates(value, CurrentCalendar.SelectedDateEnd)
            End Set
        End Property

        Public Property SelectedDateEnd() As DateTime
            Get
                Return CurrentCalendar.SelectedDateEnd
            End Get
            Set(ByVal value As DateTime)
                SetSelectedDates(CurrentCalendar.SelectedDateBegin, value)
            End Set
        End Property

        Private Sub SetSelectedDates(ByVal DateBegin As DateTime, ByVal DateEnd As DateTime)
            If DateBegin = CurrentCalendar.SelectedDateBegin AndAlso DateEnd = CurrentCalendar.SelectedDateEnd Then Exit Sub
            For Each View As CalendarBase In Views()
                View.StoreSelection(DateBegin, DateEnd)
            Next
            RaiseEvent SelectionChanged(Me, New AppointmentEventArgs(Nothing))
        End Sub

        Private Sub FitMonthWeeks()
            ' With a day count, the month view gets as many weeks as cover those days.
            If m_VisibleDays <= 7 Then Exit Sub
            Dim Offset As Integer = CInt((m_Monthly.FirstShownDay() - m_FirstDateTime.Date).TotalDays)
            m_Monthly.VisibleWeeks = CInt(Math.Ceiling((m_VisibleDays - Offset) / 7.0))
        End Sub

        Private Sub ShowView()
            Dim Current As CalendarBase = CurrentCalendar
            For Each View As CalendarBase In Views()
                View.Visible = View Is Current
            Next
        End Sub

        Private Sub View_SelectionChanged(ByVal sender As Object, ByVal e As AppointmentEventArgs)
            ' The selected days are kept alike in all three views.
            Dim Source As CalendarBase = DirectCast(sender, CalendarBase)
            For Each View As CalendarBase In Views()
                If View IsNot Source Then View.StoreSelection(Source.SelectedDateBegin, Source.SelectedDateEnd)
            Next
            RaiseEvent SelectionChanged(Me, e)
        End Sub

        Private Sub View_AppointmentChanged(ByVal sender As Object, ByVal e As AppointmentEventArgs)
            RaiseEvent AppointmentChanged(Me, e)
        End Sub
    End Class
End Namespace
