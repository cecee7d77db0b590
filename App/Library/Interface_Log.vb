' Declares three view and controller contracts: one for a log of cls_LogRecord entries, one for
' cls_Opportunity items in a pipeline, and one for appointments. Each pairs events that announce
' an added, changed or deleted entry with Display_ methods that take the same kind of argument.
' Deletions everywhere carry an ArrayList of IDs or keys, so several entries can be removed in one
' call.
Namespace Library

	Public Interface Interface_Log
		Event ItemAdded(ByVal ID As String)
		Event ItemChanged(ByVal ID As String)
		Event ItemDeleted(ByVal IDList As ArrayList)
		Sub Add(ByVal TheLogEntry As cls_LogRecord)
		Sub Edit(ByVal ID As String)
		Sub Delete(ByVal IDList As ArrayList)
		''' <summary>
		''' Open and Save report only True or False. ErrorMessage is the only member declared here
		''' that can give more detail about the outcome.
		''' </summary>
		Function Open(Optional ByVal Filename As String = "") As Boolean
		Function Save() As Boolean
        ReadOnly Property ErrorMessage() As String
        'Used to list the log
        Sub Display_Item(ByVal TheLogRecord As cls_LogRecord)
        Sub Display_Delete(ByVal IDList As ArrayList)
        Sub Display_Change(ByVal ID As String)
        Sub Display_Items()
    End Interface
    ''' <summary>
    ''' Items are identified by string keys for deletion and editing. Create, change and display
    ''' events and methods pass the whole cls_Opportunity instead.
    ''' </summary>
    Public Interface interface_Item_Control

        Event TemplateLoaded(ByVal TheTemplate As cls_Template)
        Event Item_Changed(ByVal TheItem As cls_Opportunity)
        Event Item_Created(ByVal TheItem As cls_Opportunity)
        Event Item_Deleted(ByVal ItemKeys As ArrayList)


        Sub Display_Item(ByVal TheItem As cls_Opportunity)
        Sub Display_Delete_Item(ByVal TheItemKeys As ArrayList)
        Sub Display_Change_Item(ByVal TheItem As cls_Opportunity)
        Sub Display_Items()
        Sub PipelineLoad(ByVal ThePipeline As cls_Pipeline)
        Sub PipelineClose()
        Sub Item_Add()
        Sub Item_Delete(ByVal ItemKeys As ArrayList)
        Sub Item_Edit(ByVal ItemKey As String)


        ''' <summary>
        ''' Past is pinned at -1, so the members after it count up from there: Today 0, ThisWeek 1,
        ''' ThisMonth 2, All 3, Newest 4, MostRecent 5.
        ''' </summary>
        Enum ViewState
            Past = -1
            Today
            ThisWeek
            ThisMonth
            All
            Newest
            MostRecent
        End Enum

        Property Current_View() As ViewState

        ''' <summary>
        ''' Current_View_String sits beside Current_View, so an implementer must keep the string and
        ''' the enum value in agreement.
        ''' </summary>
        Property Current_View_String() As String
    End Interface
    Public Interface interface_Appointment_Control
        Event AppointmentChanged(ByVal TheAppointment As cls_Appointment)
        Event NewAppointmentCreated(ByVal TheAppointment As cls_Appointment)
        Event AppointmentDeleted(ByVal theAppointmentIDList As ArrayList)

        Sub Display_Appointment(ByVal TheAppointment As cls_Appointment)
        Sub Display_Delete_Appointment(ByVal TheAppointmentIDList As ArrayList)
        Sub Display_Change_Appointment(ByVal TheAppointment As cls_Appointment)
        Sub Display_Appointments()
        Sub Appointment_New()
        Sub Appointment_Delete(ByVal ApptID As String)
        Sub Appointment_Change(ByVal ApptID As String)

        ''' <summary>
        ''' This enum has the same names and values as the one in interface_Item_Control, but it is
        ''' a separate nested type. Moving a value between the two needs an explicit conversion.
        ''' </summary>
        Enum ViewState
            Past = -1
            Today
            ThisWeek
            ThisMonth
            All
            Newest
            MostRecent
        End Enum

        Property Date_Minimum() As DateTimeFormat
        Property Date_Maximum() As DateTimeFormat

    End Interface

End Namespace
