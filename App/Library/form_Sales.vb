' Declares the fields and events of a ribbon window built on the DotNetBar Office2007RibbonForm
' base. The fields cover the ribbon tabs and bars, the start-button menu, a TabControl with its
' panels, expandable panels, splitters, and custom controls for the calendar, deal pipeline,
' forecast, calling, contacts, tasks and a browser. The class is Partial, so every part of
' form_Sales shares these fields and events. Because most fields are WithEvents, any part of the
' class can attach handlers to them with Handles clauses.
Imports DevComponents.DotNetBar
Imports System.Drawing.Drawing2D
Imports System.Web.Services
Imports System.Management
Imports System.Security.Cryptography

Namespace MinoNix
Partial Public Class form_Sales
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

#Region "Declarations"

    ''' <summary>
    ''' Private, so only code inside form_Sales can reach it. It holds Nothing until some part of
    ''' the class assigns an opportunity, so readers must allow for that.
    ''' </summary>
    Private m_Current_Opp As cls_Opportunity

    ''' <summary>
    ''' Outside code subscribes to these with AddHandler on a form_Sales instance. Each signature
    ''' comes from its named delegate type. A RaiseEvent with no subscribers does nothing, so
    ''' raising one is harmless when nobody listens.
    ''' </summary>
    Public Event Opportunity_Changed As Opportunity_ChangedEventHandler
    Public Event Opportunity_Deleted As Opportunity_DeletedEventHandler
    Public Event Opportunity_Added As Opportunity_AddedEventHandler
    Public Event Appointment_Added As Appointment_AddedEventHandler

    ''' <summary>
    ''' Unlike its neighbours, this event's name has no verb suffix. Subscribers attach to it in the
    ''' same way, through its WordManagerEventHandler delegate.
    ''' </summary>
    Public Event WordManager As WordManagerEventHandler

    ''' <summary>
    ''' A public field rather than a property, so callers read and overwrite it directly with no
    ''' notification. It starts as Nothing, not an empty string, so callers must check for Nothing
    ''' before using it.
    ''' </summary>
    Public ErrorMessage As String

#End Region

#Region "Public Controls"

    ''' <summary>
    ''' Private WithEvents field. When the field is given a new button, Visual Basic moves any
    ''' Handles-based handlers from the old object to the new one. Assigning Nothing detaches them.
    ''' </summary>
    Private WithEvents m_Button As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Control_Calendar1 As control_Calendar

#End Region

#Region "Deals Workflow"

    ''' <summary>
    ''' As a WithEvents field, the pipeline display can have its events handled with Handles
    ''' pipeline_Deals.&lt;event&gt; anywhere in the class.
    ''' </summary>
    Friend WithEvents pipeline_Deals As control_Pipeline_Display

#End Region

#Region "Deals Control Panels"

    Friend WithEvents SuperTooltip1 As DevComponents.DotNetBar.SuperTooltip
    Friend WithEvents Control_Appointment_List_Dashboard As control_Appointment_List
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents ExpandablePanel_Deals As DevComponents.DotNetBar.ExpandablePanel
    ''' <summary>
    ''' Declared like the other expandable panels in this region. Any handler for it must use this
    ''' exact field name.
    ''' </summary>
    Friend WithEvents ExpandablePanel_deleteme As DevComponents.DotNetBar.ExpandablePanel
    Friend WithEvents ExpandablePanel_Tasks As DevComponents.DotNetBar.ExpandablePanel
    Friend WithEvents Control_Forecast1 As control_Forecast
    Friend WithEvents Control_Category_Radar1 As control_Deal_Radar
    Friend WithEvents rbtn_Deals_Email As DevComponents.DotNetBar.ButtonItem

#End Region

    Friend WithEvents ExpandablePanel_AppointmentList As DevComponents.DotNetBar.ExpandablePanel
    Friend WithEvents ExpandablePanel_Forecast As DevComponents.DotNetBar.ExpandablePanel
    Friend WithEvents Control_Browser1 As control_Browser
    Friend WithEvents rbtn_Deals_Letter As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents LabelItem1 As DevComponents.DotNetBar.LabelItem
    Friend WithEvents rbtn_Help_QuickStart As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents LabelItem2 As DevComponents.DotNetBar.LabelItem
    Friend WithEvents RibbonBar_Home_Options As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents rbtn_Home_Options As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Control_Task_Display1 As control_Task_Display
    Friend WithEvents RibbonBar_Deals_Appt_Tasks As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents rbtn_Deals_Task_New As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ItemContainer2 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents rbtn_Deals_Task_Call As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Deals_Task_Email As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Deals_Task_Document As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Deals_Appointment_Item_New As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Deals_Calls As DevComponents.DotNetBar.ButtonItem

    ''' <summary>
    ''' Dim at class level gives Private access. The flag starts False until some code in the class
    ''' sets it.
    ''' </summary>
    Dim Loading As Boolean
    Friend WithEvents RibbonPanel3 As DevComponents.DotNetBar.RibbonPanel
    Friend WithEvents RibbonTabItem_Contacts As DevComponents.DotNetBar.RibbonTabItem
    Friend WithEvents TabControlPanel3 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabItem_Contacts As DevComponents.DotNetBar.TabItem
    Friend WithEvents RibbonPanel4 As DevComponents.DotNetBar.RibbonPanel
    Friend WithEvents RibbonTabItem_Calling As DevComponents.DotNetBar.RibbonTabItem
    Friend WithEvents TabControlPanel6 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents Control_Calling1 As control_Calling
    Friend WithEvents TabItem_Calling As DevComponents.DotNetBar.TabItem
    Friend WithEvents RibbonPanel5 As DevComponents.DotNetBar.RibbonPanel
    Friend WithEvents RibbonTabItem_Prospecting As DevComponents.DotNetBar.RibbonTabItem
    Friend WithEvents RibbonBar_Mailing_Records As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents ItemContainer_Mailing_DataRecords As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents ItemContainer10 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents txt_Calls_Records_RecordNumber As DevComponents.DotNetBar.TextBoxItem
    Friend WithEvents lbl_Calling_DataRecords_Count As DevComponents.DotNetBar.LabelItem
    Friend WithEvents ItemContainer_Mailing_DataRecords1 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents rbtn_Calls_DataRecords_First As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Calls_DataRecords_Back As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Calls_DataRecords_Next As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Calls_DataRecords_Last As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents RibbonBar_Calling_Campaign As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents rbtn_Calling_CampaignEditor As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ExpandableSplitter1 As DevComponents.DotNetBar.ExpandableSplitter
    Friend WithEvents ExpandableSplitter2 As DevComponents.DotNetBar.ExpandableSplitter
    Friend WithEvents rbtn_Style_OfficeVistaGlass As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Control_Contact_Display1 As control_Contact_Display

    ''' <summary>
    ''' An array of Hashtable declared without a size, so it is Nothing until it is assigned or
    ''' ReDim'd. Indexing it before then throws a NullReferenceException.
    ''' </summary>
    Private groupTables() As Hashtable

