Namespace MinoNix
Public Interface interface_Task_Control


    'protocol to see if there is a list of items from another control to display (from sort, find or something)
    'if usercontrols are embedded in one another then when they change pipelines, it calls the Display_Tasks(collection)
    Sub Display_Task(ByVal TaskKey As String)
    Sub Display_Delete_Task(ByVal TaskKeyList As ArrayList)
    Sub Display_Change_Task(ByVal TaskKey As String)
    Sub Display_Tasks()
    ''' <summary>
    ''' Overloads the parameterless Display_Tasks with an explicit list of task keys.
    ''' </summary>
    Sub Display_Tasks(ByVal TaskKeyList As ArrayList)
    Sub Task_Create(Optional ByVal ItemKey As String = "")
    Sub Tasks_Loaded()
    Sub Tasks_Closed()
    ''' <summary>
    ''' Task events carry string keys, not task objects, so handlers must look the task up
    ''' themselves.
    ''' </summary>
    Event Task_Changed(ByVal TaskKey As String)
    Event Task_Created(ByVal TaskKey As String)
    Event Tasks_Deleted(ByVal TaskKeyList As ArrayList)
    Event Task_Selected(ByVal TaskKey As String)

End Interface
End Namespace
