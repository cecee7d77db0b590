' Declares the state of a Windows Forms user control that implements interface_Item_Control. It
' holds the events the control can raise to its host, the ribbon, context-menu, filter,
' date-picker and gallery items kept as fields, and a few private values for grouping, sorting and
' alerts. Most items are WithEvents fields, so methods with matching Handles clauses bind to
' whatever instance each field holds. No behaviour is declared here, only the members that event
' handlers and host code share.
Imports DevComponents.Editors
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.SuperGrid
Imports DevComponents.Editors.DateTimeAdv
Imports System.ComponentModel

Namespace MinoNix
Partial Public Class control_Pipeline_Display
    Inherits UserControl
    Implements interface_Item_Control

    ''' <summary>
    ''' An array of Hashtable references. It is Nothing until an array is assigned, so indexing it
    ''' before then throws a NullReferenceException.
    ''' </summary>
    Private groupTables As System.Collections.Hashtable()

    ''' <summary>
    ''' A single balloon reference shared by the whole control. Like every object field here, it
    ''' starts as Nothing.
    ''' </summary>
    Private m_AlertBallon As DevComponents.DotNetBar.Balloon

    ''' <summary>
    ''' Each event is typed by its own delegate, so handlers must match that delegate's signature.
    ''' RaiseEvent with no subscribers does nothing, so the control works without a host listening.
    ''' </summary>
    Public Event PipelineOpened As PipelineOpenedEventHandler
    Public Event PipelineClosed As PipelineClosedEventHandler
    Public Event ItemClicked As ItemClickedEventHandler
    Public Event ListRefreshed As ListRefreshedEventHandler
    Public Event FilterChanged As FilterChangedEventHandler
    Public Event FontSizeChanged As FontSizeChangedEventHandler
    Public Event Appointment_Changed As Appointment_ChangedEventHandler
    Public Event Appointment_New As Appointment_NewEventHandler
    Public Event OpenLink As OpenLinkEventHandler
    Public Event LockFailure As LockFailureEventHandler

    ''' <summary>
    ''' These two inputs are not declared WithEvents, so Handles clauses cannot bind to them.
    ''' Handlers must be attached with AddHandler on whatever instance is assigned.
    ''' </summary>
    Private DateTimeInputFrom As DateTimeInput
    Private DateTimeInputTo As DateTimeInput

    ''' <summary>
    ''' A public string that any caller can read or overwrite. It is Nothing until set, so callers
    ''' should allow for a null message.
    ''' </summary>
    Public ArchiveResultsMessage As String

    ''' <summary>
    ''' A public, writable reference to the current cls_Opportunity. The host or the control itself
    ''' may replace it at any time.
    ''' </summary>
    Public m_Opp As cls_Opportunity

    ''' <summary>
    ''' Exposed publicly so outside code can drive or inspect this progress item. It starts as
    ''' Nothing.
    ''' </summary>
    Public ProgressBar As DevComponents.DotNetBar.ProgressBarItem

    ''' <summary>
    ''' A private button reference without WithEvents, so its clicks are not wired through Handles
    ''' clauses.
    ''' </summary>
    Private myButton As DevComponents.DotNetBar.ButtonItem

    ''' <summary>
    ''' A private integer that defaults to 0.
    ''' </summary>
    Private m_CategoryIndex As Integer

    Private m_SortOrder As ColumnSorting

#Region "Controls"

    ''' <summary>
    ''' A separate public integer, also 0 by default. Writing it does not change m_CategoryIndex and
    ''' writing m_CategoryIndex does not change it, so code that relies on one must keep the other
    ''' in step itself.
    ''' </summary>
    Public Category_Index As Integer


    ''' <summary>
    ''' Because these are WithEvents fields, assigning a new instance detaches Handles-bound
    ''' handlers from the old item and attaches them to the new one. Setting a field to Nothing
    ''' stops those handlers from firing.
    ''' </summary>
    Friend WithEvents ItemContainer1 As ItemContainer
    Friend WithEvents ProgressBarX1 As DevComponents.DotNetBar.Controls.ProgressBarX
    Public WithEvents RibbonBar1 As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents rbtn_File As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_File_New As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_File_Open1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_File_Save As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_File_SaveAs As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_File_MergeDeals As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_File_ExportDeals As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_File_Wheelhouse As DevComponents.DotNetBar.ButtonItem

    Friend WithEvents rbtn_File_Wheelhouse_Open As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_File_Wheelhouse_Save As DevComponents.DotNetBar.ButtonItem

    Friend WithEvents LabelItem2 As DevComponents.DotNetBar.LabelItem
    Friend WithEvents LabelItem4 As DevComponents.DotNetBar.LabelItem
    Friend WithEvents LabelItem5 As DevComponents.DotNetBar.LabelItem
    Friend WithEvents LabelItem3 As DevComponents.DotNetBar.LabelItem
    Friend WithEvents ItemContainer11 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents LabelItem6 As DevComponents.DotNetBar.LabelItem
    Friend WithEvents LabelItem7 As DevComponents.DotNetBar.LabelItem
    Friend WithEvents images_Columns As System.Windows.Forms.ImageList
    Friend WithEvents Panel_Information As DevComponents.DotNetBar.ExpandablePanel
    Friend WithEvents rbtn_Pipeline_OpenShared As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_FilterDropdown As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents RibbonBar_Clipboard As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents rbtn_Action_Paste1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ItemContainer15 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents rbtn_Action_Cut1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Action_Copy1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_filter_showselected As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents txt_search_text As DevComponents.DotNetBar.TextBoxItem
    Friend WithEvents ItemContainer4 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents rbtn_select_hideselected As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_SelectByProgress As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents SliderItemFrom As DevComponents.DotNetBar.SliderItem
    Friend WithEvents SliderItemTo As DevComponents.DotNetBar.SliderItem
    Friend WithEvents ItemContainer_progressButtons As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents rbtn_Progress_Select As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Progress_reset As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_SelectByRating As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ItemContainer2 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents Rating_Select_From As DevComponents.DotNetBar.RatingItem
    Friend WithEvents Rating_Select_To As DevComponents.DotNetBar.RatingItem
    Friend WithEvents ItemContainer10 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents rbtn_Rating_Select As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_filter_rating_reset As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_selectbydates_main As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_select_bydates As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ControlContainerItem1 As DevComponents.DotNetBar.ControlContainerItem
    Friend WithEvents ItemContainer12 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents LabelItem8 As DevComponents.DotNetBar.LabelItem
    Friend WithEvents LabelItem9 As DevComponents.DotNetBar.LabelItem
    Friend WithEvents ControlContainerItem2 As DevComponents.DotNetBar.ControlContainerItem
    Friend WithEvents ItemContainer14 As DevComponents.DotNetBar.ItemContainer
    ''' <summary>
    ''' Although these three fields are named like radio buttons, each is a CheckBoxItem.
    ''' </summary>
    Friend WithEvents rdo_SleectByCreated As DevComponents.DotNetBar.CheckBoxItem
    Friend WithEvents rdo_SelectByModified As DevComponents.DotNetBar.CheckBoxItem
    Friend WithEvents rdo_SelectByExpected As DevComponents.DotNetBar.CheckBoxItem
    Friend WithEvents ItemContainer16 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents rbtn_SelectAll_Select As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_select_unselect_all As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents LabelItem1 As DevComponents.DotNetBar.LabelItem
    Friend WithEvents cbtn_Listview_Unselect_all As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents RibbonBarShortcuts As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents cbtn_Listview_SetDueDate As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ItemContainer5 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents MonthCalendarItem1 As DevComponents.Editors.DateTimeAdv.MonthCalendarItem
    Friend WithEvents cbtn_Listview_SetNextDate As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ItemContainer6 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents MonthCalendarItem2 As DevComponents.Editors.DateTimeAdv.MonthCalendarItem
    Friend WithEvents GalleryContainer1 As DevComponents.DotNetBar.GalleryContainer
    Friend WithEvents rbtn_Shortcut_MostRecent As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Shortcut_ThisWeek As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Shortcut_ThisMonth As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Shortcut_Overdue As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Shortcut_BigDeals As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Shortcut_ViewWonDeals As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Shortcut_ViewLostDeals As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Shortcut_Reset As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_ActionSetNextDate As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ItemContainer7 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents MonthCalendarItem3 As DevComponents.Editors.DateTimeAdv.MonthCalendarItem
    Friend WithEvents rbtn_ActionSetExpectedDate As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ItemContainer9 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents MonthCalendarItem4 As DevComponents.Editors.DateTimeAdv.MonthCalendarItem
    Friend WithEvents rbtn_Columns_Autosize1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_ShortCutFontSmaller As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_ShortCutFontLarger As DevComponents.DotNetBar.ButtonItem

