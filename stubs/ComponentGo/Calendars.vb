' Stand-in for ComponentGo.Calendars: the day, week and month views. Each draws a grid of day cells with the
' appointments of each day, lets the person select days (click or drag) and appointments (click, Ctrl+click),
' and drag an appointment to another day.
Imports System.Drawing.Drawing2D

Namespace ComponentGo.Calendars

    ''' <summary>
    ''' What the three views share: colours, the day grid, selection, dragging and printing.
    ''' </summary>
    Public MustInherit Class CalendarBase
        Inherits Control

        Public Event SelectionChanged As EventHandler(Of AppointmentEventArgs)
        Public Event AppointmentChanged As EventHandler(Of AppointmentEventArgs)

        Private WithEvents m_Appointments As New AppointmentCollection
        Friend IsStandalone As Boolean = True
        Friend m_FirstDate As Date = Today
        Private m_Begin As DateTime
        Private m_End As DateTime

        Private ReadOnly m_DayCells As New List(Of KeyValuePair(Of Rectangle, Date))
        Private ReadOnly m_ItemCells As New List(Of KeyValuePair(Of Rectangle, Appointment))
        Private m_Anchor As Date = Date.MinValue
        Private m_DragItem As Appointment
        Private m_DragFrom As Date

        Public Property FreeHourColor() As Color = Color.WhiteSmoke
        Public Property WorkHourColor() As Color = Color.White
        Public Property SelectedColor() As Color = Color.LightSkyBlue
        Public Property DaysLabelColor() As Color = Color.LightSteelBlue
        Public Property DaysLabelColorSecond() As Color = Color.White
        Public Property DateLabelFormat() As String = "{0:ddd d}"
        Public Property PrintingMode() As PrintingMode = PrintingMode.Normal

        Public Sub New()
            DoubleBuffered = True
            ResizeRedraw = True
            BackColor = Color.White
        End Sub

        ''' <summary>
        ''' Weeks start on this day and show their number; Nothing shows no numbers and starts weeks
        ''' on the culture's first day.
        ''' </summary>
        Public Property ShowWeekNumbers() As FirstDayOfWeek?
            Get
                Return m_ShowWeekNumbers
            End Get
            Set(ByVal value As FirstDayOfWeek?)
                m_ShowWeekNumbers = value
                Invalidate()
            End Set
        End Property
        Private m_ShowWeekNumbers As FirstDayOfWeek?

        Friend Property Appointments() As AppointmentCollection
            Get
                Return m_Appointments
            End Get
            Set(ByVal value As AppointmentCollection)
                m_Appointments = value
                Invalidate()
            End Set
        End Property

        Private Sub m_Appointments_Changed() Handles m_Appointments.Changed
            Invalidate()
        End Sub

        Public Property SelectedDateBegin() As DateTime
            Get
                Return m_Begin
            End Get
            Set(ByVal value As DateTime)
                SetSelectedDates(value, m_End)
            End Set
        End Property

        Public Property SelectedDateEnd() As DateTime
            Get
                Return m_End
            End Get
            Set(ByVal value As DateTime)
                SetSelectedDates(m_Begin, value)
            End Set
        End Property

        Private Sub SetSelectedDates(ByVal DateBegin As DateTime, ByVal DateEnd As DateTime)
            If DateBegin = m_Begin AndAlso DateEnd = m_End Then Exit Sub
            StoreSelection(DateBegin, DateEnd)
            ' A calendar on its own scrolls to show the newly selected day.
            If IsStandalone AndAlso DateBegin <> Date.MinValue AndAlso (DateBegin.Date < FirstShownDay() OrElse DateBegin.Date > LastShownDay()) Then
                m_FirstDate = New Date(DateBegin.Year, DateBegin.Month, 1)
            End If
            OnSelectionChanged(Nothing)
        End Sub

        ''' <summary>
        ''' Sets the selected days without raising SelectionChanged.
        ''' </summary>
        Friend Sub StoreSelection(ByVal DateBegin As DateTime, ByVal DateEnd As DateTime)
            m_Begin = DateBegin
            m_End = DateEnd
            Invalidate()
        End Sub

        Protected Sub OnSelectionChanged(ByVal Item As Appointment)
            RaiseEvent SelectionChanged(Me, New AppointmentEventArgs(Item))
        End Sub

        Protected Sub OnAppointmentChanged(ByVal Item As Appointment)
            RaiseEvent AppointmentChanged(Me, New AppointmentEventArgs(Item))
        End Sub

