Namespace MinoNix
Partial Class control_Calling
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ClsFieldProperty1 As MinoNix.cls_FieldProperty = New MinoNix.cls_FieldProperty()
        Dim ClsFieldProperty2 As MinoNix.cls_FieldProperty = New MinoNix.cls_FieldProperty()
        Dim ClsFieldProperty3 As MinoNix.cls_FieldProperty = New MinoNix.cls_FieldProperty()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(control_Calling))
        Dim ClsFieldProperty4 As MinoNix.cls_FieldProperty = New MinoNix.cls_FieldProperty()
        Dim ClockStyleData1 As DevComponents.DotNetBar.Controls.ClockStyleData = New DevComponents.DotNetBar.Controls.ClockStyleData()
        Dim ColorData1 As DevComponents.DotNetBar.Controls.ColorData = New DevComponents.DotNetBar.Controls.ColorData()
        Dim ColorData2 As DevComponents.DotNetBar.Controls.ColorData = New DevComponents.DotNetBar.Controls.ColorData()
        Dim ColorData3 As DevComponents.DotNetBar.Controls.ColorData = New DevComponents.DotNetBar.Controls.ColorData()
        Dim ClockHandStyleData1 As DevComponents.DotNetBar.Controls.ClockHandStyleData = New DevComponents.DotNetBar.Controls.ClockHandStyleData()
        Dim ColorData4 As DevComponents.DotNetBar.Controls.ColorData = New DevComponents.DotNetBar.Controls.ColorData()
        Dim ColorData5 As DevComponents.DotNetBar.Controls.ColorData = New DevComponents.DotNetBar.Controls.ColorData()
        Dim ClockHandStyleData2 As DevComponents.DotNetBar.Controls.ClockHandStyleData = New DevComponents.DotNetBar.Controls.ClockHandStyleData()
        Dim ColorData6 As DevComponents.DotNetBar.Controls.ColorData = New DevComponents.DotNetBar.Controls.ColorData()
        Dim ClockHandStyleData3 As DevComponents.DotNetBar.Controls.ClockHandStyleData = New DevComponents.DotNetBar.Controls.ClockHandStyleData()
        Dim ColorData7 As DevComponents.DotNetBar.Controls.ColorData = New DevComponents.DotNetBar.Controls.ColorData()
        Dim ColorData8 As DevComponents.DotNetBar.Controls.ColorData = New DevComponents.DotNetBar.Controls.ColorData()
        Me.PanelEx_Background = New DevComponents.DotNetBar.PanelEx()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.Panel_TextFields = New DevComponents.DotNetBar.PanelEx()
        Me.GroupPanel_Status = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.Control_Field_Owner1 = New MinoNix.control_Field()
        Me.Control_FieldNextDate = New MinoNix.control_Field()
        Me.Control_Field_NextStep = New MinoNix.control_Field()
        Me.sld_Progress = New DevComponents.DotNetBar.Controls.Slider()
        Me.Rating = New DevComponents.DotNetBar.Controls.RatingStar()
        Me.GroupPanel_Location = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.cbo_Country = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.TextBox_PostalCode = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.cbo_Region = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.TextBox_City = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TextBox_Address2 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TextBox_Address_1 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.GroupPanel_EmailPhones = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.TextBox_DropEmail = New DevComponents.DotNetBar.Controls.TextBoxDropDown()
        Me.TextBox_SkypeName = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TextBox_HomePhone = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TextBox_Mobile = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TextBox_Phone = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.GroupPanel_Contact = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.TextBox_Company = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TextBox_Role_Title = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TextBox_Suffix = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TextBox_Last = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TextBox_Middle = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TextBox_First = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.cbo_Salutation = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.SuperTabControl1 = New DevComponents.DotNetBar.SuperTabControl()
        Me.SuperTabControlPanel6 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.Control_FieldKeywords = New MinoNix.control_Field()
        Me.Panel_KeywordActions = New DevComponents.DotNetBar.PanelEx()
        Me.chkKeywordsAll = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.txt_KeyWordsAddNew = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.SuperTabItemKeywords = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel2 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.Control_Script_Panel6 = New MinoNix.control_Script_Panel()
        Me.Control_Script_Panel5 = New MinoNix.control_Script_Panel()
        Me.RibbonBarMergeContainer1 = New DevComponents.DotNetBar.RibbonBarMergeContainer()
        Me.RibbonBarSave = New DevComponents.DotNetBar.RibbonBar()
        Me.rbtn_Item_Save = New DevComponents.DotNetBar.ButtonItem()
        Me.RibbonBar1 = New DevComponents.DotNetBar.RibbonBar()
        Me.ItemContainer3 = New DevComponents.DotNetBar.ItemContainer()
        Me.rbtn_New_Item = New DevComponents.DotNetBar.ButtonItem()
        Me.rbtn_New_Clone = New DevComponents.DotNetBar.ButtonItem()
        Me.ItemContainer4 = New DevComponents.DotNetBar.ItemContainer()
        Me.rbtn_Item_Edit = New DevComponents.DotNetBar.ButtonItem()
        Me.rbtn_Save_ItemDelete = New DevComponents.DotNetBar.ButtonItem()
        Me.RibbonBar_Action = New DevComponents.DotNetBar.RibbonBar()
        Me.ItemContainer7 = New DevComponents.DotNetBar.ItemContainer()
        Me.rbtn_Action_Email = New DevComponents.DotNetBar.ButtonItem()
        Me.rbtn_Action_Document = New DevComponents.DotNetBar.ButtonItem()
        Me.rbtn_Deals_Appointment_Item_New = New DevComponents.DotNetBar.ButtonItem()
        Me.rbtn_Deals_Task_New = New DevComponents.DotNetBar.ButtonItem()
        Me.ItemContainer8 = New DevComponents.DotNetBar.ItemContainer()
        Me.rbtn_SkypeCall = New DevComponents.DotNetBar.ButtonItem()
        Me.ItemContainer1 = New DevComponents.DotNetBar.ItemContainer()
        Me.rbtn_SkypeCallBusiness = New DevComponents.DotNetBar.ButtonItem()
        Me.rbtn_SkypeCallMobile = New DevComponents.DotNetBar.ButtonItem()
        Me.rbtn_SkypeCallHome = New DevComponents.DotNetBar.ButtonItem()
        Me.rbtn_SkypeCall2Skype = New DevComponents.DotNetBar.ButtonItem()
        Me.rbtn_Time_Start_Ribbon = New DevComponents.DotNetBar.ButtonItem()
        Me.RibbonBar2 = New DevComponents.DotNetBar.RibbonBar()
        Me.ItemContainer2 = New DevComponents.DotNetBar.ItemContainer()
        Me.LabelItem_DialByName = New DevComponents.DotNetBar.LabelItem()
        Me.LabelItem_DialNameLast = New DevComponents.DotNetBar.LabelItem()
        Me.LabelItem_DialNameFirst = New DevComponents.DotNetBar.LabelItem()
        Me.RibbonBarBrowser = New DevComponents.DotNetBar.RibbonBar()
        Me.ItemContainer5 = New DevComponents.DotNetBar.ItemContainer()
        Me.rbtn_browser_googlesearch = New DevComponents.DotNetBar.ButtonItem()
        Me.rbtn_browser_linkedin2 = New DevComponents.DotNetBar.ButtonItem()
        Me.ItemContainer6 = New DevComponents.DotNetBar.ItemContainer()
        Me.rbtn_Browser_Home = New DevComponents.DotNetBar.ButtonItem()
        Me.rbtn_browser_add_link = New DevComponents.DotNetBar.ButtonItem()
        Me.Control_Script_Panel4 = New MinoNix.control_Script_Panel()
        Me.SuperTabItem_Calling = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel1 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.WebBrowser_Search = New System.Windows.Forms.WebBrowser()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.txt_URL = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.CircularProgress1 = New DevComponents.DotNetBar.Controls.CircularProgress()
        Me.rbtn_Browser_Cancel = New DevComponents.DotNetBar.ButtonX()
        Me.rbtn_Browser_Next = New DevComponents.DotNetBar.ButtonX()
        Me.rbtn_Browser_Back = New DevComponents.DotNetBar.ButtonX()
        Me.sldr_BrowserZoom = New DevComponents.DotNetBar.Controls.Slider()
        Me.Bar1 = New DevComponents.DotNetBar.Bar()
        Me.SuperTabItem_Internet = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel7 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.Control_Links_Display2 = New MinoNix.control_Links_Display()
        Me.SuperTabItem_Links = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel5 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.Control_JournalTwo = New MinoNix.control_JournalPanel()
        Me.SuperTabItemJournal2 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel4 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.Control_JournalOne = New MinoNix.control_JournalPanel()
        Me.SuperTabItem_Journal1 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel3 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.Control_JournalZero = New MinoNix.control_JournalPanel()
        Me.SuperTabItemJournal = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel8 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.SuperTabItemEmailCache = New DevComponents.DotNetBar.SuperTabItem()
        Me.ExpandablePanelCallTimeResults = New DevComponents.DotNetBar.ExpandablePanel()
        Me.PanelEx_Results = New DevComponents.DotNetBar.PanelEx()
        Me.ItemPanelResults = New DevComponents.DotNetBar.ItemPanel()
        Me.ExpandablePanelTimer = New DevComponents.DotNetBar.ExpandablePanel()
        Me.lbl_CallStartTime = New DevComponents.DotNetBar.LabelX()
        Me.rbtn_Time_Stop = New DevComponents.DotNetBar.ButtonX()
        Me.rbtn_Time_Document = New DevComponents.DotNetBar.ButtonX()
        Me.rbtn_Time_Start = New DevComponents.DotNetBar.ButtonX()
        Me.rbtn_Time_Reset = New DevComponents.DotNetBar.ButtonX()
        Me.lbl_CallDuration = New DevComponents.DotNetBar.LabelX()
        Me.AnalogClockControl1 = New DevComponents.DotNetBar.Controls.AnalogClockControl()
        Me.TabItem_Spoke_Person = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabItem_Spoke_Company = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.ButtonItem6 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem7 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem8 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem10 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem9 = New DevComponents.DotNetBar.ButtonItem()
        Me.SuperTooltip1 = New DevComponents.DotNetBar.SuperTooltip()
        Me.Call_Timer = New System.Windows.Forms.Timer(Me.components)
        Me.chk_Completed = New DevComponents.DotNetBar.CheckBoxItem()
        Me.TasksBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Dataset_Campaign = New MinoNix.dataset_Campaign()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.PanelEx_Background.SuspendLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.Panel_TextFields.SuspendLayout()
        Me.GroupPanel_Status.SuspendLayout()
        Me.GroupPanel_Location.SuspendLayout()
        Me.GroupPanel_EmailPhones.SuspendLayout()
        Me.GroupPanel_Contact.SuspendLayout()
        CType(Me.SuperTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuperTabControl1.SuspendLayout()
        Me.SuperTabControlPanel6.SuspendLayout()
        Me.Panel_KeywordActions.SuspendLayout()
        Me.SuperTabControlPanel2.SuspendLayout()
        Me.RibbonBarMergeContainer1.SuspendLayout()
        Me.SuperTabControlPanel1.SuspendLayout()
        Me.PanelEx1.SuspendLayout()
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuperTabControlPanel7.SuspendLayout()
        Me.SuperTabControlPanel5.SuspendLayout()
        Me.SuperTabControlPanel4.SuspendLayout()
        Me.SuperTabControlPanel3.SuspendLayout()
        Me.ExpandablePanelCallTimeResults.SuspendLayout()
        Me.PanelEx_Results.SuspendLayout()
        Me.ExpandablePanelTimer.SuspendLayout()
        CType(Me.TasksBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Dataset_Campaign, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        'PanelEx_Background
        Me.PanelEx_Background.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx_Background.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx_Background.Controls.Add(Me.SplitContainer1)
        Me.PanelEx_Background.Controls.Add(Me.ExpandablePanelCallTimeResults)
        Me.PanelEx_Background.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx_Background.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx_Background.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelEx_Background.Name = "PanelEx_Background"
        Me.PanelEx_Background.Size = New System.Drawing.Size(1400, 719)
        Me.PanelEx_Background.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx_Background.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx_Background.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx_Background.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx_Background.Style.GradientAngle = 90
        Me.PanelEx_Background.TabIndex = 0
        'SplitContainer1
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        'SplitContainer1.Panel1
        Me.SplitContainer1.Panel1.AutoScroll = True
        Me.SplitContainer1.Panel1.Controls.Add(Me.Panel_TextFields)
        Me.SplitContainer1.Panel1.Padding = New System.Windows.Forms.Padding(3)
        'SplitContainer1.Panel2
        Me.SplitContainer1.Panel2.Controls.Add(Me.SuperTabControl1)
        Me.SplitContainer1.Size = New System.Drawing.Size(1200, 719)
        Me.SplitContainer1.SplitterDistance = 293
        Me.SplitContainer1.TabIndex = 4
        'Panel_TextFields
        Me.Panel_TextFields.AutoScroll = True
        Me.Panel_TextFields.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Panel_TextFields.CanvasColor = System.Drawing.SystemColors.Control
        Me.Panel_TextFields.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.Panel_TextFields.Controls.Add(Me.GroupPanel_Status)
        Me.Panel_TextFields.Controls.Add(Me.GroupPanel_Location)
        Me.Panel_TextFields.Controls.Add(Me.GroupPanel_EmailPhones)
        Me.Panel_TextFields.Controls.Add(Me.GroupPanel_Contact)
        Me.Panel_TextFields.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_TextFields.Location = New System.Drawing.Point(3, 3)
        Me.Panel_TextFields.Name = "Panel_TextFields"
        Me.Panel_TextFields.Size = New System.Drawing.Size(287, 713)
        Me.Panel_TextFields.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.Panel_TextFields.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.Panel_TextFields.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.Panel_TextFields.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.Panel_TextFields.Style.GradientAngle = 90
        Me.Panel_TextFields.TabIndex = 23
        'GroupPanel_Status
        Me.GroupPanel_Status.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.GroupPanel_Status.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel_Status.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel_Status.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.GroupPanel_Status.Controls.Add(Me.Control_Field_Owner1)
        Me.GroupPanel_Status.Controls.Add(Me.Control_FieldNextDate)
        Me.GroupPanel_Status.Controls.Add(Me.Control_Field_NextStep)
        Me.GroupPanel_Status.Controls.Add(Me.sld_Progress)
        Me.GroupPanel_Status.Controls.Add(Me.Rating)
        Me.GroupPanel_Status.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupPanel_Status.Location = New System.Drawing.Point(0, 499)
        Me.GroupPanel_Status.Margin = New System.Windows.Forms.Padding(6)
        Me.GroupPanel_Status.Name = "GroupPanel_Status"
        Me.GroupPanel_Status.Padding = New System.Windows.Forms.Padding(6)
        Me.GroupPanel_Status.Size = New System.Drawing.Size(287, 145)
        Me.GroupPanel_Status.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GroupPanel_Status.Style.BackColorGradientAngle = 90
        Me.GroupPanel_Status.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GroupPanel_Status.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel_Status.Style.BorderBottomWidth = 1
        Me.GroupPanel_Status.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel_Status.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel_Status.Style.BorderLeftWidth = 1
        Me.GroupPanel_Status.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel_Status.Style.BorderRightWidth = 1
        Me.GroupPanel_Status.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel_Status.Style.BorderTopWidth = 1
        Me.GroupPanel_Status.Style.CornerDiameter = 4
        Me.GroupPanel_Status.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupPanel_Status.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel_Status.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel_Status.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.GroupPanel_Status.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel_Status.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel_Status.TabIndex = 3
        Me.GroupPanel_Status.Text = "Status"
        'Control_Field_Owner1
        Me.Control_Field_Owner1.BackColor = System.Drawing.Color.Transparent
        Me.Control_Field_Owner1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Control_Field_Owner1.EditAllowed = True
        Me.Control_Field_Owner1.Index = 4
        Me.Control_Field_Owner1.Label = ""
        Me.Control_Field_Owner1.LabelDocking = System.Windows.Forms.DockStyle.Left
        Me.Control_Field_Owner1.LabelVisible = True
        Me.Control_Field_Owner1.Location = New System.Drawing.Point(6, 92)
        Me.Control_Field_Owner1.Name = "Control_Field_Owner1"
        ClsFieldProperty1.DelimitedList = ""
        ClsFieldProperty1.Description = Nothing
        ClsFieldProperty1.FieldDefaultValue = ""
        ClsFieldProperty1.FieldLabel = ""
        ClsFieldProperty1.FieldType = MinoNix.cls_FieldProperty.TypeOfField.ListOfChoices
        ClsFieldProperty1.IsContact = True
        ClsFieldProperty1.IsDeal = False
        ClsFieldProperty1.Weight = 0
        Me.Control_Field_Owner1.Properties = ClsFieldProperty1
        Me.Control_Field_Owner1.Size = New System.Drawing.Size(269, 23)
        Me.Control_Field_Owner1.TabIndex = 4
        Me.Control_Field_Owner1.TypeOfField = MinoNix.cls_FieldProperty.TypeOfField.ListOfChoices
        'Control_FieldNextDate
        Me.Control_FieldNextDate.BackColor = System.Drawing.Color.Transparent
        Me.Control_FieldNextDate.Dock = System.Windows.Forms.DockStyle.Top
        Me.Control_FieldNextDate.EditAllowed = True
        Me.Control_FieldNextDate.Index = 125
        Me.Control_FieldNextDate.Label = ""
        Me.Control_FieldNextDate.LabelDocking = System.Windows.Forms.DockStyle.Left
        Me.Control_FieldNextDate.LabelVisible = True
        Me.Control_FieldNextDate.Location = New System.Drawing.Point(6, 69)
        Me.Control_FieldNextDate.Name = "Control_FieldNextDate"
        ClsFieldProperty2.DelimitedList = ""
        ClsFieldProperty2.Description = Nothing
        ClsFieldProperty2.FieldDefaultValue = ""
        ClsFieldProperty2.FieldLabel = ""
        ClsFieldProperty2.FieldType = MinoNix.cls_FieldProperty.TypeOfField.DateField
        ClsFieldProperty2.IsContact = True
        ClsFieldProperty2.IsDeal = False
        ClsFieldProperty2.Weight = 0
        Me.Control_FieldNextDate.Properties = ClsFieldProperty2
        Me.Control_FieldNextDate.Size = New System.Drawing.Size(269, 23)
        Me.Control_FieldNextDate.TabIndex = 3
        Me.Control_FieldNextDate.TypeOfField = MinoNix.cls_FieldProperty.TypeOfField.DateField
        'Control_Field_NextStep
        Me.Control_Field_NextStep.BackColor = System.Drawing.Color.Transparent
        Me.Control_Field_NextStep.Dock = System.Windows.Forms.DockStyle.Top
        Me.Control_Field_NextStep.EditAllowed = True
        Me.Control_Field_NextStep.Index = 124
        Me.Control_Field_NextStep.Label = ""
        Me.Control_Field_NextStep.LabelDocking = System.Windows.Forms.DockStyle.Left
        Me.Control_Field_NextStep.LabelVisible = True
        Me.Control_Field_NextStep.Location = New System.Drawing.Point(6, 46)
        Me.Control_Field_NextStep.Name = "Control_Field_NextStep"
        ClsFieldProperty3.DelimitedList = ""
        ClsFieldProperty3.Description = Nothing
        ClsFieldProperty3.FieldDefaultValue = ""
        ClsFieldProperty3.FieldLabel = ""
        ClsFieldProperty3.FieldType = MinoNix.cls_FieldProperty.TypeOfField.FavoritesList
        ClsFieldProperty3.IsContact = True
        ClsFieldProperty3.IsDeal = False
        ClsFieldProperty3.Weight = 0
        Me.Control_Field_NextStep.Properties = ClsFieldProperty3
        Me.Control_Field_NextStep.Size = New System.Drawing.Size(269, 23)
        Me.Control_Field_NextStep.TabIndex = 2
        Me.Control_Field_NextStep.TypeOfField = MinoNix.cls_FieldProperty.TypeOfField.FavoritesList
        'sld_Progress
        Me.sld_Progress.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.sld_Progress.Dock = System.Windows.Forms.DockStyle.Top
        Me.sld_Progress.LabelWidth = 96
        Me.sld_Progress.Location = New System.Drawing.Point(6, 26)
        Me.sld_Progress.Name = "sld_Progress"
        Me.sld_Progress.Size = New System.Drawing.Size(269, 20)
        Me.sld_Progress.Step = 5
        Me.sld_Progress.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.sld_Progress.TabIndex = 1
        Me.sld_Progress.Text = "Progress 0%"
        Me.sld_Progress.Value = 0
        'Rating
        Me.Rating.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Rating.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Rating.BackgroundStyle.PaddingLeft = 3
        Me.Rating.Dock = System.Windows.Forms.DockStyle.Top
        Me.Rating.Location = New System.Drawing.Point(6, 6)
        Me.Rating.Name = "Rating"
        Me.Rating.Size = New System.Drawing.Size(269, 20)
        Me.Rating.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.Rating.TabIndex = 0
        Me.Rating.Text = "Rating"
        Me.Rating.TextColor = System.Drawing.Color.Empty
        Me.Rating.TextSpacing = 45
        'GroupPanel_Location
        Me.GroupPanel_Location.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.GroupPanel_Location.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel_Location.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel_Location.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.GroupPanel_Location.Controls.Add(Me.cbo_Country)
        Me.GroupPanel_Location.Controls.Add(Me.TextBox_PostalCode)
        Me.GroupPanel_Location.Controls.Add(Me.cbo_Region)
        Me.GroupPanel_Location.Controls.Add(Me.TextBox_City)
        Me.GroupPanel_Location.Controls.Add(Me.TextBox_Address2)
        Me.GroupPanel_Location.Controls.Add(Me.TextBox_Address_1)
        Me.GroupPanel_Location.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupPanel_Location.Location = New System.Drawing.Point(0, 336)
        Me.GroupPanel_Location.Margin = New System.Windows.Forms.Padding(6)
        Me.GroupPanel_Location.Name = "GroupPanel_Location"
        Me.GroupPanel_Location.Padding = New System.Windows.Forms.Padding(6)
        Me.GroupPanel_Location.Size = New System.Drawing.Size(287, 163)
        Me.GroupPanel_Location.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GroupPanel_Location.Style.BackColorGradientAngle = 90
        Me.GroupPanel_Location.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GroupPanel_Location.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel_Location.Style.BorderBottomWidth = 1
        Me.GroupPanel_Location.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel_Location.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel_Location.Style.BorderLeftWidth = 1
        Me.GroupPanel_Location.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel_Location.Style.BorderRightWidth = 1
        Me.GroupPanel_Location.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel_Location.Style.BorderTopWidth = 1
        Me.GroupPanel_Location.Style.CornerDiameter = 4
        Me.GroupPanel_Location.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupPanel_Location.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel_Location.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel_Location.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.GroupPanel_Location.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel_Location.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel_Location.TabIndex = 2
        Me.GroupPanel_Location.Text = "Location"
        'cbo_Country
        Me.cbo_Country.DisplayMember = "Text"
        Me.cbo_Country.Dock = System.Windows.Forms.DockStyle.Top
        Me.cbo_Country.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbo_Country.FormattingEnabled = True
        Me.cbo_Country.ItemHeight = 14
        Me.cbo_Country.Location = New System.Drawing.Point(6, 114)
        Me.cbo_Country.Name = "cbo_Country"
        Me.cbo_Country.Size = New System.Drawing.Size(269, 20)
        Me.cbo_Country.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cbo_Country.TabIndex = 5
        'TextBox_PostalCode
        Me.TextBox_PostalCode.AllowDrop = True
        Me.TextBox_PostalCode.BackColor = System.Drawing.Color.White
        Me.TextBox_PostalCode.Border.Class = "TextBoxBorder"
        Me.TextBox_PostalCode.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBox_PostalCode.ButtonCustom2.Image = My.Resources.Resources.symbol_paste_explorer_16
        Me.TextBox_PostalCode.ButtonCustom2.Visible = True
        Me.TextBox_PostalCode.Dock = System.Windows.Forms.DockStyle.Top
        Me.TextBox_PostalCode.ForeColor = System.Drawing.Color.Black
        Me.TextBox_PostalCode.Location = New System.Drawing.Point(6, 92)
        Me.TextBox_PostalCode.Name = "TextBox_PostalCode"
        Me.TextBox_PostalCode.Size = New System.Drawing.Size(269, 22)
        Me.TextBox_PostalCode.TabIndex = 4
        Me.TextBox_PostalCode.WatermarkText = "Postal Code"
        'cbo_Region
        Me.cbo_Region.AllowDrop = True
        Me.cbo_Region.DisplayMember = "Text"
        Me.cbo_Region.Dock = System.Windows.Forms.DockStyle.Top
        Me.cbo_Region.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbo_Region.FormattingEnabled = True
        Me.cbo_Region.ItemHeight = 14
        Me.cbo_Region.Location = New System.Drawing.Point(6, 72)
        Me.cbo_Region.Name = "cbo_Region"
        Me.cbo_Region.Size = New System.Drawing.Size(269, 20)
        Me.cbo_Region.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cbo_Region.TabIndex = 3
        'TextBox_City
        Me.TextBox_City.AllowDrop = True
        Me.TextBox_City.BackColor = System.Drawing.Color.White
        Me.TextBox_City.Border.Class = "TextBoxBorder"
        Me.TextBox_City.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBox_City.ButtonCustom2.Image = My.Resources.Resources.symbol_paste_explorer_16
        Me.TextBox_City.ButtonCustom2.Visible = True
        Me.TextBox_City.Dock = System.Windows.Forms.DockStyle.Top
        Me.TextBox_City.ForeColor = System.Drawing.Color.Black
        Me.TextBox_City.Location = New System.Drawing.Point(6, 50)
        Me.TextBox_City.Name = "TextBox_City"
        Me.TextBox_City.Size = New System.Drawing.Size(269, 22)
        Me.TextBox_City.TabIndex = 2
        Me.TextBox_City.WatermarkText = "City"
        'TextBox_Address2
        Me.TextBox_Address2.AllowDrop = True
        Me.TextBox_Address2.BackColor = System.Drawing.Color.White
        Me.TextBox_Address2.Border.Class = "TextBoxBorder"
        Me.TextBox_Address2.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBox_Address2.ButtonCustom2.Image = My.Resources.Resources.symbol_paste_explorer_16
        Me.TextBox_Address2.ButtonCustom2.Visible = True
        Me.TextBox_Address2.Dock = System.Windows.Forms.DockStyle.Top
        Me.TextBox_Address2.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Address2.Location = New System.Drawing.Point(6, 28)
        Me.TextBox_Address2.Name = "TextBox_Address2"
        Me.TextBox_Address2.Size = New System.Drawing.Size(269, 22)
        Me.TextBox_Address2.TabIndex = 1
        Me.TextBox_Address2.WatermarkText = "Address 2"
        'TextBox_Address_1
        Me.TextBox_Address_1.AllowDrop = True
        Me.TextBox_Address_1.BackColor = System.Drawing.Color.White
        Me.TextBox_Address_1.Border.Class = "TextBoxBorder"
        Me.TextBox_Address_1.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBox_Address_1.ButtonCustom.Image = My.Resources.Resources.symbol_marker_16
        Me.TextBox_Address_1.ButtonCustom.Visible = True
        Me.TextBox_Address_1.ButtonCustom2.Image = My.Resources.Resources.symbol_paste_explorer_16
        Me.TextBox_Address_1.ButtonCustom2.Visible = True
        Me.TextBox_Address_1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TextBox_Address_1.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Address_1.Location = New System.Drawing.Point(6, 6)
        Me.TextBox_Address_1.Name = "TextBox_Address_1"
        Me.TextBox_Address_1.Size = New System.Drawing.Size(269, 22)
        Me.TextBox_Address_1.TabIndex = 0
        Me.TextBox_Address_1.WatermarkText = "Address 1"
        'GroupPanel_EmailPhones
        Me.GroupPanel_EmailPhones.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.GroupPanel_EmailPhones.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel_EmailPhones.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel_EmailPhones.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.GroupPanel_EmailPhones.Controls.Add(Me.TextBox_DropEmail)
        Me.GroupPanel_EmailPhones.Controls.Add(Me.TextBox_SkypeName)
        Me.GroupPanel_EmailPhones.Controls.Add(Me.TextBox_HomePhone)
        Me.GroupPanel_EmailPhones.Controls.Add(Me.TextBox_Mobile)
        Me.GroupPanel_EmailPhones.Controls.Add(Me.TextBox_Phone)
        Me.GroupPanel_EmailPhones.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupPanel_EmailPhones.Location = New System.Drawing.Point(0, 197)
        Me.GroupPanel_EmailPhones.Margin = New System.Windows.Forms.Padding(6)
        Me.GroupPanel_EmailPhones.Name = "GroupPanel_EmailPhones"
        Me.GroupPanel_EmailPhones.Padding = New System.Windows.Forms.Padding(6)
        Me.GroupPanel_EmailPhones.Size = New System.Drawing.Size(287, 139)
        Me.GroupPanel_EmailPhones.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GroupPanel_EmailPhones.Style.BackColorGradientAngle = 90
        Me.GroupPanel_EmailPhones.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GroupPanel_EmailPhones.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel_EmailPhones.Style.BorderBottomWidth = 1
        Me.GroupPanel_EmailPhones.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel_EmailPhones.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel_EmailPhones.Style.BorderLeftWidth = 1
        Me.GroupPanel_EmailPhones.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel_EmailPhones.Style.BorderRightWidth = 1
        Me.GroupPanel_EmailPhones.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel_EmailPhones.Style.BorderTopWidth = 1
        Me.GroupPanel_EmailPhones.Style.CornerDiameter = 4
        Me.GroupPanel_EmailPhones.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupPanel_EmailPhones.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel_EmailPhones.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel_EmailPhones.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.GroupPanel_EmailPhones.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel_EmailPhones.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel_EmailPhones.TabIndex = 1
        Me.GroupPanel_EmailPhones.Text = "Email & Phones"
        'TextBox_DropEmail
        Me.TextBox_DropEmail.AllowDrop = True
        Me.TextBox_DropEmail.BackgroundStyle.Class = "TextBoxBorder"
        Me.TextBox_DropEmail.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBox_DropEmail.ButtonCustom.Image = My.Resources.Resources.symbol_search_16
        Me.TextBox_DropEmail.ButtonCustom.Visible = True
        Me.TextBox_DropEmail.ButtonCustom2.Image = My.Resources.Resources.symbol_paste_explorer_16
        Me.TextBox_DropEmail.ButtonDropDown.DisplayPosition = 3
        Me.TextBox_DropEmail.Dock = System.Windows.Forms.DockStyle.Top
        Me.TextBox_DropEmail.Location = New System.Drawing.Point(6, 94)
        Me.TextBox_DropEmail.Name = "TextBox_DropEmail"
        Me.TextBox_DropEmail.Size = New System.Drawing.Size(269, 19)
        Me.TextBox_DropEmail.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.TextBox_DropEmail.TabIndex = 4
        Me.TextBox_DropEmail.Text = ""
        Me.TextBox_DropEmail.WatermarkText = "Email"
        'TextBox_SkypeName
        Me.TextBox_SkypeName.AllowDrop = True
        Me.TextBox_SkypeName.BackColor = System.Drawing.Color.White
        Me.TextBox_SkypeName.Border.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.TextBox_SkypeName.Border.Class = "TextBoxBorder"
        Me.TextBox_SkypeName.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBox_SkypeName.ButtonCustom.Image = My.Resources.Resources.Skype_16_16
        Me.TextBox_SkypeName.ButtonCustom.Visible = True
        Me.TextBox_SkypeName.ButtonCustom2.Image = My.Resources.Resources.symbol_paste_explorer_16
        Me.TextBox_SkypeName.ButtonCustom2.Visible = True
        Me.TextBox_SkypeName.Dock = System.Windows.Forms.DockStyle.Top
        Me.TextBox_SkypeName.ForeColor = System.Drawing.Color.Black
        Me.TextBox_SkypeName.Location = New System.Drawing.Point(6, 72)
        Me.TextBox_SkypeName.Name = "TextBox_SkypeName"
        Me.TextBox_SkypeName.Size = New System.Drawing.Size(269, 22)
        Me.TextBox_SkypeName.TabIndex = 3
        Me.TextBox_SkypeName.WatermarkText = "Skype Name"
        'TextBox_HomePhone
        Me.TextBox_HomePhone.AllowDrop = True
        Me.TextBox_HomePhone.BackColor = System.Drawing.Color.White
        Me.TextBox_HomePhone.Border.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.TextBox_HomePhone.Border.Class = "TextBoxBorder"
        Me.TextBox_HomePhone.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBox_HomePhone.ButtonCustom.Image = My.Resources.Resources.Skype_16_16
        Me.TextBox_HomePhone.ButtonCustom.Visible = True
        Me.TextBox_HomePhone.ButtonCustom2.Image = My.Resources.Resources.symbol_paste_explorer_16
        Me.TextBox_HomePhone.ButtonCustom2.Visible = True
        Me.TextBox_HomePhone.Dock = System.Windows.Forms.DockStyle.Top
        Me.TextBox_HomePhone.ForeColor = System.Drawing.Color.Black
        Me.TextBox_HomePhone.Location = New System.Drawing.Point(6, 50)
        Me.TextBox_HomePhone.Name = "TextBox_HomePhone"
        Me.TextBox_HomePhone.Size = New System.Drawing.Size(269, 22)
        Me.TextBox_HomePhone.TabIndex = 2
        Me.TextBox_HomePhone.WatermarkText = "Home"
        'TextBox_Mobile
        Me.TextBox_Mobile.AllowDrop = True
        Me.TextBox_Mobile.BackColor = System.Drawing.Color.White
        Me.TextBox_Mobile.Border.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.TextBox_Mobile.Border.Class = "TextBoxBorder"
        Me.TextBox_Mobile.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBox_Mobile.ButtonCustom.Image = My.Resources.Resources.Skype_16_16
        Me.TextBox_Mobile.ButtonCustom.Visible = True
        Me.TextBox_Mobile.ButtonCustom2.Image = My.Resources.Resources.symbol_paste_explorer_16
        Me.TextBox_Mobile.ButtonCustom2.Visible = True
        Me.TextBox_Mobile.Dock = System.Windows.Forms.DockStyle.Top
        Me.TextBox_Mobile.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Mobile.Location = New System.Drawing.Point(6, 28)
        Me.TextBox_Mobile.Name = "TextBox_Mobile"
        Me.TextBox_Mobile.Size = New System.Drawing.Size(269, 22)
        Me.TextBox_Mobile.TabIndex = 1
        Me.TextBox_Mobile.WatermarkText = "Mobile"
        'TextBox_Phone
        Me.TextBox_Phone.AllowDrop = True
        Me.TextBox_Phone.BackColor = System.Drawing.Color.White
        Me.TextBox_Phone.Border.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.TextBox_Phone.Border.Class = "TextBoxBorder"
        Me.TextBox_Phone.Border.CornerDiameter = 1
        Me.TextBox_Phone.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBox_Phone.Border.TextShadowColor = System.Drawing.SystemColors.ActiveCaption
        Me.TextBox_Phone.Border.TextShadowOffset = New System.Drawing.Point(1, 1)
        Me.TextBox_Phone.ButtonCustom.Image = My.Resources.Resources.Skype_16_16
        Me.TextBox_Phone.ButtonCustom.Visible = True
        Me.TextBox_Phone.ButtonCustom2.Image = My.Resources.Resources.symbol_paste_explorer_16
        Me.TextBox_Phone.ButtonCustom2.Visible = True
        Me.TextBox_Phone.Dock = System.Windows.Forms.DockStyle.Top
        Me.TextBox_Phone.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Phone.Location = New System.Drawing.Point(6, 6)
        Me.TextBox_Phone.Name = "TextBox_Phone"
        Me.TextBox_Phone.Size = New System.Drawing.Size(269, 22)
        Me.SuperTooltip1.SetSuperTooltip(Me.TextBox_Phone, New DevComponents.DotNetBar.SuperTooltipInfo("Business Phone", "", resources.GetString("TextBox_Phone.SuperTooltip"), Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Lemon, True, False, New System.Drawing.Size(0, 0)))
        Me.TextBox_Phone.TabIndex = 0
        Me.TextBox_Phone.WatermarkText = "Business Phone"
        'GroupPanel_Contact
        Me.GroupPanel_Contact.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.GroupPanel_Contact.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel_Contact.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel_Contact.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.GroupPanel_Contact.Controls.Add(Me.TextBox_Company)
        Me.GroupPanel_Contact.Controls.Add(Me.TextBox_Role_Title)
        Me.GroupPanel_Contact.Controls.Add(Me.TextBox_Suffix)
        Me.GroupPanel_Contact.Controls.Add(Me.TextBox_Last)
        Me.GroupPanel_Contact.Controls.Add(Me.TextBox_Middle)
        Me.GroupPanel_Contact.Controls.Add(Me.TextBox_First)
        Me.GroupPanel_Contact.Controls.Add(Me.cbo_Salutation)
        Me.GroupPanel_Contact.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupPanel_Contact.Location = New System.Drawing.Point(0, 0)
        Me.GroupPanel_Contact.Margin = New System.Windows.Forms.Padding(6)
        Me.GroupPanel_Contact.Name = "GroupPanel_Contact"
        Me.GroupPanel_Contact.Padding = New System.Windows.Forms.Padding(6)
        Me.GroupPanel_Contact.Size = New System.Drawing.Size(287, 197)
        Me.GroupPanel_Contact.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GroupPanel_Contact.Style.BackColorGradientAngle = 90
        Me.GroupPanel_Contact.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GroupPanel_Contact.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel_Contact.Style.BorderBottomWidth = 1
        Me.GroupPanel_Contact.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel_Contact.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel_Contact.Style.BorderLeftWidth = 1
        Me.GroupPanel_Contact.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel_Contact.Style.BorderRightWidth = 1
        Me.GroupPanel_Contact.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel_Contact.Style.BorderTopWidth = 1
        Me.GroupPanel_Contact.Style.CornerDiameter = 4
        Me.GroupPanel_Contact.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupPanel_Contact.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel_Contact.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel_Contact.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.GroupPanel_Contact.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel_Contact.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel_Contact.TabIndex = 0
        Me.GroupPanel_Contact.Text = "Contact"
        'TextBox_Company
        Me.TextBox_Company.AllowDrop = True
        Me.TextBox_Company.BackColor = System.Drawing.Color.White
        Me.TextBox_Company.Border.Class = "TextBoxBorder"
        Me.TextBox_Company.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBox_Company.ButtonCustom.Image = My.Resources.Resources.symbol_search_16
        Me.TextBox_Company.ButtonCustom2.Image = My.Resources.Resources.symbol_paste_explorer_16
        Me.TextBox_Company.ButtonCustom2.Visible = True
        Me.TextBox_Company.Dock = System.Windows.Forms.DockStyle.Top
        Me.TextBox_Company.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Company.Location = New System.Drawing.Point(6, 136)
        Me.TextBox_Company.Name = "TextBox_Company"
        Me.TextBox_Company.Size = New System.Drawing.Size(269, 22)
        Me.SuperTooltip1.SetSuperTooltip(Me.TextBox_Company, New DevComponents.DotNetBar.SuperTooltipInfo("Company / Employer", "", "The name of the organization associated with this contact." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "The clipboard copies select" & _
                "ed text from the Internet browser into this field.", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Lemon, True, False, New System.Drawing.Size(0, 0)))
        Me.TextBox_Company.TabIndex = 6
        Me.TextBox_Company.WatermarkText = "Company"
        'TextBox_Role_Title
        Me.TextBox_Role_Title.AllowDrop = True
        Me.TextBox_Role_Title.BackColor = System.Drawing.Color.White
        Me.TextBox_Role_Title.Border.Class = "TextBoxBorder"
        Me.TextBox_Role_Title.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBox_Role_Title.ButtonCustom2.Image = My.Resources.Resources.symbol_paste_explorer_16
        Me.TextBox_Role_Title.ButtonCustom2.Visible = True
        Me.TextBox_Role_Title.Dock = System.Windows.Forms.DockStyle.Top
        Me.TextBox_Role_Title.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Role_Title.Location = New System.Drawing.Point(6, 114)
        Me.TextBox_Role_Title.Name = "TextBox_Role_Title"
        Me.TextBox_Role_Title.Size = New System.Drawing.Size(269, 22)
        Me.SuperTooltip1.SetSuperTooltip(Me.TextBox_Role_Title, New DevComponents.DotNetBar.SuperTooltipInfo("Job Title Or Role", "", "The job title or role for this contact. Examples: CEO, Engineer, Accounts Payabl" & _
                "e Manager, etc." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "The clipboard copies selected tex" & _
                "t from the Internet browser into this field.", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Lemon, True, False, New System.Drawing.Size(0, 0)))
        Me.TextBox_Role_Title.TabIndex = 5
        Me.TextBox_Role_Title.WatermarkText = "Title"
        'TextBox_Suffix
        Me.TextBox_Suffix.AllowDrop = True
        Me.TextBox_Suffix.Border.Class = "TextBoxBorder"
        Me.TextBox_Suffix.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBox_Suffix.ButtonCustom2.Image = My.Resources.Resources.symbol_paste_explorer_16
        Me.TextBox_Suffix.ButtonCustom2.Visible = True
        Me.TextBox_Suffix.Dock = System.Windows.Forms.DockStyle.Top
        Me.TextBox_Suffix.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Suffix.Location = New System.Drawing.Point(6, 92)
        Me.TextBox_Suffix.Name = "TextBox_Suffix"
        Me.TextBox_Suffix.Size = New System.Drawing.Size(269, 22)
        Me.SuperTooltip1.SetSuperTooltip(Me.TextBox_Suffix, New DevComponents.DotNetBar.SuperTooltipInfo("Suffix", "", "The title or suffix for this contact - Phd, M.D., Jr. III, etc." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "The clipboard copies selected text from the Internet browser int" & _
                "o this field.", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Lemon, True, False, New System.Drawing.Size(0, 0)))
        Me.TextBox_Suffix.TabIndex = 4
        Me.TextBox_Suffix.WatermarkText = "Suffix"
        'TextBox_Last
        Me.TextBox_Last.AllowDrop = True
        Me.TextBox_Last.Border.Class = "TextBoxBorder"
        Me.TextBox_Last.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBox_Last.ButtonCustom.Image = My.Resources.Resources.symbol_search_16
        Me.TextBox_Last.ButtonCustom2.Image = My.Resources.Resources.symbol_paste_explorer_16
        Me.TextBox_Last.ButtonCustom2.Visible = True
        Me.TextBox_Last.Dock = System.Windows.Forms.DockStyle.Top
        Me.TextBox_Last.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Last.Location = New System.Drawing.Point(6, 70)
        Me.TextBox_Last.Name = "TextBox_Last"
        Me.TextBox_Last.Size = New System.Drawing.Size(269, 22)
        Me.SuperTooltip1.SetSuperTooltip(Me.TextBox_Last, New DevComponents.DotNetBar.SuperTooltipInfo("Last Name / Surname / Family Name", "", resources.GetString("TextBox_Last.SuperTooltip"), Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Lemon, True, False, New System.Drawing.Size(0, 0)))
        Me.TextBox_Last.TabIndex = 3
        Me.TextBox_Last.WatermarkText = "Last"
        'TextBox_Middle
        Me.TextBox_Middle.AllowDrop = True
        Me.TextBox_Middle.Border.Class = "TextBoxBorder"
        Me.TextBox_Middle.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBox_Middle.ButtonCustom2.Image = My.Resources.Resources.symbol_paste_explorer_16
        Me.TextBox_Middle.ButtonCustom2.Visible = True
        Me.TextBox_Middle.Dock = System.Windows.Forms.DockStyle.Top
        Me.TextBox_Middle.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Middle.Location = New System.Drawing.Point(6, 48)
        Me.TextBox_Middle.Name = "TextBox_Middle"
        Me.TextBox_Middle.Size = New System.Drawing.Size(269, 22)
        Me.SuperTooltip1.SetSuperTooltip(Me.TextBox_Middle, New DevComponents.DotNetBar.SuperTooltipInfo("Middle Name", "", "The first name or given name for this contact." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "The clipboard copies selected te" & _
                "xt from the Internet browser into this field.", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Lemon, True, False, New System.Drawing.Size(0, 0)))
        Me.TextBox_Middle.TabIndex = 2
        Me.TextBox_Middle.WatermarkText = "Middle"
        'TextBox_First
        Me.TextBox_First.AllowDrop = True
        Me.TextBox_First.Border.Class = "TextBoxBorder"
        Me.TextBox_First.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBox_First.ButtonCustom2.Image = My.Resources.Resources.symbol_paste_explorer_16
        Me.TextBox_First.ButtonCustom2.Visible = True
        Me.TextBox_First.Dock = System.Windows.Forms.DockStyle.Top
        Me.TextBox_First.ForeColor = System.Drawing.Color.Black
        Me.TextBox_First.Location = New System.Drawing.Point(6, 26)
        Me.TextBox_First.Name = "TextBox_First"
        Me.TextBox_First.Size = New System.Drawing.Size(269, 22)
        Me.SuperTooltip1.SetSuperTooltip(Me.TextBox_First, New DevComponents.DotNetBar.SuperTooltipInfo("First Name / Given Name", "", "The first name or given name for this contact." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "The clipboard copies selected te" & _
                "xt from the Internet browser into this field.", My.Resources.Resources.contact_32, Nothing, DevComponents.DotNetBar.eTooltipColor.Lemon, True, False, New System.Drawing.Size(0, 0)))
        Me.TextBox_First.TabIndex = 1
        Me.TextBox_First.WatermarkText = "First"
        'cbo_Salutation
        Me.cbo_Salutation.DisplayMember = "Text"
        Me.cbo_Salutation.Dock = System.Windows.Forms.DockStyle.Top
        Me.cbo_Salutation.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbo_Salutation.FormattingEnabled = True
        Me.cbo_Salutation.ItemHeight = 14
        Me.cbo_Salutation.Location = New System.Drawing.Point(6, 6)
        Me.cbo_Salutation.Name = "cbo_Salutation"
        Me.cbo_Salutation.Size = New System.Drawing.Size(269, 20)
        Me.cbo_Salutation.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cbo_Salutation.TabIndex = 0
        Me.cbo_Salutation.WatermarkText = "Salutation"
        'SuperTabControl1
        Me.SuperTabControl1.BackColor = System.Drawing.Color.White
        Me.SuperTabControl1.ControlBox.CloseBox.Name = ""
        Me.SuperTabControl1.ControlBox.MenuBox.Name = ""
        Me.SuperTabControl1.ControlBox.Name = ""
        Me.SuperTabControl1.ControlBox.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.SuperTabControl1.ControlBox.MenuBox, Me.SuperTabControl1.ControlBox.CloseBox})
        Me.SuperTabControl1.Controls.Add(Me.SuperTabControlPanel2)
        Me.SuperTabControl1.Controls.Add(Me.SuperTabControlPanel6)
        Me.SuperTabControl1.Controls.Add(Me.SuperTabControlPanel1)
        Me.SuperTabControl1.Controls.Add(Me.SuperTabControlPanel7)
        Me.SuperTabControl1.Controls.Add(Me.SuperTabControlPanel5)
        Me.SuperTabControl1.Controls.Add(Me.SuperTabControlPanel4)
        Me.SuperTabControl1.Controls.Add(Me.SuperTabControlPanel3)
        Me.SuperTabControl1.Controls.Add(Me.SuperTabControlPanel8)
        Me.SuperTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControl1.ForeColor = System.Drawing.Color.Black
        Me.SuperTabControl1.Location = New System.Drawing.Point(0, 0)
        Me.SuperTabControl1.Name = "SuperTabControl1"
        Me.SuperTabControl1.ReorderTabsEnabled = True
        Me.SuperTabControl1.SelectedTabFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.SuperTabControl1.SelectedTabIndex = 1
        Me.SuperTabControl1.Size = New System.Drawing.Size(903, 719)
        Me.SuperTabControl1.TabFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SuperTabControl1.TabIndex = 1
        Me.SuperTabControl1.Tabs.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.SuperTabItem_Calling, Me.SuperTabItem_Internet, Me.SuperTabItemJournal, Me.SuperTabItem_Journal1, Me.SuperTabItemJournal2, Me.SuperTabItemKeywords, Me.SuperTabItem_Links, Me.SuperTabItemEmailCache})
        Me.SuperTabControl1.TabStyle = DevComponents.DotNetBar.eSuperTabStyle.Office2010Dockside
        Me.SuperTabControl1.Text = "Research"
        'SuperTabControlPanel6
        Me.SuperTabControlPanel6.Controls.Add(Me.Control_FieldKeywords)
        Me.SuperTabControlPanel6.Controls.Add(Me.Panel_KeywordActions)
        Me.SuperTabControlPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel6.Location = New System.Drawing.Point(0, 0)
        Me.SuperTabControlPanel6.Name = "SuperTabControlPanel6"
        Me.SuperTabControlPanel6.Size = New System.Drawing.Size(903, 719)
        Me.SuperTabControlPanel6.TabIndex = 0
        Me.SuperTabControlPanel6.TabItem = Me.SuperTabItemKeywords
        'Control_FieldKeywords
        Me.Control_FieldKeywords.BackColor = System.Drawing.Color.Transparent
        Me.Control_FieldKeywords.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Control_FieldKeywords.EditAllowed = True
        Me.Control_FieldKeywords.Index = 133
        Me.Control_FieldKeywords.Label = ""
        Me.Control_FieldKeywords.LabelDocking = System.Windows.Forms.DockStyle.Top
        Me.Control_FieldKeywords.LabelVisible = True
        Me.Control_FieldKeywords.Location = New System.Drawing.Point(0, 0)
        Me.Control_FieldKeywords.MinimumSize = New System.Drawing.Size(903, 200)
        Me.Control_FieldKeywords.Name = "Control_FieldKeywords"
        ClsFieldProperty4.DelimitedList = ""
        ClsFieldProperty4.Description = Nothing
        ClsFieldProperty4.FieldDefaultValue = ""
        ClsFieldProperty4.FieldLabel = ""
        ClsFieldProperty4.FieldType = MinoNix.cls_FieldProperty.TypeOfField.Checklist
        ClsFieldProperty4.IsContact = True
        ClsFieldProperty4.IsDeal = False
        ClsFieldProperty4.Weight = 0
        Me.Control_FieldKeywords.Properties = ClsFieldProperty4
        Me.Control_FieldKeywords.Size = New System.Drawing.Size(903, 693)
        Me.Control_FieldKeywords.TabIndex = 2
        Me.Control_FieldKeywords.TypeOfField = MinoNix.cls_FieldProperty.TypeOfField.Checklist
        'Panel_KeywordActions
        Me.Panel_KeywordActions.CanvasColor = System.Drawing.SystemColors.Control
        Me.Panel_KeywordActions.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.Panel_KeywordActions.Controls.Add(Me.chkKeywordsAll)
        Me.Panel_KeywordActions.Controls.Add(Me.txt_KeyWordsAddNew)
        Me.Panel_KeywordActions.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel_KeywordActions.Location = New System.Drawing.Point(0, 693)
        Me.Panel_KeywordActions.Name = "Panel_KeywordActions"
        Me.Panel_KeywordActions.Padding = New System.Windows.Forms.Padding(3)
        Me.Panel_KeywordActions.Size = New System.Drawing.Size(903, 26)
        Me.Panel_KeywordActions.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.Panel_KeywordActions.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.Panel_KeywordActions.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.Panel_KeywordActions.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.Panel_KeywordActions.Style.GradientAngle = 90
        Me.Panel_KeywordActions.TabIndex = 1
        'chkKeywordsAll
        Me.chkKeywordsAll.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkKeywordsAll.Checked = True
        Me.chkKeywordsAll.CheckState = System.Windows.Forms.CheckState.Indeterminate
        Me.chkKeywordsAll.CheckValue = Nothing
        Me.chkKeywordsAll.CheckValueIndeterminate = "?"
        Me.chkKeywordsAll.Dock = System.Windows.Forms.DockStyle.Right
        Me.chkKeywordsAll.Location = New System.Drawing.Point(601, 3)
        Me.chkKeywordsAll.Name = "chkKeywordsAll"
        Me.chkKeywordsAll.Size = New System.Drawing.Size(43, 20)
        Me.chkKeywordsAll.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkKeywordsAll.TabIndex = 3
        Me.chkKeywordsAll.Text = "All"
        'txt_KeyWordsAddNew
        Me.txt_KeyWordsAddNew.BackColor = System.Drawing.Color.White
        Me.txt_KeyWordsAddNew.Border.Class = "TextBoxBorder"
        Me.txt_KeyWordsAddNew.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_KeyWordsAddNew.ButtonCustom.Image = My.Resources.Resources.cancel__10_x_10_
        Me.txt_KeyWordsAddNew.ButtonCustom.Visible = True
        Me.txt_KeyWordsAddNew.Dock = System.Windows.Forms.DockStyle.Right
        Me.txt_KeyWordsAddNew.ForeColor = System.Drawing.Color.Black
        Me.txt_KeyWordsAddNew.Location = New System.Drawing.Point(644, 3)
        Me.txt_KeyWordsAddNew.Name = "txt_KeyWordsAddNew"
        Me.txt_KeyWordsAddNew.Size = New System.Drawing.Size(256, 20)
        Me.txt_KeyWordsAddNew.TabIndex = 2
        Me.txt_KeyWordsAddNew.WatermarkBehavior = DevComponents.DotNetBar.eWatermarkBehavior.HideNonEmpty
        Me.txt_KeyWordsAddNew.WatermarkText = "Add keyword"
        'SuperTabItemKeywords
        Me.SuperTabItemKeywords.AttachedControl = Me.SuperTabControlPanel6
        Me.SuperTabItemKeywords.Category = "Contact"
        Me.SuperTabItemKeywords.GlobalItem = False
        Me.SuperTabItemKeywords.Name = "SuperTabItemKeywords"
        Me.SuperTabItemKeywords.Text = "Keywords"
        'SuperTabControlPanel2
        Me.SuperTabControlPanel2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.SuperTabControlPanel2.Controls.Add(Me.Control_Script_Panel6)
        Me.SuperTabControlPanel2.Controls.Add(Me.Control_Script_Panel5)
        Me.SuperTabControlPanel2.Controls.Add(Me.RibbonBarMergeContainer1)
        Me.SuperTabControlPanel2.Controls.Add(Me.Control_Script_Panel4)
        Me.SuperTabControlPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel2.Location = New System.Drawing.Point(0, 25)
        Me.SuperTabControlPanel2.Name = "SuperTabControlPanel2"
        Me.SuperTabControlPanel2.Size = New System.Drawing.Size(903, 694)
        Me.SuperTabControlPanel2.TabIndex = 0
        Me.SuperTabControlPanel2.TabItem = Me.SuperTabItem_Calling
        'Control_Script_Panel6
        Me.Control_Script_Panel6.BigButton = False
        Me.Control_Script_Panel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Control_Script_Panel6.Index = 3
        Me.Control_Script_Panel6.Location = New System.Drawing.Point(0, 427)
        Me.Control_Script_Panel6.Name = "Control_Script_Panel6"
        Me.Control_Script_Panel6.Size = New System.Drawing.Size(903, 267)
        Me.Control_Script_Panel6.TabIndex = 4
        'Control_Script_Panel5
        Me.Control_Script_Panel5.BigButton = False
        Me.Control_Script_Panel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Control_Script_Panel5.Index = 2
        Me.Control_Script_Panel5.Location = New System.Drawing.Point(0, 221)
        Me.Control_Script_Panel5.Name = "Control_Script_Panel5"
        Me.Control_Script_Panel5.Size = New System.Drawing.Size(903, 206)
        Me.Control_Script_Panel5.TabIndex = 3
        'RibbonBarMergeContainer1
        Me.RibbonBarMergeContainer1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.RibbonBarMergeContainer1.Controls.Add(Me.RibbonBarSave)
        Me.RibbonBarMergeContainer1.Controls.Add(Me.RibbonBar1)
        Me.RibbonBarMergeContainer1.Controls.Add(Me.RibbonBar_Action)
        Me.RibbonBarMergeContainer1.Controls.Add(Me.RibbonBar2)
        Me.RibbonBarMergeContainer1.Controls.Add(Me.RibbonBarBrowser)
        Me.RibbonBarMergeContainer1.Location = New System.Drawing.Point(41, 88)
        Me.RibbonBarMergeContainer1.Name = "RibbonBarMergeContainer1"
        Me.RibbonBarMergeContainer1.Size = New System.Drawing.Size(865, 104)
        Me.RibbonBarMergeContainer1.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBarMergeContainer1.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBarMergeContainer1.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBarMergeContainer1.TabIndex = 1
        Me.RibbonBarMergeContainer1.Visible = False
        'RibbonBarSave
        Me.RibbonBarSave.AutoOverflowEnabled = True
        Me.RibbonBarSave.BackgroundMouseOverStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBarSave.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBarSave.ContainerControlProcessDialogKey = True
        Me.RibbonBarSave.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBarSave.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Item_Save})
        Me.RibbonBarSave.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.RibbonBarSave.Location = New System.Drawing.Point(652, 0)
        Me.RibbonBarSave.Name = "RibbonBarSave"
        Me.RibbonBarSave.Size = New System.Drawing.Size(65, 104)
        Me.RibbonBarSave.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.RibbonBarSave.TabIndex = 8
        Me.RibbonBarSave.Text = "Save"
        Me.RibbonBarSave.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBarSave.TitleStyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        'rbtn_Item_Save
        Me.rbtn_Item_Save.Image = My.Resources.Resources.symbol_ok__48_x_48_
        Me.rbtn_Item_Save.Name = "rbtn_Item_Save"
        Me.rbtn_Item_Save.SubItemsExpandWidth = 14
        Me.SuperTooltip1.SetSuperTooltip(Me.rbtn_Item_Save, New DevComponents.DotNetBar.SuperTooltipInfo("Update", "", "Save this contact or update this contact.", My.Resources.Resources.contact_48, Nothing, DevComponents.DotNetBar.eTooltipColor.Lemon, True, False, New System.Drawing.Size(0, 0)))
        'RibbonBar1
        Me.RibbonBar1.AutoOverflowEnabled = True
        Me.RibbonBar1.BackgroundMouseOverStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBar1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBar1.ContainerControlProcessDialogKey = True
        Me.RibbonBar1.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainer3, Me.ItemContainer4})
        Me.RibbonBar1.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.RibbonBar1.Location = New System.Drawing.Point(467, 0)
        Me.RibbonBar1.Name = "RibbonBar1"
        Me.RibbonBar1.Size = New System.Drawing.Size(185, 104)
        Me.RibbonBar1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.RibbonBar1.TabIndex = 1
        Me.RibbonBar1.Text = "Contact"
        Me.RibbonBar1.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBar1.TitleStyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        'ItemContainer3
        Me.ItemContainer3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer3.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer3.Name = "ItemContainer3"
        Me.ItemContainer3.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_New_Item})
        Me.ItemContainer3.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        'rbtn_New_Item
        Me.rbtn_New_Item.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_New_Item.Image = My.Resources.Resources.contact_add_48
        Me.rbtn_New_Item.Name = "rbtn_New_Item"
        Me.rbtn_New_Item.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_New_Clone})
        Me.rbtn_New_Item.SubItemsExpandWidth = 14
        Me.rbtn_New_Item.Text = "New"
        'rbtn_New_Clone
        Me.rbtn_New_Clone.Image = My.Resources.Resources.contact_add_32
        Me.rbtn_New_Clone.Name = "rbtn_New_Clone"
        Me.rbtn_New_Clone.Text = "Colleague of this contact..."
        'ItemContainer4
        Me.ItemContainer4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer4.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer4.Name = "ItemContainer4"
        Me.ItemContainer4.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Item_Edit, Me.rbtn_Save_ItemDelete})
        Me.ItemContainer4.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        'rbtn_Item_Edit
        Me.rbtn_Item_Edit.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Item_Edit.Image = My.Resources.Resources.contact_edit_32
        Me.rbtn_Item_Edit.Name = "rbtn_Item_Edit"
        Me.rbtn_Item_Edit.Text = "Change"
        'rbtn_Save_ItemDelete
        Me.rbtn_Save_ItemDelete.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Save_ItemDelete.Image = My.Resources.Resources.contact_delete_32
        Me.rbtn_Save_ItemDelete.Name = "rbtn_Save_ItemDelete"
        Me.rbtn_Save_ItemDelete.Text = "Delete"
        'RibbonBar_Action
        Me.RibbonBar_Action.AutoOverflowEnabled = True
        Me.RibbonBar_Action.BackgroundMouseOverStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBar_Action.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBar_Action.ContainerControlProcessDialogKey = True
        Me.RibbonBar_Action.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar_Action.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainer7, Me.ItemContainer8})
        Me.RibbonBar_Action.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.RibbonBar_Action.Location = New System.Drawing.Point(249, 0)
        Me.RibbonBar_Action.Name = "RibbonBar_Action"
        Me.RibbonBar_Action.Size = New System.Drawing.Size(218, 104)
        Me.RibbonBar_Action.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.RibbonBar_Action.TabIndex = 6
        Me.RibbonBar_Action.Text = "Actions"
        Me.RibbonBar_Action.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBar_Action.TitleStyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        'ItemContainer7
        Me.ItemContainer7.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer7.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer7.Name = "ItemContainer7"
        Me.ItemContainer7.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Action_Email, Me.rbtn_Deals_Appointment_Item_New})
        Me.ItemContainer7.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        'rbtn_Action_Email
        Me.rbtn_Action_Email.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Action_Email.Image = My.Resources.Resources.message_add_32
        Me.rbtn_Action_Email.Name = "rbtn_Action_Email"
        Me.rbtn_Action_Email.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Action_Document})
        Me.SuperTooltip1.SetSuperTooltip(Me.rbtn_Action_Email, New DevComponents.DotNetBar.SuperTooltipInfo("", "", "Send Email", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Lemon, False, True, New System.Drawing.Size(70, 18)))
        Me.rbtn_Action_Email.Text = "Email"
        'rbtn_Action_Document
        Me.rbtn_Action_Document.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Action_Document.Image = My.Resources.Resources.document_add_32
        Me.rbtn_Action_Document.Name = "rbtn_Action_Document"
        Me.SuperTooltip1.SetSuperTooltip(Me.rbtn_Action_Document, New DevComponents.DotNetBar.SuperTooltipInfo("", "", "New Document", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Lemon, False, True, New System.Drawing.Size(90, 18)))
        Me.rbtn_Action_Document.Text = "Document"
        'rbtn_Deals_Appointment_Item_New
        Me.rbtn_Deals_Appointment_Item_New.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Deals_Appointment_Item_New.Image = My.Resources.Resources.date_add_32
        Me.rbtn_Deals_Appointment_Item_New.Name = "rbtn_Deals_Appointment_Item_New"
        Me.rbtn_Deals_Appointment_Item_New.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Deals_Task_New})
        Me.SuperTooltip1.SetSuperTooltip(Me.rbtn_Deals_Appointment_Item_New, New DevComponents.DotNetBar.SuperTooltipInfo("", "", "New Appointment", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Lemon, False, True, New System.Drawing.Size(100, 18)))
        Me.rbtn_Deals_Appointment_Item_New.Text = "Appointment"
        'rbtn_Deals_Task_New
        Me.rbtn_Deals_Task_New.BeginGroup = True
        Me.rbtn_Deals_Task_New.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Deals_Task_New.Image = My.Resources.Resources.task_add_32
        Me.rbtn_Deals_Task_New.Name = "rbtn_Deals_Task_New"
        Me.SuperTooltip1.SetSuperTooltip(Me.rbtn_Deals_Task_New, New DevComponents.DotNetBar.SuperTooltipInfo("", "", "New Task", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Lemon, False, True, New System.Drawing.Size(70, 18)))
        Me.rbtn_Deals_Task_New.Text = "New Task...  "
        'ItemContainer8
        Me.ItemContainer8.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer8.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer8.Name = "ItemContainer8"
        Me.ItemContainer8.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_SkypeCall, Me.rbtn_Time_Start_Ribbon})
        Me.ItemContainer8.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        'rbtn_SkypeCall
        Me.rbtn_SkypeCall.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_SkypeCall.Image = My.Resources.Resources.symbol_skype_32
        Me.rbtn_SkypeCall.Name = "rbtn_SkypeCall"
        Me.rbtn_SkypeCall.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainer1})
        Me.rbtn_SkypeCall.SubItemsExpandWidth = 14
        Me.rbtn_SkypeCall.Text = "Skype" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Call"
        'ItemContainer1
        Me.ItemContainer1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer1.Name = "ItemContainer1"
        Me.ItemContainer1.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_SkypeCallBusiness, Me.rbtn_SkypeCallMobile, Me.rbtn_SkypeCallHome, Me.rbtn_SkypeCall2Skype})
        Me.ItemContainer1.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        'rbtn_SkypeCallBusiness
        Me.rbtn_SkypeCallBusiness.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_SkypeCallBusiness.Image = CType(resources.GetObject("rbtn_SkypeCallBusiness.Image"), System.Drawing.Image)
        Me.rbtn_SkypeCallBusiness.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.rbtn_SkypeCallBusiness.Name = "rbtn_SkypeCallBusiness"
        Me.rbtn_SkypeCallBusiness.Text = "Business"
        'rbtn_SkypeCallMobile
        Me.rbtn_SkypeCallMobile.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_SkypeCallMobile.Image = CType(resources.GetObject("rbtn_SkypeCallMobile.Image"), System.Drawing.Image)
        Me.rbtn_SkypeCallMobile.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.rbtn_SkypeCallMobile.Name = "rbtn_SkypeCallMobile"
        Me.rbtn_SkypeCallMobile.Text = "Mobile"
        'rbtn_SkypeCallHome
        Me.rbtn_SkypeCallHome.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_SkypeCallHome.Image = CType(resources.GetObject("rbtn_SkypeCallHome.Image"), System.Drawing.Image)
        Me.rbtn_SkypeCallHome.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.rbtn_SkypeCallHome.Name = "rbtn_SkypeCallHome"
        Me.rbtn_SkypeCallHome.Text = "Home"
        'rbtn_SkypeCall2Skype
        Me.rbtn_SkypeCall2Skype.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_SkypeCall2Skype.Image = My.Resources.Resources.symbol_skype_32
        Me.rbtn_SkypeCall2Skype.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.rbtn_SkypeCall2Skype.Name = "rbtn_SkypeCall2Skype"
        Me.rbtn_SkypeCall2Skype.Text = "Skype Name"
        'rbtn_Time_Start_Ribbon
        Me.rbtn_Time_Start_Ribbon.AutoCheckOnClick = True
        Me.rbtn_Time_Start_Ribbon.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Time_Start_Ribbon.HoverImage = My.Resources.Resources.symbol_timer_running_32
        Me.rbtn_Time_Start_Ribbon.Image = My.Resources.Resources.symbol_timer_start_32
        Me.rbtn_Time_Start_Ribbon.Name = "rbtn_Time_Start_Ribbon"
        Me.rbtn_Time_Start_Ribbon.PressedImage = My.Resources.Resources.symbol_timer_running_32
        Me.rbtn_Time_Start_Ribbon.SubItemsExpandWidth = 14
        Me.SuperTooltip1.SetSuperTooltip(Me.rbtn_Time_Start_Ribbon, New DevComponents.DotNetBar.SuperTooltipInfo("Start / Stop Call Timer", "", "Start or stop timing a telephone call.", My.Resources.Resources.symbol_timer_start_32, Nothing, DevComponents.DotNetBar.eTooltipColor.Lemon, True, False, New System.Drawing.Size(0, 0)))
        Me.rbtn_Time_Start_Ribbon.Text = "Call Timer"
        'RibbonBar2
        Me.RibbonBar2.AutoOverflowEnabled = True
        Me.RibbonBar2.BackgroundMouseOverStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBar2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBar2.ContainerControlProcessDialogKey = True
        Me.RibbonBar2.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar2.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainer2})
        Me.RibbonBar2.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.RibbonBar2.Location = New System.Drawing.Point(90, 0)
        Me.RibbonBar2.Name = "RibbonBar2"
        Me.RibbonBar2.Size = New System.Drawing.Size(159, 104)
        Me.RibbonBar2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.RibbonBar2.TabIndex = 2
        Me.RibbonBar2.Text = "Automated Attendant"
        Me.RibbonBar2.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBar2.TitleStyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        'ItemContainer2
        Me.ItemContainer2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer2.ItemSpacing = 5
        Me.ItemContainer2.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer2.Name = "ItemContainer2"
        Me.ItemContainer2.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.LabelItem_DialByName, Me.LabelItem_DialNameLast, Me.LabelItem_DialNameFirst})
        Me.ItemContainer2.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer2.VerticalItemAlignment = DevComponents.DotNetBar.eVerticalItemsAlignment.Middle
        'LabelItem_DialByName
        Me.LabelItem_DialByName.BorderSide = DevComponents.DotNetBar.eBorderSide.Bottom
        Me.LabelItem_DialByName.BorderType = DevComponents.DotNetBar.eBorderType.DoubleLine
        Me.LabelItem_DialByName.Name = "LabelItem_DialByName"
        Me.LabelItem_DialByName.PaddingBottom = 3
        Me.LabelItem_DialByName.Text = "Dial-By-Name"
        Me.LabelItem_DialByName.TextAlignment = System.Drawing.StringAlignment.Center
        'LabelItem_DialNameLast
        Me.LabelItem_DialNameLast.Name = "LabelItem_DialNameLast"
        Me.LabelItem_DialNameLast.PaddingLeft = 5
        Me.LabelItem_DialNameLast.Width = 150
        'LabelItem_DialNameFirst
        Me.LabelItem_DialNameFirst.Name = "LabelItem_DialNameFirst"
        Me.LabelItem_DialNameFirst.PaddingLeft = 5
        Me.LabelItem_DialNameFirst.Width = 120
        'RibbonBarBrowser
        Me.RibbonBarBrowser.AutoOverflowEnabled = True
        Me.RibbonBarBrowser.BackgroundMouseOverStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBarBrowser.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBarBrowser.ContainerControlProcessDialogKey = True
        Me.RibbonBarBrowser.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBarBrowser.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainer5, Me.ItemContainer6})
        Me.RibbonBarBrowser.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.RibbonBarBrowser.Location = New System.Drawing.Point(0, 0)
        Me.RibbonBarBrowser.Name = "RibbonBarBrowser"
        Me.RibbonBarBrowser.Size = New System.Drawing.Size(90, 104)
        Me.RibbonBarBrowser.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.RibbonBarBrowser.TabIndex = 7
        Me.RibbonBarBrowser.Text = "Internet"
        Me.RibbonBarBrowser.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBarBrowser.TitleStyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        'ItemContainer5
        Me.ItemContainer5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer5.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer5.Name = "ItemContainer5"
        Me.ItemContainer5.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_browser_googlesearch, Me.rbtn_browser_linkedin2})
        Me.ItemContainer5.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        'rbtn_browser_googlesearch
        Me.rbtn_browser_googlesearch.Image = CType(resources.GetObject("rbtn_browser_googlesearch.Image"), System.Drawing.Image)
        Me.rbtn_browser_googlesearch.Name = "rbtn_browser_googlesearch"
        Me.rbtn_browser_googlesearch.SubItemsExpandWidth = 14
        Me.SuperTooltip1.SetSuperTooltip(Me.rbtn_browser_googlesearch, New DevComponents.DotNetBar.SuperTooltipInfo("Search for a contact on Google", "", "Perform a Google search using this contact's name and company", My.Resources.Resources.google__48_x_48_, Nothing, DevComponents.DotNetBar.eTooltipColor.Lemon))
        Me.rbtn_browser_googlesearch.Text = "Google"
        'rbtn_browser_linkedin2
        Me.rbtn_browser_linkedin2.Image = CType(resources.GetObject("rbtn_browser_linkedin2.Image"), System.Drawing.Image)
        Me.rbtn_browser_linkedin2.Name = "rbtn_browser_linkedin2"
        Me.rbtn_browser_linkedin2.Text = "LinkedIn"
        'ItemContainer6
        Me.ItemContainer6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer6.BeginGroup = True
        Me.ItemContainer6.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer6.Name = "ItemContainer6"
        Me.ItemContainer6.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Browser_Home, Me.rbtn_browser_add_link})
        Me.ItemContainer6.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        'rbtn_Browser_Home
        Me.rbtn_Browser_Home.Image = My.Resources.Resources.symbol_home__32_x_32_
        Me.rbtn_Browser_Home.Name = "rbtn_Browser_Home"
        Me.rbtn_Browser_Home.SubItemsExpandWidth = 14
        Me.rbtn_Browser_Home.Text = "ButtonItem1"
        'rbtn_browser_add_link
        Me.rbtn_browser_add_link.Image = My.Resources.Resources.symbol_link__32_x_32_
        Me.rbtn_browser_add_link.Name = "rbtn_browser_add_link"
        Me.rbtn_browser_add_link.SubItemsExpandWidth = 14
        Me.SuperTooltip1.SetSuperTooltip(Me.rbtn_browser_add_link, New DevComponents.DotNetBar.SuperTooltipInfo("Link To This Page", "", "Add a URL link from the current web page to the current contact.", My.Resources.Resources.symbol_link__48_x_48_, Nothing, DevComponents.DotNetBar.eTooltipColor.Lemon, True, False, New System.Drawing.Size(0, 0)))
        Me.rbtn_browser_add_link.Text = "ButtonItem1"
        'Control_Script_Panel4
        Me.Control_Script_Panel4.BigButton = False
        Me.Control_Script_Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Control_Script_Panel4.Index = 1
        Me.Control_Script_Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Control_Script_Panel4.Name = "Control_Script_Panel4"
        Me.Control_Script_Panel4.Size = New System.Drawing.Size(903, 221)
        Me.Control_Script_Panel4.TabIndex = 2
        'SuperTabItem_Calling
        Me.SuperTabItem_Calling.AttachedControl = Me.SuperTabControlPanel2
        Me.SuperTabItem_Calling.GlobalItem = False
        Me.SuperTabItem_Calling.Name = "SuperTabItem_Calling"
        Me.SuperTabItem_Calling.Text = "Dialog"
        'SuperTabControlPanel1
        Me.SuperTabControlPanel1.Controls.Add(Me.WebBrowser_Search)
        Me.SuperTabControlPanel1.Controls.Add(Me.PanelEx1)
        Me.SuperTabControlPanel1.Controls.Add(Me.Bar1)
        Me.SuperTabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel1.Location = New System.Drawing.Point(0, 0)
        Me.SuperTabControlPanel1.Name = "SuperTabControlPanel1"
        Me.SuperTabControlPanel1.Size = New System.Drawing.Size(903, 719)
        Me.SuperTabControlPanel1.TabIndex = 1
        Me.SuperTabControlPanel1.TabItem = Me.SuperTabItem_Internet
        'WebBrowser_Search
        Me.WebBrowser_Search.ContextMenuStrip = Me.ContextMenuStrip1
        Me.WebBrowser_Search.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WebBrowser_Search.IsWebBrowserContextMenuEnabled = False
        Me.WebBrowser_Search.Location = New System.Drawing.Point(0, 30)
        Me.WebBrowser_Search.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser_Search.Name = "WebBrowser_Search"
        Me.WebBrowser_Search.ScriptErrorsSuppressed = True
        Me.WebBrowser_Search.Size = New System.Drawing.Size(903, 688)
        Me.WebBrowser_Search.TabIndex = 0
        'PanelEx1
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx1.Controls.Add(Me.txt_URL)
        Me.PanelEx1.Controls.Add(Me.CircularProgress1)
        Me.PanelEx1.Controls.Add(Me.rbtn_Browser_Cancel)
        Me.PanelEx1.Controls.Add(Me.rbtn_Browser_Next)
        Me.PanelEx1.Controls.Add(Me.rbtn_Browser_Back)
        Me.PanelEx1.Controls.Add(Me.sldr_BrowserZoom)
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx1.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Padding = New System.Windows.Forms.Padding(3)
        Me.PanelEx1.Size = New System.Drawing.Size(903, 30)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 18
        'txt_URL
        Me.txt_URL.AcceptsReturn = True
        Me.txt_URL.AcceptsTab = True
        Me.txt_URL.AllowDrop = True
        Me.txt_URL.BackColor = System.Drawing.Color.White
        Me.txt_URL.Border.Class = "TextBoxBorder"
        Me.txt_URL.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_URL.ButtonCustom.Image = My.Resources.Resources.symbol_delete_20
        Me.txt_URL.ButtonCustom.Visible = True
        Me.txt_URL.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txt_URL.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_URL.ForeColor = System.Drawing.Color.Black
        Me.txt_URL.Location = New System.Drawing.Point(59, 3)
        Me.txt_URL.Name = "txt_URL"
        Me.txt_URL.Size = New System.Drawing.Size(639, 27)
        Me.txt_URL.TabIndex = 18
        'CircularProgress1
        Me.CircularProgress1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CircularProgress1.Dock = System.Windows.Forms.DockStyle.Right
        Me.CircularProgress1.Location = New System.Drawing.Point(698, 3)
        Me.CircularProgress1.Name = "CircularProgress1"
        Me.CircularProgress1.ProgressBarType = DevComponents.DotNetBar.eCircularProgressType.Donut
        Me.CircularProgress1.ProgressColor = System.Drawing.Color.DimGray
        Me.CircularProgress1.Size = New System.Drawing.Size(24, 24)
        Me.CircularProgress1.Style = DevComponents.DotNetBar.eDotNetBarStyle.OfficeXP
        Me.CircularProgress1.TabIndex = 17
        'rbtn_Browser_Cancel
        Me.rbtn_Browser_Cancel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.rbtn_Browser_Cancel.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.rbtn_Browser_Cancel.Dock = System.Windows.Forms.DockStyle.Right
        Me.rbtn_Browser_Cancel.Image = My.Resources.Resources.cancel_24
        Me.rbtn_Browser_Cancel.Location = New System.Drawing.Point(722, 3)
        Me.rbtn_Browser_Cancel.Name = "rbtn_Browser_Cancel"
        Me.rbtn_Browser_Cancel.Size = New System.Drawing.Size(28, 24)
        Me.rbtn_Browser_Cancel.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.rbtn_Browser_Cancel.TabIndex = 25
        'rbtn_Browser_Next
        Me.rbtn_Browser_Next.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.rbtn_Browser_Next.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.rbtn_Browser_Next.Dock = System.Windows.Forms.DockStyle.Left
        Me.rbtn_Browser_Next.Image = My.Resources.Resources.timer_start__24_x_24_
        Me.rbtn_Browser_Next.Location = New System.Drawing.Point(31, 3)
        Me.rbtn_Browser_Next.Name = "rbtn_Browser_Next"
        Me.rbtn_Browser_Next.Size = New System.Drawing.Size(28, 24)
        Me.rbtn_Browser_Next.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.rbtn_Browser_Next.TabIndex = 19
        'rbtn_Browser_Back
        Me.rbtn_Browser_Back.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.rbtn_Browser_Back.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.rbtn_Browser_Back.Dock = System.Windows.Forms.DockStyle.Left
        Me.rbtn_Browser_Back.Image = My.Resources.Resources.timer_back__24_x_24_
        Me.rbtn_Browser_Back.Location = New System.Drawing.Point(3, 3)
        Me.rbtn_Browser_Back.Name = "rbtn_Browser_Back"
        Me.rbtn_Browser_Back.Size = New System.Drawing.Size(28, 24)
        Me.rbtn_Browser_Back.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.rbtn_Browser_Back.TabIndex = 20
        'sldr_BrowserZoom
        Me.sldr_BrowserZoom.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.sldr_BrowserZoom.Dock = System.Windows.Forms.DockStyle.Right
        Me.sldr_BrowserZoom.LabelWidth = 45
        Me.sldr_BrowserZoom.Location = New System.Drawing.Point(750, 3)
        Me.sldr_BrowserZoom.Maximum = 250
        Me.sldr_BrowserZoom.Minimum = 75
        Me.sldr_BrowserZoom.Name = "sldr_BrowserZoom"
        Me.sldr_BrowserZoom.Size = New System.Drawing.Size(150, 24)
        Me.sldr_BrowserZoom.Step = 25
        Me.sldr_BrowserZoom.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.sldr_BrowserZoom.TabIndex = 26
        Me.sldr_BrowserZoom.Text = "100% "
        Me.sldr_BrowserZoom.Value = 100
        'Bar1
        Me.Bar1.BarType = DevComponents.DotNetBar.eBarType.StatusBar
        Me.Bar1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Bar1.DockSide = DevComponents.DotNetBar.eDockSide.Document
        Me.Bar1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Bar1.Location = New System.Drawing.Point(0, 718)
        Me.Bar1.Name = "Bar1"
        Me.Bar1.Size = New System.Drawing.Size(903, 1)
        Me.Bar1.Stretch = True
        Me.Bar1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.Bar1.TabIndex = 15
        Me.Bar1.TabStop = False
        Me.Bar1.Text = "Bar1"
        'SuperTabItem_Internet
        Me.SuperTabItem_Internet.AttachedControl = Me.SuperTabControlPanel1
        Me.SuperTabItem_Internet.GlobalItem = False
        Me.SuperTabItem_Internet.Name = "SuperTabItem_Internet"
        Me.SuperTabItem_Internet.Text = "Internet"
        'SuperTabControlPanel7
        Me.SuperTabControlPanel7.Controls.Add(Me.Control_Links_Display2)
        Me.SuperTabControlPanel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel7.Location = New System.Drawing.Point(0, 0)
        Me.SuperTabControlPanel7.Name = "SuperTabControlPanel7"
        Me.SuperTabControlPanel7.Size = New System.Drawing.Size(903, 719)
        Me.SuperTabControlPanel7.TabIndex = 0
        Me.SuperTabControlPanel7.TabItem = Me.SuperTabItem_Links
        'Control_Links_Display2
        Me.Control_Links_Display2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Control_Links_Display2.Links = CType(resources.GetObject("Control_Links_Display2.Links"), Microsoft.VisualBasic.Collection)
        Me.Control_Links_Display2.Location = New System.Drawing.Point(0, 0)
        Me.Control_Links_Display2.Name = "Control_Links_Display2"
        Me.Control_Links_Display2.Size = New System.Drawing.Size(903, 719)
        Me.Control_Links_Display2.TabIndex = 0
        'SuperTabItem_Links
        Me.SuperTabItem_Links.AttachedControl = Me.SuperTabControlPanel7
        Me.SuperTabItem_Links.Category = "Contact"
        Me.SuperTabItem_Links.GlobalItem = False
        Me.SuperTabItem_Links.Name = "SuperTabItem_Links"
        Me.SuperTabItem_Links.Text = "Links"
        'SuperTabControlPanel5
        Me.SuperTabControlPanel5.Controls.Add(Me.Control_JournalTwo)
        Me.SuperTabControlPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel5.Location = New System.Drawing.Point(0, 0)
        Me.SuperTabControlPanel5.Name = "SuperTabControlPanel5"
        Me.SuperTabControlPanel5.Size = New System.Drawing.Size(903, 719)
        Me.SuperTabControlPanel5.TabIndex = 0
        Me.SuperTabControlPanel5.TabItem = Me.SuperTabItemJournal2
        'Control_JournalTwo
        Me.Control_JournalTwo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Control_JournalTwo.Location = New System.Drawing.Point(0, 0)
        Me.Control_JournalTwo.Name = "Control_JournalTwo"
        Me.Control_JournalTwo.Size = New System.Drawing.Size(903, 719)
        Me.Control_JournalTwo.TabIndex = 0
        'SuperTabItemJournal2
        Me.SuperTabItemJournal2.AttachedControl = Me.SuperTabControlPanel5
        Me.SuperTabItemJournal2.Category = "Contact"
        Me.SuperTabItemJournal2.GlobalItem = False
        Me.SuperTabItemJournal2.Name = "SuperTabItemJournal2"
        Me.SuperTabItemJournal2.Text = "Journal2"
        'SuperTabControlPanel4
        Me.SuperTabControlPanel4.Controls.Add(Me.Control_JournalOne)
        Me.SuperTabControlPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel4.Location = New System.Drawing.Point(0, 0)
        Me.SuperTabControlPanel4.Name = "SuperTabControlPanel4"
        Me.SuperTabControlPanel4.Size = New System.Drawing.Size(903, 719)
        Me.SuperTabControlPanel4.TabIndex = 0
        Me.SuperTabControlPanel4.TabItem = Me.SuperTabItem_Journal1
        'Control_JournalOne
        Me.Control_JournalOne.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Control_JournalOne.Location = New System.Drawing.Point(0, 0)
        Me.Control_JournalOne.Name = "Control_JournalOne"
        Me.Control_JournalOne.Size = New System.Drawing.Size(903, 719)
        Me.Control_JournalOne.TabIndex = 0
        'SuperTabItem_Journal1
        Me.SuperTabItem_Journal1.AttachedControl = Me.SuperTabControlPanel4
        Me.SuperTabItem_Journal1.Category = "Contact"
        Me.SuperTabItem_Journal1.GlobalItem = False
        Me.SuperTabItem_Journal1.Name = "SuperTabItem_Journal1"
        Me.SuperTabItem_Journal1.Text = "Journal1"
        'SuperTabControlPanel3
        Me.SuperTabControlPanel3.Controls.Add(Me.Control_JournalZero)
        Me.SuperTabControlPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel3.Location = New System.Drawing.Point(0, 0)
        Me.SuperTabControlPanel3.Name = "SuperTabControlPanel3"
        Me.SuperTabControlPanel3.Size = New System.Drawing.Size(903, 719)
        Me.SuperTabControlPanel3.TabIndex = 0
        Me.SuperTabControlPanel3.TabItem = Me.SuperTabItemJournal
        'Control_JournalZero
        Me.Control_JournalZero.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Control_JournalZero.Location = New System.Drawing.Point(0, 0)
        Me.Control_JournalZero.Name = "Control_JournalZero"
        Me.Control_JournalZero.Size = New System.Drawing.Size(903, 719)
        Me.Control_JournalZero.TabIndex = 0
        'SuperTabItemJournal
        Me.SuperTabItemJournal.AttachedControl = Me.SuperTabControlPanel3
        Me.SuperTabItemJournal.Category = "Contact"
        Me.SuperTabItemJournal.GlobalItem = False
        Me.SuperTabItemJournal.Name = "SuperTabItemJournal"
        Me.SuperTabItemJournal.Text = "Journal"
        'SuperTabControlPanel8
        Me.SuperTabControlPanel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel8.Location = New System.Drawing.Point(0, 0)
        Me.SuperTabControlPanel8.Name = "SuperTabControlPanel8"
        Me.SuperTabControlPanel8.Size = New System.Drawing.Size(903, 719)
        Me.SuperTabControlPanel8.TabIndex = 0
        Me.SuperTabControlPanel8.TabItem = Me.SuperTabItemEmailCache
        'SuperTabItemEmailCache
        Me.SuperTabItemEmailCache.AttachedControl = Me.SuperTabControlPanel8
        Me.SuperTabItemEmailCache.GlobalItem = False
        Me.SuperTabItemEmailCache.Name = "SuperTabItemEmailCache"
        Me.SuperTabItemEmailCache.Text = "Email Cache"
        Me.SuperTabItemEmailCache.Visible = False
        'ExpandablePanelCallTimeResults
        Me.ExpandablePanelCallTimeResults.CanvasColor = System.Drawing.SystemColors.Control
        Me.ExpandablePanelCallTimeResults.CollapseDirection = DevComponents.DotNetBar.eCollapseDirection.RightToLeft
        Me.ExpandablePanelCallTimeResults.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ExpandablePanelCallTimeResults.Controls.Add(Me.PanelEx_Results)
        Me.ExpandablePanelCallTimeResults.Controls.Add(Me.ExpandablePanelTimer)
        Me.ExpandablePanelCallTimeResults.Dock = System.Windows.Forms.DockStyle.Right
        Me.ExpandablePanelCallTimeResults.Location = New System.Drawing.Point(1200, 0)
        Me.ExpandablePanelCallTimeResults.Name = "ExpandablePanelCallTimeResults"
        Me.ExpandablePanelCallTimeResults.Padding = New System.Windows.Forms.Padding(6)
        Me.ExpandablePanelCallTimeResults.Size = New System.Drawing.Size(200, 719)
        Me.ExpandablePanelCallTimeResults.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.ExpandablePanelCallTimeResults.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.ExpandablePanelCallTimeResults.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.ExpandablePanelCallTimeResults.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.ExpandablePanelCallTimeResults.Style.GradientAngle = 90
        Me.ExpandablePanelCallTimeResults.TabIndex = 5
        Me.ExpandablePanelCallTimeResults.TitleStyle.Alignment = System.Drawing.StringAlignment.Center
        Me.ExpandablePanelCallTimeResults.TitleStyle.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.ExpandablePanelCallTimeResults.TitleStyle.Border = DevComponents.DotNetBar.eBorderType.RaisedInner
        Me.ExpandablePanelCallTimeResults.TitleStyle.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExpandablePanelCallTimeResults.TitleStyle.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.ExpandablePanelCallTimeResults.TitleStyle.GradientAngle = 90
        Me.ExpandablePanelCallTimeResults.TitleText = "  "
        'PanelEx_Results
        Me.PanelEx_Results.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx_Results.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx_Results.Controls.Add(Me.ItemPanelResults)
        Me.PanelEx_Results.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx_Results.Location = New System.Drawing.Point(6, 282)
        Me.PanelEx_Results.Name = "PanelEx_Results"
        Me.PanelEx_Results.Padding = New System.Windows.Forms.Padding(15)
        Me.PanelEx_Results.Size = New System.Drawing.Size(188, 431)
        Me.PanelEx_Results.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx_Results.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx_Results.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx_Results.Style.GradientAngle = 90
        Me.PanelEx_Results.TabIndex = 7
        'ItemPanelResults
        Me.ItemPanelResults.AutoScroll = True
        Me.ItemPanelResults.BackgroundStyle.Class = "ItemPanel"
        Me.ItemPanelResults.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemPanelResults.ContainerControlProcessDialogKey = True
        Me.ItemPanelResults.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ItemPanelResults.FitButtonsToContainerWidth = True
        Me.ItemPanelResults.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemPanelResults.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.ItemPanelResults.Location = New System.Drawing.Point(15, 15)
        Me.ItemPanelResults.Name = "ItemPanelResults"
        Me.ItemPanelResults.Size = New System.Drawing.Size(158, 401)
        Me.ItemPanelResults.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ItemPanelResults.TabIndex = 0
        Me.ItemPanelResults.Text = "ItemPanel1"
        'ExpandablePanelTimer
        Me.ExpandablePanelTimer.CanvasColor = System.Drawing.SystemColors.Control
        Me.ExpandablePanelTimer.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ExpandablePanelTimer.Controls.Add(Me.lbl_CallStartTime)
        Me.ExpandablePanelTimer.Controls.Add(Me.rbtn_Time_Stop)
        Me.ExpandablePanelTimer.Controls.Add(Me.rbtn_Time_Document)
        Me.ExpandablePanelTimer.Controls.Add(Me.rbtn_Time_Start)
        Me.ExpandablePanelTimer.Controls.Add(Me.rbtn_Time_Reset)
        Me.ExpandablePanelTimer.Controls.Add(Me.lbl_CallDuration)
        Me.ExpandablePanelTimer.Controls.Add(Me.AnalogClockControl1)
        Me.ExpandablePanelTimer.Dock = System.Windows.Forms.DockStyle.Top
        Me.ExpandablePanelTimer.ExpandOnTitleClick = True
        Me.ExpandablePanelTimer.Location = New System.Drawing.Point(6, 32)
        Me.ExpandablePanelTimer.Name = "ExpandablePanelTimer"
        Me.ExpandablePanelTimer.Size = New System.Drawing.Size(188, 250)
        Me.ExpandablePanelTimer.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.ExpandablePanelTimer.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.ExpandablePanelTimer.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.ExpandablePanelTimer.Style.GradientAngle = 90
        Me.ExpandablePanelTimer.TabIndex = 3
        Me.ExpandablePanelTimer.TitleHeight = 30
        Me.ExpandablePanelTimer.TitleStyle.Alignment = System.Drawing.StringAlignment.Center
        Me.ExpandablePanelTimer.TitleStyle.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.ExpandablePanelTimer.TitleStyle.Border = DevComponents.DotNetBar.eBorderType.RaisedInner
        Me.ExpandablePanelTimer.TitleStyle.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExpandablePanelTimer.TitleStyle.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.ExpandablePanelTimer.TitleStyle.GradientAngle = 90
        Me.ExpandablePanelTimer.TitleText = "Call Timer"
        'lbl_CallStartTime
        Me.lbl_CallStartTime.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.lbl_CallStartTime.BackColor = System.Drawing.Color.Transparent
        Me.lbl_CallStartTime.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbl_CallStartTime.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lbl_CallStartTime.Location = New System.Drawing.Point(16, 225)
        Me.lbl_CallStartTime.Name = "lbl_CallStartTime"
        Me.lbl_CallStartTime.Size = New System.Drawing.Size(156, 18)
        Me.lbl_CallStartTime.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.lbl_CallStartTime.TabIndex = 9
        Me.lbl_CallStartTime.TextAlignment = System.Drawing.StringAlignment.Center
        'rbtn_Time_Stop
        Me.rbtn_Time_Stop.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.rbtn_Time_Stop.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.rbtn_Time_Stop.BackColor = System.Drawing.Color.Transparent
        Me.rbtn_Time_Stop.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.rbtn_Time_Stop.Image = My.Resources.Resources.timer_stop__24_x_24_
        Me.rbtn_Time_Stop.Location = New System.Drawing.Point(97, 195)
        Me.rbtn_Time_Stop.Name = "rbtn_Time_Stop"
        Me.rbtn_Time_Stop.Size = New System.Drawing.Size(24, 24)
        Me.rbtn_Time_Stop.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.SuperTooltip1.SetSuperTooltip(Me.rbtn_Time_Stop, New DevComponents.DotNetBar.SuperTooltipInfo("", "", "Stop the call timer", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Lemon, False, False, New System.Drawing.Size(0, 0)))
        Me.rbtn_Time_Stop.TabIndex = 8
        'rbtn_Time_Document
        Me.rbtn_Time_Document.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.rbtn_Time_Document.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.rbtn_Time_Document.BackColor = System.Drawing.Color.Transparent
        Me.rbtn_Time_Document.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.rbtn_Time_Document.Image = My.Resources.Resources.timer_journal__24_x_24_
        Me.rbtn_Time_Document.Location = New System.Drawing.Point(127, 195)
        Me.rbtn_Time_Document.Name = "rbtn_Time_Document"
        Me.rbtn_Time_Document.Size = New System.Drawing.Size(24, 24)
        Me.rbtn_Time_Document.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.SuperTooltip1.SetSuperTooltip(Me.rbtn_Time_Document, New DevComponents.DotNetBar.SuperTooltipInfo("", "", "Stop the call timer and create a Journal entry to document the results of the c" & _
                "all.", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Lemon, False, False, New System.Drawing.Size(0, 0)))
        Me.rbtn_Time_Document.TabIndex = 7
        'rbtn_Time_Start
        Me.rbtn_Time_Start.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.rbtn_Time_Start.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.rbtn_Time_Start.BackColor = System.Drawing.Color.Transparent
        Me.rbtn_Time_Start.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.rbtn_Time_Start.Image = My.Resources.Resources.timer_start__24_x_24_
        Me.rbtn_Time_Start.Location = New System.Drawing.Point(67, 195)
        Me.rbtn_Time_Start.Name = "rbtn_Time_Start"
        Me.rbtn_Time_Start.Size = New System.Drawing.Size(24, 24)
        Me.rbtn_Time_Start.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.SuperTooltip1.SetSuperTooltip(Me.rbtn_Time_Start, New DevComponents.DotNetBar.SuperTooltipInfo("Start Call Timer", "", "Start the call timer.", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Lemon, False, False, New System.Drawing.Size(0, 0)))
        Me.rbtn_Time_Start.TabIndex = 6
        'rbtn_Time_Reset
        Me.rbtn_Time_Reset.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.rbtn_Time_Reset.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.rbtn_Time_Reset.BackColor = System.Drawing.Color.Transparent
        Me.rbtn_Time_Reset.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.rbtn_Time_Reset.Image = My.Resources.Resources.timer_reset__24_x_24_
        Me.rbtn_Time_Reset.Location = New System.Drawing.Point(37, 195)
        Me.rbtn_Time_Reset.Name = "rbtn_Time_Reset"
        Me.rbtn_Time_Reset.Size = New System.Drawing.Size(24, 24)
        Me.rbtn_Time_Reset.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.SuperTooltip1.SetSuperTooltip(Me.rbtn_Time_Reset, New DevComponents.DotNetBar.SuperTooltipInfo("", "", "Reset the time of the call to zero.", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Lemon, True, False, New System.Drawing.Size(0, 0)))
        Me.rbtn_Time_Reset.TabIndex = 5
        'lbl_CallDuration
        Me.lbl_CallDuration.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.lbl_CallDuration.BackColor = System.Drawing.Color.Black
        Me.lbl_CallDuration.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbl_CallDuration.Font = New System.Drawing.Font("Segoe UI", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_CallDuration.ForeColor = System.Drawing.Color.Yellow
        Me.lbl_CallDuration.Location = New System.Drawing.Point(37, 150)
        Me.lbl_CallDuration.Name = "lbl_CallDuration"
        Me.lbl_CallDuration.Size = New System.Drawing.Size(114, 40)
        Me.lbl_CallDuration.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.lbl_CallDuration.TabIndex = 1
        Me.lbl_CallDuration.Text = "00:00:00"
        Me.lbl_CallDuration.TextAlignment = System.Drawing.StringAlignment.Center
        'AnalogClockControl1
        Me.AnalogClockControl1.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.AnalogClockControl1.AutomaticMode = True
        Me.AnalogClockControl1.BackColor = System.Drawing.Color.Transparent
        Me.AnalogClockControl1.ClockStyle = DevComponents.DotNetBar.Controls.eClockStyles.Custom
        ColorData1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(120, Byte), Integer), CType(CType(120, Byte), Integer))
        ColorData1.BorderWidth = 0.01!
        ColorData1.BrushSBSScale = 1.0!
        ColorData1.BrushType = DevComponents.DotNetBar.Controls.eBrushTypes.Linear
        ColorData1.Color1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        ColorData1.Color2 = System.Drawing.Color.FromArgb(CType(CType(152, Byte), Integer), CType(CType(152, Byte), Integer), CType(CType(152, Byte), Integer))
        ClockStyleData1.BezelColor = ColorData1
        ColorData2.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(138, Byte), Integer))
        ColorData2.BorderWidth = 0.01!
        ColorData2.BrushSBSScale = 1.0!
        ColorData2.Color1 = System.Drawing.Color.FromArgb(CType(CType(109, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(138, Byte), Integer))
        ColorData2.Color2 = System.Drawing.Color.FromArgb(CType(CType(109, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(138, Byte), Integer))
        ClockStyleData1.CapColor = ColorData2
        ColorData3.BorderColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(145, Byte), Integer), CType(CType(161, Byte), Integer))
        ColorData3.BorderWidth = 0.01!
        ColorData3.BrushAngle = 45.0!
        ColorData3.BrushSBSScale = 1.0!
        ColorData3.BrushType = DevComponents.DotNetBar.Controls.eBrushTypes.Linear
        ColorData3.Color1 = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(213, Byte), Integer))
        ColorData3.Color2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        ClockStyleData1.FaceColor = ColorData3
        ClockStyleData1.GlassAngle = -20
        ColorData4.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(138, Byte), Integer))
        ColorData4.BorderWidth = 0.01!
        ColorData4.BrushSBSScale = 1.0!
        ColorData4.Color1 = System.Drawing.Color.FromArgb(CType(CType(109, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(138, Byte), Integer))
        ColorData4.Color2 = System.Drawing.Color.FromArgb(CType(CType(109, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(138, Byte), Integer))
        ClockHandStyleData1.HandColor = ColorData4
        ClockHandStyleData1.Length = 0.55!
        ClockHandStyleData1.Width = 0.015!
        ClockStyleData1.HourHandStyle = ClockHandStyleData1
        ColorData5.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        ColorData5.BorderWidth = 0.01!
        ColorData5.BrushSBSScale = 1.0!
        ColorData5.BrushType = DevComponents.DotNetBar.Controls.eBrushTypes.Linear
        ColorData5.Color1 = System.Drawing.Color.FromArgb(CType(CType(122, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(154, Byte), Integer))
        ColorData5.Color2 = System.Drawing.Color.FromArgb(CType(CType(122, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(154, Byte), Integer))
        ClockStyleData1.LargeTickColor = ColorData5
        ColorData6.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(138, Byte), Integer))
        ColorData6.BorderWidth = 0.01!
        ColorData6.BrushSBSScale = 1.0!
        ColorData6.Color1 = System.Drawing.Color.FromArgb(CType(CType(109, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(138, Byte), Integer))
        ColorData6.Color2 = System.Drawing.Color.FromArgb(CType(CType(109, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(138, Byte), Integer))
        ClockHandStyleData2.HandColor = ColorData6
        ClockHandStyleData2.Length = 0.8!
        ClockHandStyleData2.Width = 0.01!
        ClockStyleData1.MinuteHandStyle = ClockHandStyleData2
        ClockStyleData1.NumberFont = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        ColorData7.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(138, Byte), Integer))
        ColorData7.BorderWidth = 0.01!
        ColorData7.BrushSBSScale = 1.0!
        ColorData7.Color1 = System.Drawing.Color.FromArgb(CType(CType(109, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(138, Byte), Integer))
        ColorData7.Color2 = System.Drawing.Color.FromArgb(CType(CType(109, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(138, Byte), Integer))
        ClockHandStyleData3.HandColor = ColorData7
        ClockHandStyleData3.HandStyle = DevComponents.DotNetBar.Controls.eHandStyles.Style2
        ClockHandStyleData3.Length = 0.8!
        ClockHandStyleData3.Width = 0.005!
        ClockStyleData1.SecondHandStyle = ClockHandStyleData3
        ColorData8.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        ColorData8.BorderWidth = 0.01!
        ColorData8.BrushSBSScale = 1.0!
        ColorData8.BrushType = DevComponents.DotNetBar.Controls.eBrushTypes.Linear
        ColorData8.Color1 = System.Drawing.Color.FromArgb(CType(CType(122, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(154, Byte), Integer))
        ColorData8.Color2 = System.Drawing.Color.FromArgb(CType(CType(122, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(154, Byte), Integer))
        ClockStyleData1.SmallTickColor = ColorData8
        ClockStyleData1.Style = DevComponents.DotNetBar.Controls.eClockStyles.Custom
        Me.AnalogClockControl1.ClockStyleData = ClockStyleData1
        Me.AnalogClockControl1.Location = New System.Drawing.Point(44, 38)
        Me.AnalogClockControl1.Name = "AnalogClockControl1"
        Me.AnalogClockControl1.Size = New System.Drawing.Size(100, 100)
        Me.AnalogClockControl1.TabIndex = 0
        Me.AnalogClockControl1.Text = "AnalogClockControl1"
        Me.AnalogClockControl1.Value = New Date(2013, 3, 20, 9, 47, 17, 157)
        'TabItem_Spoke_Person
        Me.TabItem_Spoke_Person.Image = CType(resources.GetObject("TabItem_Spoke_Person.Image"), System.Drawing.Image)
        Me.TabItem_Spoke_Person.Name = "TabItem_Spoke_Person"
        Me.TabItem_Spoke_Person.Text = " Contact"
        'TabItem_Spoke_Company
        Me.TabItem_Spoke_Company.Image = CType(resources.GetObject("TabItem_Spoke_Company.Image"), System.Drawing.Image)
        Me.TabItem_Spoke_Company.Name = "TabItem_Spoke_Company"
        Me.TabItem_Spoke_Company.Text = " Company"
        'ButtonItem6
        Me.ButtonItem6.Name = "ButtonItem6"
        'ButtonItem7
        Me.ButtonItem7.Name = "ButtonItem7"
        'ButtonItem8
        Me.ButtonItem8.Name = "ButtonItem8"
        'ButtonItem10
        Me.ButtonItem10.Name = "ButtonItem10"
        'ButtonItem9
        Me.ButtonItem9.Image = CType(resources.GetObject("ButtonItem9.Image"), System.Drawing.Image)
        Me.ButtonItem9.Name = "ButtonItem9"
        'SuperTooltip1
        Me.SuperTooltip1.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        'Call_Timer
        Me.Call_Timer.Interval = 1000
        'chk_Completed
        Me.chk_Completed.BeginGroup = True
        Me.chk_Completed.Name = "chk_Completed"
        Me.chk_Completed.Text = "Completed"
        'TasksBindingSource
        Me.TasksBindingSource.DataMember = "Tasks"
        Me.TasksBindingSource.DataSource = Me.Dataset_Campaign
        'Dataset_Campaign
        Me.Dataset_Campaign.DataSetName = "dataset_Campaign"
        Me.Dataset_Campaign.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        'ContextMenuStrip1
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(153, 26)
        'control_Calling
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.PanelEx_Background)
        Me.Name = "control_Calling"
        Me.Size = New System.Drawing.Size(1400, 719)
        Me.PanelEx_Background.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.Panel_TextFields.ResumeLayout(False)
        Me.GroupPanel_Status.ResumeLayout(False)
        Me.GroupPanel_Location.ResumeLayout(False)
        Me.GroupPanel_EmailPhones.ResumeLayout(False)
        Me.GroupPanel_Contact.ResumeLayout(False)
        CType(Me.SuperTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SuperTabControl1.ResumeLayout(False)
        Me.SuperTabControlPanel6.ResumeLayout(False)
        Me.Panel_KeywordActions.ResumeLayout(False)
        Me.SuperTabControlPanel2.ResumeLayout(False)
        Me.RibbonBarMergeContainer1.ResumeLayout(False)
        Me.SuperTabControlPanel1.ResumeLayout(False)
        Me.PanelEx1.ResumeLayout(False)
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SuperTabControlPanel7.ResumeLayout(False)
        Me.SuperTabControlPanel5.ResumeLayout(False)
        Me.SuperTabControlPanel4.ResumeLayout(False)
        Me.SuperTabControlPanel3.ResumeLayout(False)
        Me.ExpandablePanelCallTimeResults.ResumeLayout(False)
        Me.PanelEx_Results.ResumeLayout(False)
        Me.ExpandablePanelTimer.ResumeLayout(False)
        CType(Me.TasksBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Dataset_Campaign, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
