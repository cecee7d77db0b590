' Implements the Calendar_Storage contract for a Google calendar source, with fixed display
' colors, mileage turned off and an Is_Used flag that starts True. Appointment_Delete changes no
' stored data; it only restores the cursor, clears the error fields and reports success.
Imports DevComponents.DotNetBar
Imports Library.COMMON
Namespace Library
Public Class cls_Google
    Implements Calendar_Storage

    Public ErrorMessage As String = ""
    Public ErrorStatus As Boolean = False
    Public Function Appointment_Add(ByVal theAppt As cls_Appointment) As String Implements Calendar_Storage.Appointment_Add

    End Function

    Public Function Appointment_Create(ByVal StartTime As Date, ByVal EndTime As Date, ByVal ReminderMinutes As Integer, ByVal Subject As String, ByVal Location As String, ByVal Message As String, ByVal Save As Boolean, ByVal RecordID As String) As Boolean Implements Calendar_Storage.Appointment_Create
    End Function

    ''' <summary>
    ''' Puts the cursor back to the default and clears ErrorStatus and ErrorMessage before returning
    ''' True, so the caller sees a successful delete.
    ''' </summary>
    Public Function Appointment_Delete(ByVal TheAppointment As cls_Appointment) As Boolean Implements Calendar_Storage.Appointment_Delete
        Cursor.Current = Cursors.Default
        Me.ErrorStatus = False
        Me.ErrorMessage = ""
        Return True
    End Function

    Public Function Appointment_Update(ByVal theAppt As cls_Appointment) As Boolean Implements Calendar_Storage.Appointment_Update
    End Function

    Public Function Appointments_Load(ByVal Appointments As Collection, Optional ByVal FileName_or_FolderID As String = "") As Integer Implements Calendar_Storage.Appointments_Load

    End Function

    Public Function Appointments_Save(ByVal Appointments As Collection, Optional ByVal FileName_or_FolderID As String = "") As Boolean Implements Calendar_Storage.Appointments_Save

    End Function

    Public Sub Calendar_Logoff() Implements Calendar_Storage.Calendar_Logoff

    End Sub

    Public Function Calendar_Logon() As Boolean Implements Calendar_Storage.Calendar_Logon

    End Function

    Public Function Task_Add(ByVal theTask As cls_Appointment) As String Implements Calendar_Storage.Task_Add
    End Function

    Public Function Task_Delete(ByVal Task As cls_Appointment) As Boolean Implements Calendar_Storage.Task_Delete

    End Function

    Public Function Task_Update(ByVal Task As cls_Appointment) As Boolean Implements Calendar_Storage.Task_Update
    End Function

    ''' <summary>
    ''' These colors set Google items apart from desktop items, which use PaleGoldenrod and
    ''' DarkGray.
    ''' </summary>
    Public ReadOnly Property Appointment_Color() As System.Drawing.Color Implements Calendar_Storage.Appointment_Color
        Get
            Return System.Drawing.Color.CadetBlue
        End Get
    End Property

    Public ReadOnly Property Appointment_Color_Busy() As System.Drawing.Color Implements Calendar_Storage.Appointment_Color_Busy
        Get
            Return System.Drawing.Color.LightSteelBlue
        End Get
    End Property

    ''' <summary>
    ''' False marks this source as one that does not record mileage, unlike the desktop source.
    ''' </summary>
    Public ReadOnly Property Mileage_Enabled() As Boolean Implements Calendar_Storage.Mileage_Enabled
        Get
            Return False
        End Get
    End Property


    ''' <summary>
    ''' The constructor repeats the field initializers, so a new instance always starts with no
    ''' error and with Is_Used True.
    ''' </summary>
    Public Sub New()
        Me.ErrorMessage = ""
        Me.ErrorStatus = False
        Me.m_IsUsed = True
    End Sub
    Public Property Is_Used() As Boolean Implements Calendar_Storage.Is_Used
        Get
            Return Me.m_IsUsed
        End Get
        Set(ByVal Value As Boolean)
            Me.m_IsUsed = Value
        End Set
    End Property
    Private m_IsUsed As Boolean = True

    ''' <summary>
    ''' The milestone and progress colors complete the set of colors that Calendar_Storage asks each
    ''' source for.
    ''' </summary>
    Public ReadOnly Property Appointment_Color_Milestone() As System.Drawing.Color Implements Calendar_Storage.Appointment_Color_Milestone
        Get
            Return Color.BlueViolet
        End Get
    End Property

    Public ReadOnly Property Appointment_Color_Progress() As System.Drawing.Color Implements Calendar_Storage.Appointment_Color_Progress
        Get
            Return Color.LightSkyBlue
        End Get
    End Property

End Class
End Namespace
