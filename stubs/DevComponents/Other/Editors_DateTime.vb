' Stand-in for DevComponents DotNetBar (DevComponents.Editors.DateTimeAdv: DateTimeInput, MonthCalendarItem).
' Own code written from the callers. DateTimeInput edits its value in a WinForms DateTimePicker (with
' Format, CustomFormat and ShowUpDown) and can be empty; MonthCalendarItem is an item that shows a
' WinForms MonthCalendar and reports the date the user picks. Styles are kept, not drawn.

Imports System.ComponentModel
Imports DevComponents.DotNetBar

Namespace DevComponents.Editors

    Public Enum eDateTimePickerFormat
        [Short]
        Custom
    End Enum

End Namespace

Namespace DevComponents.Editors.DateTimeAdv

    ''' <summary>A date and time editor; IsEmpty shows it blank (Value then reads Date.MinValue).</summary>
    <DefaultEvent("ValueChanged")>
    Public Class DateTimeInput
        Inherits Control
        Implements ISupportInitialize

        Private ReadOnly _picker As New DateTimePicker With {.Dock = DockStyle.Fill}
        Private ReadOnly _buttons As ButtonStrip
        Private _value As Date = Date.Today
        Private _empty As Boolean
        Private _format As eDateTimePickerFormat = eDateTimePickerFormat.Short
        Private _customFormat As String = ""
        Private _syncing As Boolean

        Public Event ValueChanged As EventHandler

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor, True) ' the designers give it a transparent back colour
            SetStyle(ControlStyles.Selectable, False)
            Controls.Add(_picker)
            Height = _picker.PreferredHeight
            _buttons = New ButtonStrip(Me)
            ButtonClear = _buttons.Add("x", Sub() IsEmpty = True)
            AddHandler _picker.ValueChanged, AddressOf Picker_ValueChanged
            ChildEvents.Wire(_picker, AddressOf OnMouseDown, AddressOf OnMouseUp, AddressOf OnClick, AddressOf OnGotFocus, AddressOf OnLostFocus)
            Display()
        End Sub

        ''' <summary>The date; Date.MinValue while the editor is empty.</summary>
        Public Property Value As Date
            Get
                Return If(_empty, Date.MinValue, _value)
            End Get
            Set(value As Date)
                Dim differs = _empty OrElse value <> _value
                _value = value
                _empty = False
                Display()
                If differs Then RaiseEvent ValueChanged(Me, EventArgs.Empty)
            End Set
        End Property

        <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
        Public Property IsEmpty As Boolean
            Get
                Return _empty
            End Get
            Set(value As Boolean)
                If value = _empty Then Return
                _empty = value
                Display()
                RaiseEvent ValueChanged(Me, EventArgs.Empty)
            End Set
        End Property

        ''' <summary>Empties the editor.</summary>
        Public Sub ResetValue()
            IsEmpty = True
        End Sub

        Public Property Format As eDateTimePickerFormat
            Get
                Return _format
            End Get
            Set(value As eDateTimePickerFormat)
                _format = value
                Display()
            End Set
        End Property

        Public Property CustomFormat As String
            Get
                Return _customFormat
            End Get
            Set(value As String)
                _customFormat = If(value, "")
                Display()
            End Set
        End Property

        Public Property ShowUpDown As Boolean
            Get
                Return _picker.ShowUpDown
            End Get
            Set(value As Boolean)
                _picker.ShowUpDown = value
            End Set
        End Property

        ''' <summary>The calendar settings of the drop-down part.</summary>
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property MonthCalendar As New MonthCalendarItem()

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property BackgroundStyle As New ElementStyle()

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property ButtonClear As InputButtonSettings

        ''' <summary>The drop-down button's settings; the picker's own drop-down arrow opens the calendar.</summary>
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property ButtonDropDown As New InputButtonSettings()

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property ButtonFreeText As New InputButtonSettings()

        Public Property FreeTextEntryMode As Boolean

        Public Property Style As eDotNetBarStyle

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        ''' <summary>Shows the value in the picker, or a blank when empty or out of the picker's range.</summary>
        Private Sub Display()
            _syncing = True
            Try
                If _empty OrElse _value < DateTimePicker.MinimumDateTime OrElse _value > DateTimePicker.MaximumDateTime Then
                    _picker.Format = DateTimePickerFormat.Custom
                    _picker.CustomFormat = " "
                Else
                    _picker.Value = _value
                    Select Case _format
                        Case eDateTimePickerFormat.Custom : _picker.Format = DateTimePickerFormat.Custom
                        Case Else : _picker.Format = DateTimePickerFormat.Short
                    End Select
                    _picker.CustomFormat = _customFormat
                End If
            Finally
                _syncing = False
            End Try
        End Sub

        Private Sub Picker_ValueChanged(sender As Object, e As EventArgs)
            If _syncing Then Return
            Value = _picker.Value
        End Sub


        Protected Overrides ReadOnly Property DefaultSize As Size
            Get
                Return New Size(150, 20)
            End Get
        End Property
    End Class

    ''' <summary>A month calendar item; picking a date sets SelectedDate and raises DateChanged and DateSelected.</summary>
    Public Class MonthCalendarItem
        Inherits BaseItem

        Private _selectedDate As Date
        Private _displayMonth As Date = Date.Today
        Private _firstDayOfWeek As DayOfWeek = DayOfWeek.Sunday
        Private _markedDates As Date() = {}
        Private _annuallyMarkedDates As Date() = {}
        Private _monthlyMarkedDates As Date() = {}
        Private _syncing As Boolean

        Public Event DateChanged As EventHandler
        Public Event DateSelected As DateRangeEventHandler

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property CommandsBackgroundStyle As New ElementStyle()

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property NavigationBackgroundStyle As New ElementStyle()

        Public Property ClearButtonVisible As Boolean
        Public Property TodayButtonVisible As Boolean
        Public Property ShowTodayMarker As Boolean = True
        Public Property WeeklyMarkedDays As DayOfWeek() = {}

        ''' <summary>The picked date; Nothing (Date.MinValue) until one is picked.</summary>
        Public Property SelectedDate As Date
            Get
                Return _selectedDate
            End Get
            Set(value As Date)
                If value = _selectedDate Then Return
                _selectedDate = value
                UpdateView()
                RaiseEvent DateChanged(Me, EventArgs.Empty)
            End Set
        End Property

        ''' <summary>The month the calendar shows.</summary>
        Public Property DisplayMonth As Date
            Get
                Return _displayMonth
            End Get
            Set(value As Date)
                _displayMonth = value
                UpdateView()
            End Set
        End Property

        Public Property FirstDayOfWeek As DayOfWeek
            Get
                Return _firstDayOfWeek
            End Get
            Set(value As DayOfWeek)
                _firstDayOfWeek = value
                UpdateView()
            End Set
        End Property

        Public Property MarkedDates As Date()
            Get
                Return _markedDates
            End Get
            Set(value As Date())
                _markedDates = If(value, New Date() {})
                UpdateView()
            End Set
        End Property

        Public Property AnnuallyMarkedDates As Date()
            Get
                Return _annuallyMarkedDates
            End Get
            Set(value As Date())
                _annuallyMarkedDates = If(value, New Date() {})
                UpdateView()
            End Set
        End Property

        Public Property MonthlyMarkedDates As Date()
            Get
                Return _monthlyMarkedDates
            End Get
            Set(value As Date())
                _monthlyMarkedDates = If(value, New Date() {})
                UpdateView()
            End Set
        End Property

        Protected Overrides Function CreateView() As Control
            Dim cal As New System.Windows.Forms.MonthCalendar With {.MaxSelectionCount = 1}
            AddHandler cal.DateSelected, AddressOf Calendar_DateSelected
            Return cal
        End Function

        Protected Overrides Sub UpdateView()
            MyBase.UpdateView()
            If Not HasView Then Return
            Dim cal = CType(View(), System.Windows.Forms.MonthCalendar)
            _syncing = True
            Try
                cal.FirstDayOfWeek = CType((CInt(_firstDayOfWeek) + 6) Mod 7, Day)
                cal.ShowToday = TodayButtonVisible
                cal.ShowTodayCircle = ShowTodayMarker
                cal.BoldedDates = _markedDates
                cal.AnnuallyBoldedDates = _annuallyMarkedDates
                cal.MonthlyBoldedDates = _monthlyMarkedDates
                Dim shown = If(_selectedDate <> Date.MinValue, _selectedDate, _displayMonth)
                If shown >= cal.MinDate AndAlso shown <= cal.MaxDate Then cal.SetDate(shown)
            Finally
                _syncing = False
            End Try
        End Sub

        ''' <summary>The calendar shows no item text.</summary>
        Protected Overrides Sub ApplyText(v As Control)
        End Sub

        Private Sub Calendar_DateSelected(sender As Object, e As DateRangeEventArgs)
            If _syncing Then Return
            SelectedDate = e.Start.Date
            RaiseEvent DateSelected(Me, e)
            CollapseAfterClick()
        End Sub

    End Class

End Namespace
