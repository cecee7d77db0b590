' Declares the controls and private state of a Windows Forms user control for working one call at
' a time. The parts are contact fields, script and journal text boxes, search browser tabs,
' email-verification and do-not-call panels, autodial options, rating and progress items, and a
' call timer. Every control is a Friend WithEvents field, so Handles clauses in other partial
' parts of control_Calling bind to whatever instance the field holds. The public template,
' pipeline, campaign and log references start as Nothing until a caller assigns them. The declared
' events let the control notify its host.
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls

Imports System.Threading

Imports System.Drawing.Text
Imports System.IO.Ports
Imports System.Runtime.InteropServices


Namespace Library
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class control_Calling
    Inherits System.Windows.Forms.UserControl

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' This panel and the other WithEvents fields are backed by properties. Assigning a new
    ''' instance detaches every Handles-bound handler from the old object and attaches it to the new
    ''' one. Setting one to Nothing silences its handlers.
    ''' </summary>
    Friend WithEvents PanelEx_Background As DevComponents.DotNetBar.PanelEx
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents TabControl_Script As DevComponents.DotNetBar.TabControl
    Friend WithEvents TabControlPanel4 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabItem_Journal2 As DevComponents.DotNetBar.TabItem
    ''' <summary>
    ''' One SuperTooltip component can serve many DotNetBar items. Each item's tooltip text is
    ''' registered on this component rather than stored on the item.
    ''' </summary>
    Friend WithEvents SuperTooltip1 As DevComponents.DotNetBar.SuperTooltip
    Friend WithEvents LabelItem_Call As DevComponents.DotNetBar.LabelItem
    Friend WithEvents LabelItem2 As DevComponents.DotNetBar.LabelItem
    Friend WithEvents LabelItem3 As DevComponents.DotNetBar.LabelItem
    Friend WithEvents ButtonItem6 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem7 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem8 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem10 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem9 As DevComponents.DotNetBar.ButtonItem
    ''' <summary>
    ''' A System.Windows.Forms.Timer raises Tick through the UI message loop on the thread that owns
    ''' the control. A Tick handler can therefore update labels and text boxes without Invoke, but a
    ''' long handler blocks the form while it runs. Its Interval is in milliseconds.
    ''' </summary>
    Friend WithEvents Call_Timer As System.Windows.Forms.Timer
    ''' <summary>
    ''' These column fields are typed DataGridViewTextBoxColumn, so each displays its bound value as
    ''' text whatever the underlying column type is.
    ''' </summary>
    Friend WithEvents OperatorIDDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OperatorNameDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StatusDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ResultsDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RatingDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StartAfterDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TaskStartedDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TaskEndedDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TaskCompletedDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MessageIDDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MessageNameDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CommentsDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' A BindingSource keeps a current position over its data source. Controls bound through the
    ''' same instance stay on the same row, and changing Position moves all of them together.
    ''' </summary>
    Friend WithEvents TasksBindingSource As System.Windows.Forms.BindingSource
    ''' <summary>
    ''' This dataset instance belongs to the designer's component set. It is a separate field from
    ''' the public Log field below, and the two refer to the same object only if code assigns one to
    ''' the other.
    ''' </summary>
    Friend WithEvents Dataset_Campaign As Library.dataset_Campaign
    Friend WithEvents chk_Completed As DevComponents.DotNetBar.CheckBoxItem
    ''' <summary>
    ''' The ribbon bars group the call's buttons and items. The merge container below holds them as
    ''' a unit separate from the control's own panels.
    ''' </summary>
    Friend WithEvents RibbonBar_CallInfo As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents RibbonBarMergeContainer1 As DevComponents.DotNetBar.RibbonBarMergeContainer
    Friend WithEvents RibbonBar1 As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents ItemContainer1 As DevComponents.DotNetBar.ItemContainer
    ''' <summary>
    ''' The start and duration items are plain text boxes. Any time shown in them is a string and
    ''' must be formatted on write and parsed on read; the DateTime fields below hold the typed
    ''' values.
    ''' </summary>
    Friend WithEvents txt_Call_Start As DevComponents.DotNetBar.TextBoxItem
    Friend WithEvents txt_Call_Duration As DevComponents.DotNetBar.TextBoxItem
    Friend WithEvents RibbonBar2 As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents ItemContainer2 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents LabelItem_DialNameLast As DevComponents.DotNetBar.LabelItem
    Friend WithEvents LabelItem_DialNameFirst As DevComponents.DotNetBar.LabelItem
    ''' <summary>
    ''' A ControlContainerItem lets an ordinary WinForms control sit inside a DotNetBar item layout
    ''' such as a ribbon bar.
    ''' </summary>
    Friend WithEvents ControlContainerItem3 As DevComponents.DotNetBar.ControlContainerItem
    Friend WithEvents TabControlPanel3 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TextBox_Journal2 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TabItem_Journal3 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TextBox_Journal1 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents RibbonBar_Action As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents rbtn_Deals_Appointment_Item_New As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Deals_Task_New As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Deals_Task_Call As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Deals_Task_Email As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Deals_Task_Document As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ItemContainer4 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents rbtn_Action_Email As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Action_Document As DevComponents.DotNetBar.ButtonItem
    ''' <summary>
    ''' Despite its rbtn_ prefix, this field is an ItemContainer that holds buttons. rbtn_TimeStop
    ''' is the ButtonItem, and rbtn_Time_Start is a separate button field.
    ''' </summary>
    Friend WithEvents rbtn_TimeStart As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents rbtn_Time_Start As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_TimeStop As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents chk_Time_Auto As DevComponents.DotNetBar.CheckBoxItem
    Friend WithEvents TabControlPanel1 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Splitter2 As System.Windows.Forms.Splitter
    Friend WithEvents ExpandablePanel_Script2 As DevComponents.DotNetBar.ExpandablePanel
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents ExpandablePanel_Script3 As DevComponents.DotNetBar.ExpandablePanel
    Friend WithEvents TabItem_Script As DevComponents.DotNetBar.TabItem
    Friend WithEvents ExpandablePanel_Script1 As DevComponents.DotNetBar.ExpandablePanel
    Friend WithEvents TextBox_Script1 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TextBox_Script2 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TextBox_Script3 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents rbtn_Time_Reset As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ItemContainer3 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents rbtn_Save_Item As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Save_ItemDelete As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_AutoDial As DevComponents.DotNetBar.ButtonItem
    ''' <summary>
    ''' A ComboBoxItem embedded in the ribbon; its selected entry is read through the item's combo
    ''' box rather than a standalone ComboBox.
    ''' </summary>
    Friend WithEvents cbo_Dialer As DevComponents.DotNetBar.ComboBoxItem
    Friend WithEvents RibbonBar_Rating As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents ItemContainer5 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents LabelItem_Progress As DevComponents.DotNetBar.LabelItem
    ''' <summary>
    ''' A SliderItem reports an integer Value bounded by its Minimum and Maximum. A value outside
    ''' that range cannot be set without changing the bounds first.
    ''' </summary>
    Friend WithEvents SliderItem_Progress As DevComponents.DotNetBar.SliderItem
    Friend WithEvents TextBox_Journal As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TabControlPanel_Browser As DevComponents.DotNetBar.TabControlPanel
    ''' <summary>
    ''' The WinForms WebBrowser wraps an ActiveX browser, so it must be created and used on the
    ''' single-threaded apartment UI thread. It is the one browser field here, shared by the several
    ''' search tab items.
    ''' </summary>
    Friend WithEvents WebBrowser_Search As System.Windows.Forms.WebBrowser
    Friend WithEvents TabItem_GoogleCompany As DevComponents.DotNetBar.TabItem
    Friend WithEvents PanelEx_Search_Top As DevComponents.DotNetBar.PanelEx
    Friend WithEvents rbtn_Browser_Next As DevComponents.DotNetBar.ButtonX
    Friend WithEvents rbtn_Browser_Back As DevComponents.DotNetBar.ButtonX
    ''' <summary>
    ''' Area code, prefix and outside-line prefix are separate text items. Any dial string built
    ''' from them is a plain concatenation of their Text values in whatever order the dialing code
    ''' chooses.
    ''' </summary>
    Friend WithEvents TextBoxItem_AreaCode As DevComponents.DotNetBar.TextBoxItem
    Friend WithEvents TextBoxItem_Prefix As DevComponents.DotNetBar.TextBoxItem
    Friend WithEvents TextBoxItem_OutsideLine As DevComponents.DotNetBar.TextBoxItem
    Friend WithEvents TabControlPanel5 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabItem_GoogleContact As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel2 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabItem_GoogleMap As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel6 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabItem_YahooPeople As DevComponents.DotNetBar.TabItem
    Friend WithEvents ExpandablePanel_Journal As DevComponents.DotNetBar.ExpandablePanel
    Friend WithEvents ExpandablePanel_Address As DevComponents.DotNetBar.ExpandablePanel
    Friend WithEvents ExpandablePanel_Results As DevComponents.DotNetBar.ExpandablePanel
    Friend WithEvents txt_Call_Notes As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents ExpandablePanel_Contact As DevComponents.DotNetBar.ExpandablePanel
    Friend WithEvents TextBox_Phone As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TextBox_Role_Title As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TextBox_Company As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TextBox_Last As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TextBox_First As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents cbo_Salutation As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents Splitter_Results As System.Windows.Forms.Splitter
    Friend WithEvents LabelItem_DialByName As DevComponents.DotNetBar.LabelItem
    Friend WithEvents PanelEx_Phone As DevComponents.DotNetBar.PanelEx
    Friend WithEvents ListBox_Results As System.Windows.Forms.ListBox
    Friend WithEvents PanelEx_Journal As DevComponents.DotNetBar.PanelEx
    Friend WithEvents PanelEx_Results As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Splitter_ResultsDivider As System.Windows.Forms.Splitter
    Friend WithEvents TabControlPanel7 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents PanelEx_EmailVerification As DevComponents.DotNetBar.PanelEx
    Friend WithEvents TabItem_EmailVerification As DevComponents.DotNetBar.TabItem
    ''' <summary>
    ''' Credential entry for the verification service lives in ordinary TextBoxX fields. Their
    ''' contents are strings held in the control for as long as it is alive.
    ''' </summary>
    Friend WithEvents TextBox_StrikeIronPassword As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TextBox_StrikeIronUserID As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents rbtn_StrikeIronEmailVerify As DevComponents.DotNetBar.ButtonX
    Friend WithEvents rbtn_StrikeIron_DiscoverEmail As DevComponents.DotNetBar.ButtonX
    Friend WithEvents rbtn_Search_InsertLink As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cbo_Search_LinkName As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents cbo_ItemLinks As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents PanelEx_BrowserNewLink As DevComponents.DotNetBar.PanelEx
    Friend WithEvents LabelX_Email_discover As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelStrikeIronHits As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents rbtn_StrikeIron_NewAccount As DevComponents.DotNetBar.ButtonX
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents rbtn_StrikeIron_DoNotCall As DevComponents.DotNetBar.ButtonX
    ''' <summary>
    ''' Three CheckBoxX fields carry the rdo_ prefix for the do-not-call outcome. Nothing in these
    ''' declarations links them, so any one-of-three behaviour depends on how the controls are
    ''' configured or handled.
    ''' </summary>
    Friend WithEvents rdo_StrikeIron_DNC_RemoveRecord As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents PanelEx_StrickIron_DNC As DevComponents.DotNetBar.PanelEx
    Friend WithEvents rdo_StrikeIron_DNC_DoNothing As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents rdo_StrikeIron_DNC_RemoveNumber As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents rbtn_Browser_Home As DevComponents.DotNetBar.ButtonX
    Friend WithEvents rbtn_Browser_Refresh As DevComponents.DotNetBar.ButtonX
    Friend WithEvents PanelExWebControls As DevComponents.DotNetBar.PanelEx
    Friend WithEvents rbtn_Browser_Go2URL As DevComponents.DotNetBar.ButtonX
    Friend WithEvents TextBox_URL As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Bar1 As DevComponents.DotNetBar.Bar
    Friend WithEvents ProgressBarItem_Browser As DevComponents.DotNetBar.ProgressBarItem
    Friend WithEvents LabelX6 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents ExpandablePanel_CheckEmail As DevComponents.DotNetBar.ExpandablePanel
    Friend WithEvents ExpandablePanel_StrikeIron_DoNotCall As DevComponents.DotNetBar.ExpandablePanel
    Friend WithEvents ExpandablePanel1 As DevComponents.DotNetBar.ExpandablePanel
    Friend WithEvents ExpandablePanel_StrikeIron_DiscoverEmail As DevComponents.DotNetBar.ExpandablePanel
    Friend WithEvents Label_StrikeIron_DoNotCall As DevComponents.DotNetBar.LabelX
    Friend WithEvents TabControlPanel8 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabItem_LinkedIn As DevComponents.DotNetBar.TabItem
    Friend WithEvents rbtn_Browser_Cancel As DevComponents.DotNetBar.ButtonX
    Friend WithEvents TabControlPanel9 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabItem_Spoke_Company As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel10 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabItem_Spoke_Person As DevComponents.DotNetBar.TabItem
    ''' <summary>
    ''' Back, next, home, refresh, cancel, go and pinned are ButtonX controls rather than ribbon
    ''' items. Their Click events come from ordinary WinForms buttons on the browser's top panel.
    ''' </summary>
    Friend WithEvents rbtn_Browser_Pinned As DevComponents.DotNetBar.ButtonX
    Friend WithEvents rbtn_New_Item As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents TabControlPanel11 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabItem_Home As DevComponents.DotNetBar.TabItem
    Friend WithEvents rbtn_New_Clone As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents TextBox_Fax As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TextBox_Mobile As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TextBox_HomePhone As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TextBox_Email As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelItem1 As DevComponents.DotNetBar.LabelItem
    ''' <summary>
    ''' Four CheckBoxItem fields select which number autodial uses: phone, mobile, fax or home. Each
    ''' has its own Checked state, so several can be true at once unless the items are grouped.
    ''' </summary>
    Friend WithEvents rdo_AutoDial_Phone As DevComponents.DotNetBar.CheckBoxItem
    Friend WithEvents rdo_AutoDial_Mobile As DevComponents.DotNetBar.CheckBoxItem
    Friend WithEvents rdo_AutoDial_Fax As DevComponents.DotNetBar.CheckBoxItem
    Friend WithEvents rdo_AutoDial_Home As DevComponents.DotNetBar.CheckBoxItem
    ''' <summary>
    ''' An embedded instance of the library's own control_Address user control. Its fields are
    ''' reached through this reference instead of being declared here.
    ''' </summary>
    Friend WithEvents Control_Address1 As Library.control_Address
    Friend WithEvents TabControlPanel12 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabItem_Google_Email As DevComponents.DotNetBar.TabItem
    Friend WithEvents LabelItem4 As DevComponents.DotNetBar.LabelItem
    Friend WithEvents rbtn_Add_Results As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ItemContainer6 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents ItemContainer7 As DevComponents.DotNetBar.ItemContainer
    ''' <summary>
    ''' The RatingItem's integer rating works together with m_OriginalRating below. Comparing the
    ''' current rating with the stored one shows whether the user changed it.
    ''' </summary>
    Friend WithEvents RatingItem1 As DevComponents.DotNetBar.RatingItem

    ''' <summary>
    ''' Public fields rather than properties, so any caller can replace these references at any time
    ''' without notice to this control. Each is Nothing until assigned, and members read through
    ''' them fail with NullReferenceException before then.
    ''' </summary>
    Public TheTemplate As cls_Template
    Public ThePipeline As cls_Pipeline
    Public TheCampaign As cls_Campaign


    ''' <summary>
    ''' Both DateTime fields hold DateTime.MinValue until assigned. Subtracting them gives a
    ''' TimeSpan: a start at 10:00:00 and an end at 10:03:30 give 00:03:30, which is 210
    ''' TotalSeconds. If the end was never set, the subtraction gives a negative span.
    ''' </summary>
    Private Callstart As DateTime
    Private CallEnd As DateTime
    ''' <summary>
    ''' A Boolean that defaults to False, so the control starts out of calling mode until code sets
    ''' it.
    ''' </summary>
    Private _ModeIsCalling As Boolean

    ''' <summary>
    ''' Public and Nothing by default. Unlike Dataset_Campaign, it is not created with the control's
    ''' designer components, so the host must supply it before it is used.
    ''' </summary>
    Public Log As dataset_Campaign

#Region "   Events   "
    ''' <summary>
    ''' RaiseEvent on any of these events is a no-op when no handler is attached, so the control can
    ''' raise them whether or not a host has subscribed. The handler delegate types fix each event's
    ''' argument list.
    ''' </summary>
    Public Event LogAdd As LogAddEventHandler

    Public Event CreateTask As CreateTaskEventHandler
    Public Event AppointmentCreated As AppointmentCreatedEventHandler
    Public Event RequestAdvance As RequestAdvanceEventHandler
    Public Event TaskCreated As TaskCreatedEventHandler
    Public Event OpenLink As OpenLinkEventHandler
    ''' <summary>
    ''' Stored as an Integer that starts at 0, so a 0 here can mean either an unset original or a
    ''' genuine zero rating.
    ''' </summary>
    Private m_OriginalRating As Integer
    ''' <summary>
    ''' The X and Y autodial values are Integers that start at 0 and are distinct from any control's
    ''' Location property.
    ''' </summary>
    Private m_AutoDialX As Integer
    Private m_AutodialY As Integer


    ''' <summary>
    ''' Defaults to False, so a failure is recorded only when code explicitly sets it after a
    ''' service call. m_service is Nothing until created, and calls through it before then throw.
    ''' </summary>
    Private m_StrikeIronFailure As Boolean
    Private m_service As Library.StrikeIron_Email_Verification.EmailVerification

    ''' <summary>
    ''' Double fields represent any Integer text position exactly. Both start at 0, which describes
    ''' an empty selection at the start of the text.
    ''' </summary>
    Private m_SelText_Start As Double
    Private m_selText_Length As Double

    ''' <summary>
    ''' Item_Changed, Item_Created, Item_Deleted and TemplateLoaded follow the same rule as the
    ''' events above: raising them with no subscriber does nothing.
    ''' </summary>
    Public Event Item_Changed As Item_ChangedEventHandler
    Public Event Item_Created As Item_CreatedEventHandler
    Public Event Item_Deleted As Item_DeletedEventHandler
    Public Event TemplateLoaded As TemplateLoadedEventHandler

#End Region


End Class
End Namespace