#Region "Layout"
        Friend MustOverride ReadOnly Property ColumnCount() As Integer
        Friend MustOverride ReadOnly Property RowCount() As Integer

        Friend Overridable Function FirstShownDay() As Date
            Return m_FirstDate.Date
        End Function

        Friend Function LastShownDay() As Date
            Return FirstShownDay().AddDays(ColumnCount * RowCount - 1)
        End Function

        Friend Function WeekStart() As DayOfWeek
            If m_ShowWeekNumbers.HasValue Then Return CType(m_ShowWeekNumbers.Value, DayOfWeek)
            Return Globalization.CultureInfo.CurrentCulture.DateTimeFormat.FirstDayOfWeek
        End Function

        ''' <summary>
        ''' The text over a column: the weekday in the month view, the date in the day and week views.
        ''' </summary>
        Protected Overridable Function ColumnLabel(ByVal Day As Date) As String
            Return String.Format(DateLabelFormat, Day)
        End Function

        ''' <summary>
        ''' The text in a day cell's corner; the day and week views show the date in the column label.
        ''' </summary>
        Protected Overridable Function CellLabel(ByVal Day As Date) As String
            Return ""
        End Function

        Protected Overridable Function CellColor(ByVal Day As Date) As Color
            If Day.DayOfWeek = DayOfWeek.Saturday OrElse Day.DayOfWeek = DayOfWeek.Sunday Then Return FreeHourColor
            Return WorkHourColor
        End Function

        Private Function IsDaySelected(ByVal Day As Date) As Boolean
            If m_Begin = Date.MinValue Then Return False
            If Day = m_Begin.Date Then Return True
            Return Day > m_Begin.Date AndAlso Day < m_End
        End Function
#End Region

