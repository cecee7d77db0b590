Namespace MinoNix
Partial Public Class cls_Shared
    ''' <summary>
    ''' The calendar stores (Calendars_Supported): appointments and tasks on this computer, and Google.
    ''' </summary>
    Public Desktop As New cls_Desktop_Storage
    Public Google As New cls_GoogleCalendar

    ''' <summary>
    ''' Reads the appointments and tasks stored on this computer into common.Current_Appointments,
    ''' once a session; the screens that show them call it when they load.
    ''' </summary>
    Public Sub Appointments_Load()
        If Appointments_Load_Was_Attempted Then Exit Sub
        Appointments_Load_Was_Attempted = True
        common.Current_Appointments.Clear()
        Desktop.Appointments_Load(common.Current_Appointments)
    End Sub
End Class
End Namespace
