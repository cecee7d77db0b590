Imports ComponentGo.Calendars
'looking back, I probably should have called this dbmgr_Calendar instead of control_calendar, and made
'the interface_Appointment_Control where the visual interface for the calendar would slot in. 
'But since this is derived from a calendar control I probably should have had the calendar control as a child, instead for calling this as the calendar control.
'oh well... next time, probably call it dbmgr_calendar_control and define this as dbmgr_Calendar.
'the control does have some state information (watch which view is displayed).  It might be possible to merge
'the two.
Namespace MinoNix
Partial Public Class control_Calendar
    Inherits System.Windows.Forms.UserControl
    Implements interface_Appointment_Control

#Region "Events"
    Public Event OpenLink(ByVal Link As cls_Link)

    Private m_renderer As DevComponents.DotNetBar.Rendering.Office2007Renderer
    Private m_ct As DevComponents.DotNetBar.Rendering.Office2007ColorTable

    'color matching to office 2007
    Private m_Color_Freehour As Color
#End Region

#Region "Property"
    ''' <summary>
    ''' Setting this pushes the same colour to all three views of the main calendar and to the
    ''' navigator.
    ''' </summary>
    Property FreeHourColor() As Color
        Get
            Return m_Color_Freehour
        End Get
        Set(ByVal Value As Color)
            m_Color_Freehour = Value
            Calendar.MonthlyCalendar.FreeHourColor = Value
            Calendar.WeeklyCalendar.FreeHourColor = Value
            Calendar.DailyCalendar.FreeHourColor = Value
            MonthlyCalendar1.FreeHourColor = Value
        End Set
    End Property
#End Region