#End Region

#Region "Constants"
    ''' <summary>
    ''' A markup line-break tag rather than a CR/LF pair. Text joined with it breaks lines only
    ''' where the target renders DotNetBar text markup, and plain-text targets show the tags
    ''' literally.
    ''' </summary>
    Private Const NewLine As String = "<br></br>"
#End Region

#Region "Variables"

    ''' <summary>
    ''' An IContainer that components can be added to so they are disposed together. It is Nothing
    ''' by default.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    Friend WithEvents RibbonBar_Deals As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents ItemContainer3 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents rbtn_Action_New As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Action_Edit As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Action_Delete As DevComponents.DotNetBar.ButtonItem
    ''' <summary>
    ''' These dialog instances are fields rather than locals, so properties such as FileName persist
    ''' between uses within one control instance.
    ''' </summary>
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    ''' <summary>
    ''' A context menu bar, with the list-view command buttons declared below it.
    ''' </summary>
    Friend WithEvents ContextMenuBar1 As DevComponents.DotNetBar.ContextMenuBar
    Friend WithEvents rbtn_Context_Menu As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents cbtn_Listview_Edit As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents cbtn_Listview_New As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents cbtn_Listview_Delete As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents cbtn_Listview_SelectAll As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents cbtn_Listview_HideSelected As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents cbtn_Listview_ShowSelected As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents cbtn_Listview_ShowAll As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents CheckBoxItem1 As DevComponents.DotNetBar.CheckBoxItem
    Friend WithEvents CheckBoxItem2 As DevComponents.DotNetBar.CheckBoxItem
    Friend WithEvents CheckBoxItem3 As DevComponents.DotNetBar.CheckBoxItem
    Friend WithEvents CheckBoxItem4 As DevComponents.DotNetBar.CheckBoxItem
    Friend WithEvents RibbonBar_Filter_Dates As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents CheckBoxItem5 As DevComponents.DotNetBar.CheckBoxItem
    Friend WithEvents CheckBoxItem6 As DevComponents.DotNetBar.CheckBoxItem
    Friend WithEvents CheckBoxItem7 As DevComponents.DotNetBar.CheckBoxItem
    Friend WithEvents Weeks As DevComponents.DotNetBar.GalleryGroup
    ''' <summary>
    ''' Inside this class, an unqualified Month resolves to this GalleryGroup field and not to the
    ''' Visual Basic Month date function. Date code here must use a qualified call such as
    ''' DateAndTime.Month.
    ''' </summary>
    Friend WithEvents Month As DevComponents.DotNetBar.GalleryGroup
    Friend WithEvents Quarter As DevComponents.DotNetBar.GalleryGroup
    Friend WithEvents Other As DevComponents.DotNetBar.GalleryGroup
    ''' <summary>
    ''' A single SuperTooltip component that can supply rich tooltips for several items on this
    ''' control.
    ''' </summary>
    Friend WithEvents SuperTooltip1 As DevComponents.DotNetBar.SuperTooltip
    ''' <summary>
    ''' A container field for the text-filter items, declared WithEvents like the other ribbon
    ''' items.
    ''' </summary>
    Friend WithEvents ItemContainer_Filter_Text As DevComponents.DotNetBar.ItemContainer

#End Region

End Class
End Namespace
