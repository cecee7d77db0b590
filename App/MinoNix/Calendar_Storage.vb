' Declares the contract a calendar backend implements: sign-on and sign-off, display colors and a
' mileage flag, single appointment and task operations, and bulk load or save of appointments
' through a Collection. The interface itself enforces no order of calls.
Namespace MinoNix
Interface Calendar_Storage
    Function Calendar_Logon() As Boolean
    Sub Calendar_Logoff()
    ReadOnly Property Mileage_Enabled As Boolean
    ReadOnly Property Appointment_Color As System.Drawing.Color
    ReadOnly Property Appointment_Color_Busy As System.Drawing.Color
    ReadOnly Property Appointment_Color_Progress As System.Drawing.Color
    ReadOnly Property Appointment_Color_Milestone As System.Drawing.Color

    ''' <summary>
    ''' Unlike the other properties, this one is writable, so callers can set it.
    ''' </summary>
    Property Is_Used As Boolean

    Function Appointment_Delete(TheAppointment As cls_Appointment) As Boolean
    Function Appointment_Create(StartTime As Date, EndTime As Date, ReminderMinutes As Integer,
                                            Subject As String, Location As String, Message As String,
                                            Save As Boolean, RecordID As String) As Boolean
    Function Appointment_Update(theAppt As cls_Appointment) As Boolean
    Function Appointment_Add(theAppt As cls_Appointment) As String

    ''' <summary>
    ''' Because the Collection is ByRef, an implementation may replace the caller's reference rather
    ''' than only filling it. The second argument may be omitted, in which case it is an empty
    ''' string.
    ''' </summary>
    Function TaskAppointments_Load(ByRef Appointments As Collection, Optional FileName_or_FolderID As String = "") As Integer
    Function TaskAppointments_Save(ByRef Appointments As Collection, Optional FileName_or_FolderID As String = "") As Boolean

    Function Task_Add(theTask As cls_Appointment) As String
    Function Task_Delete(Task As cls_Appointment) As Boolean
    Function Task_Update(Task As cls_Appointment) As Boolean

End Interface
End Namespace