#Region "Methods"
    Friend Sub Appointment_Delete(ByVal ApptID As String) Implements interface_Appointment_Control.Appointment_Delete
        'in this and any other calendar - we can only find out what is going on by working with the calendar's selected appointment, if any.
        'set something equal to Calendar.appointment.selected to see if any items are selected.
        'If it is not nothing, then one or more items are selected
        'the calendar allows the users to select multiple items, and it allows the program to select multiple items as well - because we don't 
        'want them.

        Dim theAppt As cls_Appointment
        If Calendar.Appointments.Selected Is Nothing Then Exit Sub
        If Calendar.Appointments.Selected.Length = 0 Then Exit Sub
        'ok, someone was selected, go find the one that is selected, and delete it.
        Dim DeletedCount As Integer = 0
        Dim UnDeletedCount As Integer = 0
        Dim AttemptedCount As Integer = Calendar.Appointments.Selected.Length
        Dim WasFound As Boolean = True
        Dim DeletedList As New System.Collections.ArrayList
        ' The loop walks the selection from the last entry to the first while removing items from
        ' the calendar. AttemptedCount was fixed from the selection length before any removal.
        For i As Integer = Calendar.Appointments.Selected.Length - 1 To 0 Step -1
            Dim CalAppt As ComponentGo.Calendars.Appointment
            Dim TheKey As String
            CalAppt = Calendar.Appointments.Selected(i)
            TheKey = CalAppt.Tag
            Try
                ' A Tag that is not a key in Current_Appointments throws here. It is then counted
                ' as missed instead of stopping the loop.
                theAppt = Current_Appointments.Item(TheKey)
                WasFound = True
            Catch ex As Exception
                WasFound = False
            End Try
            If WasFound Then
                ' Only regular, non-recurring appointments are deleted. Milestones are counted as
                ' missed because they belong to their sales item.
                If theAppt.Type = cls_Appointment.AppointmentType.Appointment Then
                    If theAppt.IsRecurring = False Then
                        ' The ID is recorded before Delete, so the list raised below names every
                        ' removed item.
                        DeletedList.Add(theAppt.ID)
                        theAppt.Delete()
                        Calendar.Appointments.Remove(CalAppt)
                        Calendar.Refresh()
                        DeletedCount += 1
                    Else
                        UnDeletedCount += 1
                    End If
                Else
                    UnDeletedCount += 1
                End If
            Else
                UnDeletedCount += 1
            End If
        Next
        ' Clearing the selection afterwards means a second click cannot act on items that were
        ' skipped.
        Calendar.Appointments.UnselectAll()
        Calendar.Refresh()
        Dim SummaryText As String = ""
        If DeletedCount = 1 Then
            SummaryText = "One appointment was deleted."
        ElseIf DeletedCount > 1 Then
            SummaryText = DeletedCount.ToString & " appointments were deleted."
        End If
        Dim ErrorText As String = ""
        ' The "Missed" line always gets text, even when nothing failed.
        If UnDeletedCount = 0 Then
            ErrorText = "None. All selected items were deleted"
        ElseIf UnDeletedCount = 1 Then
            ErrorText = " Unable to delete one item. (Milestones are removed by deleting the sales item.)"
        ElseIf UnDeletedCount > 1 Then
            ErrorText = " Unable to delete " & UnDeletedCount.ToString & " items. (Milestones are removed by deleting the sales item.)"
        End If
        Dim Message As String = g.Summary_Line("Attempted", AttemptedCount.ToString, True)
        Message += g.Summary_Line("Deleted", SummaryText, False)
        Message += g.Summary_Line("Missed", ErrorText, False)
        ExpandablePanel_Information.Text = Message
        ' The event is raised only when something was removed, so other views drop exactly these
        ' IDs.
        If DeletedList.Count > 0 Then
            'if one or more items were deleted, tell the containing form so the other views can drop them as well.
            RaiseEvent AppointmentDeleted(DeletedList)
        End If
    End Sub
    Private Sub _OpenLink_handler(ByVal Link As cls_Link)
        'if we end up with a link to a file, or another appointment or something - then we will throw that event to the containing 
        'form to take care of it.

        'forms do not respond to events fired from OBJECTS.  They only respond to events fired FROM forms.
        ' so, you fire an event on the form to tell it to take an action on something else.
        ' on the form, the events are passed from the "intermediate" form to the parent.
        'you handle the low level event here... and then throw that very same event down
        'to the form to try and respond to the event.
        If Link Is Nothing Then Exit Sub
        RaiseEvent OpenLink(Link)
    End Sub
    Private Sub Appointment_Edit(ByRef theAppt As cls_Appointment, ByRef calAppt As ComponentGo.Calendars.Appointment)
        'this calls the edit form for an appointment.
        Dim ApptForm As New form_Appointment
        AddHandler ApptForm.AppointmentEdited, AddressOf Appointment_Edit_Handler
        AddHandler ApptForm.OpenLink, AddressOf _OpenLink_handler
        ApptForm.IsNewAppointment = False
        ApptForm.Appointment_Display(theAppt)
        ApptForm.Show()
    End Sub
    Sub Appointment_Edit_Handler(ByVal TheAppointment As cls_Appointment)
        ' A failed update stops before the calendar item is touched, so the display keeps the last
        ' saved values.
        If TheAppointment.Update = False Then
            'almost all updates that are likely end up being ok.
            'especially since the program lets you redo them.
            ShowMessage("Edit Appointment", g.Summary_Warning("Could not change the appointment: " & TheAppointment.ErrorMessage))
            Exit Sub
        End If
        'need to find the matching appointment in the calendar list
        'then copy everything.
        Dim calAppt As ComponentGo.Calendars.Appointment = _Find_Matching_CalendarAppt(TheAppointment)
        ' The item is matched by Tag, so it must still be on the calendar. One removed by a delete
        ' in the meantime ends here.
        If IsNothing(calAppt) Then
            ShowMessage("Change Appointment", g.Summary_Warning("System error - could not find the calendar appoint that you selected. Try re-starting the program."))
            Exit Sub
        End If
        _Appointment_2_Calendar_Appt(TheAppointment, calAppt)
        RaiseEvent AppointmentChanged(TheAppointment)
    End Sub
    Private Function _Find_Matching_CalendarAppt(ByVal TheAppointment As cls_Appointment) As ComponentGo.Calendars.Appointment
        'given a cls_appointment - find the matching calendar appointment - if any...
        'returns nothing if not found
        For Each TheCalAppt As ComponentGo.Calendars.Appointment In Calendar.Appointments
            ' This is a linear scan comparing each Tag with the appointment ID. The first match
            ' wins.
            If TheCalAppt.Tag = TheAppointment.ID Then Return TheCalAppt
        Next
        Return Nothing
    End Function
    Sub Appointments_Load(ByVal Appointments As Microsoft.VisualBasic.Collection)
        'this function reads in all of the appointments and displays them.
        Calendar.Appointments.Clear()
        Dim TheAppt As cls_Appointment
        ' Both dates start at Now but are replaced by the first appointment's start. With an empty
        ' collection, the summary shows the current time as both earliest and latest.
        Dim EarliestDate As DateTime = Now
        Dim LatestDate As DateTime = Now
        Dim FirstPass As Boolean = True
        Dim Message As String
        For Each TheAppt In Appointments
            If FirstPass Then
                EarliestDate = TheAppt.Start
                LatestDate = TheAppt.Start
                FirstPass = False
            Else
                If TheAppt.Start < EarliestDate Then
                    EarliestDate = TheAppt.Start
                End If
                If TheAppt.Start > LatestDate Then
                    LatestDate = TheAppt.Start
                End If
            End If
            Display_Appointment(TheAppt)
        Next
        Message = g.Summary_Line("Appointments loaded", Appointments.Count.ToString, True)
        Message = Message + g.Summary_Line("Earliest", EarliestDate.ToString, False)
        Message = Message + g.Summary_Line("Latest", LatestDate.ToString, False)
        ExpandablePanel_Information.Text = Message
    End Sub
    Sub Appointment_New(ByVal ItemKeys As System.Collections.ArrayList, ByVal ThePipeline As cls_Pipeline)
        'if a new appointment is requested we call it through a different dialog if we requested it 
        'from the dashboard.  In that case, appointments need to automatically have the item type linked
        'for them.

        'call this with an arraylist to the items to set up the new appointment with.
        ' each item in the appointment that should be linked is listed in the arraylist.
        ' sales items and contact items are known.
        Dim SummaryMessage As String = "Add an appointment..."
        Dim ItemKey As String
        Dim Opportunity As cls_Opportunity
        Dim Contact As cls_Contact
        Dim LinkO As cls_Link
        Dim LinkC As cls_Link
        Dim TheAppointment As New cls_Appointment
        Dim ApptForm As form_Appointment
        Dim StartString As String
        ' Keys found in neither Opportunities nor Contacts are skipped without a message. Each
        ' link is stored under its item key.
        For Each ItemKey In ItemKeys
            If ThePipeline.Opportunities.ContainsKey(ItemKey) Then
                Opportunity = ThePipeline.Opportunities.Item(ItemKey)
                LinkO = New cls_Link
                LinkO.Location = ItemKey
                LinkO.Description = Opportunity.Name
                LinkO.Type = cls_Link.LinkType.Deal
                LinkO.State = cls_Link.StateType.Verified
                TheAppointment.Links.Add(LinkO, ItemKey)
            ElseIf ThePipeline.Contacts.ContainsKey(ItemKey) Then
                Contact = ThePipeline.Contacts.Item(ItemKey)
                LinkC = New cls_Link
                LinkC.Location = ItemKey
                LinkC.Description = Contact.Name_Sortable
                LinkC.Type = cls_Link.LinkType.Contact
                LinkC.State = cls_Link.StateType.Verified
                TheAppointment.Links.Add(LinkC, ItemKey)
            End If
        Next
        ApptForm = New form_Appointment
        ApptForm.IsNewAppointment = True
        AddHandler ApptForm.AppointmentCreated, AddressOf _NewAppointmentCreated_handler
        AddHandler ApptForm.OpenLink, AddressOf _OpenLink_handler
        'now figure out what days the user selected.
        'first, set a default time.
        StartString = Today.ToShortDateString & " " & ApptForm.TimeString_Rounded(Now)
        TheAppointment.Start = CDate(StartString)
        TheAppointment.Duration = 30
        'change the time if an initial time base was selected on the calendar..
        If Calendar.SelectedDateBegin <> Calendar.SelectedDateEnd Then
            ' A selection starting at hour 0 is treated as a whole-day pick from the month view.
            ' It keeps the picked date but uses the rounded current time.
            If Calendar.SelectedDateBegin.Hour = 0 Then
                TheAppointment.Start = CDate(Calendar.SelectedDateBegin.ToShortDateString & " " & ApptForm.TimeString_Rounded(Now))
            Else
                TheAppointment.Start = Calendar.SelectedDateBegin
            End If
            ' An end at exactly midnight is taken as exclusive, so EndTime moves back a day. For
            ' example, 00:00 on the 6th becomes 00:00 on the 5th, and Duration falls back to 30.
            ' Otherwise Duration is the minute span, so 09:00 to 10:30 gives 90.
            If Calendar.SelectedDateEnd.Hour > 0 Then
                TheAppointment.EndTime = Calendar.SelectedDateEnd
                TheAppointment.Duration = DateDiff(DateInterval.Minute, Calendar.SelectedDateBegin, Calendar.SelectedDateEnd)
            Else
                'if the selected date end is 12 midnight, then it should end on the previous day.
                TheAppointment.EndTime = DateAdd(DateInterval.Day, -1, Calendar.SelectedDateEnd)
                TheAppointment.Duration = 30
            End If
        End If
        ApptForm.Appointment_Display(TheAppointment)
        ApptForm.Show()
    End Sub
    Private Sub _NewAppointmentCreated_Handler(ByVal TheAppointment As cls_Appointment)
        'we are called back from the new appointment form when the appointment is created.
        'it is possible that the links are to things other than the 
        'pipeline, so we test for that.
        Dim theLink As cls_Link
        ' Each linked contact or deal that still exists in Current_Pipeline gets one journal
        ' entry, dated at the appointment start. The entry is the subject, then the body on a new
        ' line when the body is not empty. Links to anything else are left alone.
        Dim Journal As String = TheAppointment.Body
        Dim JournalCount As Integer = 0
        For Each theLink In TheAppointment.Links
            If theLink.Type = cls_Link.LinkType.Contact Then
                If Current_Pipeline.Contacts.ContainsKey(theLink.Location) Then
                    Dim theContact As cls_Contact = Current_Pipeline.Contacts.Item(theLink.Location)
                    Dim JournalEntry As String = TheAppointment.Subject
                    If TheAppointment.Body.Length > 0 Then
                        JournalEntry = JournalEntry + vbCrLf + Journal
                    End If
                    theContact.Journal_Add_Entry("Appt.", JournalEntry, TheAppointment.Start)
                    JournalCount += 1
                    ' Dirty marks the pipeline as changed, so its new journal entries are saved
                    ' with it.
                    Current_Pipeline.Dirty = True
                End If
            ElseIf theLink.Type = cls_Link.LinkType.Deal Then
                If Current_Pipeline.Opportunities.ContainsKey(theLink.Location) Then
                    Dim theOpportunity As cls_Opportunity = Current_Pipeline.Opportunities.Item(theLink.Location)
                    Dim JournalEntry As String = TheAppointment.Subject
                    If TheAppointment.Body.Length > 0 Then
                        JournalEntry = JournalEntry + vbCrLf + Journal
                    End If
                    theOpportunity.Journal_Add_Entry("Appt.", JournalEntry, TheAppointment.Start)
                    JournalCount += 1
                    Current_Pipeline.Dirty = True
                End If
            End If
        Next
        ' This call resolves to the Friend overload that takes a cls_Appointment, not the
        ' ArrayList overload, so it stores and displays the appointment instead of opening another
        ' form.
        Appointment_New(TheAppointment)
        ' No message is shown when no journal was updated. The pane then keeps whatever
        ' Appointment_New wrote.
        If JournalCount = 1 Then
            ShowMessage("New Appointment", "The appointment was added, and one item Journal was updated" & TheAppointment.Summary(False))
        ElseIf JournalCount > 1 Then
            ShowMessage("new Appointment", "The appointment was added, and " & JournalCount.ToString & " item Journals were updated" & TheAppointment.Summary(False))
        End If
    End Sub
    Friend Sub Appointment_New(ByVal theAppointment As cls_Appointment)
        'from instance - called from _NewAppointmentCreated_Handler
        'so we assume links are set up, and journal entries created.
        'all we get to do is add it to the appointments and add it to the calendar.
        Dim SummaryMessage As String = "Add Appointment..."
        ' A failed Add only shows a warning. The appointment is still put into
        ' Current_Appointments and shown (see the comment below).
        If theAppointment.Add = False Then
            ShowMessage("New Appointment", g.Summary_Warning(theAppointment.ErrorMessage))
        End If
        'We want to save this even if there is an error - because this might be generated code
        If Not Current_Appointments.Contains(theAppointment.ID) Then Current_Appointments.Add(theAppointment, theAppointment.ID)
        Display_Appointment(theAppointment)
        RaiseEvent NewAppointmentCreated(theAppointment)
    End Sub
    Public Sub ShowMessage(ByVal Title As String, ByVal Message As String)
        ExpandablePanel_Information.TitleText = Title
        ExpandablePanel_Information.Text = Message
    End Sub
    Public Sub ShowMessage(ByVal Title As String, ByVal Message As String, ByVal DetailMessage As String)
        ExpandablePanel_Information.TitleText = Title
        ExpandablePanel_Information.Text = Message & vbCrLf & DetailMessage
    End Sub
    Private Sub _Appointment_2_Calendar_Appt(ByVal theAppt As cls_Appointment, ByRef calAppt As ComponentGo.Calendars.Appointment)
        With calAppt
            ' The calendar item's Tag holds the cls_Appointment ID. Every lookup in this class
            ' (delete, select, change, find) goes from Tag back to Current_Appointments, so Tag
            ' must always be set from the ID.
            .Tag = theAppt.ID
            .Text = theAppt.Description
            .[Progress] = CType(theAppt.Progress, Integer)
            .AllDay = theAppt.AllDayEvent
            If theAppt.AllDayEvent = True Then
                ' All-day items are drawn inset from the day's edges: the start moves 61 minutes
                ' later and the end sits 62 minutes before Start plus Duration. For Start at 00:00
                ' and Duration 1440, the calendar shows 01:01 to 22:58 on the same day.
                .DateBegin = DateAdd(DateInterval.Minute, 61, theAppt.Start)
                .DateEnd = DateAdd(DateInterval.Minute, theAppt.Duration - 62, theAppt.Start)
            Else
                .DateBegin = theAppt.Start
                .DateEnd = DateAdd(DateInterval.Minute, theAppt.Duration, theAppt.Start)
            End If
            ' Google items get only a back colour. Desktop items also get a progress colour and an
            ' image by type. Items of Unknown storage keep the calendar's defaults here.
            Select Case theAppt.Storage
                Case cls_Shared.Calendars_Supported.Google
                    .BackColor = g.Google.Appointment_Color
                    'if google has progress then deal with it here, also - if google has, for example, a 
                    'separate color for milestones to match desktop, then we code it here.
                Case cls_Shared.Calendars_Supported.Desktop
                    .ProgressColor = g.Desktop.Appointment_Color_Progress
                    If theAppt.Type = cls_Appointment.AppointmentType.Appointment Then
                        .ImageIndex = 5
                        .BackColor = g.Desktop.Appointment_Color
                    ElseIf theAppt.Type = cls_Appointment.AppointmentType.Milestone Then
                        .BackColor = g.Desktop.Appointment_Color_Milestone
                        .ImageIndex = 6
                    End If
            End Select
            ' Busy colour applies only to timed items. Unknown storage gets white.
            If .AllDay = False Then
                If theAppt.Storage = cls_Shared.Calendars_Supported.Desktop Then
                    .BusyColor = g.Desktop.Appointment_Color_Busy
                ElseIf theAppt.Storage = cls_Shared.Calendars_Supported.Google Then
                    .BusyColor = g.Google.Appointment_Color_Busy
                ElseIf theAppt.Storage = cls_Shared.Calendars_Supported.Unknown Then
                    .BusyColor = Color.White
                End If
            End If
        End With
    End Sub
    Sub SetColors()
        'sets the colors when the skin changes
        m_renderer = DevComponents.DotNetBar.Rendering.GlobalManager.Renderer
        ' When no renderer is active, m_ct keeps the colour table from an earlier call or from the
        ' constructor. The lines below read it either way.
        If m_renderer IsNot Nothing Then m_ct = m_renderer.ColorTable
        Calendar.DailyCalendar.HoursLabelColor = m_ct.ItemGroup.TopBackground.Start
        Calendar.DailyCalendar.HoursLabelColorSecond = m_ct.ItemGroup.TopBackground.[End]
        Calendar.WeeklyCalendar.DaysLabelColor = m_ct.ItemGroup.TopBackground.Start
        Calendar.WeeklyCalendar.DaysLabelColorSecond = m_ct.ItemGroup.TopBackground.[End]
        Calendar.MonthlyCalendar.DaysLabelColor = m_ct.ItemGroup.TopBackground.Start
        Calendar.MonthlyCalendar.DaysLabelColorSecond = m_ct.ItemGroup.TopBackground.[End]

        Calendar.DailyCalendar.FreeHourColor = m_ct.RibbonControl.PanelTopBackground.Start
        Calendar.WeeklyCalendar.FreeHourColor = m_ct.RibbonControl.PanelTopBackground.Start
        Calendar.MonthlyCalendar.FreeHourColor = m_ct.RibbonControl.PanelTopBackground.Start
        Calendar.MonthlyCalendar.AlternativeMonthColor = m_ct.RibbonControl.PanelTopBackground.[End]
        MonthlyCalendar1.DaysLabelColor = m_ct.ItemGroup.TopBackground.Start
        MonthlyCalendar1.DaysLabelColorSecond = m_ct.ItemGroup.TopBackground.[End]
        MonthlyCalendar1.FreeHourColor = m_ct.RibbonControl.PanelTopBackground.Start
        MonthlyCalendar1.AlternativeMonthColor = m_ct.RibbonControl.PanelTopBackground.[End]

        Calendar.DailyCalendar.SelectedColor = m_ct.SystemButton.MouseOver.DarkShade
        Calendar.WeeklyCalendar.SelectedColor = m_ct.SystemButton.MouseOver.DarkShade
        Calendar.MonthlyCalendar.SelectedColor = m_ct.SystemButton.MouseOver.DarkShade
        MonthlyCalendar1.SelectedColor = m_ct.SystemButton.MouseOver.DarkShade
    End Sub
