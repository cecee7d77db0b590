' Builds a reminder list for a WinForms window. control_CalendarReminders filters
' Current_Appointments into ListViewItems, keeps them ordered by due time through the date
' comparer, and reports through two events. On load it lists what is due at Now. form_Reminder
' hosts it, shows the count in its title and re-raises OpenItemRequest unchanged.
Namespace MinoNix
Friend Class cls_ListViewItemCalendarReminderDateComparer
    Implements IComparer

    Private col As Int32
    Public Sub New()
        col = 0
    End Sub
    Public Sub New(ByVal column As Integer)

        col = column
    End Sub
    ''' <summary>
    ''' Orders two ListViewItems by the date parsed from subitem 2, earliest first. Each argument
    ''' must be a ListViewItem whose third column CDate can parse, or the cast or parse throws.
    ''' Display_Reminders writes that column in the "g" format, which drops seconds, so reminders
    ''' due at 9:45:10 and 9:45:50 compare as equal.
    ''' </summary>
    Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare

        Dim intReturn As Int32 = -1

        ' Expected Entered Objects to be Listview Items
        Dim lviX2 As ListViewItem = CType(x, ListViewItem)
        Dim lviY2 As ListViewItem = CType(y, ListViewItem)

        Dim dXSortDate As Date = CDate(lviX2.SubItems(2).Text.ToString)
        Dim dYSortDate As Date = CDate(lviY2.SubItems(2).Text.ToString)

        intReturn = DateTime.Compare(dXSortDate, dYSortDate)

        Return intReturn

    End Function

End Class
''' <summary>
''' The list of due reminders behind form_Reminder: appointments whose reminder time has come and
''' that have not ended, and open tasks whose due date has come, sorted by that time.
''' </summary>
Public Class control_CalendarReminders
    Inherits System.Windows.Forms.UserControl

    Public Event DisplayCompleted(ByVal ItemsDisplayed As Integer)
    Public Event OpenItemRequest(ByVal ItemKeys As ArrayList)

    ''' <summary>
    ''' The calendar that opens a picked appointment in its editor. Without one, only
    ''' OpenItemRequest tells the host.
    ''' </summary>
    Public CalendarControl As control_Calendar
    Friend WithEvents ListView_Reminders As New ListView

    Public Sub New()
        With ListView_Reminders
            .Name = "ListView_Reminders"
            .Dock = DockStyle.Fill
            .View = View.Details
            .FullRowSelect = True
            .HideSelection = False
            .Columns.Add("Subject", 230)
            .Columns.Add("Type", 90)
            .Columns.Add("Due", 130)
            .Columns.Add("Start", 130)
            ' Column 2 holds the time the reminder is due.
            .Sorting = SortOrder.Ascending
            .ListViewItemSorter = New cls_ListViewItemCalendarReminderDateComparer(2)
        End With
        Me.Controls.Add(ListView_Reminders)
    End Sub

    ''' <summary>
    ''' Lists the items of common.Current_Appointments that are due at AsOf and raises
    ''' DisplayCompleted with their number.
    ''' </summary>
    Public Sub Display_Reminders(ByVal AsOf As Date)
        Dim Due As New ArrayList
        ' Tasks are listed only when IsNotNewDate accepts DueBy and Progress is below 100, and
        ' they fall due at DueBy. Other types need ReminderSet and an EndTime not before AsOf, and
        ' they fall due at ReminderDate.
        For Each TheAppt As cls_Appointment In Current_Appointments
            Dim DueAt As Date
            If TheAppt.Type = cls_Appointment.AppointmentType.Task Then
                If Not common.DateAndString.IsNotNewDate(TheAppt.DueBy) OrElse TheAppt.Progress >= 100 Then Continue For
                DueAt = TheAppt.DueBy
            Else
                If Not TheAppt.ReminderSet OrElse TheAppt.EndTime < AsOf Then Continue For
                DueAt = TheAppt.ReminderDate
            End If
            ' Example at AsOf 10:00: an appointment with a reminder at 9:45 that ends at 11:00 is
            ' listed. One ending at 9:50 was already dropped, and one with a reminder at 10:15 is
            ' skipped here.
            If DueAt > AsOf Then Continue For
            Dim Item As New ListViewItem(TheAppt.Subject)
            Item.Name = TheAppt.ID
            ' The double-click handler reads Tag to find the appointment again.
            Item.Tag = TheAppt.ID
            Item.SubItems.Add(CStr(TheAppt.Data(100)))
            Item.SubItems.Add(DueAt.ToString("g"))
            Item.SubItems.Add(TheAppt.Start.ToString("g"))
            Due.Add(Item)
        Next
        ' The ListView's own sorter applies the same comparer as the items are added.
        Due.Sort(New cls_ListViewItemCalendarReminderDateComparer(2))
        ' The list does not redraw while it is emptied and refilled, and the count is read only
        ' after the refill.
        ListView_Reminders.BeginUpdate()
        ListView_Reminders.Items.Clear()
        ListView_Reminders.Items.AddRange(CType(Due.ToArray(GetType(ListViewItem)), ListViewItem()))
        ListView_Reminders.EndUpdate()
        RaiseEvent DisplayCompleted(ListView_Reminders.Items.Count)
    End Sub

    Private Sub control_CalendarReminders_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' g.Appointments_Load runs before the first listing, which uses the current time as AsOf.
        g.Appointments_Load()
        Display_Reminders(Now)
    End Sub

    Private Sub ListView_Reminders_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView_Reminders.DoubleClick
        Dim ItemKeys As New ArrayList
        For Each Item As ListViewItem In ListView_Reminders.SelectedItems
            ItemKeys.Add(Item.Tag)
        Next
        If ItemKeys.Count = 0 Then Exit Sub
        If CalendarControl IsNot Nothing Then
            For Each ItemKey As String In ItemKeys
                ' Only keys still in Current_Appointments that are not tasks go to
                ' Appointment_Change. OpenItemRequest still receives every selected key.
                If Current_Appointments.Contains(ItemKey) AndAlso CType(Current_Appointments.Item(ItemKey), cls_Appointment).Type <> cls_Appointment.AppointmentType.Task Then CalendarControl.Appointment_Change(ItemKey)
            Next
        End If
        RaiseEvent OpenItemRequest(ItemKeys)
    End Sub
End Class
Public Class form_Reminder
    Public Event OpenItemRequest(ByVal ItemKeys As ArrayList)
    Private Sub Control_CalendarReminders1_DisplayCompleted(ByVal ItemsDisplayed As Integer) Handles Control_CalendarReminders1.DisplayCompleted
        ' Three due items give the title "Appointment Reminders [3]...".
        Me.Text = "Appointment Reminders [" & ItemsDisplayed.ToString & "]..."
    End Sub

    Private Sub Control_CalendarReminders1_OpenItemRequest(ByVal ItemKeys As System.Collections.ArrayList) Handles Control_CalendarReminders1.OpenItemRequest
        RaiseEvent OpenItemRequest(ItemKeys)
    End Sub

End Class
End Namespace