#Region " Project Variables "

#Region " Variables for Windows Form Designer "

    ''' <summary>
    ''' Holds components through the IContainer interface. Only code in this class can reach it,
    ''' because it is Private.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The top-level ribbon. The RibbonPanel and RibbonTabItem fields below are its tab pages and
    ''' their tab headers.
    ''' </summary>
    Friend WithEvents RibbonControl_Main As DevComponents.DotNetBar.RibbonControl

    Friend WithEvents RibbonPanel_Dashboard As DevComponents.DotNetBar.RibbonPanel
    Friend WithEvents RibbonPanel_Community As DevComponents.DotNetBar.RibbonPanel
    Friend WithEvents RibbonTabItem_Home As DevComponents.DotNetBar.RibbonTabItem
    Friend WithEvents RibbonTabItem_Community As DevComponents.DotNetBar.RibbonTabItem
    ''' <summary>
    ''' The start button and the nested ItemContainer fields that follow make up the drop-down menu
    ''' behind it. The rbtn_Start_* buttons are the menu's commands.
    ''' </summary>
    Friend WithEvents Office2007StartButton1 As DevComponents.DotNetBar.Office2007StartButton
    Friend WithEvents ItemContainer_Start As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents ItemContainer_Start_Interior As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents ItemContainer3 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents rbtn_Start_New As DevComponents.DotNetBar.ButtonItem
    ''' <summary>
    ''' rbtn_Start_Open1 and rbtn_Start_Open are two separate ButtonItem fields. A Handles clause
    ''' binds to only the one it names.
    ''' </summary>
    Friend WithEvents rbtn_Start_Open1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Start_Save As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Start_Close As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ItemContainer5 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents rbtn_Start_Options As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Start_Exit As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Start_Open As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents RibbonPanel1 As DevComponents.DotNetBar.RibbonPanel
    Friend WithEvents RibbonPanel2 As DevComponents.DotNetBar.RibbonPanel
    Friend WithEvents RibbonTabItemGroup1 As DevComponents.DotNetBar.RibbonTabItemGroup
    ''' <summary>
    ''' A text box hosted inside the ribbon. Its typed text is read through this TextBoxItem rather
    ''' than a standard TextBox.
    ''' </summary>
    Friend WithEvents txt_KeywordSearch As DevComponents.DotNetBar.TextBoxItem
    Friend WithEvents rbtn_Help As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Help_Screencast As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Help_UsersGuide As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Help_IndexNoKeyword As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Style As DevComponents.DotNetBar.ButtonItem
    ''' <summary>
    ''' A ColorPickerDropDown, unlike the plain ButtonItem entries around it. Its events carry a
    ''' colour choice rather than a plain click.
    ''' </summary>
    Friend WithEvents buttonStyleCustom As DevComponents.DotNetBar.ColorPickerDropDown
#End Region

    ''' <summary>
    ''' The main tab strip. Each TabItem field pairs by name with a TabControlPanel field that holds
    ''' that tab's content, for example TabItem_Home and TabControlPanel1.
    ''' </summary>
    Friend WithEvents TabControl1 As DevComponents.DotNetBar.TabControl
    Friend WithEvents TabItem_Home As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel1 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabControlPanel4 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabItem_Calendar As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabItem_Deals As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel5 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents RibbonTabItem_Deals As DevComponents.DotNetBar.RibbonTabItem
    Friend WithEvents RibbonTabItem_Calendar As DevComponents.DotNetBar.RibbonTabItem
    Friend WithEvents TabItem_Community As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel2 As DevComponents.DotNetBar.TabControlPanel

#End Region

    ''' <summary>
    ''' Class-level Dim, so Private. It starts False.
    ''' </summary>
    Dim m_ColorSelected As Boolean
    ''' <summary>
    ''' An enum field starts at the enum's zero value until assigned. Code that reads it early gets
    ''' that default scheme rather than Nothing.
    ''' </summary>
    Private m_BaseColorScheme As DevComponents.DotNetBar.Rendering.eOffice2007ColorScheme

End Class
End Namespace