#Region "Drawing and printing"
        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Draw(e.Graphics, ClientRectangle)
        End Sub

        ''' <summary>
        ''' Draws the calendar as it is on screen into the given rectangle of a printer page.
        ''' </summary>
        Public Sub Print(ByVal g As Graphics, ByVal Bounds As Rectangle)
            If PrintingMode = PrintingMode.BestQuality Then
                g.SmoothingMode = SmoothingMode.AntiAlias
                g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
            End If
            Draw(g, Bounds)
        End Sub

        Private Sub Draw(ByVal g As Graphics, ByVal Bounds As Rectangle)
            m_DayCells.Clear()
            m_ItemCells.Clear()
            If Bounds.Width < 20 OrElse Bounds.Height < 20 Then Exit Sub
            Using Back As New SolidBrush(BackColor)
                g.FillRectangle(Back, Bounds)
            End Using
            Dim Columns As Integer = ColumnCount
            Dim Rows As Integer = RowCount
            Dim LabelHeight As Integer = Font.Height + 6
            Dim WeekWidth As Integer = If(m_ShowWeekNumbers.HasValue AndAlso Rows > 1, Font.Height * 2, 0)
            Dim CellWidth As Single = CSng(Bounds.Width - WeekWidth) / Columns
            Dim CellHeight As Single = CSng(Bounds.Height - LabelHeight) / Rows
            Dim First As Date = FirstShownDay()
            Dim Centered As New StringFormat With {.Alignment = StringAlignment.Center, .LineAlignment = StringAlignment.Center, .Trimming = StringTrimming.EllipsisCharacter}
            Dim ItemFormat As New StringFormat With {.Trimming = StringTrimming.EllipsisCharacter, .FormatFlags = StringFormatFlags.NoWrap}

            Using BoldFont As New Font(Font, FontStyle.Bold), GridPen As New Pen(Color.DarkGray), TextBrush As New SolidBrush(ForeColor)
                ' Column labels
                Dim LabelRect As New Rectangle(Bounds.Left, Bounds.Top, Bounds.Width, LabelHeight)
                Using LabelBrush As New LinearGradientBrush(LabelRect, DaysLabelColor, DaysLabelColorSecond, LinearGradientMode.Vertical)
                    g.FillRectangle(LabelBrush, LabelRect)
                End Using
                For c As Integer = 0 To Columns - 1
                    Dim r As New Rectangle(Bounds.Left + WeekWidth + CInt(c * CellWidth), Bounds.Top, CInt((c + 1) * CellWidth) - CInt(c * CellWidth), LabelHeight)
                    g.DrawString(ColumnLabel(First.AddDays(c)), Font, TextBrush, r, Centered)
                    g.DrawRectangle(GridPen, r)
                Next
                ' Day cells
                For row As Integer = 0 To Rows - 1
                    Dim Top As Integer = Bounds.Top + LabelHeight + CInt(row * CellHeight)
                    Dim Height As Integer = CInt((row + 1) * CellHeight) - CInt(row * CellHeight)
                    If WeekWidth > 0 Then
                        Dim wr As New Rectangle(Bounds.Left, Top, WeekWidth, Height)
                        Dim Week As Integer = Globalization.CultureInfo.CurrentCulture.Calendar.GetWeekOfYear(First.AddDays(row * Columns), Globalization.CalendarWeekRule.FirstFourDayWeek, WeekStart())
                        Using wb As New SolidBrush(DaysLabelColor)
                            g.FillRectangle(wb, wr)
                        End Using
                        g.DrawString(Week.ToString, Font, TextBrush, wr, Centered)
                        g.DrawRectangle(GridPen, wr)
                    End If
                    For c As Integer = 0 To Columns - 1
                        Dim Day As Date = First.AddDays(row * Columns + c)
                        Dim Cell As New Rectangle(Bounds.Left + WeekWidth + CInt(c * CellWidth), Top, CInt((c + 1) * CellWidth) - CInt(c * CellWidth), Height)
                        m_DayCells.Add(New KeyValuePair(Of Rectangle, Date)(Cell, Day))
                        Using CellBrush As New SolidBrush(If(IsDaySelected(Day), SelectedColor, CellColor(Day)))
                            g.FillRectangle(CellBrush, Cell)
                        End Using
                        g.DrawRectangle(GridPen, Cell)
                        Dim y As Integer = Cell.Top + 2
                        Dim Label As String = CellLabel(Day)
                        If Label.Length > 0 Then
                            g.DrawString(Label, If(Day = Today, BoldFont, Font), TextBrush, New RectangleF(Cell.Left + 2, y, Cell.Width - 4, Font.Height), ItemFormat)
                            y += Font.Height + 1
                        End If
                        For Each Item As Appointment In m_Appointments.OnDay(Day)
                            If y + Font.Height + 4 > Cell.Bottom Then Exit For
                            Dim ItemRect As New Rectangle(Cell.Left + 2, y, Cell.Width - 4, Font.Height + 4)
                            DrawItem(g, Item, ItemRect, Day, ItemFormat, TextBrush)
                            m_ItemCells.Add(New KeyValuePair(Of Rectangle, Appointment)(ItemRect, Item))
                            y += ItemRect.Height + 2
                        Next
                    Next
                Next
            End Using
        End Sub

        Private Sub DrawItem(ByVal g As Graphics, ByVal Item As Appointment, ByVal r As Rectangle, ByVal Day As Date, ByVal Format As StringFormat, ByVal TextBrush As Brush)
            Using b As New SolidBrush(Item.BackColor)
                g.FillRectangle(b, r)
            End Using
            If Not Item.AllDay Then
                Using b As New SolidBrush(Item.BusyColor)
                    g.FillRectangle(b, r.Left, r.Top, 4, r.Height)
                End Using
            End If
            If Item.Progress > 0 Then
                Using b As New SolidBrush(Item.ProgressColor)
                    g.FillRectangle(b, r.Left, r.Bottom - 3, CInt(r.Width * Item.Progress / 100), 3)
                End Using
            End If
            Dim Text As String = Item.Text
            If Not Item.AllDay AndAlso Item.DateBegin.Date = Day Then Text = Item.DateBegin.ToShortTimeString & " " & Text
            g.DrawString(Text, Font, TextBrush, New RectangleF(r.Left + 6, r.Top + 2, r.Width - 8, r.Height - 2), Format)
            Dim Border As New Pen(If(m_Appointments.IsSelected(Item), Color.Black, Color.Gray), If(m_Appointments.IsSelected(Item), 2, 1))
            g.DrawRectangle(Border, r)
            Border.Dispose()
        End Sub
#End Region

#Region "Mouse"
        Private Function DayAt(ByVal p As Point) As Date
            For Each Cell As KeyValuePair(Of Rectangle, Date) In m_DayCells
                If Cell.Key.Contains(p) Then Return Cell.Value
            Next
            Return Date.MinValue
        End Function

        Private Function ItemAt(ByVal p As Point) As Appointment
            For Each Cell As KeyValuePair(Of Rectangle, Appointment) In m_ItemCells
                If Cell.Key.Contains(p) Then Return Cell.Value
            Next
            Return Nothing
        End Function

        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            Focus()
            Dim Item As Appointment = ItemAt(e.Location)
            If Item IsNot Nothing Then
                ' Ctrl+click adds or takes away one item; a plain click selects only this one.
                If (ModifierKeys And Keys.Control) = Keys.Control Then
                    If m_Appointments.IsSelected(Item) Then m_Appointments.UnselectItem(Item) Else m_Appointments.SelectItem(Item)
                ElseIf Not m_Appointments.IsSelected(Item) Then
                    m_Appointments.UnselectAll()
                    m_Appointments.SelectItem(Item)
                End If
                If e.Button = MouseButtons.Left Then
                    m_DragItem = Item
                    m_DragFrom = DayAt(e.Location)
                End If
                OnSelectionChanged(Item)
                Exit Sub
            End If
            Dim Day As Date = DayAt(e.Location)
            If Day = Date.MinValue Then Exit Sub
            m_Appointments.UnselectAll()
            ' A right click inside the selected days keeps them for the context menu.
            If e.Button <> MouseButtons.Left AndAlso IsDaySelected(Day) Then Exit Sub
            m_Anchor = Day
            StoreSelection(Day, Day.AddDays(1))
            If e.Button <> MouseButtons.Left Then
                m_Anchor = Date.MinValue
                OnSelectionChanged(Nothing)
            End If
        End Sub

        Protected Overrides Sub OnMouseMove(ByVal e As MouseEventArgs)
            MyBase.OnMouseMove(e)
            If m_Anchor = Date.MinValue Then Exit Sub
            Dim Day As Date = DayAt(e.Location)
            If Day = Date.MinValue Then Exit Sub
            If Day < m_Anchor Then
                StoreSelection(Day, m_Anchor.AddDays(1))
            Else
                StoreSelection(m_Anchor, Day.AddDays(1))
            End If
        End Sub

        Protected Overrides Sub OnMouseUp(ByVal e As MouseEventArgs)
            MyBase.OnMouseUp(e)
            If m_DragItem IsNot Nothing Then
                ' Dropping an item on another day moves it by whole days and keeps its times.
                Dim Item As Appointment = m_DragItem
                Dim Day As Date = DayAt(e.Location)
                m_DragItem = Nothing
                If Day <> Date.MinValue AndAlso m_DragFrom <> Date.MinValue AndAlso Day <> m_DragFrom Then
                    Dim Shift As TimeSpan = Day - m_DragFrom
                    Item.DateBegin = Item.DateBegin + Shift
                    Item.DateEnd = Item.DateEnd + Shift
                    OnAppointmentChanged(Item)
                End If
            ElseIf m_Anchor <> Date.MinValue Then
                m_Anchor = Date.MinValue
                OnSelectionChanged(Nothing)
            End If
        End Sub
#End Region
    End Class

    ''' <summary>
    ''' One column per day for a few days.
    ''' </summary>
    Public Class DailyCalendar
        Inherits CalendarBase

        Friend Days As Integer = 1

        Public Property HoursLabelColor() As Color = Color.LightSteelBlue
        Public Property HoursLabelColorSecond() As Color = Color.White

        Public Sub New()
            DateLabelFormat = "{0:dddd, MMM d, yyyy}"
        End Sub

        Friend Overrides ReadOnly Property ColumnCount() As Integer
            Get
                Return Math.Max(1, Days)
            End Get
        End Property

        Friend Overrides ReadOnly Property RowCount() As Integer
            Get
                Return 1
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Seven day columns.
    ''' </summary>
    Public Class WeeklyCalendar
        Inherits CalendarBase

        Public Sub New()
            DateLabelFormat = "{0:ddd, MMM dd}"
        End Sub

        Friend Overrides ReadOnly Property ColumnCount() As Integer
            Get
                Return 7
            End Get
        End Property

        Friend Overrides ReadOnly Property RowCount() As Integer
            Get
                Return 1
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Whole weeks, one row each, from the week that holds FirstDate. On its own (not inside a
    ''' ComboCalendar) it serves as a date picker and starts on the first of the current month.
    ''' </summary>
    Public Class MonthlyCalendar
        Inherits CalendarBase

        Private m_VisibleWeeks As Integer = 6

        Public Property AlternativeMonthColor() As Color = Color.Gainsboro

        Public Sub New()
            m_FirstDate = New Date(Today.Year, Today.Month, 1)
        End Sub

        Public Property FirstDate() As Date
            Get
                Return m_FirstDate
            End Get
            Set(ByVal value As Date)
                m_FirstDate = value.Date
                Invalidate()
            End Set
        End Property

        Public Property VisibleWeeks() As Integer
            Get
                Return m_VisibleWeeks
            End Get
            Set(ByVal value As Integer)
                m_VisibleWeeks = Math.Max(1, value)
                Invalidate()
            End Set
        End Property

        Friend Overrides ReadOnly Property ColumnCount() As Integer
            Get
                Return 7
            End Get
        End Property

        Friend Overrides ReadOnly Property RowCount() As Integer
            Get
                Return m_VisibleWeeks
            End Get
        End Property

        Friend Overrides Function FirstShownDay() As Date
            Dim Offset As Integer = (CInt(m_FirstDate.DayOfWeek) - CInt(WeekStart()) + 7) Mod 7
            Return m_FirstDate.Date.AddDays(-Offset)
        End Function

        Protected Overrides Function ColumnLabel(ByVal Day As Date) As String
            Return Globalization.CultureInfo.CurrentCulture.DateTimeFormat.GetAbbreviatedDayName(Day.DayOfWeek)
        End Function

        Protected Overrides Function CellLabel(ByVal Day As Date) As String
            If Day.Day = 1 Then Return Day.ToString("MMM d")
            Return Day.Day.ToString
        End Function

        ''' <summary>
        ''' Days of the months next to FirstDate's month take the alternative colour.
        ''' </summary>
        Protected Overrides Function CellColor(ByVal Day As Date) As Color
            If (Day.Month Mod 2) <> (m_FirstDate.Month Mod 2) Then Return AlternativeMonthColor
            Return MyBase.CellColor(Day)
        End Function
    End Class
End Namespace
