' Declares the members of a Windows Forms user control built from DevComponents DotNetBar items:
' the events it exposes to hosts, fields for two date inputs, a checked list box, sorting state
' and a progress bar, and the ribbon, gallery, button, label and calendar items it shows. The
' class is Partial, so these members merge with any other Partial declaration of
' control_Contact_Display in the MinoNix namespace into one type. For every item declared
' WithEvents, the handlers in the class that name it in a Handles clause are attached whenever the
' field is assigned, and detached from the item it held before.
Imports System.ComponentModel
Imports DevComponents.DotNetBar

Namespace MinoNix
Partial Public Class control_Contact_Display
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' An array of Hashtables that stays Nothing until something assigns it, so any code that
    ''' indexes it must run after that assignment.
    ''' </summary>
    Private groupTables As Hashtable()
#Region "Events"

    Private m_AlertBallon As Balloon

    ''' <summary>
    ''' Each event is raised with RaiseEvent from inside the class. Hosts subscribe with AddHandler
    ''' or a Handles clause, and raising an event that has no subscribers does nothing.
    ''' </summary>
    Public Event PipelineOpened As PipelineOpenedEventHandler
    Public Event PipelineClosed As PipelineClosedEventHandler
    Public Event ItemClicked As ItemClickedEventHandler
    Public Event ListRefreshed As ListRefreshedEventHandler
    Public Event FilterChanged As FilterChangedEventHandler
    Public Event Appointment_Changed As Appointment_ChangedEventHandler
    Public Event Appointment_New As Appointment_NewEventHandler
    Public Event Item_Created As Item_CreatedEventHandler
    Public Event Item_Changed As Item_ChangedEventHandler

#End Region

    ''' <summary>
    ''' These are public fields rather than properties, so any code that holds the control can read
    ''' or replace them directly. No event is raised and no check runs when they change.
    ''' </summary>
    Public ArchiveResultsMessage As String
    ''' <summary>
    ''' These inputs and the list below are declared without WithEvents, so Handles clauses cannot
    ''' target them. Any handler for their events has to be attached with AddHandler.
    ''' </summary>
    Private DateTimeInputFrom As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Private DateTimeInputTo As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Private KeyWordSearchList As CheckedListBox
    Public m_Kontact As cls_Contact
    Public ProgressBar As DevComponents.DotNetBar.ProgressBarItem

#Region "Save Filter"


#End Region
#Region "Global"
    Private myButton As DevComponents.DotNetBar.ButtonItem

#Region "Column Sorting"

    ''' <summary>
    ''' This value is stored separately from the public Category_Index field declared below. Setting
    ''' one of them leaves the other unchanged.
    ''' </summary>
    Private m_CategoryIndex As Integer
    Private m_SortOrder As ColumnSorting

#End Region

#End Region

    Public Category_Index As Integer

    ''' <summary>
    ''' Friend makes these items reachable from any code in the same assembly. WithEvents lets
    ''' Handles clauses in the class bind to each item, and reassigning a field moves those handlers
    ''' onto the new item.
    ''' </summary>
    Friend WithEvents ItemContainer2 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents ItemContainer4 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents ItemContainer5 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents ItemContainer14 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents rbtn_filter_rating_reset As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_filter_ShowSelected As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_filter_HideSelected As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_filter_UnselectAll As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_selectbydates_main As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ItemContainer8 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents LabelItem_fromdate As DevComponents.DotNetBar.LabelItem
    Friend WithEvents ControlContainerItem1 As DevComponents.DotNetBar.ControlContainerItem
    Friend WithEvents LabelItem2 As DevComponents.DotNetBar.LabelItem
    Friend WithEvents ControlContainerItem2 As DevComponents.DotNetBar.ControlContainerItem
    Friend WithEvents LabelItem10 As DevComponents.DotNetBar.LabelItem
    Friend WithEvents ItemContainer10 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents rdo_SleectByCreated As DevComponents.DotNetBar.CheckBoxItem
    Friend WithEvents rdo_SelectByModified As DevComponents.DotNetBar.CheckBoxItem
    Friend WithEvents ItemContainer16 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents rbtn_select_bydates As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_filter_keywords_reset As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents LabelItem8 As DevComponents.DotNetBar.LabelItem
    Friend WithEvents rbtn_Display_HideProgress100 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents LabelItem11 As DevComponents.DotNetBar.LabelItem
    Friend WithEvents rbtn_Display_ShowProgress100 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Display_HideProgress0 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ItemContainer13 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents rbtn_Display_ShowProgress As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents RibbonBarShortcuts As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents GalleryContainerShortcuts As DevComponents.DotNetBar.GalleryContainer
    Friend WithEvents rbtn_Shortcut_Next_ThisWeek As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Shortcut_Next_Mont As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Shortcut_Next_Today As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Shortcut_Next_Overdue As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Shortcut_Reset As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Shortcut_Recent As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Action_CopyText_All As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Action_CopyText_Name As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Action_CopyText_NamePhone As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Action_CopyText_Email As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Action_CopyText_Mail As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents CommandCopy2Clipboard As DevComponents.DotNetBar.Command
    Friend WithEvents ButtonItem1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Action_CopyText_All1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Action_CopyText_Name1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Action_CopyText_NamePhone1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Action_CopyText_Email1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Action_CopyText_Mail1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents cbtn_Listview_SetNextDate As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ItemContainer15 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents MonthCalendarItem1 As DevComponents.Editors.DateTimeAdv.MonthCalendarItem
    Friend WithEvents rbtn_Action_SetNextDate As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ItemContainer17 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents MonthCalendarItem2 As DevComponents.Editors.DateTimeAdv.MonthCalendarItem
    Friend WithEvents rbtn_Columns_Autosize1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_ShortCutFontSmaller As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_ShortCutFontLarger As DevComponents.DotNetBar.ButtonItem

    ''' <summary>
    ''' Holds two DotNetBar markup line breaks, so text joined with this constant shows a blank line
    ''' between the parts wherever it is rendered as markup. It is not a plain-text line ending.
    ''' </summary>
    Private Const NewLine As String = "<br/><br/>"

    ''' <summary>
    ''' Components added to this container are disposed when the container is disposed. It stays
    ''' Nothing until something creates it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' These items follow the same WithEvents binding as the items above. Their position after the
    ''' constant does not change when the fields are assigned.
    ''' </summary>
    Friend WithEvents RibbonBar_Contacts As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents ItemContainer3 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents rbtn_Action_New As DevComponents.DotNetBar.ButtonItem

End Class

End Namespace
