Namespace MinoNix
''' <summary>
''' An appointment, a milestone or a task. Its fields are the columns of dataset_AppointmentsTasks
''' (tables Appointment and Tasks). Add, Update and Delete go to the calendar store named by
''' Storage and keep common.Current_Appointments in step; when one fails it returns False and
''' ErrorMessage says why.
''' </summary>
Public Class cls_Appointment

    Public Enum AppointmentType
        Appointment
        Milestone
        Task
    End Enum

    Public ID As String
    Public ID_Storage As String = ""
    Public ID_Parent_Appointment As String = ""
    Public Type As AppointmentType = AppointmentType.Appointment
    ''' <summary>
    ''' For a task: what is to be done, e.g. "Call", "Email" or "Document".
    ''' </summary>
    Public TaskType As String = ""
    Public Subject As String = ""
    Public Body As String = ""
    Public Location As String = ""
    Public Mileage As String = ""
    Public Priority_String As String = ""
    Public TimeMarkedAs As String = ""
    Public Progress As Double = 0
    Public AllDayEvent As Boolean = False
    Public IsRecurring As Boolean = False
    Public IsNewRecurrence As Boolean = False
    Public IsChild As Boolean = False
    Public CreationTime As Date = Now
    Public LastModificationTime As Date = Now
    Public Start As Date
    Public EndTime As Date
    Public DueBy As Date
    Public ReminderSet As Boolean = False
    Public ReminderMinutesBeforeStart As Long = 15
    Public Storage As cls_Shared.Calendars_Supported = cls_Shared.Calendars_Supported.Desktop
    ''' <summary>
    ''' The contacts, deals and other items this one is linked to (cls_Link, keyed by the item key).
    ''' </summary>
    Public Links As New Collection
    Public ErrorMessage As String = ""

    Public Sub New()
        ID = System.Guid.NewGuid.ToString
    End Sub

#Region "Properties"
    ''' <summary>
    ''' Minutes from Start to EndTime. Setting it moves EndTime, so set Start first.
    ''' </summary>
    Public Property Duration As Long
        Get
            Return DateDiff(DateInterval.Minute, Start, EndTime)
        End Get
        Set(ByVal value As Long)
            EndTime = DateAdd(DateInterval.Minute, value, Start)
        End Set
    End Property

    ''' <summary>
    ''' When the reminder is due: ReminderMinutesBeforeStart before Start.
    ''' </summary>
    Public Property ReminderDate As Date
        Get
            Return DateAdd(DateInterval.Minute, -ReminderMinutesBeforeStart, Start)
        End Get
        Set(ByVal value As Date)
            ReminderMinutesBeforeStart = DateDiff(DateInterval.Minute, value, Start)
        End Set
    End Property

    ''' <summary>
    ''' The text shown on the calendar: the subject, with the location in brackets.
    ''' </summary>
    Public ReadOnly Property Description As String
        Get
            If Location.Trim.Length = 0 Then Return Subject
            Return Subject & " (" & Location.Trim & ")"
        End Get
    End Property

    ''' <summary>
    ''' A field by its index in g.AppointmentTask_Template (cls_Template.SetAppointTasklFieldProperties).
    ''' Dates come as sortable text ("u" format, empty when unset), so g.Storage.SortedAppointmentList
    ''' orders them by time.
    ''' </summary>
    Public ReadOnly Property Data(ByVal Index As Integer) As Object
        Get
            Select Case Index
                Case 1 : Return Subject
                Case 2 : Return common.DateAndString.Date2String(CreationTime, True)
                Case 3 : Return common.DateAndString.Date2String(LastModificationTime, True)
                Case 4 : Return g.Settings.UserInfo.Name
                Case 5 : Return Priority_String
                Case 6 : Return Progress
                Case 100 : Return IIf(Type = AppointmentType.Task And TaskType.Length > 0, TaskType, Type.ToString)
                Case 101 : Return common.DateAndString.Date2String(Start, True)
                Case 102 : Return common.DateAndString.Date2String(IIf(Type = AppointmentType.Task, DueBy, EndTime), True)
                Case 103 : Return IIf(ReminderSet, common.DateAndString.Date2String(ReminderDate, True), "")
                Case 104 : Return Location
                Case 106 : Return Mileage
                Case 107 : Return IsRecurring
                Case 108 : Return IsNewRecurrence
                Case 109 : Return IsChild
                Case 110 : Return Links_Description()
                Case 111 : Return TimeMarkedAs
                Case 112 : Return AllDayEvent
                Case 113 : Return Duration
                Case 114 : Return Body
            End Select
            Return ""
        End Get
    End Property
#End Region

