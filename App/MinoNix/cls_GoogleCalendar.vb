' Implements Calendar_Storage, but the appointment, task and logon members have empty bodies, so
' by Visual Basic rules they return Nothing, False or 0. Only deletion, the used flag and the
' fixed display settings have behavior. Callers read ErrorStatus and ErrorMessage after a call,
' and Appointment_Delete clears them. The colors and the mileage flag are constants, so every
' instance reports the same values.
Imports System.Windows.Forms

Namespace MinoNix
Public Class cls_GoogleCalendar
    Implements Calendar_Storage
    ''' <summary>
    ''' Public error state that callers read after a call; Appointment_Delete resets it, and nothing
    ''' else in this class sets it.
    ''' </summary>
    Public ErrorMessage As String = ""
    Public ErrorStatus As Boolean = False
    ''' <summary>
    ''' Starts as True, so a new instance counts as in use until Is_Used is set to False.
    ''' </summary>
    Private m_IsUsed As Boolean = True

#Region "Appointments"
    Public Function Appointment_Add(ByVal theAppt As cls_Appointment) As String Implements Calendar_Storage.Appointment_Add
    End Function

    Public Function Appointment_Create(ByVal StartTime As Date, ByVal EndTime As Date, ByVal ReminderMinutes As Integer, _
                                        ByVal Subject As String, ByVal Location As String, _
                                        ByVal Message As String, ByVal Save As Boolean, ByVal RecordID As String) As Boolean Implements Calendar_Storage.Appointment_Create
    End Function

    Public Function Appointment_Delete(ByVal TheAppointment As cls_Appointment) As Boolean Implements Calendar_Storage.Appointment_Delete
        ' Restores the default cursor, clears the error state and reports success without reading
        ' TheAppointment, so every call returns True.
        Cursor.Current = Cursors.Default
        ErrorStatus = False
        ErrorMessage = ""
        Return True
    End Function

    Public Function Appointment_Update(ByVal theAppt As cls_Appointment) As Boolean Implements Calendar_Storage.Appointment_Update
    End Function

    ''' <summary>
    ''' The body is empty, so the load returns 0 and leaves Appointments unchanged even though it is
    ''' passed ByRef.
    ''' </summary>
    Public Function TaskAppointments_Load(ByRef Appointments As Collection, Optional ByVal FileName_or_FolderID As String = "") As Integer Implements Calendar_Storage.TaskAppointments_Load
    End Function

    Public Function TaskAppointments_Save(ByRef Appointments As Collection, Optional ByVal FileName_or_FolderID As String = "") As Boolean Implements Calendar_Storage.TaskAppointments_Save
    End Function

    Public Sub Calendar_Logoff() Implements Calendar_Storage.Calendar_Logoff

    End Sub

    Public Function Calendar_Logon() As Boolean Implements Calendar_Storage.Calendar_Logon
    End Function

#End Region

#Region "Task"

    Public Function Task_Add(ByVal theTask As cls_Appointment) As String Implements Calendar_Storage.Task_Add
    End Function

    Public Function Task_Delete(ByVal Task As cls_Appointment) As Boolean Implements Calendar_Storage.Task_Delete
    End Function

    Public Function Task_Update(ByVal Task As cls_Appointment) As Boolean Implements Calendar_Storage.Task_Update
    End Function

#End Region

#Region "Properties"

    ''' <summary>
    ''' Plain read and write over m_IsUsed, with no side effects.
    ''' </summary>
    Public Property Is_Used() As Boolean Implements Calendar_Storage.Is_Used
        Get
            Return m_IsUsed
        End Get
        Set(ByVal value As Boolean)
            m_IsUsed = value
        End Set
    End Property

#Region "Other"
    ''' <summary>
    ''' Each appointment kind gets a fixed color that does not depend on instance state.
    ''' </summary>
    ReadOnly Property Appointment_Color() As System.Drawing.Color Implements Calendar_Storage.Appointment_Color
        Get
            Return Drawing.Color.CadetBlue
        End Get
    End Property
    ReadOnly Property Appointment_Color_Busy() As System.Drawing.Color Implements Calendar_Storage.Appointment_Color_Busy
        Get
            Return Drawing.Color.LightSteelBlue
        End Get
    End Property
    ReadOnly Property Appointment_Color_Milestone() As System.Drawing.Color Implements Calendar_Storage.Appointment_Color_Milestone
        Get
            Return Drawing.Color.BlueViolet
        End Get
    End Property
    ReadOnly Property Appointment_Color_Progress() As System.Drawing.Color Implements Calendar_Storage.Appointment_Color_Progress
        Get
            Return Drawing.Color.LightSkyBlue
        End Get
    End Property
    ''' <summary>
    ''' Returns False on every call, whatever state the instance is in.
    ''' </summary>
    ReadOnly Property Mileage_Enabled() As Boolean Implements Calendar_Storage.Mileage_Enabled
        Get
            Return False
        End Get
    End Property
#End Region

#End Region
End Class
End Namespace
