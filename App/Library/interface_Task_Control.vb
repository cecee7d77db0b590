' Declares a task list controller contract that identifies tasks by string key rather than by
' object. Deletions, bulk creation and a Display_Tasks overload take an ArrayList of keys.
Imports Library.cls_Appointment
Namespace Library
    Public Interface interface_Task_Control
        Event Task_Changed(ByVal TaskKey As String)
        Event Task_Created(ByVal TaskKey As String)
        Event Tasks_Deleted(ByVal TaskKeyList As ArrayList)
        Event Task_Selected(ByVal TaskKey As String)


        Sub Display_Task(ByVal TaskKey As String)
        Sub Display_Delete_Task(ByVal TaskKeyList As ArrayList)
        Sub Display_Change_Task(ByVal TaskKey As String)
        Sub Display_Tasks()
        Sub Display_Tasks(ByVal TaskKeyList As ArrayList)
        ''' <summary>
        ''' An omitted ItemKey arrives as an empty string.
        ''' </summary>
        Sub Task_Create(Optional ByVal ItemKey As String = "")
        Sub Tasks_Create(ByVal ItemKeys As ArrayList)
        Sub Tasks_Loaded()
        Sub Tasks_Closed()

    End Interface

End Namespace