#End Region

#Region "Initialization and Terminaiton"
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        m_renderer = DevComponents.DotNetBar.Rendering.GlobalManager.Renderer
        If m_renderer IsNot Nothing Then m_ct = m_renderer.ColorTable
    End Sub
    Private Delegate Function AddDelegate(ByVal theCalAppt As ComponentGo.Calendars.Appointment) As Integer
#End Region

#Region "Calendar View Ribbon Interface"
    ''' <summary>
    ''' This is set while this code itself moves either calendar. Both SelectionChanged handlers and
    ''' the month buttons return early while it is True, so a change made here is not pushed back
    ''' into the other calendar.
    ''' </summary>
    Private m_CalendarFeedback As Boolean = False

    Private Sub rbtn_View_TimePeriod(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_View_Day.Click, rbtn_View_Month.Click, rbtn_View_Quarter.Click, rbtn_View_SixMonths.Click, rbtn_View_Week.Click, rbtn_View_TwoMonths.Click
        'this routine Prepares the calendar for a change in display
        'the number of days to show is kept in the button's tag.
        Dim thebutton As DevComponents.DotNetBar.ButtonItem = sender
        ' The Tag strings ("1", "7", "30", "60", "90", "183") are converted to the day count on
        ' assignment. The Previous and Next buttons have no Tag and are not in this Handles list.
        Calendar.VisibleDays = thebutton.Tag
    End Sub
    Private Sub rbtn_View_Month_Previous_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_View_Month_Previous.Click
        'back up a month
        If m_CalendarFeedback = True Then Exit Sub
        ' The guard is set before the view changes, because changing the view and dates fires
        ' SelectionChanged on both calendars.
        m_CalendarFeedback = True
        Calendar.CurrentView = CalendarView.MonthView
        Calendar.VisibleDays = 30
        'set the bottom pane / target calendar to display the first full month.
        Dim DisplayDate As DateTime = DateAdd(DateInterval.Month, -1, MonthlyCalendar1.SelectedDateBegin)
        DisplayDate = DateAdd(DateInterval.Day, 1 - DisplayDate.Day, DisplayDate)
        Calendar.FirstDateTime = DisplayDate
        'signal to ourselves and subsequent routines that we should not actually handle the updates to the calendar
        ' unless we want too.  Setting the Month view caused the calendar to change.  We want to force the Calendar
        ' to change and handle the downstream events
        MonthlyCalendar1.SelectedDateBegin = DisplayDate
        ' Begin and end are set to the same day, and FirstDate scrolls the navigator to show that
        ' month.
        MonthlyCalendar1.SelectedDateEnd = DisplayDate
        MonthlyCalendar1.FirstDate = DisplayDate
        m_CalendarFeedback = False
    End Sub
    Private Sub rbtn_View_Month_Next_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_View_Month_Next.Click
        'forward one month.
        If m_CalendarFeedback = True Then Exit Sub
        m_CalendarFeedback = True
        Calendar.CurrentView = CalendarView.MonthView
        Calendar.VisibleDays = 30
        'set the bottom pane / target calendar to display the first full month.
        Dim DisplayDate As DateTime = DateAdd(DateInterval.Month, 1, MonthlyCalendar1.SelectedDateBegin)
        DisplayDate = DateAdd(DateInterval.Day, 1 - DisplayDate.Day, DisplayDate)
        Calendar.FirstDateTime = DisplayDate
        MonthlyCalendar1.SelectedDateBegin = DisplayDate
        MonthlyCalendar1.SelectedDateEnd = DisplayDate
        MonthlyCalendar1.FirstDate = DisplayDate
        m_CalendarFeedback = False
    End Sub
    Private Sub MonthlyCalendar1_SelectionChanged(ByVal sender As Object, ByVal args As ComponentGo.Calendars.AppointmentEventArgs) Handles MonthlyCalendar1.SelectionChanged
        'the user cannot even set off this event by dragging the calendar.  We need to catch back that into the underlying display model.
        'signal to ourselves and subsequent routines that we should not actually handle the updates to the calendar
        ' unless we want too.  Setting the Month view caused the calendar to change.  We want to force the Calendar
        ' to change and handle the downstream events
        Try
            ' The navigator's title shows the month and year of the selection start, for example
            ' "Mar, 2024". It is left blank if formatting fails.
            ExpandablePanel1.TitleText = Format(MonthlyCalendar1.SelectedDateBegin, "MMM, yyyy")
        Catch ex As Exception
            ExpandablePanel1.TitleText = ""
        End Try
        If m_CalendarFeedback = True Then Exit Sub
        m_CalendarFeedback = True
        Dim DateCount As Integer = 1

        ' A one-day pick in the navigator arrives with SelectedDateEnd one day after
        ' SelectedDateBegin, so it only scrolls the big calendar and keeps its current
        ' VisibleDays. Any other range sets the first day and the day count. For example, the 3rd
        ' to the 10th gives 7 days.
        If MonthlyCalendar1.SelectedDateBegin <> DateAdd(DateInterval.Day, -1, MonthlyCalendar1.SelectedDateEnd) Then
            Calendar.FirstDateTime = MonthlyCalendar1.SelectedDateBegin
            DateCount = DateDiff(DateInterval.Day, MonthlyCalendar1.SelectedDateBegin, MonthlyCalendar1.SelectedDateEnd, Microsoft.VisualBasic.FirstDayOfWeek.Sunday, Microsoft.VisualBasic.FirstWeekOfYear.Jan1)
            ' The count never goes below 1, and the single-day branch leaves it at 1. The "To"
            ' line below therefore shows begin plus DateCount minus 1.
            If DateCount < 1 Then DateCount = 1
            Calendar.VisibleDays = DateCount
        Else
            Calendar.EnsureVisible(MonthlyCalendar1.SelectedDateBegin)
        End If
        Calendar.SelectedDateBegin = MonthlyCalendar1.SelectedDateBegin
        Calendar.SelectedDateEnd = MonthlyCalendar1.SelectedDateEnd
        m_CalendarFeedback = False
        ' Picking days in the navigator drops any appointment selection, so the Change and Delete
        ' buttons do not act on an item out of view.
        Calendar.Appointments.UnselectAll()
        Dim Message As String
        Message = g.Summary_Line("Selected from", MonthlyCalendar1.SelectedDateBegin.ToShortDateString, True)
        Message = Message + g.Summary_Line("To", DateAdd(DateInterval.Day, DateCount - 1, MonthlyCalendar1.SelectedDateBegin).ToShortDateString, False)
        Message = Message + g.Summary_Line("Days selected", DateCount.ToString, False)
        ExpandablePanel_Information.Text = Message
    End Sub
#End Region

    Private Sub rbtn_Appointment_New_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Appointment_New.Click, cbtn_Appointments_New.Click
        Appointment_New(New System.Collections.ArrayList, Current_Pipeline)
    End Sub
    Private Sub Calendar_SelectionChanged(ByVal sender As Object, ByVal args As ComponentGo.Calendars.AppointmentEventArgs) Handles Calendar.SelectionChanged
        'set everything to wire on the single monthly calendar when we select some item on the big calendar.
        Dim theAppt As cls_Appointment
        'sometimes the calendar clears out.  In this case it has not appointments and we should set things to nothing
        'the selected module is nothing if we clicked on something else that did, in the end, not get down to a row.
        Dim Selected As Long
        Dim SummaryLine As String
        Dim NumSelected As Integer
        If m_CalendarFeedback = True Then Exit Sub
        If Calendar.Appointments Is Nothing Then Exit Sub
        If Calendar.Appointments.FirstSelected Is Nothing Then Exit Sub
        ' With no appointment selected, the handler leaves the information pane as it was.
        If Calendar.Appointments.SelectedCount = 0 Then
            Exit Sub
        End If
        ' Precondition: the first selected item's Tag must be a key in Current_Appointments.
        ' Unlike the delete and change buttons, there is no Try around this lookup.
        theAppt = Current_Appointments.Item(Calendar.Appointments.FirstSelected.Tag)
        SummaryLine = g.Summary_Line("Selected", "", True)
        NumSelected = Calendar.Appointments.SelectedCount
        If NumSelected = 1 Then
            SummaryLine = g.Summary_Line("Selected", theAppt.Subject, True)
        Else
            SummaryLine = g.Summary_Line("Items Selected", Calendar.Appointments.SelectedCount.ToString, False)
        End If
        ' Both calendars are moved to the appointment's start day under the guard, so neither
        ' SelectionChanged handler reacts to the other.
        m_CalendarFeedback = True
        MonthlyCalendar1.SelectedDateBegin = theAppt.Start
        MonthlyCalendar1.SelectedDateEnd = theAppt.Start
        'Monthlycalendar1, on it's own seems to need a prod to get it to wise up and show the selected days.
        'when it receives a signal from this calendar.
        MonthlyCalendar1.Update()
        Calendar.SelectedDateBegin = theAppt.Start
        Calendar.SelectedDateEnd = theAppt.Start
        m_CalendarFeedback = False
        Selected = DateDiff(DateInterval.Day, Calendar.SelectedDateBegin.Date, Calendar.SelectedDateEnd.Date, Microsoft.VisualBasic.FirstDayOfWeek.Sunday, Microsoft.VisualBasic.FirstWeekOfYear.Jan1)
        SummaryLine = SummaryLine & g.Summary_Line("Selected from", Calendar.SelectedDateBegin.ToShortDateString, False)
        SummaryLine = SummaryLine & g.Summary_Line("To", DateAdd(DateInterval.Day, Selected, Calendar.SelectedDateBegin).ToShortDateString, False)
        SummaryLine = SummaryLine & g.Summary_Line("Days selected", Selected.ToString, False)
        ExpandablePanel_Information.Text = SummaryLine
    End Sub

#Region "updates to appointments"
    Private Sub Calendar_AppointmentChanged(ByVal sender As Object, ByVal args As ComponentGo.Calendars.AppointmentEventArgs) Handles Calendar.AppointmentChanged
        'this routine is called when an appointment changes, or as a part of every Select event.
        'it catches changes made by the right-click process when changing the appointment
        'need to have it propogate back to the appointment.  If we are saving in the database
        'universe then we need to change it in the database.
        Dim theAppt As cls_Appointment
        Dim WasFound As Boolean
        Dim OriginalDate As DateTime
        Dim OriginalDuration As Integer
        If args Is Nothing Then Exit Sub
        If Calendar.Appointments.FirstSelected Is Nothing Then Exit Sub
        Try
            WasFound = False
            Try
                theAppt = Current_Appointments.Item(Calendar.Appointments.FirstSelected.Tag)
                WasFound = True
            Catch
            End Try
            If WasFound = False Then Exit Sub
            OriginalDate = theAppt.Start
            OriginalDuration = theAppt.Duration
            ' Only regular appointments take the new time and length from the calendar. Milestones
            ' keep theirs, and Update still runs. For example, a drag to 09:00 to 10:30 gives
            ' Duration 90.
            If theAppt.Type = cls_Appointment.AppointmentType.Appointment Then
                'only regular appointments take the new time from the calendar.
                theAppt.Start = args.Appointment.DateBegin
                theAppt.Duration = DateDiff(DateInterval.Minute, args.Appointment.DateBegin, args.Appointment.DateEnd, Microsoft.VisualBasic.FirstDayOfWeek.Sunday, Microsoft.VisualBasic.FirstWeekOfYear.Jan1)
            End If
            ' If the store rejects the change, both the object and the calendar item go back to
            ' the original start and duration, so the display matches what is saved.
            If theAppt.Update() = False Then
                theAppt.Start = OriginalDate
                theAppt.Duration = OriginalDuration
                args.Appointment.DateBegin = OriginalDate
                args.Appointment.DateEnd = DateAdd(DateInterval.Minute, OriginalDuration, OriginalDate)
                ShowMessage("Change Appointment", "Unable to update " & theAppt.Subject & ": " & theAppt.ErrorMessage)
            End If
        Catch ex As Exception
            ShowMessage("Change Appointment", "Unable to update " & theAppt.Subject & ": " & theAppt.ErrorMessage)
        End Try
        ' This is raised on both success and rollback, so listeners get the appointment in
        ' whatever state it ended in.
        RaiseEvent AppointmentChanged(theAppt)
    End Sub

    Private Sub rbtn_Appointment_Change_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Appointment_Change.Click, cbtn_Appointments_Edit.Click
        If Calendar.Appointments.SelectedCount = 0 Then
            ShowMessage("Change...", "No appointment is selected")
            Exit Sub
        End If
        Dim ApptObj As cls_Appointment
        Try
            ApptObj = Current_Appointments.Item(Calendar.Appointments.FirstSelected.Tag)
        Catch ex As Exception
            Exit Sub
        End Try
        Appointment_Edit(ApptObj, Calendar.Appointments.FirstSelected)
    End Sub
    Private Sub rbtn_Appointment_Delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Appointment_Delete.Click, cbtn_Appointments_Delete.Click
        'delete the selected appointments.
        Appointment_Delete("")
    End Sub
#End Region

    Private Sub rbtn_Print_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Print.Click
        ' PrintDocument1 is attached to this dialog in the designer, so the preview pages come
        ' from PrintDocument1_PrintPage.
        PrintPreviewDialog1.WindowState = FormWindowState.Maximized
        PrintPreviewDialog1.ShowDialog()
    End Sub
    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        'No rotation... pages in portrait mode.
        e.PageSettings.Landscape = False
        PrintDocument1.DefaultPageSettings.Landscape = False
        Try
            ' The selection highlight is cleared so it is not printed. It is not restored
            ' afterwards.
            Calendar.SelectedDateBegin = Nothing
            Calendar.SelectedDateEnd = Nothing

            ' The calendar is scaled so its width fills the page width. For example, a page 850
            ' units wide and a calendar 425 pixels wide give a factor of 2.0.
            Dim xFactor As Double = e.PageBounds.Width / Calendar.CurrentCalendar.Width

            e.Graphics.PageScale = xFactor

            ' The rectangle uses the calendar's own Left and Top, not 0,0, as the origin handed to
            ' Print.
            Dim mrect As New Rectangle(Calendar.CurrentCalendar.Left, Calendar.CurrentCalendar.Top, Calendar.CurrentCalendar.Width, Calendar.CurrentCalendar.Height)
            Calendar.CurrentCalendar.PrintingMode = ComponentGo.Calendars.PrintingMode.BestQuality
            Calendar.CurrentCalendar.Print(e.Graphics, mrect)
        Catch ex As System.Exception
        End Try
    End Sub
    Private Sub PrintDocument1_QueryPageSettings(ByVal sender As Object, ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs) Handles PrintDocument1.QueryPageSettings
        'do not let the calendar rotate to landscape.  This routine stops that.
        e.PageSettings.Landscape = False
    End Sub

#Region "Interface Implementation"
    Public Sub Appointment_Change(ByVal ApptID As String) Implements interface_Appointment_Control.Appointment_Change
        'the calendar has no real logic in the manipulation of appointments.  For that you have to 
        'use the calendar - which publishes events ... these are encapsulated in here and then exposed as
        'events to the containing class.
        Dim theAppt As cls_Appointment
        'first - find the appointment.
        If Current_Appointments Is Nothing Then Exit Sub
        If Current_Appointments.Count = 0 Then Exit Sub
        If Current_Appointments.Contains(ApptID) = False Then
            ShowMessage("Change Appointment...", "Could not find the appointment")
            Exit Sub
        End If
        theAppt = Current_Appointments.Item(ApptID)
        ' The edit form is modeless. Its result comes back through Appointment_Edit_Handler, which
        ' saves and redraws.
        Dim ApptForm As New form_Appointment
        AddHandler ApptForm.AppointmentEdited, AddressOf Appointment_Edit_Handler
        AddHandler ApptForm.OpenLink, AddressOf _OpenLink_handler
        ApptForm.IsNewAppointment = False
        ApptForm.Appointment_Display(theAppt)
        ApptForm.Show()
    End Sub

    Public Sub Appointment_New() Implements interface_Appointment_Control.Appointment_New

    End Sub

    Public Event AppointmentChanged(ByVal TheAppointment As cls_Appointment) Implements interface_Appointment_Control.AppointmentChanged

    Public Event AppointmentDeleted(ByVal TheAppointmentIDList As System.Collections.ArrayList) Implements interface_Appointment_Control.AppointmentDeleted

    Public Property Current_View() As interface_Appointment_Control.ViewState
        Get

        End Get
        Set(ByVal value As interface_Appointment_Control.ViewState)

        End Set
    End Property

    Public Property Current_View_String() As String
        Get

        End Get
        Set(ByVal value As String)

        End Set
    End Property

    Public Property Date_Maximum() As Date
        Get

        End Get
        Set(ByVal Value As Date)

        End Set
    End Property

    Public Property Date_Minimum() As Date
        Get

        End Get
        Set(ByVal Value As Date)

        End Set
    End Property

    Public Sub Display_Appointments() Implements interface_Appointment_Control.Display_Appointments
        'when this is initialized, this can be called by the owning to display all of the appointments.
    End Sub
    Public Sub Display_Change_Appointment(ByVal TheAppointment As cls_Appointment) Implements interface_Appointment_Control.Display_Change_Appointment
        ' This redraws the calendar item from the appointment without saving it. The caller has
        ' already stored the change.
        Dim calAppt As ComponentGo.Calendars.Appointment = _Find_Matching_CalendarAppt(TheAppointment)
        If IsNothing(calAppt) Then
            ShowMessage("Change Appointment", g.Summary_Warning("System error - could not find the calendar appoint that you selected. Try re-starting the program."))
            Exit Sub
        End If
        _Appointment_2_Calendar_Appt(TheAppointment, calAppt)
    End Sub
    Public Sub Display_Delete_Appointment(ByVal TheAppointmentIDList As System.Collections.ArrayList) Implements interface_Appointment_Control.Display_Delete_Appointment
        'this was the method by which global deletes were handled.
        'for each ID in the list we need to remove any calendar appointments that have the same ID.

        'check to see if there are any appointments first... no good to do anything if they are not there.
        If TheAppointmentIDList Is Nothing Then Exit Sub
        If TheAppointmentIDList.Count = 0 Then Exit Sub
        If Calendar.Appointments Is Nothing Then Exit Sub
        If Calendar.Appointments.Count = 0 Then Exit Sub
        ' For each ID, only the first matching calendar item is removed (Exit For). The inner scan
        ' runs from the end so that removing an item does not shift the indices still to visit.
        For i As Integer = 0 To TheAppointmentIDList.Count - 1
            For C As Integer = Calendar.Appointments.Count - 1 To 0 Step -1
                Dim CalAppt As ComponentGo.Calendars.Appointment
                CalAppt = Calendar.Appointments.Item(C)
                If CalAppt.Tag = TheAppointmentIDList.Item(i) Then
                    Calendar.Appointments.Remove(CalAppt)
                    Exit For
                End If
            Next
        Next
        Exit Sub
    End Sub

    Public Event NewAppointmentCreated(ByVal TheAppointment As cls_Appointment) Implements interface_Appointment_Control.NewAppointmentCreated

    ''' <summary>
    ''' Puts one appointment on the calendar, or redraws it when it is there already. Tasks are
    ''' not drawn on the calendar.
    ''' </summary>
    Public Sub Display_Appointment(ByVal TheAppointment As cls_Appointment) Implements interface_Appointment_Control.Display_Appointment
        If TheAppointment Is Nothing Then Exit Sub
        If TheAppointment.Type = cls_Appointment.AppointmentType.Task Then Exit Sub
        Dim calAppt As ComponentGo.Calendars.Appointment = _Find_Matching_CalendarAppt(TheAppointment)
        If calAppt IsNot Nothing Then
            _Appointment_2_Calendar_Appt(TheAppointment, calAppt)
            Exit Sub
        End If
        calAppt = New ComponentGo.Calendars.Appointment
        _Appointment_2_Calendar_Appt(TheAppointment, calAppt)
        If Me.InvokeRequired Then
            Me.Invoke(New AddDelegate(AddressOf Calendar.Appointments.Add), calAppt)
        Else
            Calendar.Appointments.Add(calAppt)
        End If
    End Sub
#End Region

#Region "Contacts and deals"
    ''' <summary>
    ''' A contact or deal was changed elsewhere: the links of its appointments take its new name,
    ''' and those appointments are redrawn.
    ''' </summary>
    Public Sub ContactChanged(ByVal TheContact As cls_Contact)
        If TheContact Is Nothing Then Exit Sub
        _LinkedItemChanged(TheContact.ID, TheContact.Name_Sortable)
    End Sub
    Public Sub DealChanged(ByVal TheDeal As cls_Opportunity)
        If TheDeal Is Nothing Then Exit Sub
        _LinkedItemChanged(TheDeal.ID, TheDeal.Name)
    End Sub
    Private Sub _LinkedItemChanged(ByVal ItemKey As String, ByVal ItemName As String)
        Dim Count As Integer = 0
        For Each TheAppt As cls_Appointment In Current_Appointments
            If Not TheAppt.Links.Contains(ItemKey) Then Continue For
            CType(TheAppt.Links.Item(ItemKey), cls_Link).Description = ItemName
            Display_Appointment(TheAppt)
            Count += 1
        Next
        If Count > 0 Then ShowMessage("Changed...", g.Summary_Line(ItemName, Count.ToString & " linked appointment(s) or task(s)", True))
    End Sub
#End Region

    Private Sub control_Calendar_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        g.Appointments_Load()
        Appointments_Load(Current_Appointments)
        ' The navigator is set to today under the guard, so loading does not move or resize the
        ' main calendar.
        m_CalendarFeedback = True
        MonthlyCalendar1.SelectedDateBegin = Today
        MonthlyCalendar1.SelectedDateEnd = Today
        m_CalendarFeedback = False
    End Sub
End Class
End Namespace
