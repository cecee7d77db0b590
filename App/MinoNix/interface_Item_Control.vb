Namespace MinoNix
Public Interface interface_Item_Control
    Event TemplateLoaded(TheTemplate As cls_Template)
    Event Item_Changed(TheItem As cls_Opportunity)
    Event Item_Created(TheItem As cls_Opportunity)
    Event Item_Deleted(ItemKeys As ArrayList)

    ''' <summary>
    ''' A separate type from interface_Appointment_Control.ViewState though the values match; Past
    ''' is the only negative value, so numeric ordering puts it before Today.
    ''' </summary>
    Enum ViewState
        Past = -1       'loads past Task_List
        Today = 0       'loads today's Task_List
        ThisWeek = 1    'Loads this week's Task_List.
        ThisMonth = 2   'Loads this month's Task_List
        All = 3         'Loads all Task_List on the list.
        Newest = 4      'Loads only newly created Task_List - that still have anticipated Close Date.
        MostRecent = 5  'Loads most recently created projects within the months/weeks
    End Enum

    'protocol to see if there is a list of items from another control to display (from sort, find or something)
    'if usercontrols are embedded in one another then when they change pipelines, it calls the display_items(collection)
    Sub Display_Item(ByVal TheItem As cls_Opportunity)
    ''' <summary>
    ''' Deletes are always passed as an ArrayList of keys, so a single deletion is a one-element
    ''' list.
    ''' </summary>
    Sub Display_Delete_Item(ByVal TheItemKeys As ArrayList)
    Sub Display_Change_Item(ByVal TheItem As cls_Opportunity)

    Sub Display_Items()
    'Item_Add - Creates a new opportunity.
    Sub Item_Add()
    'Item_Delete - takes an ItemKey and deletes it, also used to delete the 'current' item in the list object.
    Sub Item_Delete(ByVal ItemKeys As ArrayList)
    'Item_Edit - given an ItemKey, loads the item into an editor
    Sub Item_Edit(ByVal ItemKey As String)
    'Changes views - past, today, this week, etc
    Property Current_View As ViewState  'can select an option in the list
    Property Current_View_String As String  'can select an option in the list
    Sub PipelineLoad(ThePipeline As cls_Pipeline)
    ''' <summary>
    ''' Takes no pipeline, unlike PipelineLoad, so the control must keep track of the one it has
    ''' open.
    ''' </summary>
    Sub PipelineClose()

End Interface
End Namespace
