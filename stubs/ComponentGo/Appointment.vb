' Stand-in for ComponentGo.Calendars: the appointment, its collection, the event arguments and the enums
' that the calendar controls use.
Namespace ComponentGo.Calendars

    ''' <summary>
    ''' Which view a ComboCalendar shows.
    ''' </summary>
    Public Enum CalendarView
        DayView
        WeekView
        MonthView
    End Enum

    ''' <summary>
    ''' The day a week starts on; given to ShowWeekNumbers it turns the week-number column on.
    ''' </summary>
    Public Enum FirstDayOfWeek
        Monday = 1
    End Enum

    Public Enum PrintingMode
        Normal
        BestQuality
    End Enum

    ''' <summary>
    ''' One item drawn on the calendar. Any change redraws the calendars that show it.
    ''' </summary>
    Public Class Appointment
        Friend Owner As AppointmentCollection
        Private m_Text As String = ""
        Private m_DateBegin As DateTime = Now
        Private m_DateEnd As DateTime = Now.AddMinutes(30)
        Private m_AllDay As Boolean
        Private m_BackColor As Color = Color.LightSteelBlue
        Private m_BusyColor As Color = Color.RoyalBlue
        Private m_ProgressColor As Color = Color.SeaGreen
        Private m_Progress As Integer
        Private m_ImageIndex As Integer = -1

        Public Property Tag() As Object

        Public Property Text() As String
            Get
                Return m_Text
            End Get
            Set(ByVal value As String)
                m_Text = value
                Changed()
            End Set
        End Property

        Public Property DateBegin() As DateTime
            Get
                Return m_DateBegin
            End Get
            Set(ByVal value As DateTime)
                m_DateBegin = value
                Changed()
            End Set
        End Property

        Public Property DateEnd() As DateTime
            Get
                Return m_DateEnd
            End Get
            Set(ByVal value As DateTime)
                m_DateEnd = value
                Changed()
            End Set
        End Property

        Public Property AllDay() As Boolean
            Get
                Return m_AllDay
            End Get
            Set(ByVal value As Boolean)
                m_AllDay = value
                Changed()
            End Set
        End Property

        Public Property BackColor() As Color
            Get
                Return m_BackColor
            End Get
            Set(ByVal value As Color)
                m_BackColor = value
                Changed()
            End Set
        End Property

        ''' <summary>
        ''' The strip on the item's left edge that marks the time as busy.
        ''' </summary>
        Public Property BusyColor() As Color
            Get
                Return m_BusyColor
            End Get
            Set(ByVal value As Color)
                m_BusyColor = value
                Changed()
            End Set
        End Property

        ''' <summary>
        ''' Percent done (0-100), drawn as a bar along the item's bottom edge.
        ''' </summary>
        Public Property Progress() As Integer
            Get
                Return m_Progress
            End Get
            Set(ByVal value As Integer)
                m_Progress = Math.Max(0, Math.Min(100, value))
                Changed()
            End Set
        End Property

        Public Property ProgressColor() As Color
            Get
                Return m_ProgressColor
            End Get
            Set(ByVal value As Color)
                m_ProgressColor = value
                Changed()
            End Set
        End Property

        Public Property ImageIndex() As Integer
            Get
                Return m_ImageIndex
            End Get
            Set(ByVal value As Integer)
                m_ImageIndex = value
                Changed()
            End Set
        End Property

        Private Sub Changed()
            If Owner IsNot Nothing Then Owner.OnChanged()
        End Sub
    End Class

    ''' <summary>
    ''' The appointments of a calendar and which of them the person has selected.
    ''' </summary>
    Public Class AppointmentCollection
        Implements IEnumerable

        Private ReadOnly m_Items As New List(Of Appointment)
        Private ReadOnly m_Selected As New List(Of Appointment)

        ''' <summary>
        ''' Raised after any change of the items or of the selection, so the calendars redraw.
        ''' </summary>
        Friend Event Changed()

        Friend Sub OnChanged()
            RaiseEvent Changed()
        End Sub

        Public Function Add(ByVal Item As Appointment) As Integer
            Item.Owner = Me
            m_Items.Add(Item)
            OnChanged()
            Return m_Items.Count - 1
        End Function

        Public Sub Remove(ByVal Item As Appointment)
            If m_Items.Remove(Item) Then
                m_Selected.Remove(Item)
                Item.Owner = Nothing
                OnChanged()
            End If
        End Sub

        Public Sub Clear()
            For Each Item As Appointment In m_Items
                Item.Owner = Nothing
            Next
            m_Items.Clear()
            m_Selected.Clear()
            OnChanged()
        End Sub

        Public ReadOnly Property Count() As Integer
            Get
                Return m_Items.Count
            End Get
        End Property

        Public ReadOnly Property Item(ByVal Index As Integer) As Appointment
            Get
                Return m_Items(Index)
            End Get
        End Property

        ''' <summary>
        ''' The selected items in the order they were selected; an empty array when none is.
        ''' </summary>
        Public ReadOnly Property Selected() As Appointment()
            Get
                Return m_Selected.ToArray()
            End Get
        End Property

        Public ReadOnly Property SelectedCount() As Integer
            Get
                Return m_Selected.Count
            End Get
        End Property

        ''' <summary>
        ''' The item selected first, or Nothing.
        ''' </summary>
        Public ReadOnly Property FirstSelected() As Appointment
            Get
                If m_Selected.Count = 0 Then Return Nothing
                Return m_Selected(0)
            End Get
        End Property

        Public Sub UnselectAll()
            If m_Selected.Count = 0 Then Exit Sub
            m_Selected.Clear()
            OnChanged()
        End Sub

        Friend Sub SelectItem(ByVal Item As Appointment)
            If m_Selected.Contains(Item) Then Exit Sub
            m_Selected.Add(Item)
            OnChanged()
        End Sub

        Friend Sub UnselectItem(ByVal Item As Appointment)
            If m_Selected.Remove(Item) Then OnChanged()
        End Sub

        Friend Function IsSelected(ByVal Item As Appointment) As Boolean
            Return m_Selected.Contains(Item)
        End Function

        ''' <summary>
        ''' The items that touch the given day, earliest first.
        ''' </summary>
        Friend Function OnDay(ByVal Day As Date) As List(Of Appointment)
            Dim Result As New List(Of Appointment)
            For Each Item As Appointment In m_Items
                If Item.DateBegin.Date = Day OrElse (Item.DateBegin.Date < Day AndAlso Item.DateEnd > Day) Then Result.Add(Item)
            Next
            Result.Sort(Function(a, b) a.DateBegin.CompareTo(b.DateBegin))
            Return Result
        End Function

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return m_Items.ToArray().GetEnumerator()
        End Function
    End Class

    ''' <summary>
    ''' Arguments of SelectionChanged and AppointmentChanged: the appointment concerned, or Nothing
    ''' when only the selected days changed.
    ''' </summary>
    Public Class AppointmentEventArgs
        Inherits EventArgs

        Private ReadOnly m_Appointment As Appointment

        Public Sub New(ByVal TheAppointment As Appointment)
            m_Appointment = TheAppointment
        End Sub

        Public ReadOnly Property Appointment() As Appointment
            Get
                Return m_Appointment
            End Get
        End Property
    End Class
End Namespace
