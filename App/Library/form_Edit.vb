' Declares the controls and components of a record-editing form built on DotNetBar's Office 2007
' form base. Dock sites and bars frame the window, and dock container items each carry a panel.
' Those panels hold the link list, labels, meters, multi-field editors and appointment list that
' show a record's data. Every field except components is declared WithEvents, so a handler written
' with a Handles clause on one of these names is attached to whatever object that field currently
' holds. Public fields can be read and replaced from outside the assembly, while Friend fields
' stay within it.
Namespace MinoNix
Partial Public Class form_Edit
    Inherits DevComponents.DotNetBar.Office2007Form


    ''' <summary>
    ''' Assigning a new object to any WithEvents field, such as this one, detaches Handles-clause
    ''' handlers from the old object and attaches them to the new one, so swapping a control at run
    ''' time keeps its event wiring without manual AddHandler calls.
    ''' </summary>
    Friend WithEvents DockSite5 As DevComponents.DotNetBar.DockSite
    Friend WithEvents DockSite6 As DevComponents.DotNetBar.DockSite
    Friend WithEvents DockSite7 As DevComponents.DotNetBar.DockSite
    Friend WithEvents DockSite8 As DevComponents.DotNetBar.DockSite
    Friend WithEvents PanelDockContainer2 As DevComponents.DotNetBar.PanelDockContainer
    Friend WithEvents PanelDockContainer3 As DevComponents.DotNetBar.PanelDockContainer
    Friend WithEvents PanelDockContainer5 As DevComponents.DotNetBar.PanelDockContainer
    Friend WithEvents PanelDockContainer1 As DevComponents.DotNetBar.PanelDockContainer
    Friend WithEvents DockSite9 As DevComponents.DotNetBar.DockSite
    Friend WithEvents PanelDockContainer4 As DevComponents.DotNetBar.PanelDockContainer
    Friend WithEvents PanelDockContainer6 As DevComponents.DotNetBar.PanelDockContainer
    Friend WithEvents PanelDockContainer7 As DevComponents.DotNetBar.PanelDockContainer
    Friend WithEvents DockContainerItem8 As DevComponents.DotNetBar.DockContainerItem
    Friend WithEvents PanelDockContainer8 As DevComponents.DotNetBar.PanelDockContainer
    Friend WithEvents DockContainerItem9 As DevComponents.DotNetBar.DockContainerItem
    Friend WithEvents PanelDockContainer9 As DevComponents.DotNetBar.PanelDockContainer
    Friend WithEvents Bar_Bottom As DevComponents.DotNetBar.Bar
    Friend WithEvents Bar_Top As DevComponents.DotNetBar.Bar
    ''' <summary>
    ''' SuperTooltip is a component rather than a control, so it draws nothing on the form by itself
    ''' and only shows rich tooltips for the items and controls it has been assigned to.
    ''' </summary>
    Friend WithEvents SuperTooltip1 As DevComponents.DotNetBar.SuperTooltip
    Public WithEvents CheckedListBox20 As System.Windows.Forms.CheckedListBox
    ''' <summary>
    ''' The four ColumnHeader fields below appear as columns only after they are added to this
    ''' ListView's Columns collection, and their text shows only when the view is set to Details.
    ''' </summary>
    Public WithEvents list_Links As System.Windows.Forms.ListView
    Public WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Public WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Public WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Public WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Public WithEvents Bar4 As DevComponents.DotNetBar.Bar
    Public WithEvents btn_Link_GoTo As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents DockContainerItem10 As DevComponents.DotNetBar.DockContainerItem
    Friend WithEvents PanelDockContainer10 As DevComponents.DotNetBar.PanelDockContainer
    Public WithEvents meterRating As clsMeter
    Friend WithEvents DockContainerItem11 As DevComponents.DotNetBar.DockContainerItem
    Friend WithEvents PanelDockContainer11 As DevComponents.DotNetBar.PanelDockContainer
    Public WithEvents meterOurSales As clsMeter
    Public WithEvents meterOurSolution As clsMeter
    Public WithEvents meterCompetitiveSales As clsMeter
    Public WithEvents meterCompetiveSolution As clsMeter
    ''' <summary>
    ''' An ErrorProvider marks a control with an icon and tooltip message through SetError. It does
    ''' not block input or focus changes itself, so any refusal to save must come from code that
    ''' checks the entered values.
    ''' </summary>
    Friend WithEvents Validator As System.Windows.Forms.ErrorProvider
    Friend WithEvents DockContainerItem_Group1 As DevComponents.DotNetBar.DockContainerItem
    Friend WithEvents DockContainerItem_Group2 As DevComponents.DotNetBar.DockContainerItem
    Friend WithEvents DockContainerItem_Group3 As DevComponents.DotNetBar.DockContainerItem
    Friend WithEvents DockContainerItem_Group4 As DevComponents.DotNetBar.DockContainerItem
    Friend WithEvents DockContainerItem_Journal As DevComponents.DotNetBar.DockContainerItem
    Friend WithEvents DockContainerItem_Journal1 As DevComponents.DotNetBar.DockContainerItem
    Friend WithEvents DockContainerItem_Journal2 As DevComponents.DotNetBar.DockContainerItem
    Friend WithEvents DockContainerItem_Properties As DevComponents.DotNetBar.DockContainerItem
    Friend WithEvents PanelDockContainer12 As DevComponents.DotNetBar.PanelDockContainer

    Public WithEvents lblExpectedDate As System.Windows.Forms.Label
    Public WithEvents Label20 As System.Windows.Forms.Label
    Public WithEvents lblSalesCycle As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Label14 As System.Windows.Forms.Label
    Public WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents lblClosedDate As System.Windows.Forms.Label
    Public WithEvents lblWeightedRevenue As System.Windows.Forms.Label
    Public WithEvents Label12 As System.Windows.Forms.Label
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents lblBOD As System.Windows.Forms.Label
    Public WithEvents lblProbability As System.Windows.Forms.Label
    Public WithEvents lblLastModified As System.Windows.Forms.Label
    Public WithEvents Label18 As System.Windows.Forms.Label
    Public WithEvents Label25 As System.Windows.Forms.Label
    Public WithEvents lblFYMonth As System.Windows.Forms.Label
    Public WithEvents Label23 As System.Windows.Forms.Label
    Public WithEvents lblFYDay As System.Windows.Forms.Label
    Public WithEvents Label21 As System.Windows.Forms.Label
    Public WithEvents lblFYQuarter As System.Windows.Forms.Label
    Friend WithEvents Bar_Menu As DevComponents.DotNetBar.Bar
    Friend WithEvents MultiField1 As multiField
    Friend WithEvents MultiField2 As multiField
    Friend WithEvents MultiField3 As multiField
    Friend WithEvents MultiField4 As multiField
    Friend WithEvents MultiField5 As multiField
    ''' <summary>
    ''' components is the only field not declared WithEvents, so no Handles clause can bind to it.
    ''' Components added to this IContainer are disposed together with it when the container is
    ''' disposed.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    Friend WithEvents DockSite1 As DevComponents.DotNetBar.DockSite
    Friend WithEvents DockSite2 As DevComponents.DotNetBar.DockSite
    Friend WithEvents DockSite3 As DevComponents.DotNetBar.DockSite
    Friend WithEvents DockSite4 As DevComponents.DotNetBar.DockSite
    Friend WithEvents PanelDockContainer13 As DevComponents.DotNetBar.PanelDockContainer
    Friend WithEvents DockContainerItem_Appointments As DevComponents.DotNetBar.DockContainerItem
    Friend WithEvents Control_Appointment_List As control_Appointment_List
End Class
End Namespace
