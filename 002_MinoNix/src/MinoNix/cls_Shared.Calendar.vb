Namespace MinoNix
Partial Public Class cls_Shared
    ''' <summary>
    ''' The calendar stores (Calendars_Supported): appointments and tasks on this computer, and Google.
    ''' </summary>
    Public Desktop As New cls_Desktop_Storage
    Public Google As New cls_GoogleCalendar
End Class
End Namespace
