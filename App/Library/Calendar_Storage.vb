' Declares the contract a calendar back end must meet so the rest of the program can create, load,
' save, update and delete appointments and tasks through one type. It also exposes the colours
' used for each appointment kind, a mileage switch and logon and logoff calls.
Namespace Library
    Friend Interface Calendar_Storage
        ReadOnly Property Mileage_Enabled() As Boolean
        ReadOnly Property Appointment_Color() As System.Drawing.Color
        ReadOnly Property Appointment_Color_Busy() As System.Drawing.Color
        ReadOnly Property Appointment_Color_Progress() As System.Drawing.Color
        ReadOnly Property Appointment_Color_Milestone() As System.Drawing.Color
        Property Is_Used() As Boolean
        Function Appointment_Delete(ByVal TheAppointment As cls_Appointment) As Boolean
        ''' <summary>
        ''' Builds an appointment from separate fields plus a Save flag and a RecordID, and reports
        ''' only success. Appointment_Add instead takes a ready cls_Appointment and returns a
        ''' String.
        ''' </summary>
        Function Appointment_Create(ByVal StartTime As Date, ByVal EndTime As Date, ByVal ReminderMinutes As Integer, ByVal Subject As String, ByVal Location As String, ByVal Message As String, ByVal Save As Boolean, ByVal RecordID As String) As Boolean
        Function Appointment_Update(ByVal theAppt As cls_Appointment) As Boolean
        Function Appointment_Add(ByVal theAppt As cls_Appointment) As String
        ''' <summary>
        ''' The caller supplies the Collection to fill and gets an Integer back. An omitted file
        ''' name or folder ID arrives as an empty string, the same default that Appointments_Save
        ''' uses.
        ''' </summary>
        Function Appointments_Load(ByVal Appointments As Collection, Optional ByVal FileName_or_FolderID As String = "") As Integer
        Function Appointments_Save(ByVal Appointments As Collection, Optional ByVal FileName_or_FolderID As String = "") As Boolean
        Function Task_Add(ByVal theTask As Library.cls_Appointment) As String
        Function Task_Delete(ByVal Task As Library.cls_Appointment) As Boolean
        Function Task_Update(ByVal Task As Library.cls_Appointment) As Boolean
        Function Calendar_Logon() As Boolean
        Sub Calendar_Logoff()
    End Interface

End Namespace
