Namespace MinoNix
Public Interface interface_Appointment_Control
    ''' <summary>
    ''' Nested here, this is a different type from interface_Item_Control.ViewState even though
    ''' names and values match, so converting between them needs an explicit cast.
    ''' </summary>
    Enum ViewState
        Past = -1       'Load past appointments from outlook
        Today = 0       'Load's today's appointments from Outlook
        ThisWeek = 1    'Loads this week's appointments from Outlook.
        ThisMonth = 2   'Loads this months appointments from Outlook
        ''' <summary>
        ''' The saved preference Appointments_List_ViewState defaults to the string "All", the same
        ''' text as this member's name.
        ''' </summary>
        All = 3         'Loads all appointment on the list.
        Newest = 4      'Loads only newly created appointments - that still have anticipated Close Date.
        MostRecent = 5  'Loads most recently created projects within the months/weeks
    End Enum

    'protocol to see if there is a list of items from another control to display (from sort, find or something)
    'if usercontrols are embedded in one another then when they change pipelines, it calls the display_items(collection)
    Sub Display_Appointment(ByVal TheAppointment As cls_Appointment)
    ''' <summary>
    ''' Deletions arrive as a list of IDs so several can go in one call, the same shape
    ''' AppointmentDeleted raises.
    ''' </summary>
    Sub Display_Delete_Appointment(ByVal TheAppointmentIDList As ArrayList)
    Sub Display_Change_Appointment(ByVal TheAppointment As cls_Appointment)
    Sub Display_Appointments()

    '**** The calling control should respond to the below events
    Event AppointmentChanged(TheAppointment As cls_Appointment)
    Event NewAppointmentCreated(TheAppointment As cls_Appointment)
    'this event fires if an item is deleted
    Event AppointmentDeleted(ByVal theAppointmentIDList As ArrayList)
    '**** User Controls that consume this should add their methods that call these subs
    'Appointment_New - A new appointment is added to the list.
    Sub Appointment_New()
    'Appointment deleted takes an appointmentID from the list
    Sub Appointment_Delete(ByVal ApptID As String)
    Sub Appointment_Change(ByVal ApptID As String)
End Interface
End Namespace