#Region "Store"
    Private Function _Store() As Calendar_Storage
        If Storage = cls_Shared.Calendars_Supported.Google Then Return g.Google
        Storage = cls_Shared.Calendars_Supported.Desktop
        Return g.Desktop
    End Function

    ''' <summary>
    ''' The input the stores rely on: a subject and a start, and an end that is not before the start.
    ''' </summary>
    Private Function _IsValid() As Boolean
        ErrorMessage = ""
        If Subject Is Nothing OrElse Subject.Trim.Length = 0 Then
            ErrorMessage = "The subject is empty."
        ElseIf Not common.DateAndString.IsNotNewDate(Start) Then
            ErrorMessage = "The start date is not set."
        ElseIf Type <> AppointmentType.Task AndAlso EndTime < Start Then
            ErrorMessage = "The end (" & EndTime.ToString & ") is before the start (" & Start.ToString & ")."
        End If
        Return ErrorMessage.Length = 0
    End Function

    Private Function _StoreError(ByVal Store As Calendar_Storage) As String
        If TypeOf Store Is cls_Desktop_Storage Then Return CType(Store, cls_Desktop_Storage).ErrorMessage
        Return CType(Store, cls_GoogleCalendar).ErrorMessage
    End Function

    Public Function Add() As Boolean
        If Not _IsValid() Then Return False
        Dim Store As Calendar_Storage = _Store()
        Dim NewID As String
        CreationTime = Now
        LastModificationTime = CreationTime
        If Type = AppointmentType.Task Then
            NewID = Store.Task_Add(Me)
        Else
            NewID = Store.Appointment_Add(Me)
        End If
        If String.IsNullOrEmpty(NewID) Then
            ErrorMessage = _StoreError(Store)
            If ErrorMessage.Length = 0 Then ErrorMessage = "The calendar did not take the appointment."
            Return False
        End If
        If Not common.Current_Appointments.Contains(ID) Then common.Current_Appointments.Add(Me, ID)
        Return True
    End Function

    Public Function Update() As Boolean
        If Not _IsValid() Then Return False
        Dim Store As Calendar_Storage = _Store()
        LastModificationTime = Now
        Dim Done As Boolean
        If Type = AppointmentType.Task Then
            Done = Store.Task_Update(Me)
        Else
            Done = Store.Appointment_Update(Me)
        End If
        If Not Done Then
            ErrorMessage = _StoreError(Store)
            Return False
        End If
        If common.Current_Appointments.Contains(ID) Then common.Current_Appointments.Remove(ID)
        common.Current_Appointments.Add(Me, ID)
        Return True
    End Function

    Public Function Delete() As Boolean
        ErrorMessage = ""
        Dim Store As Calendar_Storage = _Store()
        Dim Done As Boolean
        If Type = AppointmentType.Task Then
            Done = Store.Task_Delete(Me)
        Else
            Done = Store.Appointment_Delete(Me)
        End If
        If Not Done Then
            ErrorMessage = _StoreError(Store)
            Return False
        End If
        If common.Current_Appointments.Contains(ID) Then common.Current_Appointments.Remove(ID)
        Return True
    End Function
#End Region

#Region "Links"
    ''' <summary>
    ''' The links as one string (each link's Export2String, separated by g.Delimiter), for the
    ''' Linked_Opp_IDs and Links columns.
    ''' </summary>
    Public Function Links_To_String() As String
        Dim Parts As New List(Of String)
        For Each TheLink As cls_Link In Links
            Parts.Add(TheLink.Export2String)
        Next
        Return String.Join(cls_Shared.Delimiter, Parts)
    End Function

    Public Sub Links_From_String(ByVal LinkString As String)
        Links = New Collection
        If String.IsNullOrEmpty(LinkString) Then Exit Sub
        For Each s As String In Split(LinkString, cls_Shared.Delimiter)
            If s.Length = 0 Then Continue For
            Dim TheLink As New cls_Link
            TheLink.FromString(s)
            If Links.Contains(TheLink.Location) Then Continue For
            Links.Add(TheLink, TheLink.Location)
        Next
    End Sub

    Private Function Links_Description() As String
        Dim Parts As New List(Of String)
        For Each TheLink As cls_Link In Links
            Parts.Add(TheLink.Description)
        Next
        Return String.Join(", ", Parts)
    End Function
#End Region

    ''' <summary>
    ''' The appointment in a few lines: plain text (for a journal entry) or as summary lines for
    ''' an information panel.
    ''' </summary>
    Public Function Summary(ByVal PlainText As Boolean) As String
        Dim Lines As New List(Of String())
        Lines.Add({"Subject", Subject})
        If Type = AppointmentType.Task Then
            If TaskType.Length > 0 Then Lines.Add({"Task", TaskType})
            Lines.Add({"Start", Start.ToString("g")})
            If common.DateAndString.IsNotNewDate(DueBy) Then Lines.Add({"Due", DueBy.ToString("g")})
        Else
            Lines.Add({"Start", Start.ToString("g")})
            Lines.Add({"End", EndTime.ToString("g")})
            If Location.Length > 0 Then Lines.Add({"Location", Location})
        End If
        If Links.Count > 0 Then Lines.Add({"With", Links_Description()})
        If Body.Length > 0 Then Lines.Add({"Notes", Body})

        Dim Result As String = ""
        For i As Integer = 0 To Lines.Count - 1
            If PlainText Then
                Result &= IIf(i = 0, "", vbCrLf) & Lines(i)(0) & ": " & Lines(i)(1)
            Else
                Result &= g.Summary_Line(Lines(i)(0), Lines(i)(1), i = 0)
            End If
        Next
        Return Result
    End Function

    ''' <summary>
    ''' TheTime moved up to the next full or half hour, seconds dropped (10:10 gives 10:30, 10:40
    ''' gives 11:00). A time on the half hour stays when KeepIfOnHalfHour, else moves on by 30 minutes.
    ''' </summary>
    Public Function HalfHourRoundUp(ByVal TheTime As Date, ByVal KeepIfOnHalfHour As Boolean) As Date
        Dim Slot As Date = TheTime.Date.AddHours(TheTime.Hour)
        If TheTime.Minute > 30 OrElse (TheTime.Minute = 30 AndAlso (TheTime.Second > 0 OrElse Not KeepIfOnHalfHour)) Then
            Slot = Slot.AddHours(1)
        ElseIf TheTime.Minute > 0 OrElse TheTime.Second > 0 OrElse Not KeepIfOnHalfHour Then
            Slot = Slot.AddMinutes(30)
        End If
        Return Slot
    End Function

End Class
End Namespace
