Imports System.Reflection
Imports MinoNix
Imports Xunit

''' <summary>
''' The calendar jobs: appointments and tasks stored on this computer (Calendar.XML, here in a temp
''' folder), the calendar screen, the task editor and the due reminders.
''' </summary>
<Collection("Calendar")>
Public Class CalendarTests
    Implements IDisposable

    Private ReadOnly Folder As String = IO.Path.Combine(IO.Path.GetTempPath(), "CalendarTests_" & Guid.NewGuid.ToString("N"))

    Public Sub New()
        g.Desktop.Folder = Folder
        g.Appointments_Load_Was_Attempted = True
        common.Current_Appointments.Clear()
        common.Current_Pipeline = New cls_Pipeline
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
            f.Close()
        Next
        If IO.Directory.Exists(Folder) Then IO.Directory.Delete(Folder, True)
    End Sub

    ''' <summary>What a restarted program finds in the store.</summary>
    Private Function Reloaded() As Collection
        Dim Store As New cls_Desktop_Storage
        Store.Folder = Folder
        Dim All As New Collection
        Store.Appointments_Load(All)
        Return All
    End Function

    Private Function NewAppointment(ByVal Subject As String, ByVal Start As Date) As cls_Appointment
        Dim A As New cls_Appointment
        A.Subject = Subject
        A.Start = Start
        A.Duration = 45
        Return A
    End Function

    Private Function NewContact(ByVal Surname As String) As cls_Contact
        Dim C As New cls_Contact
        C.Name_Surname = Surname
        C.Name_First = "Ann"
        Current_Pipeline.ContactAdd(C)
        Return C
    End Function

    ''' <summary>A control of the screen by its designer name (a WithEvents field is a property).</summary>
    Private Shared Function Field(Of T)(ByVal Owner As Object, ByVal Name As String) As T
        Return CType(Owner.GetType.GetProperty(Name, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).GetValue(Owner), T)
    End Function

    Private Shared Function OpenForm(Of T As Form)() As T
        Return Application.OpenForms.OfType(Of T).Last
    End Function

    Private Shared Sub Type_In(ByVal Owner As Form, ByVal ControlName As String, ByVal Text As String)
        Owner.Controls.Find(ControlName, True)(0).Text = Text
    End Sub

    Private Shared Sub Click(ByVal Owner As Form, ByVal ButtonName As String)
        CType(Owner.Controls.Find(ButtonName, True)(0), Button).PerformClick()
    End Sub

    ' Appointments are stored and found again after a restart.
    <Fact>
    Public Sub AppointmentIsFoundAgainAfterTheStoreIsReloaded()
        Dim A As cls_Appointment = NewAppointment("Quarterly review", New Date(2031, 3, 4, 9, 30, 0))
        A.Location = "Room 2"
        A.ReminderSet = True
        A.ReminderMinutesBeforeStart = 30
        Assert.True(A.Add(), A.ErrorMessage)

        ' A restart: a new session reads the store when its first calendar screen loads.
        common.Current_Appointments.Clear()
        g.Appointments_Load_Was_Attempted = False
        g.Appointments_Load()
        Dim Found As cls_Appointment = CType(common.Current_Appointments.Item(A.ID), cls_Appointment)
        Assert.NotSame(A, Found)
        Assert.Equal("Quarterly review", Found.Subject)
        Assert.Equal(A.Start, Found.Start)
        Assert.Equal(45L, Found.Duration)
        Assert.Equal(New Date(2031, 3, 4, 9, 0, 0), Found.ReminderDate)
        Assert.Equal(cls_Shared.Calendars_Supported.Desktop, Found.Storage)
    End Sub

    ' A changed appointment is stored changed; a deleted one is gone.
    <Fact>
    Public Sub ChangedAppointmentIsStoredAndDeletedOneIsGone()
        Dim Keep As cls_Appointment = NewAppointment("Keep", New Date(2031, 1, 1, 10, 0, 0))
        Dim Drop As cls_Appointment = NewAppointment("Drop", New Date(2031, 1, 2, 10, 0, 0))
        Assert.True(Keep.Add())
        Assert.True(Drop.Add())

        Keep.Subject = "Kept and moved"
        Keep.Start = Keep.Start.AddDays(1)
        Keep.Duration = 60
        Assert.True(Keep.Update(), Keep.ErrorMessage)
        Assert.True(Drop.Delete(), Drop.ErrorMessage)

        Dim All As Collection = Reloaded()
        Assert.Equal(1, All.Count)
        Assert.Equal("Kept and moved", CType(All.Item(Keep.ID), cls_Appointment).Subject)
        Assert.False(All.Contains(Drop.ID))
        Assert.False(common.Current_Appointments.Contains(Drop.ID))
    End Sub

    ' Wrong input: an end before the start is refused and nothing is stored.
    <Fact>
    Public Sub EndBeforeStartIsRefused()
        Dim A As cls_Appointment = NewAppointment("Backwards", New Date(2031, 5, 5, 14, 0, 0))
        A.EndTime = A.Start.AddHours(-1)
        Assert.False(A.Add())
        Assert.Contains("before the start", A.ErrorMessage)
        Assert.Equal(0, Reloaded().Count)
    End Sub

    ' In the calendar, "New" for selected contacts opens the editor; OK stores the
    ' appointment linked to the contact, puts it on the calendar and journals it on the contact.
    <Fact>
    Public Sub NewAppointmentInTheCalendarIsLinkedToTheContact()
        Dim Contact As cls_Contact = NewContact("Smith")
        Dim Host As New Form
        Dim Calendar As New control_Calendar
        Host.Controls.Add(Calendar)
        Host.Show()

        Calendar.Appointment_New(New ArrayList From {Contact.ID}, Current_Pipeline)
        Dim Editor As form_Appointment = OpenForm(Of form_Appointment)()
        Type_In(Editor, "txt_Subject", "Demo for Smith")
        Click(Editor, "btn_OK")

        Dim Stored As cls_Appointment = Reloaded().Cast(Of cls_Appointment).Single
        Assert.Equal("Demo for Smith", Stored.Subject)
        Assert.True(Stored.Links.Contains(Contact.ID))
        Assert.Equal("Smith, Ann", CType(Stored.Links.Item(Contact.ID), cls_Link).Description)
        Assert.Equal(1, Field(Of ComponentGo.Calendars.ComboCalendar)(Calendar, "Calendar").Appointments.Count)
        Assert.Contains("Demo for Smith", Contact.Journal)
        Host.Close()
    End Sub

    ' In the calendar, Change opens the editor on the stored appointment and OK stores the change.
    <Fact>
    Public Sub ChangeInTheCalendarIsStored()
        Dim A As cls_Appointment = NewAppointment("Call back", New Date(2031, 2, 2, 11, 0, 0))
        Assert.True(A.Add())
        Dim Host As New Form
        Dim Calendar As New control_Calendar
        Host.Controls.Add(Calendar)
        Host.Show()
        Calendar.Display_Appointment(A)

        Calendar.Appointment_Change(A.ID)
        Dim Editor As form_Appointment = OpenForm(Of form_Appointment)()
        Type_In(Editor, "txt_Location", "Office")
        Click(Editor, "btn_OK")

        Assert.Equal("Office", CType(Reloaded().Item(A.ID), cls_Appointment).Location)
        Host.Close()
    End Sub

    ' The view buttons set the number of days shown; Next moves to the first of next month.
    <Fact>
    Public Sub ViewButtonsSwitchTheCalendarView()
        Dim Host As New Form
        Dim Calendar As New control_Calendar
        Host.Controls.Add(Calendar)
        Host.Show()
        Dim Cal As ComponentGo.Calendars.ComboCalendar = Field(Of ComponentGo.Calendars.ComboCalendar)(Calendar, "Calendar")

        Field(Of DevComponents.DotNetBar.ButtonItem)(Calendar, "rbtn_View_Week").PerformClick()
        Assert.Equal(7, Cal.VisibleDays)
        Field(Of DevComponents.DotNetBar.ButtonItem)(Calendar, "rbtn_View_Day").PerformClick()
        Assert.Equal(1, Cal.VisibleDays)
        Field(Of DevComponents.DotNetBar.ButtonItem)(Calendar, "rbtn_View_Month_Next").PerformClick()
        Dim NextMonth As Date = Today.AddMonths(1)
        Assert.Equal(New Date(NextMonth.Year, NextMonth.Month, 1), Cal.FirstDateTime.Date)
        Host.Close()
    End Sub

    ' Printing draws the calendar onto the page (what the print preview shows).
    <Fact>
    Public Sub PrintDrawsTheCalendarPage()
        Dim Host As New Form
        Dim Calendar As New control_Calendar
        Host.Controls.Add(Calendar)
        Host.Show()
        Dim Document As Drawing.Printing.PrintDocument = Field(Of Drawing.Printing.PrintDocument)(Calendar, "PrintDocument1")
        Dim Page As New Bitmap(850, 1100)
        Using Paper As Graphics = Graphics.FromImage(Page)
            Paper.Clear(Color.White)
            Dim Args As New Drawing.Printing.PrintPageEventArgs(Paper, New Rectangle(50, 50, 750, 1000), New Rectangle(0, 0, 850, 1100), New Drawing.Printing.PageSettings)
            ' The page event as the print preview raises it (no printer is needed for this).
            GetType(Drawing.Printing.PrintDocument).GetMethod("OnPrintPage", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Document, {Args})
        End Using
        Dim Drawn As Integer = 0
        For x As Integer = 0 To Page.Width - 1 Step 10
            For y As Integer = 0 To Page.Height - 1 Step 10
                If Page.GetPixel(x, y).ToArgb <> Color.White.ToArgb Then Drawn += 1
            Next
        Next
        Assert.True(Drawn > 100, "the calendar was not drawn on the page")
        Host.Close()
    End Sub

    ' A task for contacts is stored as a task linked to them, and NewTask gives its ID.
    <Fact>
    Public Sub TaskForContactsIsStored()
        Dim Contact As cls_Contact = NewContact("Jones")
        Dim Editor As New form_Task
        Dim NewID As String = ""
        AddHandler Editor.NewTask, Sub(ID As String) NewID = ID
        Editor.cbo_TaskType.Text = "Call"
        Editor.Create_Contact_and_Deal_Links(New ArrayList From {Contact.ID, "no such key"})
        Editor.Show()
        Click(Editor, "btn_OK")

        Dim Stored As cls_Appointment = CType(Reloaded().Item(NewID), cls_Appointment)
        Assert.Equal(cls_Appointment.AppointmentType.Task, Stored.Type)
        Assert.Equal("Call", Stored.TaskType)
        Assert.Equal("Call Jones, Ann", Stored.Subject)
        Assert.Equal(1, Stored.Links.Count)
        Assert.True(Stored.Links.Contains(Contact.ID))
    End Sub

    ' The reminders list shows only what is due, soonest first, and the form counts them.
    <Fact>
    Public Sub DueRemindersAreListedInOrder()
        Dim AsOf As New Date(2031, 6, 10, 12, 0, 0)
        Dim Later As cls_Appointment = NewAppointment("Later today", AsOf.AddMinutes(20))
        Later.ReminderSet = True
        Later.ReminderMinutesBeforeStart = 30
        Dim Sooner As cls_Appointment = NewAppointment("Sooner", AsOf.AddMinutes(5))
        Sooner.ReminderSet = True
        Sooner.ReminderMinutesBeforeStart = 60
        Dim NotYet As cls_Appointment = NewAppointment("Not yet", AsOf.AddHours(3))
        NotYet.ReminderSet = True
        Dim NoReminder As cls_Appointment = NewAppointment("No reminder", AsOf.AddMinutes(10))
        Dim DueTask As New cls_Appointment
        DueTask.Type = cls_Appointment.AppointmentType.Task
        DueTask.Subject = "Send offer"
        DueTask.Start = AsOf.AddDays(-3)
        DueTask.DueBy = AsOf.Date
        For Each A As cls_Appointment In {Later, Sooner, NotYet, NoReminder, DueTask}
            Assert.True(A.Add(), A.ErrorMessage)
        Next

        Dim Reminders As New form_Reminder
        Dim List As control_CalendarReminders = CType(Reminders.Controls.Find("Control_CalendarReminders1", True)(0), control_CalendarReminders)
        List.Display_Reminders(AsOf)

        Dim Shown As ListView = CType(List.Controls.Find("ListView_Reminders", True)(0), ListView)
        Assert.Equal({"Send offer", "Sooner", "Later today"}, Shown.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToArray)
        Assert.Equal("Appointment Reminders [3]...", Reminders.Text)
    End Sub
End Class
