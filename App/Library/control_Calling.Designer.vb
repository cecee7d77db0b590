Namespace Library
Partial Class control_Calling
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(control_Calling))
        Me.PanelEx_Background = New DevComponents.DotNetBar.PanelEx
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.ExpandablePanel_Journal = New DevComponents.DotNetBar.ExpandablePanel
        Me.PanelEx_Journal = New DevComponents.DotNetBar.PanelEx
        Me.TextBox_Journal = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.cbo_ItemLinks = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.ExpandablePanel_Address = New DevComponents.DotNetBar.ExpandablePanel
        Me.Control_Address1 = New Library.control_Address
        Me.ExpandablePanel_Contact = New DevComponents.DotNetBar.ExpandablePanel
        Me.PanelEx_Phone = New DevComponents.DotNetBar.PanelEx
        Me.TextBox_Email = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TextBox_HomePhone = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TextBox_Fax = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TextBox_Mobile = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TextBox_Phone = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TextBox_Company = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TextBox_Role_Title = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TextBox_Last = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TextBox_First = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.cbo_Salutation = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.Splitter_Results = New System.Windows.Forms.Splitter
        Me.ExpandablePanel_Results = New DevComponents.DotNetBar.ExpandablePanel
        Me.PanelEx_Results = New DevComponents.DotNetBar.PanelEx
        Me.ListBox_Results = New System.Windows.Forms.ListBox
        Me.txt_Call_Notes = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Splitter_ResultsDivider = New System.Windows.Forms.Splitter
        Me.rbtn_Add_Results = New DevComponents.DotNetBar.ButtonX
        Me.TabControl_Script = New DevComponents.DotNetBar.TabControl
        Me.TabControlPanel4 = New DevComponents.DotNetBar.TabControlPanel
        Me.RibbonBarMergeContainer1 = New DevComponents.DotNetBar.RibbonBarMergeContainer
        Me.RibbonBar1 = New DevComponents.DotNetBar.RibbonBar
        Me.rbtn_New_Item = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_New_Clone = New DevComponents.DotNetBar.ButtonItem
        Me.ItemContainer3 = New DevComponents.DotNetBar.ItemContainer
        Me.rbtn_Save_Item = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Save_ItemDelete = New DevComponents.DotNetBar.ButtonItem
        Me.RibbonBar_Action = New DevComponents.DotNetBar.RibbonBar
        Me.ItemContainer7 = New DevComponents.DotNetBar.ItemContainer
        Me.rbtn_Action_Email = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Action_Document = New DevComponents.DotNetBar.ButtonItem
        Me.ItemContainer4 = New DevComponents.DotNetBar.ItemContainer
        Me.rbtn_Deals_Appointment_Item_New = New DevComponents.DotNetBar.ButtonItem
        Me.ItemContainer6 = New DevComponents.DotNetBar.ItemContainer
        Me.rbtn_Deals_Task_New = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Deals_Task_Call = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Deals_Task_Email = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Deals_Task_Document = New DevComponents.DotNetBar.ButtonItem
        Me.RibbonBar_Rating = New DevComponents.DotNetBar.RibbonBar
        Me.ItemContainer5 = New DevComponents.DotNetBar.ItemContainer
        Me.RatingItem1 = New DevComponents.DotNetBar.RatingItem
        Me.LabelItem_Progress = New DevComponents.DotNetBar.LabelItem
        Me.SliderItem_Progress = New DevComponents.DotNetBar.SliderItem
        Me.RibbonBar_CallInfo = New DevComponents.DotNetBar.RibbonBar
        Me.ItemContainer1 = New DevComponents.DotNetBar.ItemContainer
        Me.txt_Call_Start = New DevComponents.DotNetBar.TextBoxItem
        Me.txt_Call_Duration = New DevComponents.DotNetBar.TextBoxItem
        Me.rbtn_TimeStart = New DevComponents.DotNetBar.ItemContainer
        Me.rbtn_Time_Reset = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Time_Start = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_TimeStop = New DevComponents.DotNetBar.ButtonItem
        Me.chk_Time_Auto = New DevComponents.DotNetBar.CheckBoxItem
        Me.RibbonBar2 = New DevComponents.DotNetBar.RibbonBar
        Me.rbtn_AutoDial = New DevComponents.DotNetBar.ButtonItem
        Me.LabelItem1 = New DevComponents.DotNetBar.LabelItem
        Me.rdo_AutoDial_Phone = New DevComponents.DotNetBar.CheckBoxItem
        Me.rdo_AutoDial_Mobile = New DevComponents.DotNetBar.CheckBoxItem
        Me.rdo_AutoDial_Fax = New DevComponents.DotNetBar.CheckBoxItem
        Me.rdo_AutoDial_Home = New DevComponents.DotNetBar.CheckBoxItem
        Me.LabelItem4 = New DevComponents.DotNetBar.LabelItem
        Me.cbo_Dialer = New DevComponents.DotNetBar.ComboBoxItem
        Me.TextBoxItem_AreaCode = New DevComponents.DotNetBar.TextBoxItem
        Me.TextBoxItem_OutsideLine = New DevComponents.DotNetBar.TextBoxItem
        Me.TextBoxItem_Prefix = New DevComponents.DotNetBar.TextBoxItem
        Me.ItemContainer2 = New DevComponents.DotNetBar.ItemContainer
        Me.LabelItem_DialByName = New DevComponents.DotNetBar.LabelItem
        Me.LabelItem_DialNameLast = New DevComponents.DotNetBar.LabelItem
        Me.LabelItem_DialNameFirst = New DevComponents.DotNetBar.LabelItem
        Me.TextBox_Journal1 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TabItem_Journal2 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel1 = New DevComponents.DotNetBar.TabControlPanel
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx
        Me.Splitter1 = New System.Windows.Forms.Splitter
        Me.ExpandablePanel_Script2 = New DevComponents.DotNetBar.ExpandablePanel
        Me.TextBox_Script2 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.ExpandablePanel_Script1 = New DevComponents.DotNetBar.ExpandablePanel
        Me.TextBox_Script1 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Splitter2 = New System.Windows.Forms.Splitter
        Me.ExpandablePanel_Script3 = New DevComponents.DotNetBar.ExpandablePanel
        Me.TextBox_Script3 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TabItem_Script = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel3 = New DevComponents.DotNetBar.TabControlPanel
        Me.TextBox_Journal2 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TabItem_Journal3 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel_Browser = New DevComponents.DotNetBar.TabControlPanel
        Me.WebBrowser_Search = New System.Windows.Forms.WebBrowser
        Me.Bar1 = New DevComponents.DotNetBar.Bar
        Me.ProgressBarItem_Browser = New DevComponents.DotNetBar.ProgressBarItem
        Me.PanelEx_Search_Top = New DevComponents.DotNetBar.PanelEx
        Me.PanelExWebControls = New DevComponents.DotNetBar.PanelEx
        Me.TextBox_URL = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.rbtn_Browser_Go2URL = New DevComponents.DotNetBar.ButtonX
        Me.rbtn_Browser_Home = New DevComponents.DotNetBar.ButtonX
        Me.rbtn_Browser_Next = New DevComponents.DotNetBar.ButtonX
        Me.rbtn_Browser_Back = New DevComponents.DotNetBar.ButtonX
        Me.rbtn_Browser_Cancel = New DevComponents.DotNetBar.ButtonX
        Me.rbtn_Browser_Refresh = New DevComponents.DotNetBar.ButtonX
        Me.rbtn_Browser_Pinned = New DevComponents.DotNetBar.ButtonX
        Me.PanelEx_BrowserNewLink = New DevComponents.DotNetBar.PanelEx
        Me.cbo_Search_LinkName = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.rbtn_Search_InsertLink = New DevComponents.DotNetBar.ButtonX
        Me.TabItem_GoogleCompany = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel12 = New DevComponents.DotNetBar.TabControlPanel
        Me.TabItem_Google_Email = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel7 = New DevComponents.DotNetBar.TabControlPanel
        Me.PanelEx_EmailVerification = New DevComponents.DotNetBar.PanelEx
        Me.ExpandablePanel_StrikeIron_DiscoverEmail = New DevComponents.DotNetBar.ExpandablePanel
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX
        Me.LabelX_Email_discover = New DevComponents.DotNetBar.LabelX
        Me.rbtn_StrikeIron_DiscoverEmail = New DevComponents.DotNetBar.ButtonX
        Me.ExpandablePanel_CheckEmail = New DevComponents.DotNetBar.ExpandablePanel
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX
        Me.rbtn_StrikeIronEmailVerify = New DevComponents.DotNetBar.ButtonX
        Me.ExpandablePanel_StrikeIron_DoNotCall = New DevComponents.DotNetBar.ExpandablePanel
        Me.Label_StrikeIron_DoNotCall = New DevComponents.DotNetBar.LabelX
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX
        Me.PanelEx_StrickIron_DNC = New DevComponents.DotNetBar.PanelEx
        Me.rdo_StrikeIron_DNC_RemoveNumber = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.rdo_StrikeIron_DNC_DoNothing = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.rdo_StrikeIron_DNC_RemoveRecord = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.rbtn_StrikeIron_DoNotCall = New DevComponents.DotNetBar.ButtonX
        Me.ExpandablePanel1 = New DevComponents.DotNetBar.ExpandablePanel
        Me.rbtn_StrikeIron_NewAccount = New DevComponents.DotNetBar.ButtonX
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX
        Me.TextBox_StrikeIronUserID = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.LabelStrikeIronHits = New DevComponents.DotNetBar.LabelX
        Me.TextBox_StrikeIronPassword = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TabItem_EmailVerification = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel11 = New DevComponents.DotNetBar.TabControlPanel
        Me.TabItem_Home = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel10 = New DevComponents.DotNetBar.TabControlPanel
        Me.TabItem_Spoke_Person = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel9 = New DevComponents.DotNetBar.TabControlPanel
        Me.TabItem_Spoke_Company = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel8 = New DevComponents.DotNetBar.TabControlPanel
        Me.TabItem_LinkedIn = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel6 = New DevComponents.DotNetBar.TabControlPanel
        Me.TabItem_YahooPeople = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel2 = New DevComponents.DotNetBar.TabControlPanel
        Me.TabItem_GoogleMap = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel5 = New DevComponents.DotNetBar.TabControlPanel
        Me.TabItem_GoogleContact = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.ButtonItem6 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem7 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem8 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem10 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem9 = New DevComponents.DotNetBar.ButtonItem
        Me.SuperTooltip1 = New DevComponents.DotNetBar.SuperTooltip
        Me.Call_Timer = New System.Windows.Forms.Timer(Me.components)
        Me.chk_Completed = New DevComponents.DotNetBar.CheckBoxItem
        Me.TasksBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Dataset_Campaign = New Library.dataset_Campaign
        Me.PanelEx_Background.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.ExpandablePanel_Journal.SuspendLayout()
        Me.PanelEx_Journal.SuspendLayout()
        Me.ExpandablePanel_Address.SuspendLayout()
        Me.ExpandablePanel_Contact.SuspendLayout()
        Me.PanelEx_Phone.SuspendLayout()
        Me.ExpandablePanel_Results.SuspendLayout()
        Me.PanelEx_Results.SuspendLayout()
        CType(Me.TabControl_Script, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl_Script.SuspendLayout()
        Me.TabControlPanel4.SuspendLayout()
        Me.RibbonBarMergeContainer1.SuspendLayout()
        Me.TabControlPanel1.SuspendLayout()
        Me.PanelEx1.SuspendLayout()
        Me.ExpandablePanel_Script2.SuspendLayout()
        Me.ExpandablePanel_Script1.SuspendLayout()
        Me.ExpandablePanel_Script3.SuspendLayout()
        Me.TabControlPanel3.SuspendLayout()
        Me.TabControlPanel_Browser.SuspendLayout()
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx_Search_Top.SuspendLayout()
        Me.PanelExWebControls.SuspendLayout()
        Me.PanelEx_BrowserNewLink.SuspendLayout()
        Me.TabControlPanel7.SuspendLayout()
        Me.PanelEx_EmailVerification.SuspendLayout()
        Me.ExpandablePanel_StrikeIron_DiscoverEmail.SuspendLayout()
        Me.ExpandablePanel_CheckEmail.SuspendLayout()
        Me.ExpandablePanel_StrikeIron_DoNotCall.SuspendLayout()
        Me.PanelEx_StrickIron_DNC.SuspendLayout()
        Me.ExpandablePanel1.SuspendLayout()
        CType(Me.TasksBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Dataset_Campaign, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelEx_Background
        '
        Me.PanelEx_Background.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx_Background.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelEx_Background.Controls.Add(Me.SplitContainer1)
        Me.PanelEx_Background.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx_Background.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx_Background.Name = "PanelEx_Background"
        Me.PanelEx_Background.Padding = New System.Windows.Forms.Padding(6, 5, 6, 5)
        Me.PanelEx_Background.Size = New System.Drawing.Size(1880, 719)
        Me.PanelEx_Background.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx_Background.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx_Background.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx_Background.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx_Background.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx_Background.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx_Background.Style.GradientAngle = 90
        Me.PanelEx_Background.TabIndex = 0
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(6, 5)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.AutoScroll = True
        Me.SplitContainer1.Panel1.Controls.Add(Me.ExpandablePanel_Journal)
        Me.SplitContainer1.Panel1.Controls.Add(Me.ExpandablePanel_Address)
        Me.SplitContainer1.Panel1.Controls.Add(Me.ExpandablePanel_Contact)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Splitter_Results)
        Me.SplitContainer1.Panel1.Controls.Add(Me.ExpandablePanel_Results)
        Me.SplitContainer1.Panel1.Padding = New System.Windows.Forms.Padding(3)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.TabControl_Script)
        Me.SplitContainer1.Size = New System.Drawing.Size(1868, 709)
        Me.SplitContainer1.SplitterDistance = 419
        Me.SplitContainer1.SplitterWidth = 5
        Me.SplitContainer1.TabIndex = 4
        '
        'ExpandablePanel_Journal
        '
        Me.ExpandablePanel_Journal.CanvasColor = System.Drawing.SystemColors.Control
        Me.ExpandablePanel_Journal.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.ExpandablePanel_Journal.Controls.Add(Me.PanelEx_Journal)
        Me.ExpandablePanel_Journal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ExpandablePanel_Journal.ExpandButtonVisible = False
        Me.ExpandablePanel_Journal.Location = New System.Drawing.Point(3, 564)
        Me.ExpandablePanel_Journal.Name = "ExpandablePanel_Journal"
        Me.ExpandablePanel_Journal.Size = New System.Drawing.Size(413, 142)
        Me.ExpandablePanel_Journal.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.ExpandablePanel_Journal.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.ExpandablePanel_Journal.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.ExpandablePanel_Journal.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.ExpandablePanel_Journal.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemBorder
        Me.ExpandablePanel_Journal.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.ExpandablePanel_Journal.Style.GradientAngle = 90
        Me.ExpandablePanel_Journal.TabIndex = 3
        Me.ExpandablePanel_Journal.TitleStyle.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.ExpandablePanel_Journal.TitleStyle.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.ExpandablePanel_Journal.TitleStyle.BackgroundImage = My.Resources.Resources._24Bullett
        Me.ExpandablePanel_Journal.TitleStyle.BackgroundImagePosition = DevComponents.DotNetBar.eBackgroundImagePosition.Left
        Me.ExpandablePanel_Journal.TitleStyle.Border = DevComponents.DotNetBar.eBorderType.RaisedInner
        Me.ExpandablePanel_Journal.TitleStyle.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.ExpandablePanel_Journal.TitleStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExpandablePanel_Journal.TitleStyle.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.ExpandablePanel_Journal.TitleStyle.GradientAngle = 90
        Me.ExpandablePanel_Journal.TitleStyle.MarginLeft = 25
        Me.ExpandablePanel_Journal.TitleText = "Journal and Links"
        '
        'PanelEx_Journal
        '
        Me.PanelEx_Journal.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx_Journal.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelEx_Journal.Controls.Add(Me.TextBox_Journal)
        Me.PanelEx_Journal.Controls.Add(Me.cbo_ItemLinks)
        Me.PanelEx_Journal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx_Journal.Location = New System.Drawing.Point(0, 26)
        Me.PanelEx_Journal.Name = "PanelEx_Journal"
        Me.PanelEx_Journal.Size = New System.Drawing.Size(413, 116)
        Me.PanelEx_Journal.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx_Journal.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx_Journal.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx_Journal.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx_Journal.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx_Journal.Style.GradientAngle = 90
        Me.PanelEx_Journal.TabIndex = 5
        '
        'TextBox_Journal
        '
        Me.TextBox_Journal.AcceptsReturn = True
        Me.TextBox_Journal.AcceptsTab = True
        Me.TextBox_Journal.AllowDrop = True
        '
        '
        '
        Me.TextBox_Journal.Border.Class = "TextBoxBorder"
        Me.TextBox_Journal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox_Journal.Location = New System.Drawing.Point(0, 21)
        Me.TextBox_Journal.Multiline = True
        Me.TextBox_Journal.Name = "TextBox_Journal"
        Me.TextBox_Journal.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox_Journal.Size = New System.Drawing.Size(413, 95)
        Me.TextBox_Journal.TabIndex = 1
        Me.TextBox_Journal.WatermarkText = "Journal"
        '
        'cbo_ItemLinks
        '
        Me.cbo_ItemLinks.DisplayMember = "Text"
        Me.cbo_ItemLinks.Dock = System.Windows.Forms.DockStyle.Top
        Me.cbo_ItemLinks.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbo_ItemLinks.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo_ItemLinks.FormattingEnabled = True
        Me.cbo_ItemLinks.ItemHeight = 15
        Me.cbo_ItemLinks.Location = New System.Drawing.Point(0, 0)
        Me.cbo_ItemLinks.Name = "cbo_ItemLinks"
        Me.cbo_ItemLinks.Size = New System.Drawing.Size(413, 21)
        Me.cbo_ItemLinks.TabIndex = 0
        Me.cbo_ItemLinks.TabStop = False
        Me.cbo_ItemLinks.WatermarkText = "Choose a link..."
        '
        'ExpandablePanel_Address
        '
        Me.ExpandablePanel_Address.AllowDrop = True
        Me.ExpandablePanel_Address.CanvasColor = System.Drawing.SystemColors.Control
        Me.ExpandablePanel_Address.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.ExpandablePanel_Address.Controls.Add(Me.Control_Address1)
        Me.ExpandablePanel_Address.Dock = System.Windows.Forms.DockStyle.Top
        Me.ExpandablePanel_Address.Location = New System.Drawing.Point(3, 409)
        Me.ExpandablePanel_Address.Name = "ExpandablePanel_Address"
        Me.ExpandablePanel_Address.Size = New System.Drawing.Size(413, 155)
        Me.ExpandablePanel_Address.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.ExpandablePanel_Address.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.ExpandablePanel_Address.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.ExpandablePanel_Address.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.ExpandablePanel_Address.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemBorder
        Me.ExpandablePanel_Address.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.ExpandablePanel_Address.Style.GradientAngle = 90
        Me.ExpandablePanel_Address.TabIndex = 2
        Me.ExpandablePanel_Address.TitleStyle.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.ExpandablePanel_Address.TitleStyle.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.ExpandablePanel_Address.TitleStyle.BackgroundImage = My.Resources.Resources._24Bullett
        Me.ExpandablePanel_Address.TitleStyle.BackgroundImagePosition = DevComponents.DotNetBar.eBackgroundImagePosition.Left
        Me.ExpandablePanel_Address.TitleStyle.Border = DevComponents.DotNetBar.eBorderType.RaisedInner
        Me.ExpandablePanel_Address.TitleStyle.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.ExpandablePanel_Address.TitleStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExpandablePanel_Address.TitleStyle.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.ExpandablePanel_Address.TitleStyle.GradientAngle = 90
        Me.ExpandablePanel_Address.TitleStyle.MarginLeft = 25
        Me.ExpandablePanel_Address.TitleText = "Address"
        '
        'Control_Address1
        '
        Me.Control_Address1.AddressString = ""
        Me.Control_Address1.AllowDrop = True
        Me.Control_Address1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Control_Address1.LabelVisible = False
        Me.Control_Address1.Location = New System.Drawing.Point(0, 26)
        Me.Control_Address1.Name = "Control_Address1"
        Me.Control_Address1.Size = New System.Drawing.Size(413, 129)
        Me.Control_Address1.TabIndex = 1
        '
        'ExpandablePanel_Contact
        '
        Me.ExpandablePanel_Contact.AllowDrop = True
        Me.ExpandablePanel_Contact.CanvasColor = System.Drawing.SystemColors.Control
        Me.ExpandablePanel_Contact.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.ExpandablePanel_Contact.Controls.Add(Me.PanelEx_Phone)
        Me.ExpandablePanel_Contact.Dock = System.Windows.Forms.DockStyle.Top
        Me.ExpandablePanel_Contact.ExpandButtonVisible = False
        Me.ExpandablePanel_Contact.Location = New System.Drawing.Point(3, 172)
        Me.ExpandablePanel_Contact.Name = "ExpandablePanel_Contact"
        Me.ExpandablePanel_Contact.Size = New System.Drawing.Size(413, 237)
        Me.ExpandablePanel_Contact.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.ExpandablePanel_Contact.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.ExpandablePanel_Contact.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.ExpandablePanel_Contact.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.ExpandablePanel_Contact.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemBorder
        Me.ExpandablePanel_Contact.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.ExpandablePanel_Contact.Style.GradientAngle = 90
        Me.ExpandablePanel_Contact.TabIndex = 1
        Me.ExpandablePanel_Contact.TitleStyle.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.ExpandablePanel_Contact.TitleStyle.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.ExpandablePanel_Contact.TitleStyle.BackgroundImage = My.Resources.Resources._24Bullett
        Me.ExpandablePanel_Contact.TitleStyle.BackgroundImagePosition = DevComponents.DotNetBar.eBackgroundImagePosition.Left
        Me.ExpandablePanel_Contact.TitleStyle.Border = DevComponents.DotNetBar.eBorderType.RaisedInner
        Me.ExpandablePanel_Contact.TitleStyle.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.ExpandablePanel_Contact.TitleStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExpandablePanel_Contact.TitleStyle.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.ExpandablePanel_Contact.TitleStyle.GradientAngle = 90
        Me.ExpandablePanel_Contact.TitleStyle.MarginLeft = 25
        Me.ExpandablePanel_Contact.TitleText = "Contact"
        '
        'PanelEx_Phone
        '
        Me.PanelEx_Phone.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx_Phone.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelEx_Phone.Controls.Add(Me.TextBox_Email)
        Me.PanelEx_Phone.Controls.Add(Me.TextBox_HomePhone)
        Me.PanelEx_Phone.Controls.Add(Me.TextBox_Fax)
        Me.PanelEx_Phone.Controls.Add(Me.TextBox_Mobile)
        Me.PanelEx_Phone.Controls.Add(Me.TextBox_Phone)
        Me.PanelEx_Phone.Controls.Add(Me.TextBox_Company)
        Me.PanelEx_Phone.Controls.Add(Me.TextBox_Role_Title)
        Me.PanelEx_Phone.Controls.Add(Me.TextBox_Last)
        Me.PanelEx_Phone.Controls.Add(Me.TextBox_First)
        Me.PanelEx_Phone.Controls.Add(Me.cbo_Salutation)
        Me.PanelEx_Phone.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx_Phone.Location = New System.Drawing.Point(0, 26)
        Me.PanelEx_Phone.Name = "PanelEx_Phone"
        Me.PanelEx_Phone.Size = New System.Drawing.Size(413, 237)
        Me.PanelEx_Phone.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx_Phone.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx_Phone.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx_Phone.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx_Phone.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx_Phone.Style.GradientAngle = 90
        Me.PanelEx_Phone.TabIndex = 0
        '
        'TextBox_Email
        '
        Me.TextBox_Email.AllowDrop = True
        '
        '
        '
        Me.TextBox_Email.Border.Class = "TextBoxBorder"
        Me.TextBox_Email.Dock = System.Windows.Forms.DockStyle.Top
        Me.TextBox_Email.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_Email.Location = New System.Drawing.Point(0, 188)
        Me.TextBox_Email.Name = "TextBox_Email"
        Me.TextBox_Email.Size = New System.Drawing.Size(413, 21)
        Me.TextBox_Email.TabIndex = 9
        Me.TextBox_Email.WatermarkText = "Email"
        '
        'TextBox_HomePhone
        '
        Me.TextBox_HomePhone.AllowDrop = True
        '
        '
        '
        Me.TextBox_HomePhone.Border.BackColor2 = System.Drawing.Color.Transparent
        Me.TextBox_HomePhone.Border.Class = "TextBoxBorder"
        Me.TextBox_HomePhone.ButtonCustom.Image = My.Resources.Resources._16Call
        Me.TextBox_HomePhone.Dock = System.Windows.Forms.DockStyle.Top
        Me.TextBox_HomePhone.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_HomePhone.Location = New System.Drawing.Point(0, 167)
        Me.TextBox_HomePhone.Name = "TextBox_HomePhone"
        Me.TextBox_HomePhone.Size = New System.Drawing.Size(413, 21)
        Me.TextBox_HomePhone.TabIndex = 8
        Me.TextBox_HomePhone.WatermarkText = "Home"
        '
        'TextBox_Fax
        '
        Me.TextBox_Fax.AllowDrop = True
        '
        '
        '
        Me.TextBox_Fax.Border.BackColor2 = System.Drawing.Color.Transparent
        Me.TextBox_Fax.Border.Class = "TextBoxBorder"
        Me.TextBox_Fax.ButtonCustom.Image = My.Resources.Resources._16Call
        Me.TextBox_Fax.Dock = System.Windows.Forms.DockStyle.Top
        Me.TextBox_Fax.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_Fax.Location = New System.Drawing.Point(0, 146)
        Me.TextBox_Fax.Name = "TextBox_Fax"
        Me.TextBox_Fax.Size = New System.Drawing.Size(413, 21)
        Me.TextBox_Fax.TabIndex = 7
        Me.TextBox_Fax.WatermarkText = "Fax"
        '
        'TextBox_Mobile
        '
        Me.TextBox_Mobile.AllowDrop = True
        '
        '
        '
        Me.TextBox_Mobile.Border.BackColor2 = System.Drawing.Color.Transparent
        Me.TextBox_Mobile.Border.Class = "TextBoxBorder"
        Me.TextBox_Mobile.ButtonCustom.Image = My.Resources.Resources._16Call
        Me.TextBox_Mobile.Dock = System.Windows.Forms.DockStyle.Top
        Me.TextBox_Mobile.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_Mobile.Location = New System.Drawing.Point(0, 125)
        Me.TextBox_Mobile.Name = "TextBox_Mobile"
        Me.TextBox_Mobile.Size = New System.Drawing.Size(413, 21)
        Me.TextBox_Mobile.TabIndex = 6
        Me.TextBox_Mobile.WatermarkText = "Mobile"
        '
        'TextBox_Phone
        '
        Me.TextBox_Phone.AllowDrop = True
        '
        '
        '
        Me.TextBox_Phone.Border.BackColor2 = System.Drawing.Color.Transparent
        Me.TextBox_Phone.Border.Class = "TextBoxBorder"
        Me.TextBox_Phone.Border.CornerDiameter = 1
        Me.TextBox_Phone.Border.TextShadowColor = System.Drawing.SystemColors.ActiveCaption
        Me.TextBox_Phone.Border.TextShadowOffset = New System.Drawing.Point(1, 1)
        Me.TextBox_Phone.ButtonCustom.Image = My.Resources.Resources._16Call
        Me.TextBox_Phone.Dock = System.Windows.Forms.DockStyle.Top
        Me.TextBox_Phone.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_Phone.Location = New System.Drawing.Point(0, 104)
        Me.TextBox_Phone.Name = "TextBox_Phone"
        Me.TextBox_Phone.Size = New System.Drawing.Size(413, 21)
        Me.TextBox_Phone.TabIndex = 5
        Me.TextBox_Phone.WatermarkText = "Business Phone"
        '
        'TextBox_Company
        '
        Me.TextBox_Company.AllowDrop = True
        '
        '
        '
        Me.TextBox_Company.Border.Class = "TextBoxBorder"
        Me.TextBox_Company.Dock = System.Windows.Forms.DockStyle.Top
        Me.TextBox_Company.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_Company.Location = New System.Drawing.Point(0, 83)
        Me.TextBox_Company.Name = "TextBox_Company"
        Me.TextBox_Company.Size = New System.Drawing.Size(413, 21)
        Me.TextBox_Company.TabIndex = 4
        Me.TextBox_Company.WatermarkText = "Company"
        '
        'TextBox_Role_Title
        '
        Me.TextBox_Role_Title.AllowDrop = True
        '
        '
        '
        Me.TextBox_Role_Title.Border.Class = "TextBoxBorder"
        Me.TextBox_Role_Title.Dock = System.Windows.Forms.DockStyle.Top
        Me.TextBox_Role_Title.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_Role_Title.Location = New System.Drawing.Point(0, 62)
        Me.TextBox_Role_Title.Name = "TextBox_Role_Title"
        Me.TextBox_Role_Title.Size = New System.Drawing.Size(413, 21)
        Me.TextBox_Role_Title.TabIndex = 3
        Me.TextBox_Role_Title.WatermarkText = "Title"
        '
        'TextBox_Last
        '
        Me.TextBox_Last.AllowDrop = True
        '
        '
        '
        Me.TextBox_Last.Border.Class = "TextBoxBorder"
        Me.TextBox_Last.Dock = System.Windows.Forms.DockStyle.Top
        Me.TextBox_Last.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_Last.Location = New System.Drawing.Point(0, 41)
        Me.TextBox_Last.Name = "TextBox_Last"
        Me.TextBox_Last.Size = New System.Drawing.Size(413, 21)
        Me.TextBox_Last.TabIndex = 2
        Me.TextBox_Last.WatermarkText = "Last, Suffix"
        '
        'TextBox_First
        '
        Me.TextBox_First.AllowDrop = True
        '
        '
        '
        Me.TextBox_First.Border.Class = "TextBoxBorder"
        Me.TextBox_First.Dock = System.Windows.Forms.DockStyle.Top
        Me.TextBox_First.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_First.Location = New System.Drawing.Point(0, 20)
        Me.TextBox_First.Name = "TextBox_First"
        Me.TextBox_First.Size = New System.Drawing.Size(413, 21)
        Me.TextBox_First.TabIndex = 1
        Me.TextBox_First.WatermarkText = "First"
        '
        'cbo_Salutation
        '
        Me.cbo_Salutation.AllowDrop = True
        Me.cbo_Salutation.DisplayMember = "Text"
        Me.cbo_Salutation.Dock = System.Windows.Forms.DockStyle.Top
        Me.cbo_Salutation.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbo_Salutation.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbo_Salutation.FormattingEnabled = True
        Me.cbo_Salutation.ItemHeight = 14
        Me.cbo_Salutation.Location = New System.Drawing.Point(0, 0)
        Me.cbo_Salutation.Name = "cbo_Salutation"
        Me.cbo_Salutation.Size = New System.Drawing.Size(413, 20)
        Me.cbo_Salutation.TabIndex = 0
        Me.cbo_Salutation.WatermarkText = "Salutation"
        '
        'Splitter_Results
        '
        Me.Splitter_Results.Dock = System.Windows.Forms.DockStyle.Top
        Me.Splitter_Results.Location = New System.Drawing.Point(3, 169)
        Me.Splitter_Results.Name = "Splitter_Results"
        Me.Splitter_Results.Size = New System.Drawing.Size(413, 3)
        Me.Splitter_Results.TabIndex = 16
        Me.Splitter_Results.TabStop = False
        '
        'ExpandablePanel_Results
        '
        Me.ExpandablePanel_Results.CanvasColor = System.Drawing.SystemColors.Control
        Me.ExpandablePanel_Results.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.ExpandablePanel_Results.Controls.Add(Me.PanelEx_Results)
        Me.ExpandablePanel_Results.Dock = System.Windows.Forms.DockStyle.Top
        Me.ExpandablePanel_Results.ExpandButtonVisible = False
        Me.ExpandablePanel_Results.Location = New System.Drawing.Point(3, 3)
        Me.ExpandablePanel_Results.Name = "ExpandablePanel_Results"
        Me.ExpandablePanel_Results.Size = New System.Drawing.Size(413, 166)
        Me.ExpandablePanel_Results.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.ExpandablePanel_Results.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.ExpandablePanel_Results.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.ExpandablePanel_Results.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.ExpandablePanel_Results.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemBorder
        Me.ExpandablePanel_Results.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.ExpandablePanel_Results.Style.GradientAngle = 90
        Me.ExpandablePanel_Results.TabIndex = 0
        Me.ExpandablePanel_Results.TitleStyle.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.ExpandablePanel_Results.TitleStyle.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.ExpandablePanel_Results.TitleStyle.BackgroundImage = My.Resources.Resources._24Bullett
        Me.ExpandablePanel_Results.TitleStyle.BackgroundImagePosition = DevComponents.DotNetBar.eBackgroundImagePosition.Left
        Me.ExpandablePanel_Results.TitleStyle.Border = DevComponents.DotNetBar.eBorderType.RaisedInner
        Me.ExpandablePanel_Results.TitleStyle.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.ExpandablePanel_Results.TitleStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExpandablePanel_Results.TitleStyle.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.ExpandablePanel_Results.TitleStyle.GradientAngle = 90
        Me.ExpandablePanel_Results.TitleStyle.MarginLeft = 25
        Me.ExpandablePanel_Results.TitleText = "Results && Notes"
        '
        'PanelEx_Results
        '
        Me.PanelEx_Results.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx_Results.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelEx_Results.Controls.Add(Me.ListBox_Results)
        Me.PanelEx_Results.Controls.Add(Me.txt_Call_Notes)
        Me.PanelEx_Results.Controls.Add(Me.Splitter_ResultsDivider)
        Me.PanelEx_Results.Controls.Add(Me.rbtn_Add_Results)
        Me.PanelEx_Results.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx_Results.Location = New System.Drawing.Point(0, 26)
        Me.PanelEx_Results.Name = "PanelEx_Results"
        Me.PanelEx_Results.Padding = New System.Windows.Forms.Padding(6, 5, 6, 5)
        Me.PanelEx_Results.Size = New System.Drawing.Size(413, 140)
        Me.PanelEx_Results.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx_Results.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx_Results.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx_Results.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx_Results.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx_Results.Style.GradientAngle = 90
        Me.PanelEx_Results.TabIndex = 7
        '
        'ListBox_Results
        '
        Me.ListBox_Results.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListBox_Results.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBox_Results.FormattingEnabled = True
        Me.ListBox_Results.IntegralHeight = False
        Me.ListBox_Results.Location = New System.Drawing.Point(6, 5)
        Me.ListBox_Results.Name = "ListBox_Results"
        Me.ListBox_Results.Size = New System.Drawing.Size(267, 107)
        Me.ListBox_Results.TabIndex = 0
        Me.ListBox_Results.TabStop = False
        '
        'txt_Call_Notes
        '
        Me.txt_Call_Notes.AcceptsReturn = True
        Me.txt_Call_Notes.AcceptsTab = True
        Me.txt_Call_Notes.AllowDrop = True
        '
        '
        '
        Me.txt_Call_Notes.Border.Class = "TextBoxBorder"
        Me.txt_Call_Notes.Dock = System.Windows.Forms.DockStyle.Right
        Me.txt_Call_Notes.Location = New System.Drawing.Point(273, 5)
        Me.txt_Call_Notes.Multiline = True
        Me.txt_Call_Notes.Name = "txt_Call_Notes"
        Me.txt_Call_Notes.Size = New System.Drawing.Size(131, 107)
        Me.txt_Call_Notes.TabIndex = 0
        Me.txt_Call_Notes.WatermarkText = "Call notes..."
        '
        'Splitter_ResultsDivider
        '
        Me.Splitter_ResultsDivider.Dock = System.Windows.Forms.DockStyle.Right
        Me.Splitter_ResultsDivider.Location = New System.Drawing.Point(404, 5)
        Me.Splitter_ResultsDivider.Name = "Splitter_ResultsDivider"
        Me.Splitter_ResultsDivider.Size = New System.Drawing.Size(3, 107)
        Me.Splitter_ResultsDivider.TabIndex = 7
        Me.Splitter_ResultsDivider.TabStop = False
        '
        'rbtn_Add_Results
        '
        Me.rbtn_Add_Results.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.rbtn_Add_Results.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.rbtn_Add_Results.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.rbtn_Add_Results.Location = New System.Drawing.Point(6, 112)
        Me.rbtn_Add_Results.Name = "rbtn_Add_Results"
        Me.rbtn_Add_Results.Size = New System.Drawing.Size(401, 23)
        Me.rbtn_Add_Results.TabIndex = 1
        Me.rbtn_Add_Results.Text = "Completed"
        '
        'TabControl_Script
        '
        Me.TabControl_Script.BackColor = System.Drawing.Color.Transparent
        Me.TabControl_Script.CanReorderTabs = True
        Me.TabControl_Script.Controls.Add(Me.TabControlPanel4)
        Me.TabControl_Script.Controls.Add(Me.TabControlPanel1)
        Me.TabControl_Script.Controls.Add(Me.TabControlPanel3)
        Me.TabControl_Script.Controls.Add(Me.TabControlPanel_Browser)
        Me.TabControl_Script.Controls.Add(Me.TabControlPanel12)
        Me.TabControl_Script.Controls.Add(Me.TabControlPanel7)
        Me.TabControl_Script.Controls.Add(Me.TabControlPanel11)
        Me.TabControl_Script.Controls.Add(Me.TabControlPanel10)
        Me.TabControl_Script.Controls.Add(Me.TabControlPanel9)
        Me.TabControl_Script.Controls.Add(Me.TabControlPanel8)
        Me.TabControl_Script.Controls.Add(Me.TabControlPanel6)
        Me.TabControl_Script.Controls.Add(Me.TabControlPanel2)
        Me.TabControl_Script.Controls.Add(Me.TabControlPanel5)
        Me.TabControl_Script.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl_Script.Location = New System.Drawing.Point(0, 0)
        Me.TabControl_Script.Name = "TabControl_Script"
        Me.TabControl_Script.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabControl_Script.SelectedTabIndex = 0
        Me.TabControl_Script.Size = New System.Drawing.Size(1444, 709)
        Me.TabControl_Script.Style = DevComponents.DotNetBar.eTabStripStyle.Office2007Document
        Me.TabControl_Script.TabAlignment = DevComponents.DotNetBar.eTabStripAlignment.Bottom
        Me.TabControl_Script.TabIndex = 0
        Me.TabControl_Script.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.TabControl_Script.Tabs.Add(Me.TabItem_Script)
        Me.TabControl_Script.Tabs.Add(Me.TabItem_Journal2)
        Me.TabControl_Script.Tabs.Add(Me.TabItem_Journal3)
        Me.TabControl_Script.Tabs.Add(Me.TabItem_Home)
        Me.TabControl_Script.Tabs.Add(Me.TabItem_GoogleCompany)
        Me.TabControl_Script.Tabs.Add(Me.TabItem_GoogleContact)
        Me.TabControl_Script.Tabs.Add(Me.TabItem_Google_Email)
        Me.TabControl_Script.Tabs.Add(Me.TabItem_GoogleMap)
        Me.TabControl_Script.Tabs.Add(Me.TabItem_YahooPeople)
        Me.TabControl_Script.Tabs.Add(Me.TabItem_EmailVerification)
        Me.TabControl_Script.Tabs.Add(Me.TabItem_LinkedIn)
        Me.TabControl_Script.Tabs.Add(Me.TabItem_Spoke_Company)
        Me.TabControl_Script.Tabs.Add(Me.TabItem_Spoke_Person)
        Me.TabControl_Script.Text = "TabControl1"
        '
        'TabControlPanel4
        '
        Me.TabControlPanel4.Controls.Add(Me.RibbonBarMergeContainer1)
        Me.TabControlPanel4.Controls.Add(Me.TextBox_Journal1)
        Me.TabControlPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel4.Location = New System.Drawing.Point(0, 0)
        Me.TabControlPanel4.Name = "TabControlPanel4"
        Me.TabControlPanel4.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel4.Size = New System.Drawing.Size(1444, 684)
        Me.TabControlPanel4.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel4.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel4.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel4.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel4.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Top) _
                    Or DevComponents.DotNetBar.eBorderSide.Right), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel4.Style.GradientAngle = -90
        Me.TabControlPanel4.TabIndex = 4
        Me.TabControlPanel4.TabItem = Me.TabItem_Journal2
        '
        'RibbonBarMergeContainer1
        '
        Me.RibbonBarMergeContainer1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonBarMergeContainer1.Controls.Add(Me.RibbonBar1)
        Me.RibbonBarMergeContainer1.Controls.Add(Me.RibbonBar_Action)
        Me.RibbonBarMergeContainer1.Controls.Add(Me.RibbonBar_Rating)
        Me.RibbonBarMergeContainer1.Controls.Add(Me.RibbonBar_CallInfo)
        Me.RibbonBarMergeContainer1.Controls.Add(Me.RibbonBar2)
        Me.RibbonBarMergeContainer1.Location = New System.Drawing.Point(50, 208)
        Me.RibbonBarMergeContainer1.Name = "RibbonBarMergeContainer1"
        Me.RibbonBarMergeContainer1.Size = New System.Drawing.Size(966, 107)
        Me.RibbonBarMergeContainer1.TabIndex = 1
        Me.RibbonBarMergeContainer1.Visible = False
        '
        'RibbonBar1
        '
        Me.RibbonBar1.AutoOverflowEnabled = True
        Me.RibbonBar1.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_New_Item, Me.ItemContainer3})
        Me.RibbonBar1.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.RibbonBar1.Location = New System.Drawing.Point(740, 0)
        Me.RibbonBar1.Name = "RibbonBar1"
        Me.RibbonBar1.Size = New System.Drawing.Size(119, 107)
        Me.RibbonBar1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonBar1.TabIndex = 1
        Me.RibbonBar1.Text = "Contact"
        Me.RibbonBar1.VerticalItemAlignment = DevComponents.DotNetBar.eVerticalItemsAlignment.Middle
        '
        'rbtn_New_Item
        '
        Me.rbtn_New_Item.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_New_Item.Image = CType(resources.GetObject("rbtn_New_Item.Image"), System.Drawing.Image)
        Me.rbtn_New_Item.ImagePaddingHorizontal = 8
        Me.rbtn_New_Item.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.rbtn_New_Item.Name = "rbtn_New_Item"
        Me.rbtn_New_Item.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_New_Clone})
        Me.rbtn_New_Item.SubItemsExpandWidth = 14
        Me.rbtn_New_Item.Text = "New"
        '
        'rbtn_New_Clone
        '
        Me.rbtn_New_Clone.Image = CType(resources.GetObject("rbtn_New_Clone.Image"), System.Drawing.Image)
        Me.rbtn_New_Clone.ImagePaddingHorizontal = 8
        Me.rbtn_New_Clone.Name = "rbtn_New_Clone"
        Me.rbtn_New_Clone.Text = "Colleague of this contact..."
        '
        'ItemContainer3
        '
        Me.ItemContainer3.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer3.Name = "ItemContainer3"
        Me.ItemContainer3.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Save_Item, Me.rbtn_Save_ItemDelete})
        '
        'rbtn_Save_Item
        '
        Me.rbtn_Save_Item.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Save_Item.Image = CType(resources.GetObject("rbtn_Save_Item.Image"), System.Drawing.Image)
        Me.rbtn_Save_Item.ImagePaddingHorizontal = 8
        Me.rbtn_Save_Item.Name = "rbtn_Save_Item"
        Me.rbtn_Save_Item.Text = "Save"
        '
        'rbtn_Save_ItemDelete
        '
        Me.rbtn_Save_ItemDelete.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Save_ItemDelete.Image = CType(resources.GetObject("rbtn_Save_ItemDelete.Image"), System.Drawing.Image)
        Me.rbtn_Save_ItemDelete.ImagePaddingHorizontal = 8
        Me.rbtn_Save_ItemDelete.Name = "rbtn_Save_ItemDelete"
        Me.rbtn_Save_ItemDelete.Text = "Delete"
        '
        'RibbonBar_Action
        '
        Me.RibbonBar_Action.AutoOverflowEnabled = True
        Me.RibbonBar_Action.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar_Action.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainer7, Me.ItemContainer4})
        Me.RibbonBar_Action.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.RibbonBar_Action.Location = New System.Drawing.Point(536, 0)
        Me.RibbonBar_Action.Name = "RibbonBar_Action"
        Me.RibbonBar_Action.Size = New System.Drawing.Size(204, 107)
        Me.RibbonBar_Action.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonBar_Action.TabIndex = 6
        Me.RibbonBar_Action.Text = "Action"
        Me.RibbonBar_Action.VerticalItemAlignment = DevComponents.DotNetBar.eVerticalItemsAlignment.Middle
        '
        'ItemContainer7
        '
        Me.ItemContainer7.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer7.Name = "ItemContainer7"
        Me.ItemContainer7.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Action_Email, Me.rbtn_Action_Document})
        '
        'rbtn_Action_Email
        '
        Me.rbtn_Action_Email.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Action_Email.Image = CType(resources.GetObject("rbtn_Action_Email.Image"), System.Drawing.Image)
        Me.rbtn_Action_Email.ImagePaddingHorizontal = 8
        Me.rbtn_Action_Email.Name = "rbtn_Action_Email"
        Me.SuperTooltip1.SetSuperTooltip(Me.rbtn_Action_Email, New DevComponents.DotNetBar.SuperTooltipInfo("", "", "Send Email", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.System, False, True, New System.Drawing.Size(70, 18)))
        Me.rbtn_Action_Email.Text = "Email"
        '
        'rbtn_Action_Document
        '
        Me.rbtn_Action_Document.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Action_Document.Image = CType(resources.GetObject("rbtn_Action_Document.Image"), System.Drawing.Image)
        Me.rbtn_Action_Document.ImagePaddingHorizontal = 8
        Me.rbtn_Action_Document.Name = "rbtn_Action_Document"
        Me.SuperTooltip1.SetSuperTooltip(Me.rbtn_Action_Document, New DevComponents.DotNetBar.SuperTooltipInfo("", "", "New Document", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.System, False, True, New System.Drawing.Size(90, 18)))
        Me.rbtn_Action_Document.Text = "Document"
        '
        'ItemContainer4
        '
        Me.ItemContainer4.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer4.Name = "ItemContainer4"
        Me.ItemContainer4.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Deals_Appointment_Item_New, Me.ItemContainer6})
        '
        'rbtn_Deals_Appointment_Item_New
        '
        Me.rbtn_Deals_Appointment_Item_New.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Deals_Appointment_Item_New.Image = CType(resources.GetObject("rbtn_Deals_Appointment_Item_New.Image"), System.Drawing.Image)
        Me.rbtn_Deals_Appointment_Item_New.ImagePaddingHorizontal = 8
        Me.rbtn_Deals_Appointment_Item_New.Name = "rbtn_Deals_Appointment_Item_New"
        Me.SuperTooltip1.SetSuperTooltip(Me.rbtn_Deals_Appointment_Item_New, New DevComponents.DotNetBar.SuperTooltipInfo("", "", "New Appointment", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.System, False, True, New System.Drawing.Size(100, 18)))
        Me.rbtn_Deals_Appointment_Item_New.Text = "Appointment"
        '
        'ItemContainer6
        '
        Me.ItemContainer6.Name = "ItemContainer6"
        Me.ItemContainer6.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Deals_Task_New})
        '
        'rbtn_Deals_Task_New
        '
        Me.rbtn_Deals_Task_New.BeginGroup = True
        Me.rbtn_Deals_Task_New.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Deals_Task_New.Image = CType(resources.GetObject("rbtn_Deals_Task_New.Image"), System.Drawing.Image)
        Me.rbtn_Deals_Task_New.ImagePaddingHorizontal = 8
        Me.rbtn_Deals_Task_New.Name = "rbtn_Deals_Task_New"
        Me.rbtn_Deals_Task_New.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Deals_Task_Call, Me.rbtn_Deals_Task_Email, Me.rbtn_Deals_Task_Document})
        Me.SuperTooltip1.SetSuperTooltip(Me.rbtn_Deals_Task_New, New DevComponents.DotNetBar.SuperTooltipInfo("", "", "New Task", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.System, False, True, New System.Drawing.Size(70, 18)))
        Me.rbtn_Deals_Task_New.Text = "Task...  "
        '
        'rbtn_Deals_Task_Call
        '
        Me.rbtn_Deals_Task_Call.Image = My.Resources.Resources._16TaskCall
        Me.rbtn_Deals_Task_Call.ImagePaddingHorizontal = 8
        Me.rbtn_Deals_Task_Call.Name = "rbtn_Deals_Task_Call"
        Me.rbtn_Deals_Task_Call.Text = "Call"
        '
        'rbtn_Deals_Task_Email
        '
        Me.rbtn_Deals_Task_Email.Image = My.Resources.Resources._16TaskEmail
        Me.rbtn_Deals_Task_Email.ImagePaddingHorizontal = 8
        Me.rbtn_Deals_Task_Email.Name = "rbtn_Deals_Task_Email"
        Me.rbtn_Deals_Task_Email.Text = "Email"
        '
        'rbtn_Deals_Task_Document
        '
        Me.rbtn_Deals_Task_Document.Image = My.Resources.Resources._16TaskDocument
        Me.rbtn_Deals_Task_Document.ImagePaddingHorizontal = 8
        Me.rbtn_Deals_Task_Document.Name = "rbtn_Deals_Task_Document"
        Me.rbtn_Deals_Task_Document.Text = "Document"
        '
        'RibbonBar_Rating
        '
        Me.RibbonBar_Rating.AutoOverflowEnabled = True
        Me.RibbonBar_Rating.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar_Rating.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainer5})
        Me.RibbonBar_Rating.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.RibbonBar_Rating.Location = New System.Drawing.Point(390, 0)
        Me.RibbonBar_Rating.Name = "RibbonBar_Rating"
        Me.RibbonBar_Rating.Size = New System.Drawing.Size(146, 107)
        Me.RibbonBar_Rating.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonBar_Rating.TabIndex = 7
        Me.RibbonBar_Rating.Text = "Rating && Progress"
        Me.RibbonBar_Rating.VerticalItemAlignment = DevComponents.DotNetBar.eVerticalItemsAlignment.Middle
        '
        'ItemContainer5
        '
        Me.ItemContainer5.HorizontalItemAlignment = DevComponents.DotNetBar.eHorizontalItemsAlignment.Center
        Me.ItemContainer5.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer5.Name = "ItemContainer5"
        Me.ItemContainer5.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.RatingItem1, Me.LabelItem_Progress, Me.SliderItem_Progress})
        '
        'RatingItem1
        '
        Me.RatingItem1.BeginGroup = True
        Me.RatingItem1.ItemAlignment = DevComponents.DotNetBar.eItemAlignment.Far
        Me.RatingItem1.Name = "RatingItem1"
        Me.RatingItem1.Text = "Rating"
        Me.RatingItem1.TextSpacing = 10
        '
        'LabelItem_Progress
        '
        Me.LabelItem_Progress.BeginGroup = True
        Me.LabelItem_Progress.BorderSide = DevComponents.DotNetBar.eBorderSide.None
        Me.LabelItem_Progress.Name = "LabelItem_Progress"
        Me.LabelItem_Progress.PaddingTop = 5
        Me.LabelItem_Progress.Text = "0%"
        Me.LabelItem_Progress.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'SliderItem_Progress
        '
        Me.SliderItem_Progress.LabelWidth = 1
        Me.SliderItem_Progress.Name = "SliderItem_Progress"
        Me.SliderItem_Progress.Step = 5
        Me.SliderItem_Progress.Value = 0
        '
        'RibbonBar_CallInfo
        '
        Me.RibbonBar_CallInfo.AutoOverflowEnabled = True
        Me.RibbonBar_CallInfo.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar_CallInfo.HorizontalItemAlignment = DevComponents.DotNetBar.eHorizontalItemsAlignment.Center
        Me.RibbonBar_CallInfo.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainer1})
        Me.RibbonBar_CallInfo.ItemSpacing = 0
        Me.RibbonBar_CallInfo.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.RibbonBar_CallInfo.Location = New System.Drawing.Point(215, 0)
        Me.RibbonBar_CallInfo.MaximumSize = New System.Drawing.Size(175, 0)
        Me.RibbonBar_CallInfo.MinimumSize = New System.Drawing.Size(175, 0)
        Me.RibbonBar_CallInfo.Name = "RibbonBar_CallInfo"
        Me.RibbonBar_CallInfo.Size = New System.Drawing.Size(175, 107)
        Me.RibbonBar_CallInfo.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonBar_CallInfo.TabIndex = 0
        Me.RibbonBar_CallInfo.Text = "Call Time"
        Me.RibbonBar_CallInfo.VerticalItemAlignment = DevComponents.DotNetBar.eVerticalItemsAlignment.Middle
        '
        'ItemContainer1
        '
        Me.ItemContainer1.ItemSpacing = 0
        Me.ItemContainer1.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer1.Name = "ItemContainer1"
        Me.ItemContainer1.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.txt_Call_Start, Me.txt_Call_Duration, Me.rbtn_TimeStart})
        '
        'txt_Call_Start
        '
        Me.txt_Call_Start.Caption = "TextBoxItem1"
        Me.txt_Call_Start.Name = "txt_Call_Start"
        Me.txt_Call_Start.TextBoxWidth = 128
        Me.txt_Call_Start.WatermarkColor = System.Drawing.Color.Empty
        Me.txt_Call_Start.WatermarkText = "Call Start"
        '
        'txt_Call_Duration
        '
        Me.txt_Call_Duration.Caption = "TextBoxItem2"
        Me.txt_Call_Duration.Name = "txt_Call_Duration"
        Me.txt_Call_Duration.TextBoxWidth = 128
        Me.txt_Call_Duration.WatermarkColor = System.Drawing.Color.Empty
        Me.txt_Call_Duration.WatermarkText = "Call Duration"
        '
        'rbtn_TimeStart
        '
        Me.rbtn_TimeStart.ItemSpacing = 3
        Me.rbtn_TimeStart.Name = "rbtn_TimeStart"
        Me.rbtn_TimeStart.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Time_Reset, Me.rbtn_Time_Start, Me.rbtn_TimeStop, Me.chk_Time_Auto})
        '
        'rbtn_Time_Reset
        '
        Me.rbtn_Time_Reset.Image = My.Resources.Resources._16RecordBack
        Me.rbtn_Time_Reset.ImagePaddingHorizontal = 8
        Me.rbtn_Time_Reset.Name = "rbtn_Time_Reset"
        Me.SuperTooltip1.SetSuperTooltip(Me.rbtn_Time_Reset, New DevComponents.DotNetBar.SuperTooltipInfo("", "", "Reset", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.System, False, True, New System.Drawing.Size(40, 18)))
        Me.rbtn_Time_Reset.Text = "rbtn_Time_Reset"
        '
        'rbtn_Time_Start
        '
        Me.rbtn_Time_Start.Image = My.Resources.Resources._16Record
        Me.rbtn_Time_Start.ImagePaddingHorizontal = 8
        Me.rbtn_Time_Start.Name = "rbtn_Time_Start"
        Me.SuperTooltip1.SetSuperTooltip(Me.rbtn_Time_Start, New DevComponents.DotNetBar.SuperTooltipInfo("", "", "Start", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.System, False, True, New System.Drawing.Size(30, 18)))
        Me.rbtn_Time_Start.Text = "ButtonItem1"
        '
        'rbtn_TimeStop
        '
        Me.rbtn_TimeStop.Image = My.Resources.Resources._16RecordStop
        Me.rbtn_TimeStop.ImagePaddingHorizontal = 8
        Me.rbtn_TimeStop.Name = "rbtn_TimeStop"
        Me.SuperTooltip1.SetSuperTooltip(Me.rbtn_TimeStop, New DevComponents.DotNetBar.SuperTooltipInfo("", "", "Stop", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.System, False, True, New System.Drawing.Size(30, 18)))
        Me.rbtn_TimeStop.Text = "ButtonItem2"
        '
        'chk_Time_Auto
        '
        Me.chk_Time_Auto.BeginGroup = True
        Me.chk_Time_Auto.ItemAlignment = DevComponents.DotNetBar.eItemAlignment.Far
        Me.chk_Time_Auto.Name = "chk_Time_Auto"
        Me.SuperTooltip1.SetSuperTooltip(Me.chk_Time_Auto, New DevComponents.DotNetBar.SuperTooltipInfo("", "", "Start the timer automatically when a contact is displayed", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.System))
        Me.chk_Time_Auto.Text = "Auto"
        '
        'RibbonBar2
        '
        Me.RibbonBar2.AutoOverflowEnabled = True
        Me.RibbonBar2.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar2.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_AutoDial, Me.ItemContainer2})
        Me.RibbonBar2.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.RibbonBar2.Location = New System.Drawing.Point(0, 0)
        Me.RibbonBar2.Name = "RibbonBar2"
        Me.RibbonBar2.Size = New System.Drawing.Size(215, 107)
        Me.RibbonBar2.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonBar2.TabIndex = 2
        Me.RibbonBar2.Text = "Dialing Assistance"
        Me.RibbonBar2.VerticalItemAlignment = DevComponents.DotNetBar.eVerticalItemsAlignment.Middle
        '
        'rbtn_AutoDial
        '
        Me.rbtn_AutoDial.Image = CType(resources.GetObject("rbtn_AutoDial.Image"), System.Drawing.Image)
        Me.rbtn_AutoDial.ImagePaddingHorizontal = 8
        Me.rbtn_AutoDial.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.rbtn_AutoDial.Name = "rbtn_AutoDial"
        Me.rbtn_AutoDial.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.LabelItem1, Me.rdo_AutoDial_Phone, Me.rdo_AutoDial_Mobile, Me.rdo_AutoDial_Fax, Me.rdo_AutoDial_Home, Me.LabelItem4, Me.cbo_Dialer, Me.TextBoxItem_AreaCode, Me.TextBoxItem_OutsideLine, Me.TextBoxItem_Prefix})
        Me.rbtn_AutoDial.Text = "AutoDial"
        '
        'LabelItem1
        '
        Me.LabelItem1.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.LabelItem1.BorderSide = DevComponents.DotNetBar.eBorderSide.Bottom
        Me.LabelItem1.BorderType = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.LabelItem1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(21, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.LabelItem1.Name = "LabelItem1"
        Me.LabelItem1.PaddingBottom = 1
        Me.LabelItem1.PaddingLeft = 10
        Me.LabelItem1.PaddingTop = 1
        Me.LabelItem1.SingleLineColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.LabelItem1.Text = "Phone number to call..."
        '
        'rdo_AutoDial_Phone
        '
        Me.rdo_AutoDial_Phone.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.rdo_AutoDial_Phone.Name = "rdo_AutoDial_Phone"
        Me.rdo_AutoDial_Phone.Tag = "Business"
        Me.rdo_AutoDial_Phone.Text = "Business"
        '
        'rdo_AutoDial_Mobile
        '
        Me.rdo_AutoDial_Mobile.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.rdo_AutoDial_Mobile.Name = "rdo_AutoDial_Mobile"
        Me.rdo_AutoDial_Mobile.Tag = "Mobile"
        Me.rdo_AutoDial_Mobile.Text = "Mobile"
        '
        'rdo_AutoDial_Fax
        '
        Me.rdo_AutoDial_Fax.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.rdo_AutoDial_Fax.Name = "rdo_AutoDial_Fax"
        Me.rdo_AutoDial_Fax.Tag = "Fax"
        Me.rdo_AutoDial_Fax.Text = "Fax"
        '
        'rdo_AutoDial_Home
        '
        Me.rdo_AutoDial_Home.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.rdo_AutoDial_Home.Name = "rdo_AutoDial_Home"
        Me.rdo_AutoDial_Home.Tag = "Home"
        Me.rdo_AutoDial_Home.Text = "Home"
        '
        'LabelItem4
        '
        Me.LabelItem4.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.LabelItem4.BorderSide = DevComponents.DotNetBar.eBorderSide.Bottom
        Me.LabelItem4.BorderType = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.LabelItem4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(21, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.LabelItem4.Name = "LabelItem4"
        Me.LabelItem4.PaddingBottom = 1
        Me.LabelItem4.PaddingLeft = 10
        Me.LabelItem4.PaddingTop = 1
        Me.LabelItem4.SingleLineColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.LabelItem4.Text = "AutoDial settings..."
        '
        'cbo_Dialer
        '
        Me.cbo_Dialer.CanCustomize = False
        Me.cbo_Dialer.Caption = "Use"
        Me.cbo_Dialer.ComboWidth = 80
        Me.cbo_Dialer.DropDownHeight = 106
        Me.cbo_Dialer.Name = "cbo_Dialer"
        Me.cbo_Dialer.PreventEnterBeep = True
        Me.cbo_Dialer.WatermarkText = "Manual"
        '
        'TextBoxItem_AreaCode
        '
        Me.TextBoxItem_AreaCode.Caption = "My Area Code"
        Me.TextBoxItem_AreaCode.Name = "TextBoxItem_AreaCode"
        Me.TextBoxItem_AreaCode.WatermarkColor = System.Drawing.SystemColors.GrayText
        '
        'TextBoxItem_OutsideLine
        '
        Me.TextBoxItem_OutsideLine.Caption = "Outside Line"
        Me.TextBoxItem_OutsideLine.Name = "TextBoxItem_OutsideLine"
        Me.TextBoxItem_OutsideLine.WatermarkColor = System.Drawing.SystemColors.GrayText
        '
        'TextBoxItem_Prefix
        '
        Me.TextBoxItem_Prefix.Caption = "Long Distance"
        Me.TextBoxItem_Prefix.Name = "TextBoxItem_Prefix"
        Me.TextBoxItem_Prefix.TextBoxWidth = 128
        Me.TextBoxItem_Prefix.WatermarkColor = System.Drawing.SystemColors.GrayText
        Me.TextBoxItem_Prefix.WatermarkText = "0, 1, 00, 01, etc"
        '
        'ItemContainer2
        '
        Me.ItemContainer2.BeginGroup = True
        Me.ItemContainer2.ItemSpacing = 5
        Me.ItemContainer2.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer2.Name = "ItemContainer2"
        Me.ItemContainer2.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.LabelItem_DialByName, Me.LabelItem_DialNameLast, Me.LabelItem_DialNameFirst})
        Me.ItemContainer2.VerticalItemAlignment = DevComponents.DotNetBar.eVerticalItemsAlignment.Middle
        '
        'LabelItem_DialByName
        '
        Me.LabelItem_DialByName.BorderSide = DevComponents.DotNetBar.eBorderSide.Bottom
        Me.LabelItem_DialByName.BorderType = DevComponents.DotNetBar.eBorderType.Etched
        Me.LabelItem_DialByName.Name = "LabelItem_DialByName"
        Me.LabelItem_DialByName.PaddingBottom = 3
        Me.LabelItem_DialByName.Text = "Dial-By-Name"
        Me.LabelItem_DialByName.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelItem_DialNameLast
        '
        Me.LabelItem_DialNameLast.Name = "LabelItem_DialNameLast"
        Me.LabelItem_DialNameLast.PaddingLeft = 5
        Me.LabelItem_DialNameLast.Width = 150
        '
        'LabelItem_DialNameFirst
        '
        Me.LabelItem_DialNameFirst.Name = "LabelItem_DialNameFirst"
        Me.LabelItem_DialNameFirst.PaddingLeft = 5
        Me.LabelItem_DialNameFirst.Width = 120
        '
        'TextBox_Journal1
        '
        Me.TextBox_Journal1.AllowDrop = True
        '
        '
        '
        Me.TextBox_Journal1.Border.Class = "TextBoxBorder"
        Me.TextBox_Journal1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox_Journal1.Location = New System.Drawing.Point(1, 1)
        Me.TextBox_Journal1.Multiline = True
        Me.TextBox_Journal1.Name = "TextBox_Journal1"
        Me.TextBox_Journal1.Size = New System.Drawing.Size(1442, 682)
        Me.TextBox_Journal1.TabIndex = 1
        Me.TextBox_Journal1.WatermarkText = "Enter journal information"
        '
        'TabItem_Journal2
        '
        Me.TabItem_Journal2.AttachedControl = Me.TabControlPanel4
        Me.TabItem_Journal2.Name = "TabItem_Journal2"
        Me.TabItem_Journal2.Text = "Journal 2"
        '
        'TabControlPanel1
        '
        Me.TabControlPanel1.Controls.Add(Me.PanelEx1)
        Me.TabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TabControlPanel1.Name = "TabControlPanel1"
        Me.TabControlPanel1.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel1.Size = New System.Drawing.Size(1444, 684)
        Me.TabControlPanel1.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel1.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel1.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel1.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Top) _
                    Or DevComponents.DotNetBar.eBorderSide.Right), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel1.Style.GradientAngle = -90
        Me.TabControlPanel1.TabIndex = 7
        Me.TabControlPanel1.TabItem = Me.TabItem_Script
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelEx1.Controls.Add(Me.Splitter1)
        Me.PanelEx1.Controls.Add(Me.ExpandablePanel_Script2)
        Me.PanelEx1.Controls.Add(Me.ExpandablePanel_Script1)
        Me.PanelEx1.Controls.Add(Me.Splitter2)
        Me.PanelEx1.Controls.Add(Me.ExpandablePanel_Script3)
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx1.Location = New System.Drawing.Point(1, 1)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(1442, 682)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 0
        Me.PanelEx1.Text = "PanelEx1"
        '
        'Splitter1
        '
        Me.Splitter1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Splitter1.Location = New System.Drawing.Point(0, 193)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(1442, 3)
        Me.Splitter1.TabIndex = 1
        Me.Splitter1.TabStop = False
        '
        'ExpandablePanel_Script2
        '
        Me.ExpandablePanel_Script2.CanvasColor = System.Drawing.SystemColors.Control
        Me.ExpandablePanel_Script2.CollapseDirection = DevComponents.DotNetBar.eCollapseDirection.BottomToTop
        Me.ExpandablePanel_Script2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.ExpandablePanel_Script2.Controls.Add(Me.TextBox_Script2)
        Me.ExpandablePanel_Script2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ExpandablePanel_Script2.ExpandButtonVisible = False
        Me.ExpandablePanel_Script2.Location = New System.Drawing.Point(0, 193)
        Me.ExpandablePanel_Script2.Name = "ExpandablePanel_Script2"
        Me.ExpandablePanel_Script2.Padding = New System.Windows.Forms.Padding(3)
        Me.ExpandablePanel_Script2.Size = New System.Drawing.Size(1442, 266)
        Me.ExpandablePanel_Script2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.ExpandablePanel_Script2.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.ExpandablePanel_Script2.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.ExpandablePanel_Script2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.ExpandablePanel_Script2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemBorder
        Me.ExpandablePanel_Script2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.ExpandablePanel_Script2.Style.GradientAngle = 90
        Me.ExpandablePanel_Script2.TabIndex = 2
        Me.ExpandablePanel_Script2.TitleStyle.Alignment = System.Drawing.StringAlignment.Center
        Me.ExpandablePanel_Script2.TitleStyle.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.ExpandablePanel_Script2.TitleStyle.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.ExpandablePanel_Script2.TitleStyle.BackgroundImage = My.Resources.Resources._75Script_2
        Me.ExpandablePanel_Script2.TitleStyle.BackgroundImagePosition = DevComponents.DotNetBar.eBackgroundImagePosition.Right
        Me.ExpandablePanel_Script2.TitleStyle.Border = DevComponents.DotNetBar.eBorderType.RaisedInner
        Me.ExpandablePanel_Script2.TitleStyle.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.ExpandablePanel_Script2.TitleStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExpandablePanel_Script2.TitleStyle.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.ExpandablePanel_Script2.TitleStyle.GradientAngle = 90
        Me.ExpandablePanel_Script2.TitleStyle.MarginBottom = 1
        Me.ExpandablePanel_Script2.TitleText = "Title Bar"
        '
        'TextBox_Script2
        '
        Me.TextBox_Script2.AcceptsReturn = True
        Me.TextBox_Script2.AcceptsTab = True
        Me.TextBox_Script2.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.TextBox_Script2.Border.Class = "TextBoxBorder"
        Me.TextBox_Script2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox_Script2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_Script2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TextBox_Script2.Location = New System.Drawing.Point(3, 29)
        Me.TextBox_Script2.Multiline = True
        Me.TextBox_Script2.Name = "TextBox_Script2"
        Me.TextBox_Script2.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox_Script2.Size = New System.Drawing.Size(1436, 234)
        Me.TextBox_Script2.TabIndex = 2
        Me.TextBox_Script2.TabStop = False
        '
        'ExpandablePanel_Script1
        '
        Me.ExpandablePanel_Script1.CanvasColor = System.Drawing.SystemColors.Control
        Me.ExpandablePanel_Script1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.ExpandablePanel_Script1.Controls.Add(Me.TextBox_Script1)
        Me.ExpandablePanel_Script1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ExpandablePanel_Script1.ExpandButtonVisible = False
        Me.ExpandablePanel_Script1.Location = New System.Drawing.Point(0, 0)
        Me.ExpandablePanel_Script1.Name = "ExpandablePanel_Script1"
        Me.ExpandablePanel_Script1.Padding = New System.Windows.Forms.Padding(3)
        Me.ExpandablePanel_Script1.Size = New System.Drawing.Size(1442, 193)
        Me.ExpandablePanel_Script1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.ExpandablePanel_Script1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.ExpandablePanel_Script1.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.ExpandablePanel_Script1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.ExpandablePanel_Script1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemBorder
        Me.ExpandablePanel_Script1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.ExpandablePanel_Script1.Style.GradientAngle = 90
        Me.ExpandablePanel_Script1.TabIndex = 4
        Me.ExpandablePanel_Script1.TitleStyle.Alignment = System.Drawing.StringAlignment.Center
        Me.ExpandablePanel_Script1.TitleStyle.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.ExpandablePanel_Script1.TitleStyle.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.ExpandablePanel_Script1.TitleStyle.BackgroundImage = My.Resources.Resources._75Script_1
        Me.ExpandablePanel_Script1.TitleStyle.BackgroundImagePosition = DevComponents.DotNetBar.eBackgroundImagePosition.Right
        Me.ExpandablePanel_Script1.TitleStyle.Border = DevComponents.DotNetBar.eBorderType.RaisedInner
        Me.ExpandablePanel_Script1.TitleStyle.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.ExpandablePanel_Script1.TitleStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExpandablePanel_Script1.TitleStyle.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.ExpandablePanel_Script1.TitleStyle.GradientAngle = 90
        Me.ExpandablePanel_Script1.TitleStyle.MarginBottom = 1
        Me.ExpandablePanel_Script1.TitleText = "Title Bar"
        '
        'TextBox_Script1
        '
        Me.TextBox_Script1.AcceptsReturn = True
        Me.TextBox_Script1.AcceptsTab = True
        '
        '
        '
        Me.TextBox_Script1.Border.Class = "TextBoxBorder"
        Me.TextBox_Script1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox_Script1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_Script1.Location = New System.Drawing.Point(3, 29)
        Me.TextBox_Script1.Multiline = True
        Me.TextBox_Script1.Name = "TextBox_Script1"
        Me.TextBox_Script1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox_Script1.Size = New System.Drawing.Size(1436, 161)
        Me.TextBox_Script1.TabIndex = 1
        Me.TextBox_Script1.TabStop = False
        '
        'Splitter2
        '
        Me.Splitter2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Splitter2.Location = New System.Drawing.Point(0, 459)
        Me.Splitter2.Name = "Splitter2"
        Me.Splitter2.Size = New System.Drawing.Size(1442, 3)
        Me.Splitter2.TabIndex = 3
        Me.Splitter2.TabStop = False
        '
        'ExpandablePanel_Script3
        '
        Me.ExpandablePanel_Script3.CanvasColor = System.Drawing.SystemColors.Control
        Me.ExpandablePanel_Script3.CollapseDirection = DevComponents.DotNetBar.eCollapseDirection.BottomToTop
        Me.ExpandablePanel_Script3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.ExpandablePanel_Script3.Controls.Add(Me.TextBox_Script3)
        Me.ExpandablePanel_Script3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ExpandablePanel_Script3.ExpandButtonVisible = False
        Me.ExpandablePanel_Script3.Location = New System.Drawing.Point(0, 462)
        Me.ExpandablePanel_Script3.Name = "ExpandablePanel_Script3"
        Me.ExpandablePanel_Script3.Padding = New System.Windows.Forms.Padding(3)
        Me.ExpandablePanel_Script3.Size = New System.Drawing.Size(1442, 220)
        Me.ExpandablePanel_Script3.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.ExpandablePanel_Script3.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.ExpandablePanel_Script3.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.ExpandablePanel_Script3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.ExpandablePanel_Script3.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemBorder
        Me.ExpandablePanel_Script3.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.ExpandablePanel_Script3.Style.GradientAngle = 90
        Me.ExpandablePanel_Script3.TabIndex = 0
        Me.ExpandablePanel_Script3.TitleStyle.Alignment = System.Drawing.StringAlignment.Center
        Me.ExpandablePanel_Script3.TitleStyle.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.ExpandablePanel_Script3.TitleStyle.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.ExpandablePanel_Script3.TitleStyle.BackgroundImage = My.Resources.Resources._75Script_3
        Me.ExpandablePanel_Script3.TitleStyle.BackgroundImagePosition = DevComponents.DotNetBar.eBackgroundImagePosition.Right
        Me.ExpandablePanel_Script3.TitleStyle.Border = DevComponents.DotNetBar.eBorderType.RaisedInner
        Me.ExpandablePanel_Script3.TitleStyle.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.ExpandablePanel_Script3.TitleStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExpandablePanel_Script3.TitleStyle.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.ExpandablePanel_Script3.TitleStyle.GradientAngle = 90
        Me.ExpandablePanel_Script3.TitleStyle.MarginBottom = 1
        Me.ExpandablePanel_Script3.TitleStyle.MarginLeft = 3
        Me.ExpandablePanel_Script3.TitleText = "Title Bar"
        '
        'TextBox_Script3
        '
        Me.TextBox_Script3.AcceptsReturn = True
        Me.TextBox_Script3.AcceptsTab = True
        Me.TextBox_Script3.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.TextBox_Script3.Border.Class = "TextBoxBorder"
        Me.TextBox_Script3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox_Script3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_Script3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TextBox_Script3.Location = New System.Drawing.Point(3, 29)
        Me.TextBox_Script3.Multiline = True
        Me.TextBox_Script3.Name = "TextBox_Script3"
        Me.TextBox_Script3.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox_Script3.Size = New System.Drawing.Size(1436, 188)
        Me.TextBox_Script3.TabIndex = 2
        Me.TextBox_Script3.TabStop = False
        '
        'TabItem_Script
        '
        Me.TabItem_Script.AttachedControl = Me.TabControlPanel1
        Me.TabItem_Script.Name = "TabItem_Script"
        Me.TabItem_Script.Text = "Scripts"
        '
        'TabControlPanel3
        '
        Me.TabControlPanel3.Controls.Add(Me.TextBox_Journal2)
        Me.TabControlPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel3.Location = New System.Drawing.Point(0, 0)
        Me.TabControlPanel3.Name = "TabControlPanel3"
        Me.TabControlPanel3.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel3.Size = New System.Drawing.Size(1444, 684)
        Me.TabControlPanel3.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel3.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel3.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel3.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Top) _
                    Or DevComponents.DotNetBar.eBorderSide.Right), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel3.Style.GradientAngle = -90
        Me.TabControlPanel3.TabIndex = 5
        Me.TabControlPanel3.TabItem = Me.TabItem_Journal3
        '
        'TextBox_Journal2
        '
        Me.TextBox_Journal2.AllowDrop = True
        '
        '
        '
        Me.TextBox_Journal2.Border.Class = "TextBoxBorder"
        Me.TextBox_Journal2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox_Journal2.Location = New System.Drawing.Point(1, 1)
        Me.TextBox_Journal2.Multiline = True
        Me.TextBox_Journal2.Name = "TextBox_Journal2"
        Me.TextBox_Journal2.Size = New System.Drawing.Size(1442, 682)
        Me.TextBox_Journal2.TabIndex = 0
        Me.TextBox_Journal2.WatermarkText = "Enter journal information"
        '
        'TabItem_Journal3
        '
        Me.TabItem_Journal3.AttachedControl = Me.TabControlPanel3
        Me.TabItem_Journal3.Name = "TabItem_Journal3"
        Me.TabItem_Journal3.Text = "Journal 3"
        '
        'TabControlPanel_Browser
        '
        Me.TabControlPanel_Browser.Controls.Add(Me.WebBrowser_Search)
        Me.TabControlPanel_Browser.Controls.Add(Me.Bar1)
        Me.TabControlPanel_Browser.Controls.Add(Me.PanelEx_Search_Top)
        Me.TabControlPanel_Browser.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel_Browser.Location = New System.Drawing.Point(0, 0)
        Me.TabControlPanel_Browser.Name = "TabControlPanel_Browser"
        Me.TabControlPanel_Browser.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel_Browser.Size = New System.Drawing.Size(1444, 684)
        Me.TabControlPanel_Browser.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel_Browser.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel_Browser.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel_Browser.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel_Browser.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Top) _
                    Or DevComponents.DotNetBar.eBorderSide.Right), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel_Browser.Style.GradientAngle = -90
        Me.TabControlPanel_Browser.TabIndex = 8
        Me.TabControlPanel_Browser.TabItem = Me.TabItem_GoogleCompany
        '
        'WebBrowser_Search
        '
        Me.WebBrowser_Search.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WebBrowser_Search.Location = New System.Drawing.Point(1, 35)
        Me.WebBrowser_Search.MinimumSize = New System.Drawing.Size(23, 20)
        Me.WebBrowser_Search.Name = "WebBrowser_Search"
        Me.WebBrowser_Search.Size = New System.Drawing.Size(1442, 629)
        Me.WebBrowser_Search.TabIndex = 0
        '
        'Bar1
        '
        Me.Bar1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Bar1.DockSide = DevComponents.DotNetBar.eDockSide.Document
        Me.Bar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ProgressBarItem_Browser})
        Me.Bar1.Location = New System.Drawing.Point(1, 664)
        Me.Bar1.Name = "Bar1"
        Me.Bar1.Size = New System.Drawing.Size(1442, 19)
        Me.Bar1.Stretch = True
        Me.Bar1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.Bar1.TabIndex = 3
        Me.Bar1.TabStop = False
        Me.Bar1.Text = "Bar1"
        '
        'ProgressBarItem_Browser
        '
        Me.ProgressBarItem_Browser.ChunkGradientAngle = 0.0!
        Me.ProgressBarItem_Browser.MenuVisibility = DevComponents.DotNetBar.eMenuVisibility.VisibleAlways
        Me.ProgressBarItem_Browser.Name = "ProgressBarItem_Browser"
        Me.ProgressBarItem_Browser.RecentlyUsed = False
        '
        'PanelEx_Search_Top
        '
        Me.PanelEx_Search_Top.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx_Search_Top.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelEx_Search_Top.Controls.Add(Me.PanelExWebControls)
        Me.PanelEx_Search_Top.Controls.Add(Me.PanelEx_BrowserNewLink)
        Me.PanelEx_Search_Top.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx_Search_Top.Location = New System.Drawing.Point(1, 1)
        Me.PanelEx_Search_Top.Name = "PanelEx_Search_Top"
        Me.PanelEx_Search_Top.Padding = New System.Windows.Forms.Padding(6)
        Me.PanelEx_Search_Top.Size = New System.Drawing.Size(1442, 34)
        Me.PanelEx_Search_Top.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx_Search_Top.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx_Search_Top.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx_Search_Top.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx_Search_Top.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx_Search_Top.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx_Search_Top.Style.GradientAngle = 90
        Me.PanelEx_Search_Top.TabIndex = 1
        '
        'PanelExWebControls
        '
        Me.PanelExWebControls.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelExWebControls.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelExWebControls.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelExWebControls.Controls.Add(Me.TextBox_URL)
        Me.PanelExWebControls.Controls.Add(Me.rbtn_Browser_Go2URL)
        Me.PanelExWebControls.Controls.Add(Me.rbtn_Browser_Home)
        Me.PanelExWebControls.Controls.Add(Me.rbtn_Browser_Next)
        Me.PanelExWebControls.Controls.Add(Me.rbtn_Browser_Back)
        Me.PanelExWebControls.Controls.Add(Me.rbtn_Browser_Cancel)
        Me.PanelExWebControls.Controls.Add(Me.rbtn_Browser_Refresh)
        Me.PanelExWebControls.Controls.Add(Me.rbtn_Browser_Pinned)
        Me.PanelExWebControls.Location = New System.Drawing.Point(301, 6)
        Me.PanelExWebControls.Name = "PanelExWebControls"
        Me.PanelExWebControls.Size = New System.Drawing.Size(1135, 22)
        Me.PanelExWebControls.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelExWebControls.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelExWebControls.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelExWebControls.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelExWebControls.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelExWebControls.Style.CornerDiameter = 4
        Me.PanelExWebControls.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelExWebControls.Style.GradientAngle = 90
        Me.PanelExWebControls.TabIndex = 13
        '
        'TextBox_URL
        '
        '
        '
        '
        Me.TextBox_URL.Border.Class = "TextBoxBorder"
        Me.TextBox_URL.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox_URL.Location = New System.Drawing.Point(52, 0)
        Me.TextBox_URL.Name = "TextBox_URL"
        Me.TextBox_URL.Size = New System.Drawing.Size(952, 21)
        Me.TextBox_URL.TabIndex = 13
        Me.TextBox_URL.WatermarkText = "Enter your URL"
        '
        'rbtn_Browser_Go2URL
        '
        Me.rbtn_Browser_Go2URL.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.rbtn_Browser_Go2URL.Dock = System.Windows.Forms.DockStyle.Right
        Me.rbtn_Browser_Go2URL.Image = CType(resources.GetObject("rbtn_Browser_Go2URL.Image"), System.Drawing.Image)
        Me.rbtn_Browser_Go2URL.Location = New System.Drawing.Point(1004, 0)
        Me.rbtn_Browser_Go2URL.Name = "rbtn_Browser_Go2URL"
        Me.rbtn_Browser_Go2URL.Size = New System.Drawing.Size(26, 22)
        Me.SuperTooltip1.SetSuperTooltip(Me.rbtn_Browser_Go2URL, New DevComponents.DotNetBar.SuperTooltipInfo("", "", "Go", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.System, False, False, New System.Drawing.Size(20, 18)))
        Me.rbtn_Browser_Go2URL.TabIndex = 14
        '
        'rbtn_Browser_Home
        '
        Me.rbtn_Browser_Home.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.rbtn_Browser_Home.Dock = System.Windows.Forms.DockStyle.Right
        Me.rbtn_Browser_Home.Image = CType(resources.GetObject("rbtn_Browser_Home.Image"), System.Drawing.Image)
        Me.rbtn_Browser_Home.Location = New System.Drawing.Point(1030, 0)
        Me.rbtn_Browser_Home.Name = "rbtn_Browser_Home"
        Me.rbtn_Browser_Home.Size = New System.Drawing.Size(26, 22)
        Me.rbtn_Browser_Home.TabIndex = 11
        '
        'rbtn_Browser_Next
        '
        Me.rbtn_Browser_Next.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.rbtn_Browser_Next.Dock = System.Windows.Forms.DockStyle.Left
        Me.rbtn_Browser_Next.Image = CType(resources.GetObject("rbtn_Browser_Next.Image"), System.Drawing.Image)
        Me.rbtn_Browser_Next.Location = New System.Drawing.Point(26, 0)
        Me.rbtn_Browser_Next.Name = "rbtn_Browser_Next"
        Me.rbtn_Browser_Next.Size = New System.Drawing.Size(26, 22)
        Me.rbtn_Browser_Next.TabIndex = 1
        '
        'rbtn_Browser_Back
        '
        Me.rbtn_Browser_Back.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.rbtn_Browser_Back.Dock = System.Windows.Forms.DockStyle.Left
        Me.rbtn_Browser_Back.Image = CType(resources.GetObject("rbtn_Browser_Back.Image"), System.Drawing.Image)
        Me.rbtn_Browser_Back.Location = New System.Drawing.Point(0, 0)
        Me.rbtn_Browser_Back.Name = "rbtn_Browser_Back"
        Me.rbtn_Browser_Back.Size = New System.Drawing.Size(26, 22)
        Me.rbtn_Browser_Back.TabIndex = 0
        '
        'rbtn_Browser_Cancel
        '
        Me.rbtn_Browser_Cancel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.rbtn_Browser_Cancel.Dock = System.Windows.Forms.DockStyle.Right
        Me.rbtn_Browser_Cancel.Image = My.Resources.Resources._16Stop
        Me.rbtn_Browser_Cancel.Location = New System.Drawing.Point(1056, 0)
        Me.rbtn_Browser_Cancel.Name = "rbtn_Browser_Cancel"
        Me.rbtn_Browser_Cancel.Size = New System.Drawing.Size(27, 22)
        Me.rbtn_Browser_Cancel.TabIndex = 15
        '
        'rbtn_Browser_Refresh
        '
        Me.rbtn_Browser_Refresh.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.rbtn_Browser_Refresh.Dock = System.Windows.Forms.DockStyle.Right
        Me.rbtn_Browser_Refresh.Image = My.Resources.Resources._16Refresh_Gray
        Me.rbtn_Browser_Refresh.Location = New System.Drawing.Point(1083, 0)
        Me.rbtn_Browser_Refresh.Name = "rbtn_Browser_Refresh"
        Me.rbtn_Browser_Refresh.Size = New System.Drawing.Size(26, 22)
        Me.rbtn_Browser_Refresh.TabIndex = 12
        '
        'rbtn_Browser_Pinned
        '
        Me.rbtn_Browser_Pinned.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.rbtn_Browser_Pinned.AutoCheckOnClick = True
        Me.rbtn_Browser_Pinned.Dock = System.Windows.Forms.DockStyle.Right
        Me.rbtn_Browser_Pinned.Image = CType(resources.GetObject("rbtn_Browser_Pinned.Image"), System.Drawing.Image)
        Me.rbtn_Browser_Pinned.Location = New System.Drawing.Point(1109, 0)
        Me.rbtn_Browser_Pinned.Name = "rbtn_Browser_Pinned"
        Me.rbtn_Browser_Pinned.PressedImage = CType(resources.GetObject("rbtn_Browser_Pinned.PressedImage"), System.Drawing.Image)
        Me.rbtn_Browser_Pinned.Size = New System.Drawing.Size(26, 22)
        Me.SuperTooltip1.SetSuperTooltip(Me.rbtn_Browser_Pinned, New DevComponents.DotNetBar.SuperTooltipInfo("Automatic ""Follow Me"" - Lock/Unlock", "Automatically advance", "When locked, the web page will not automtically ""follow"" when you change contact" & _
                "s.", CType(resources.GetObject("rbtn_Browser_Pinned.SuperTooltip"), System.Drawing.Image), CType(resources.GetObject("rbtn_Browser_Pinned.SuperTooltip1"), System.Drawing.Image), DevComponents.DotNetBar.eTooltipColor.System))
        Me.rbtn_Browser_Pinned.TabIndex = 16
        '
        'PanelEx_BrowserNewLink
        '
        Me.PanelEx_BrowserNewLink.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx_BrowserNewLink.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelEx_BrowserNewLink.Controls.Add(Me.cbo_Search_LinkName)
        Me.PanelEx_BrowserNewLink.Controls.Add(Me.rbtn_Search_InsertLink)
        Me.PanelEx_BrowserNewLink.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelEx_BrowserNewLink.Location = New System.Drawing.Point(6, 6)
        Me.PanelEx_BrowserNewLink.Name = "PanelEx_BrowserNewLink"
        Me.PanelEx_BrowserNewLink.Size = New System.Drawing.Size(289, 22)
        Me.PanelEx_BrowserNewLink.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx_BrowserNewLink.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx_BrowserNewLink.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx_BrowserNewLink.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx_BrowserNewLink.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx_BrowserNewLink.Style.CornerDiameter = 4
        Me.PanelEx_BrowserNewLink.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx_BrowserNewLink.Style.GradientAngle = 90
        Me.PanelEx_BrowserNewLink.TabIndex = 9
        '
        'cbo_Search_LinkName
        '
        Me.cbo_Search_LinkName.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbo_Search_LinkName.DisplayMember = "Text"
        Me.cbo_Search_LinkName.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbo_Search_LinkName.FormattingEnabled = True
        Me.cbo_Search_LinkName.ItemHeight = 15
        Me.cbo_Search_LinkName.Location = New System.Drawing.Point(87, 1)
        Me.cbo_Search_LinkName.Name = "cbo_Search_LinkName"
        Me.cbo_Search_LinkName.Size = New System.Drawing.Size(202, 21)
        Me.cbo_Search_LinkName.TabIndex = 8
        Me.cbo_Search_LinkName.WatermarkText = "Enter or choose a link name..."
        '
        'rbtn_Search_InsertLink
        '
        Me.rbtn_Search_InsertLink.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.rbtn_Search_InsertLink.Dock = System.Windows.Forms.DockStyle.Left
        Me.rbtn_Search_InsertLink.Image = My.Resources.Resources.Link
        Me.rbtn_Search_InsertLink.Location = New System.Drawing.Point(0, 0)
        Me.rbtn_Search_InsertLink.Name = "rbtn_Search_InsertLink"
        Me.rbtn_Search_InsertLink.Size = New System.Drawing.Size(87, 22)
        Me.SuperTooltip1.SetSuperTooltip(Me.rbtn_Search_InsertLink, New DevComponents.DotNetBar.SuperTooltipInfo("", "", "Add this web page link to the current sales item/contact", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.System, False, False, New System.Drawing.Size(0, 0)))
        Me.rbtn_Search_InsertLink.TabIndex = 7
        Me.rbtn_Search_InsertLink.Text = "Add link..."
        '
        'TabItem_GoogleCompany
        '
        Me.TabItem_GoogleCompany.AttachedControl = Me.TabControlPanel_Browser
        Me.TabItem_GoogleCompany.Image = My.Resources.Resources._16aGoogle
        Me.TabItem_GoogleCompany.Name = "TabItem_GoogleCompany"
        Me.TabItem_GoogleCompany.Text = " Company"
        '
        'TabControlPanel12
        '
        Me.TabControlPanel12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel12.Location = New System.Drawing.Point(0, 0)
        Me.TabControlPanel12.Name = "TabControlPanel12"
        Me.TabControlPanel12.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel12.Size = New System.Drawing.Size(1444, 684)
        Me.TabControlPanel12.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel12.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel12.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel12.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel12.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Top) _
                    Or DevComponents.DotNetBar.eBorderSide.Right), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel12.Style.GradientAngle = -90
        Me.TabControlPanel12.TabIndex = 17
        Me.TabControlPanel12.TabItem = Me.TabItem_Google_Email
        '
        'TabItem_Google_Email
        '
        Me.TabItem_Google_Email.AttachedControl = Me.TabControlPanel_Browser
        Me.TabItem_Google_Email.Image = My.Resources.Resources._16aGoogle
        Me.TabItem_Google_Email.Name = "TabItem_Google_Email"
        Me.TabItem_Google_Email.Text = "Email"
        '
        'TabControlPanel7
        '
        Me.TabControlPanel7.Controls.Add(Me.PanelEx_EmailVerification)
        Me.TabControlPanel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel7.Location = New System.Drawing.Point(0, 0)
        Me.TabControlPanel7.Name = "TabControlPanel7"
        Me.TabControlPanel7.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel7.Size = New System.Drawing.Size(1444, 684)
        Me.TabControlPanel7.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel7.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel7.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel7.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel7.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Top) _
                    Or DevComponents.DotNetBar.eBorderSide.Right), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel7.Style.GradientAngle = -90
        Me.TabControlPanel7.TabIndex = 12
        Me.TabControlPanel7.TabItem = Me.TabItem_EmailVerification
        '
        'PanelEx_EmailVerification
        '
        Me.PanelEx_EmailVerification.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx_EmailVerification.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelEx_EmailVerification.Controls.Add(Me.ExpandablePanel_StrikeIron_DiscoverEmail)
        Me.PanelEx_EmailVerification.Controls.Add(Me.ExpandablePanel_CheckEmail)
        Me.PanelEx_EmailVerification.Controls.Add(Me.ExpandablePanel_StrikeIron_DoNotCall)
        Me.PanelEx_EmailVerification.Controls.Add(Me.ExpandablePanel1)
        Me.PanelEx_EmailVerification.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx_EmailVerification.Location = New System.Drawing.Point(1, 1)
        Me.PanelEx_EmailVerification.Name = "PanelEx_EmailVerification"
        Me.PanelEx_EmailVerification.Size = New System.Drawing.Size(1442, 682)
        Me.PanelEx_EmailVerification.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx_EmailVerification.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx_EmailVerification.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx_EmailVerification.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx_EmailVerification.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx_EmailVerification.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx_EmailVerification.Style.GradientAngle = 90
        Me.PanelEx_EmailVerification.TabIndex = 0
        '
        'ExpandablePanel_StrikeIron_DiscoverEmail
        '
        Me.ExpandablePanel_StrikeIron_DiscoverEmail.CanvasColor = System.Drawing.SystemColors.Control
        Me.ExpandablePanel_StrikeIron_DiscoverEmail.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.ExpandablePanel_StrikeIron_DiscoverEmail.Controls.Add(Me.LabelX1)
        Me.ExpandablePanel_StrikeIron_DiscoverEmail.Controls.Add(Me.LabelX_Email_discover)
        Me.ExpandablePanel_StrikeIron_DiscoverEmail.Controls.Add(Me.rbtn_StrikeIron_DiscoverEmail)
        Me.ExpandablePanel_StrikeIron_DiscoverEmail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ExpandablePanel_StrikeIron_DiscoverEmail.ExpandButtonVisible = False
        Me.ExpandablePanel_StrikeIron_DiscoverEmail.Location = New System.Drawing.Point(0, 383)
        Me.ExpandablePanel_StrikeIron_DiscoverEmail.Name = "ExpandablePanel_StrikeIron_DiscoverEmail"
        Me.ExpandablePanel_StrikeIron_DiscoverEmail.Size = New System.Drawing.Size(1442, 299)
        Me.ExpandablePanel_StrikeIron_DiscoverEmail.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.ExpandablePanel_StrikeIron_DiscoverEmail.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.ExpandablePanel_StrikeIron_DiscoverEmail.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.ExpandablePanel_StrikeIron_DiscoverEmail.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.ExpandablePanel_StrikeIron_DiscoverEmail.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemBorder
        Me.ExpandablePanel_StrikeIron_DiscoverEmail.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.ExpandablePanel_StrikeIron_DiscoverEmail.Style.GradientAngle = 90
        Me.ExpandablePanel_StrikeIron_DiscoverEmail.TabIndex = 7
        Me.ExpandablePanel_StrikeIron_DiscoverEmail.TitleStyle.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.ExpandablePanel_StrikeIron_DiscoverEmail.TitleStyle.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.ExpandablePanel_StrikeIron_DiscoverEmail.TitleStyle.BackgroundImage = My.Resources.Resources._24Bullett
        Me.ExpandablePanel_StrikeIron_DiscoverEmail.TitleStyle.BackgroundImagePosition = DevComponents.DotNetBar.eBackgroundImagePosition.Left
        Me.ExpandablePanel_StrikeIron_DiscoverEmail.TitleStyle.Border = DevComponents.DotNetBar.eBorderType.RaisedInner
        Me.ExpandablePanel_StrikeIron_DiscoverEmail.TitleStyle.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.ExpandablePanel_StrikeIron_DiscoverEmail.TitleStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExpandablePanel_StrikeIron_DiscoverEmail.TitleStyle.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.ExpandablePanel_StrikeIron_DiscoverEmail.TitleStyle.GradientAngle = 90
        Me.ExpandablePanel_StrikeIron_DiscoverEmail.TitleStyle.MarginLeft = 25
        Me.ExpandablePanel_StrikeIron_DiscoverEmail.TitleText = "Discover This Contact's Email Address..."
        '
        'LabelX1
        '
        Me.LabelX1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelX1.BorderSide = DevComponents.DotNetBar.eBorderSide.Top
        Me.LabelX1.BorderType = DevComponents.DotNetBar.eBorderType.Etched
        Me.LabelX1.Location = New System.Drawing.Point(31, 169)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(1391, 35)
        Me.LabelX1.TabIndex = 24
        Me.LabelX1.Text = "StrikeIron Service Required:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "StrikeIron Email Verification"
        Me.LabelX1.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX_Email_discover
        '
        Me.LabelX_Email_discover.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelX_Email_discover.Location = New System.Drawing.Point(31, 35)
        Me.LabelX_Email_discover.Name = "LabelX_Email_discover"
        Me.LabelX_Email_discover.Size = New System.Drawing.Size(1391, 58)
        Me.LabelX_Email_discover.TabIndex = 20
        Me.LabelX_Email_discover.Text = resources.GetString("LabelX_Email_discover.Text")
        Me.LabelX_Email_discover.TextLineAlignment = System.Drawing.StringAlignment.Near
        Me.LabelX_Email_discover.WordWrap = True
        '
        'rbtn_StrikeIron_DiscoverEmail
        '
        Me.rbtn_StrikeIron_DiscoverEmail.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.rbtn_StrikeIron_DiscoverEmail.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rbtn_StrikeIron_DiscoverEmail.Location = New System.Drawing.Point(1306, 141)
        Me.rbtn_StrikeIron_DiscoverEmail.Name = "rbtn_StrikeIron_DiscoverEmail"
        Me.rbtn_StrikeIron_DiscoverEmail.Size = New System.Drawing.Size(118, 22)
        Me.rbtn_StrikeIron_DiscoverEmail.TabIndex = 3
        Me.rbtn_StrikeIron_DiscoverEmail.Text = "Discover"
        '
        'ExpandablePanel_CheckEmail
        '
        Me.ExpandablePanel_CheckEmail.CanvasColor = System.Drawing.SystemColors.Control
        Me.ExpandablePanel_CheckEmail.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.ExpandablePanel_CheckEmail.Controls.Add(Me.LabelX2)
        Me.ExpandablePanel_CheckEmail.Controls.Add(Me.LabelX3)
        Me.ExpandablePanel_CheckEmail.Controls.Add(Me.rbtn_StrikeIronEmailVerify)
        Me.ExpandablePanel_CheckEmail.Dock = System.Windows.Forms.DockStyle.Top
        Me.ExpandablePanel_CheckEmail.Location = New System.Drawing.Point(0, 279)
        Me.ExpandablePanel_CheckEmail.Name = "ExpandablePanel_CheckEmail"
        Me.ExpandablePanel_CheckEmail.Size = New System.Drawing.Size(1442, 104)
        Me.ExpandablePanel_CheckEmail.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.ExpandablePanel_CheckEmail.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.ExpandablePanel_CheckEmail.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.ExpandablePanel_CheckEmail.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.ExpandablePanel_CheckEmail.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemBorder
        Me.ExpandablePanel_CheckEmail.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.ExpandablePanel_CheckEmail.Style.GradientAngle = 90
        Me.ExpandablePanel_CheckEmail.TabIndex = 5
        Me.ExpandablePanel_CheckEmail.TitleStyle.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.ExpandablePanel_CheckEmail.TitleStyle.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.ExpandablePanel_CheckEmail.TitleStyle.BackgroundImage = My.Resources.Resources._24Bullett
        Me.ExpandablePanel_CheckEmail.TitleStyle.BackgroundImagePosition = DevComponents.DotNetBar.eBackgroundImagePosition.Left
        Me.ExpandablePanel_CheckEmail.TitleStyle.Border = DevComponents.DotNetBar.eBorderType.RaisedInner
        Me.ExpandablePanel_CheckEmail.TitleStyle.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.ExpandablePanel_CheckEmail.TitleStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExpandablePanel_CheckEmail.TitleStyle.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.ExpandablePanel_CheckEmail.TitleStyle.GradientAngle = 90
        Me.ExpandablePanel_CheckEmail.TitleStyle.MarginLeft = 25
        Me.ExpandablePanel_CheckEmail.TitleText = "Verify The Current Email Address..."
        '
        'LabelX2
        '
        Me.LabelX2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelX2.BorderSide = DevComponents.DotNetBar.eBorderSide.Top
        Me.LabelX2.BorderType = DevComponents.DotNetBar.eBorderType.Etched
        Me.LabelX2.Location = New System.Drawing.Point(36, 63)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(1386, 37)
        Me.LabelX2.TabIndex = 25
        Me.LabelX2.Text = "StrikeIron Service Required:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "StrikeIron Email Verification"
        Me.LabelX2.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX3
        '
        Me.LabelX3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelX3.Location = New System.Drawing.Point(31, 31)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(1266, 27)
        Me.LabelX3.TabIndex = 22
        Me.LabelX3.Text = "Check the current email address. No email will be sent by this test but it does t" & _
            "ake some time..."
        Me.LabelX3.TextLineAlignment = System.Drawing.StringAlignment.Near
        Me.LabelX3.WordWrap = True
        '
        'rbtn_StrikeIronEmailVerify
        '
        Me.rbtn_StrikeIronEmailVerify.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.rbtn_StrikeIronEmailVerify.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rbtn_StrikeIronEmailVerify.Location = New System.Drawing.Point(1305, 35)
        Me.rbtn_StrikeIronEmailVerify.Name = "rbtn_StrikeIronEmailVerify"
        Me.rbtn_StrikeIronEmailVerify.Size = New System.Drawing.Size(118, 22)
        Me.rbtn_StrikeIronEmailVerify.TabIndex = 1
        Me.rbtn_StrikeIronEmailVerify.Text = "Verify"
        '
        'ExpandablePanel_StrikeIron_DoNotCall
        '
        Me.ExpandablePanel_StrikeIron_DoNotCall.CanvasColor = System.Drawing.SystemColors.Control
        Me.ExpandablePanel_StrikeIron_DoNotCall.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.ExpandablePanel_StrikeIron_DoNotCall.Controls.Add(Me.Label_StrikeIron_DoNotCall)
        Me.ExpandablePanel_StrikeIron_DoNotCall.Controls.Add(Me.LabelX6)
        Me.ExpandablePanel_StrikeIron_DoNotCall.Controls.Add(Me.LabelX5)
        Me.ExpandablePanel_StrikeIron_DoNotCall.Controls.Add(Me.PanelEx_StrickIron_DNC)
        Me.ExpandablePanel_StrikeIron_DoNotCall.Controls.Add(Me.rbtn_StrikeIron_DoNotCall)
        Me.ExpandablePanel_StrikeIron_DoNotCall.Dock = System.Windows.Forms.DockStyle.Top
        Me.ExpandablePanel_StrikeIron_DoNotCall.Location = New System.Drawing.Point(0, 120)
        Me.ExpandablePanel_StrikeIron_DoNotCall.Name = "ExpandablePanel_StrikeIron_DoNotCall"
        Me.ExpandablePanel_StrikeIron_DoNotCall.Size = New System.Drawing.Size(1442, 159)
        Me.ExpandablePanel_StrikeIron_DoNotCall.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.ExpandablePanel_StrikeIron_DoNotCall.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.ExpandablePanel_StrikeIron_DoNotCall.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.ExpandablePanel_StrikeIron_DoNotCall.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.ExpandablePanel_StrikeIron_DoNotCall.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemBorder
        Me.ExpandablePanel_StrikeIron_DoNotCall.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.ExpandablePanel_StrikeIron_DoNotCall.Style.GradientAngle = 90
        Me.ExpandablePanel_StrikeIron_DoNotCall.TabIndex = 4
        Me.ExpandablePanel_StrikeIron_DoNotCall.TitleStyle.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.ExpandablePanel_StrikeIron_DoNotCall.TitleStyle.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.ExpandablePanel_StrikeIron_DoNotCall.TitleStyle.BackgroundImage = My.Resources.Resources._24Bullett
        Me.ExpandablePanel_StrikeIron_DoNotCall.TitleStyle.BackgroundImagePosition = DevComponents.DotNetBar.eBackgroundImagePosition.Left
        Me.ExpandablePanel_StrikeIron_DoNotCall.TitleStyle.Border = DevComponents.DotNetBar.eBorderType.RaisedInner
        Me.ExpandablePanel_StrikeIron_DoNotCall.TitleStyle.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.ExpandablePanel_StrikeIron_DoNotCall.TitleStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExpandablePanel_StrikeIron_DoNotCall.TitleStyle.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.ExpandablePanel_StrikeIron_DoNotCall.TitleStyle.GradientAngle = 90
        Me.ExpandablePanel_StrikeIron_DoNotCall.TitleStyle.MarginLeft = 25
        Me.ExpandablePanel_StrikeIron_DoNotCall.TitleText = "Check This  Do Not Call..."
        '
        'Label_StrikeIron_DoNotCall
        '
        Me.Label_StrikeIron_DoNotCall.Location = New System.Drawing.Point(31, 90)
        Me.Label_StrikeIron_DoNotCall.Name = "Label_StrikeIron_DoNotCall"
        Me.Label_StrikeIron_DoNotCall.Size = New System.Drawing.Size(839, 23)
        Me.Label_StrikeIron_DoNotCall.TabIndex = 29
        '
        'LabelX6
        '
        Me.LabelX6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelX6.BorderSide = DevComponents.DotNetBar.eBorderSide.Top
        Me.LabelX6.BorderType = DevComponents.DotNetBar.eBorderType.Etched
        Me.LabelX6.Location = New System.Drawing.Point(30, 119)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(1390, 39)
        Me.LabelX6.TabIndex = 26
        Me.LabelX6.Text = "StrikeIron Service Required:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "StrikeIron Do Not Call"
        Me.LabelX6.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX5
        '
        Me.LabelX5.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelX5.Location = New System.Drawing.Point(31, 35)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(832, 49)
        Me.LabelX5.TabIndex = 21
        Me.LabelX5.Text = "Check the current telephone number against U.S. Federal, State, Direct Marketing " & _
            "Association, and Wireless Do Not Call databases"
        Me.LabelX5.TextLineAlignment = System.Drawing.StringAlignment.Near
        Me.LabelX5.WordWrap = True
        '
        'PanelEx_StrickIron_DNC
        '
        Me.PanelEx_StrickIron_DNC.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelEx_StrickIron_DNC.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx_StrickIron_DNC.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelEx_StrickIron_DNC.Controls.Add(Me.rdo_StrikeIron_DNC_RemoveNumber)
        Me.PanelEx_StrickIron_DNC.Controls.Add(Me.rdo_StrikeIron_DNC_DoNothing)
        Me.PanelEx_StrickIron_DNC.Controls.Add(Me.rdo_StrikeIron_DNC_RemoveRecord)
        Me.PanelEx_StrickIron_DNC.Location = New System.Drawing.Point(871, 35)
        Me.PanelEx_StrickIron_DNC.Margin = New System.Windows.Forms.Padding(3, 7, 3, 3)
        Me.PanelEx_StrickIron_DNC.Name = "PanelEx_StrickIron_DNC"
        Me.PanelEx_StrickIron_DNC.Size = New System.Drawing.Size(427, 50)
        Me.PanelEx_StrickIron_DNC.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx_StrickIron_DNC.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx_StrickIron_DNC.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx_StrickIron_DNC.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx_StrickIron_DNC.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx_StrickIron_DNC.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.PanelEx_StrickIron_DNC.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx_StrickIron_DNC.Style.GradientAngle = 90
        Me.PanelEx_StrickIron_DNC.Style.LineAlignment = System.Drawing.StringAlignment.Near
        Me.PanelEx_StrickIron_DNC.TabIndex = 25
        Me.PanelEx_StrickIron_DNC.Text = "If this phone number is in the Do Not Call list:"
        '
        'rdo_StrikeIron_DNC_RemoveNumber
        '
        '
        '
        '
        Me.rdo_StrikeIron_DNC_RemoveNumber.BackgroundStyle.WordWrap = True
        Me.rdo_StrikeIron_DNC_RemoveNumber.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.rdo_StrikeIron_DNC_RemoveNumber.Location = New System.Drawing.Point(100, 20)
        Me.rdo_StrikeIron_DNC_RemoveNumber.Name = "rdo_StrikeIron_DNC_RemoveNumber"
        Me.rdo_StrikeIron_DNC_RemoveNumber.Size = New System.Drawing.Size(187, 26)
        Me.rdo_StrikeIron_DNC_RemoveNumber.TabIndex = 26
        Me.rdo_StrikeIron_DNC_RemoveNumber.Text = "Remove the phone number"
        '
        'rdo_StrikeIron_DNC_DoNothing
        '
        Me.rdo_StrikeIron_DNC_DoNothing.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.rdo_StrikeIron_DNC_DoNothing.Checked = True
        Me.rdo_StrikeIron_DNC_DoNothing.CheckState = System.Windows.Forms.CheckState.Checked
        Me.rdo_StrikeIron_DNC_DoNothing.CheckValue = "Y"
        Me.rdo_StrikeIron_DNC_DoNothing.Location = New System.Drawing.Point(5, 20)
        Me.rdo_StrikeIron_DNC_DoNothing.Name = "rdo_StrikeIron_DNC_DoNothing"
        Me.rdo_StrikeIron_DNC_DoNothing.Size = New System.Drawing.Size(92, 23)
        Me.rdo_StrikeIron_DNC_DoNothing.TabIndex = 25
        Me.rdo_StrikeIron_DNC_DoNothing.Text = "Do nothing"
        '
        'rdo_StrikeIron_DNC_RemoveRecord
        '
        '
        '
        '
        Me.rdo_StrikeIron_DNC_RemoveRecord.BackgroundStyle.WordWrap = True
        Me.rdo_StrikeIron_DNC_RemoveRecord.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.rdo_StrikeIron_DNC_RemoveRecord.Location = New System.Drawing.Point(288, 20)
        Me.rdo_StrikeIron_DNC_RemoveRecord.Name = "rdo_StrikeIron_DNC_RemoveRecord"
        Me.rdo_StrikeIron_DNC_RemoveRecord.Size = New System.Drawing.Size(128, 26)
        Me.rdo_StrikeIron_DNC_RemoveRecord.TabIndex = 24
        Me.rdo_StrikeIron_DNC_RemoveRecord.Text = "Delete this record"
        '
        'rbtn_StrikeIron_DoNotCall
        '
        Me.rbtn_StrikeIron_DoNotCall.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.rbtn_StrikeIron_DoNotCall.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rbtn_StrikeIron_DoNotCall.Location = New System.Drawing.Point(1305, 35)
        Me.rbtn_StrikeIron_DoNotCall.Name = "rbtn_StrikeIron_DoNotCall"
        Me.rbtn_StrikeIron_DoNotCall.Size = New System.Drawing.Size(118, 22)
        Me.rbtn_StrikeIron_DoNotCall.TabIndex = 23
        Me.rbtn_StrikeIron_DoNotCall.Text = "Check"
        '
        'ExpandablePanel1
        '
        Me.ExpandablePanel1.CanvasColor = System.Drawing.SystemColors.Control
        Me.ExpandablePanel1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.ExpandablePanel1.Controls.Add(Me.rbtn_StrikeIron_NewAccount)
        Me.ExpandablePanel1.Controls.Add(Me.LabelX4)
        Me.ExpandablePanel1.Controls.Add(Me.TextBox_StrikeIronUserID)
        Me.ExpandablePanel1.Controls.Add(Me.LabelStrikeIronHits)
        Me.ExpandablePanel1.Controls.Add(Me.TextBox_StrikeIronPassword)
        Me.ExpandablePanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ExpandablePanel1.Location = New System.Drawing.Point(0, 0)
        Me.ExpandablePanel1.Name = "ExpandablePanel1"
        Me.ExpandablePanel1.Size = New System.Drawing.Size(1442, 120)
        Me.ExpandablePanel1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.ExpandablePanel1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.ExpandablePanel1.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.ExpandablePanel1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.ExpandablePanel1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemBorder
        Me.ExpandablePanel1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.ExpandablePanel1.Style.GradientAngle = 90
        Me.ExpandablePanel1.TabIndex = 6
        Me.ExpandablePanel1.TitleStyle.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.ExpandablePanel1.TitleStyle.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.ExpandablePanel1.TitleStyle.BackgroundImage = My.Resources.Resources._24Bullett
        Me.ExpandablePanel1.TitleStyle.BackgroundImagePosition = DevComponents.DotNetBar.eBackgroundImagePosition.Left
        Me.ExpandablePanel1.TitleStyle.Border = DevComponents.DotNetBar.eBorderType.RaisedInner
        Me.ExpandablePanel1.TitleStyle.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.ExpandablePanel1.TitleStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExpandablePanel1.TitleStyle.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.ExpandablePanel1.TitleStyle.GradientAngle = 90
        Me.ExpandablePanel1.TitleStyle.MarginLeft = 25
        Me.ExpandablePanel1.TitleText = "My StrikeIron Account"
        '
        'rbtn_StrikeIron_NewAccount
        '
        Me.rbtn_StrikeIron_NewAccount.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.rbtn_StrikeIron_NewAccount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rbtn_StrikeIron_NewAccount.Location = New System.Drawing.Point(1305, 35)
        Me.rbtn_StrikeIron_NewAccount.Name = "rbtn_StrikeIron_NewAccount"
        Me.rbtn_StrikeIron_NewAccount.Size = New System.Drawing.Size(118, 22)
        Me.rbtn_StrikeIron_NewAccount.TabIndex = 4
        Me.rbtn_StrikeIron_NewAccount.Text = "Get Account"
        '
        'LabelX4
        '
        Me.LabelX4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.LabelX4.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX4.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX4.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX4.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX4.Location = New System.Drawing.Point(31, 35)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(1244, 50)
        Me.LabelX4.TabIndex = 3
        Me.LabelX4.Text = resources.GetString("LabelX4.Text")
        Me.LabelX4.WordWrap = True
        '
        'TextBox_StrikeIronUserID
        '
        '
        '
        '
        Me.TextBox_StrikeIronUserID.Border.Class = "TextBoxBorder"
        Me.TextBox_StrikeIronUserID.Location = New System.Drawing.Point(31, 92)
        Me.TextBox_StrikeIronUserID.Name = "TextBox_StrikeIronUserID"
        Me.TextBox_StrikeIronUserID.Size = New System.Drawing.Size(328, 21)
        Me.TextBox_StrikeIronUserID.TabIndex = 0
        Me.TextBox_StrikeIronUserID.WatermarkText = "User ID"
        '
        'LabelStrikeIronHits
        '
        Me.LabelStrikeIronHits.Location = New System.Drawing.Point(569, 91)
        Me.LabelStrikeIronHits.Name = "LabelStrikeIronHits"
        Me.LabelStrikeIronHits.Size = New System.Drawing.Size(302, 23)
        Me.LabelStrikeIronHits.TabIndex = 2
        Me.LabelStrikeIronHits.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'TextBox_StrikeIronPassword
        '
        '
        '
        '
        Me.TextBox_StrikeIronPassword.Border.Class = "TextBoxBorder"
        Me.TextBox_StrikeIronPassword.Location = New System.Drawing.Point(366, 92)
        Me.TextBox_StrikeIronPassword.Name = "TextBox_StrikeIronPassword"
        Me.TextBox_StrikeIronPassword.Size = New System.Drawing.Size(192, 21)
        Me.TextBox_StrikeIronPassword.TabIndex = 1
        Me.TextBox_StrikeIronPassword.UseSystemPasswordChar = True
        Me.TextBox_StrikeIronPassword.WatermarkText = "Password"
        '
        'TabItem_EmailVerification
        '
        Me.TabItem_EmailVerification.AttachedControl = Me.TabControlPanel7
        Me.TabItem_EmailVerification.Name = "TabItem_EmailVerification"
        Me.TabItem_EmailVerification.Text = "StrikeIron"
        '
        'TabControlPanel11
        '
        Me.TabControlPanel11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel11.Location = New System.Drawing.Point(0, 0)
        Me.TabControlPanel11.Name = "TabControlPanel11"
        Me.TabControlPanel11.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel11.Size = New System.Drawing.Size(1444, 684)
        Me.TabControlPanel11.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel11.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel11.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel11.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel11.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Top) _
                    Or DevComponents.DotNetBar.eBorderSide.Right), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel11.Style.GradientAngle = -90
        Me.TabControlPanel11.TabIndex = 16
        Me.TabControlPanel11.TabItem = Me.TabItem_Home
        '
        'TabItem_Home
        '
        Me.TabItem_Home.AttachedControl = Me.TabControlPanel_Browser
        Me.TabItem_Home.Image = My.Resources.Resources._16Home
        Me.TabItem_Home.Name = "TabItem_Home"
        Me.TabItem_Home.Text = "Home"
        '
        'TabControlPanel10
        '
        Me.TabControlPanel10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel10.Location = New System.Drawing.Point(0, 0)
        Me.TabControlPanel10.Name = "TabControlPanel10"
        Me.TabControlPanel10.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel10.Size = New System.Drawing.Size(1444, 684)
        Me.TabControlPanel10.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel10.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel10.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel10.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel10.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Top) _
                    Or DevComponents.DotNetBar.eBorderSide.Right), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel10.Style.GradientAngle = -90
        Me.TabControlPanel10.TabIndex = 15
        Me.TabControlPanel10.TabItem = Me.TabItem_Spoke_Person
        '
        'TabItem_Spoke_Person
        '
        Me.TabItem_Spoke_Person.AttachedControl = Me.TabControlPanel_Browser
        Me.TabItem_Spoke_Person.Image = CType(resources.GetObject("TabItem_Spoke_Person.Image"), System.Drawing.Image)
        Me.TabItem_Spoke_Person.Name = "TabItem_Spoke_Person"
        Me.TabItem_Spoke_Person.Text = " Contact"
        '
        'TabControlPanel9
        '
        Me.TabControlPanel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel9.Location = New System.Drawing.Point(0, 0)
        Me.TabControlPanel9.Name = "TabControlPanel9"
        Me.TabControlPanel9.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel9.Size = New System.Drawing.Size(1444, 684)
        Me.TabControlPanel9.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel9.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel9.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel9.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel9.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Top) _
                    Or DevComponents.DotNetBar.eBorderSide.Right), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel9.Style.GradientAngle = -90
        Me.TabControlPanel9.TabIndex = 14
        Me.TabControlPanel9.TabItem = Me.TabItem_Spoke_Company
        '
        'TabItem_Spoke_Company
        '
        Me.TabItem_Spoke_Company.AttachedControl = Me.TabControlPanel_Browser
        Me.TabItem_Spoke_Company.Image = CType(resources.GetObject("TabItem_Spoke_Company.Image"), System.Drawing.Image)
        Me.TabItem_Spoke_Company.Name = "TabItem_Spoke_Company"
        Me.TabItem_Spoke_Company.Text = " Company"
        '
        'TabControlPanel8
        '
        Me.TabControlPanel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel8.Location = New System.Drawing.Point(0, 0)
        Me.TabControlPanel8.Name = "TabControlPanel8"
        Me.TabControlPanel8.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel8.Size = New System.Drawing.Size(1444, 684)
        Me.TabControlPanel8.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel8.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel8.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel8.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel8.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Top) _
                    Or DevComponents.DotNetBar.eBorderSide.Right), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel8.Style.GradientAngle = -90
        Me.TabControlPanel8.TabIndex = 13
        Me.TabControlPanel8.TabItem = Me.TabItem_LinkedIn
        '
        'TabItem_LinkedIn
        '
        Me.TabItem_LinkedIn.AttachedControl = Me.TabControlPanel_Browser
        Me.TabItem_LinkedIn.Name = "TabItem_LinkedIn"
        Me.TabItem_LinkedIn.Text = "Linked In"
        '
        'TabControlPanel6
        '
        Me.TabControlPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel6.Location = New System.Drawing.Point(0, 0)
        Me.TabControlPanel6.Name = "TabControlPanel6"
        Me.TabControlPanel6.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel6.Size = New System.Drawing.Size(1444, 684)
        Me.TabControlPanel6.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel6.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel6.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel6.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel6.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Top) _
                    Or DevComponents.DotNetBar.eBorderSide.Right), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel6.Style.GradientAngle = -90
        Me.TabControlPanel6.TabIndex = 11
        Me.TabControlPanel6.TabItem = Me.TabItem_YahooPeople
        '
        'TabItem_YahooPeople
        '
        Me.TabItem_YahooPeople.AttachedControl = Me.TabControlPanel_Browser
        Me.TabItem_YahooPeople.Image = CType(resources.GetObject("TabItem_YahooPeople.Image"), System.Drawing.Image)
        Me.TabItem_YahooPeople.Name = "TabItem_YahooPeople"
        Me.TabItem_YahooPeople.Text = " People"
        '
        'TabControlPanel2
        '
        Me.TabControlPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel2.Location = New System.Drawing.Point(0, 0)
        Me.TabControlPanel2.Name = "TabControlPanel2"
        Me.TabControlPanel2.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel2.Size = New System.Drawing.Size(1444, 684)
        Me.TabControlPanel2.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel2.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel2.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel2.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Top) _
                    Or DevComponents.DotNetBar.eBorderSide.Right), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel2.Style.GradientAngle = -90
        Me.TabControlPanel2.TabIndex = 10
        Me.TabControlPanel2.TabItem = Me.TabItem_GoogleMap
        '
        'TabItem_GoogleMap
        '
        Me.TabItem_GoogleMap.AttachedControl = Me.TabControlPanel_Browser
        Me.TabItem_GoogleMap.Image = My.Resources.Resources._16aGoogle
        Me.TabItem_GoogleMap.Name = "TabItem_GoogleMap"
        Me.TabItem_GoogleMap.Text = " Map"
        '
        'TabControlPanel5
        '
        Me.TabControlPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel5.Location = New System.Drawing.Point(0, 0)
        Me.TabControlPanel5.Name = "TabControlPanel5"
        Me.TabControlPanel5.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel5.Size = New System.Drawing.Size(1444, 684)
        Me.TabControlPanel5.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel5.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel5.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel5.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel5.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Top) _
                    Or DevComponents.DotNetBar.eBorderSide.Right), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel5.Style.GradientAngle = -90
        Me.TabControlPanel5.TabIndex = 9
        Me.TabControlPanel5.TabItem = Me.TabItem_GoogleContact
        '
        'TabItem_GoogleContact
        '
        Me.TabItem_GoogleContact.AttachedControl = Me.TabControlPanel_Browser
        Me.TabItem_GoogleContact.Image = My.Resources.Resources._16aGoogle
        Me.TabItem_GoogleContact.Name = "TabItem_GoogleContact"
        Me.TabItem_GoogleContact.Text = " Contact"
        '
        'ButtonItem6
        '
        Me.ButtonItem6.ImagePaddingHorizontal = 8
        Me.ButtonItem6.Name = "ButtonItem6"
        '
        'ButtonItem7
        '
        Me.ButtonItem7.ImagePaddingHorizontal = 8
        Me.ButtonItem7.Name = "ButtonItem7"
        '
        'ButtonItem8
        '
        Me.ButtonItem8.ImagePaddingHorizontal = 8
        Me.ButtonItem8.Name = "ButtonItem8"
        '
        'ButtonItem10
        '
        Me.ButtonItem10.ImagePaddingHorizontal = 8
        Me.ButtonItem10.Name = "ButtonItem10"
        '
        'ButtonItem9
        '
        Me.ButtonItem9.Image = CType(resources.GetObject("ButtonItem9.Image"), System.Drawing.Image)
        Me.ButtonItem9.ImagePaddingHorizontal = 8
        Me.ButtonItem9.Name = "ButtonItem9"
        '
        'SuperTooltip1
        '
        Me.SuperTooltip1.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        '
        'Call_Timer
        '
        Me.Call_Timer.Interval = 1000
        '
        'chk_Completed
        '
        Me.chk_Completed.BeginGroup = True
        Me.chk_Completed.Name = "chk_Completed"
        Me.chk_Completed.Text = "Completed"
        '
        'TasksBindingSource
        '
        Me.TasksBindingSource.DataMember = "Tasks"
        Me.TasksBindingSource.DataSource = Me.Dataset_Campaign
        '
        'Dataset_Campaign
        '
        Me.Dataset_Campaign.DataSetName = "dataset_Campaign"
        Me.Dataset_Campaign.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'control_Calling
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.PanelEx_Background)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "control_Calling"
        Me.Size = New System.Drawing.Size(1880, 719)
        Me.PanelEx_Background.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.ExpandablePanel_Journal.ResumeLayout(False)
        Me.PanelEx_Journal.ResumeLayout(False)
        Me.ExpandablePanel_Address.ResumeLayout(False)
        Me.ExpandablePanel_Contact.ResumeLayout(False)
        Me.PanelEx_Phone.ResumeLayout(False)
        Me.ExpandablePanel_Results.ResumeLayout(False)
        Me.PanelEx_Results.ResumeLayout(False)
        CType(Me.TabControl_Script, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl_Script.ResumeLayout(False)
        Me.TabControlPanel4.ResumeLayout(False)
        Me.RibbonBarMergeContainer1.ResumeLayout(False)
        Me.TabControlPanel1.ResumeLayout(False)
        Me.PanelEx1.ResumeLayout(False)
        Me.ExpandablePanel_Script2.ResumeLayout(False)
        Me.ExpandablePanel_Script1.ResumeLayout(False)
        Me.ExpandablePanel_Script3.ResumeLayout(False)
        Me.TabControlPanel3.ResumeLayout(False)
        Me.TabControlPanel_Browser.ResumeLayout(False)
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx_Search_Top.ResumeLayout(False)
        Me.PanelExWebControls.ResumeLayout(False)
        Me.PanelEx_BrowserNewLink.ResumeLayout(False)
        Me.TabControlPanel7.ResumeLayout(False)
        Me.PanelEx_EmailVerification.ResumeLayout(False)
        Me.ExpandablePanel_StrikeIron_DiscoverEmail.ResumeLayout(False)
        Me.ExpandablePanel_CheckEmail.ResumeLayout(False)
        Me.ExpandablePanel_StrikeIron_DoNotCall.ResumeLayout(False)
        Me.PanelEx_StrickIron_DNC.ResumeLayout(False)
        Me.ExpandablePanel1.ResumeLayout(False)
        CType(Me.TasksBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Dataset_Campaign, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
