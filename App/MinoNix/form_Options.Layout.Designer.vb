Namespace MinoNix
Partial Class form_Options
    Inherits DevComponents.DotNetBar.Office2007Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(form_Options))
        Me.Bar1 = New DevComponents.DotNetBar.Bar()
        Me.rbtn_Continue = New DevComponents.DotNetBar.ButtonItem()
        Me.TabControl1 = New DevComponents.DotNetBar.TabControl()
        Me.TabControlPanel1 = New DevComponents.DotNetBar.TabControlPanel()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.panel_Settings = New DevComponents.DotNetBar.PanelEx()
        Me.AdvPropertyGrid1 = New DevComponents.DotNetBar.AdvPropertyGrid()
        Me.TabItem1 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel2 = New DevComponents.DotNetBar.TabControlPanel()
        Me.Panel_Template_Campaign = New DevComponents.DotNetBar.PanelEx()
        Me.GroupPanel_Campaign = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.rbtn_Campaign_Download = New DevComponents.DotNetBar.ButtonX()
        Me.rbtn_Campaign_Reset = New DevComponents.DotNetBar.ButtonX()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.rbtn_Campaign_Choose = New DevComponents.DotNetBar.ButtonX()
        Me.GroupPanel_Template = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.rbtn_Template_Download = New DevComponents.DotNetBar.ButtonX()
        Me.rbtn_Template_Reset = New DevComponents.DotNetBar.ButtonX()
        Me.PictureBoxTemplate = New System.Windows.Forms.PictureBox()
        Me.rbtn_Template_Choose = New DevComponents.DotNetBar.ButtonX()
        Me.lbl_TemplateName = New DevComponents.DotNetBar.LabelX()
        Me.TabItemTemplateCampaign = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel3 = New DevComponents.DotNetBar.TabControlPanel()
        Me.panSMTP = New DevComponents.DotNetBar.PanelEx()
        Me.LabelX13 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX12 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX11 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX10 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX9 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX8 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX7 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX()
        Me.txt_SMTPPort = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txt_SMTP_Server = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txt_Email_Address = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.rbtn_Set_Defaults = New DevComponents.DotNetBar.ButtonX()
        Me.chk_SMTP_Authentication = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.txt_SMTP_UserName = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txt_SMPT_Password = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.rbtn_Test_Mail = New DevComponents.DotNetBar.ButtonX()
        Me.chk_SSL_Encryption = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.rbtn_Set_Google = New DevComponents.DotNetBar.ButtonX()
        Me.TabItem3 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel4 = New DevComponents.DotNetBar.TabControlPanel()
        Me.PanelEx_wheelhouse = New DevComponents.DotNetBar.PanelEx()
        Me.GroupPanel2 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.rbtn_Wheelhouse_Create = New DevComponents.DotNetBar.ButtonX()
        Me.rbtn_Wheelhouse_Delete = New DevComponents.DotNetBar.ButtonX()
        Me.rbtn_Wheelhouse_Ping = New DevComponents.DotNetBar.ButtonX()
        Me.GroupPanel1 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.LabelX14 = New DevComponents.DotNetBar.LabelX()
        Me.rbtn_Wheelhouse_SaveConnection = New DevComponents.DotNetBar.ButtonX()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.txt_Password = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.txt_Wheelhouse_Name = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.TextBox_Wheelhouse_Email = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.WarningBox1 = New DevComponents.DotNetBar.Controls.WarningBox()
        Me.TabItem_Wheelhouse = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.SuperTooltip1 = New DevComponents.DotNetBar.SuperTooltip()
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabControlPanel1.SuspendLayout()
        Me.PanelEx1.SuspendLayout()
        Me.panel_Settings.SuspendLayout()
        CType(Me.AdvPropertyGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel2.SuspendLayout()
        Me.Panel_Template_Campaign.SuspendLayout()
        Me.GroupPanel_Campaign.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupPanel_Template.SuspendLayout()
        CType(Me.PictureBoxTemplate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel3.SuspendLayout()
        Me.panSMTP.SuspendLayout()
        Me.TabControlPanel4.SuspendLayout()
        Me.PanelEx_wheelhouse.SuspendLayout()
        Me.GroupPanel2.SuspendLayout()
        Me.GroupPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Bar1
        '
        Me.Bar1.AccessibleDescription = "Bar1 (Bar1)"
        Me.Bar1.AccessibleName = "Bar1"
        Me.Bar1.AccessibleRole = System.Windows.Forms.AccessibleRole.ToolBar
        Me.Bar1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Bar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Continue})
        Me.Bar1.Location = New System.Drawing.Point(0, 454)
        Me.Bar1.Name = "Bar1"
        Me.Bar1.SingleLineColor = System.Drawing.SystemColors.Control
        Me.Bar1.Size = New System.Drawing.Size(520, 32)
        Me.Bar1.Stretch = True
        Me.Bar1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.Bar1.TabIndex = 0
        Me.Bar1.TabStop = False
        Me.Bar1.Text = "Bar1"
        '
        'rbtn_Continue
        '
        Me.rbtn_Continue.HoverImage = CType(resources.GetObject("rbtn_Continue.HoverImage"), System.Drawing.Image)
        Me.rbtn_Continue.Image = CType(resources.GetObject("rbtn_Continue.Image"), System.Drawing.Image)
        Me.rbtn_Continue.ItemAlignment = DevComponents.DotNetBar.eItemAlignment.Far
        Me.rbtn_Continue.Name = "rbtn_Continue"
        Me.rbtn_Continue.Text = "ButtonItem1"
        '
        'TabControl1
        '
        Me.TabControl1.BackColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(125, Byte), Integer), CType(CType(125, Byte), Integer))
        Me.TabControl1.CanReorderTabs = True
        Me.TabControl1.Controls.Add(Me.TabControlPanel1)
        Me.TabControl1.Controls.Add(Me.TabControlPanel3)
        Me.TabControl1.Controls.Add(Me.TabControlPanel2)
        Me.TabControl1.Controls.Add(Me.TabControlPanel4)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabControl1.SelectedTabIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(520, 454)
        Me.TabControl1.Style = DevComponents.DotNetBar.eTabStripStyle.Metro
        Me.TabControl1.TabIndex = 1
        Me.TabControl1.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.TabControl1.Tabs.Add(Me.TabItem1)
        Me.TabControl1.Tabs.Add(Me.TabItem3)
        Me.TabControl1.Tabs.Add(Me.TabItem_Wheelhouse)
        Me.TabControl1.Tabs.Add(Me.TabItemTemplateCampaign)
        Me.TabControl1.Text = "TabControl1"
        '
        'TabControlPanel1
        '
        Me.TabControlPanel1.Controls.Add(Me.PanelEx1)
        Me.TabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel1.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel1.Name = "TabControlPanel1"
        Me.TabControlPanel1.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel1.Size = New System.Drawing.Size(520, 432)
        Me.TabControlPanel1.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabControlPanel1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel1.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(49, Byte), Integer), CType(CType(49, Byte), Integer))
        Me.TabControlPanel1.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel1.Style.GradientAngle = 90
        Me.TabControlPanel1.TabIndex = 1
        Me.TabControlPanel1.TabItem = Me.TabItem1
        '
        'PanelEx1
        '
        Me.PanelEx1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx1.Controls.Add(Me.panel_Settings)
        Me.PanelEx1.Location = New System.Drawing.Point(8, 8)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Padding = New System.Windows.Forms.Padding(5)
        Me.PanelEx1.Size = New System.Drawing.Size(504, 416)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx1.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 0
        Me.PanelEx1.Text = "PanelEx1"
        '
        'panel_Settings
        '
        Me.panel_Settings.CanvasColor = System.Drawing.SystemColors.Control
        Me.panel_Settings.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.panel_Settings.Controls.Add(Me.AdvPropertyGrid1)
        Me.panel_Settings.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panel_Settings.Location = New System.Drawing.Point(5, 5)
        Me.panel_Settings.Name = "panel_Settings"
        Me.panel_Settings.Size = New System.Drawing.Size(494, 406)
        Me.panel_Settings.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.panel_Settings.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.panel_Settings.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.panel_Settings.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.panel_Settings.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.panel_Settings.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.panel_Settings.Style.GradientAngle = 90
        Me.panel_Settings.TabIndex = 1
        '
        'AdvPropertyGrid1
        '
        Me.AdvPropertyGrid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AdvPropertyGrid1.GridLinesColor = System.Drawing.Color.WhiteSmoke
        Me.AdvPropertyGrid1.HelpType = DevComponents.DotNetBar.ePropertyGridHelpType.Panel
        Me.AdvPropertyGrid1.Location = New System.Drawing.Point(0, 0)
        Me.AdvPropertyGrid1.Name = "AdvPropertyGrid1"
        Me.AdvPropertyGrid1.PropertySort = DevComponents.DotNetBar.ePropertySort.Categorized
        Me.AdvPropertyGrid1.SearchBoxVisible = False
        Me.AdvPropertyGrid1.Size = New System.Drawing.Size(494, 406)
        Me.AdvPropertyGrid1.TabIndex = 0
        Me.AdvPropertyGrid1.Text = "AdvPropertyGrid1"
        Me.AdvPropertyGrid1.ToolbarVisible = False
        '
        'TabItem1
        '
        Me.TabItem1.AttachedControl = Me.TabControlPanel1
        Me.TabItem1.Name = "TabItem1"
        Me.TabItem1.Text = "General"
        '
        'TabControlPanel2
        '
        Me.TabControlPanel2.Controls.Add(Me.Panel_Template_Campaign)
        Me.TabControlPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel2.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel2.Name = "TabControlPanel2"
        Me.TabControlPanel2.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel2.Size = New System.Drawing.Size(520, 432)
        Me.TabControlPanel2.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabControlPanel2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel2.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(49, Byte), Integer), CType(CType(49, Byte), Integer))
        Me.TabControlPanel2.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel2.Style.GradientAngle = 90
        Me.TabControlPanel2.TabIndex = 5
        Me.TabControlPanel2.TabItem = Me.TabItemTemplateCampaign
        '
        'Panel_Template_Campaign
        '
        Me.Panel_Template_Campaign.CanvasColor = System.Drawing.SystemColors.Control
        Me.Panel_Template_Campaign.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.Panel_Template_Campaign.Controls.Add(Me.GroupPanel_Campaign)
        Me.Panel_Template_Campaign.Controls.Add(Me.GroupPanel_Template)
        Me.Panel_Template_Campaign.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_Template_Campaign.Location = New System.Drawing.Point(1, 1)
        Me.Panel_Template_Campaign.Name = "Panel_Template_Campaign"
        Me.Panel_Template_Campaign.Size = New System.Drawing.Size(518, 430)
        Me.Panel_Template_Campaign.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.Panel_Template_Campaign.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.Panel_Template_Campaign.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.Panel_Template_Campaign.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.Panel_Template_Campaign.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.Panel_Template_Campaign.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.Panel_Template_Campaign.Style.GradientAngle = 90
        Me.Panel_Template_Campaign.TabIndex = 0
        '
        'GroupPanel_Campaign
        '
        Me.GroupPanel_Campaign.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel_Campaign.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.GroupPanel_Campaign.Controls.Add(Me.rbtn_Campaign_Download)
        Me.GroupPanel_Campaign.Controls.Add(Me.rbtn_Campaign_Reset)
        Me.GroupPanel_Campaign.Controls.Add(Me.PictureBox2)
        Me.GroupPanel_Campaign.Controls.Add(Me.rbtn_Campaign_Choose)
        Me.GroupPanel_Campaign.Location = New System.Drawing.Point(58, 187)
        Me.GroupPanel_Campaign.Name = "GroupPanel_Campaign"
        Me.GroupPanel_Campaign.Size = New System.Drawing.Size(402, 186)
        '
        '
        '
        Me.GroupPanel_Campaign.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GroupPanel_Campaign.Style.BackColorGradientAngle = 90
        Me.GroupPanel_Campaign.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GroupPanel_Campaign.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel_Campaign.Style.BorderBottomWidth = 1
        Me.GroupPanel_Campaign.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel_Campaign.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel_Campaign.Style.BorderLeftWidth = 1
        Me.GroupPanel_Campaign.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel_Campaign.Style.BorderRightWidth = 1
        Me.GroupPanel_Campaign.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel_Campaign.Style.BorderTopWidth = 1
        Me.GroupPanel_Campaign.Style.Class = ""
        Me.GroupPanel_Campaign.Style.CornerDiameter = 4
        Me.GroupPanel_Campaign.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupPanel_Campaign.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel_Campaign.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel_Campaign.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.GroupPanel_Campaign.StyleMouseDown.Class = ""
        Me.GroupPanel_Campaign.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.GroupPanel_Campaign.StyleMouseOver.Class = ""
        Me.GroupPanel_Campaign.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel_Campaign.TabIndex = 1
        Me.GroupPanel_Campaign.Text = "Campaign"
        Me.GroupPanel_Campaign.TitleImagePosition = DevComponents.DotNetBar.eTitleImagePosition.Center
        '
        'rbtn_Campaign_Download
        '
        Me.rbtn_Campaign_Download.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.rbtn_Campaign_Download.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.rbtn_Campaign_Download.Image = CType(resources.GetObject("rbtn_Campaign_Download.Image"), System.Drawing.Image)
        Me.rbtn_Campaign_Download.Location = New System.Drawing.Point(199, 9)
        Me.rbtn_Campaign_Download.Name = "rbtn_Campaign_Download"
        Me.rbtn_Campaign_Download.Size = New System.Drawing.Size(178, 42)
        Me.rbtn_Campaign_Download.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.rbtn_Campaign_Download.TabIndex = 6
        Me.rbtn_Campaign_Download.Text = "Install campaign" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "from @Cloud"
        '
        'rbtn_Campaign_Reset
        '
        Me.rbtn_Campaign_Reset.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.rbtn_Campaign_Reset.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.rbtn_Campaign_Reset.Image = CType(resources.GetObject("rbtn_Campaign_Reset.Image"), System.Drawing.Image)
        Me.rbtn_Campaign_Reset.Location = New System.Drawing.Point(199, 109)
        Me.rbtn_Campaign_Reset.Name = "rbtn_Campaign_Reset"
        Me.rbtn_Campaign_Reset.Size = New System.Drawing.Size(178, 42)
        Me.rbtn_Campaign_Reset.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.SuperTooltip1.SetSuperTooltip(Me.rbtn_Campaign_Reset, New DevComponents.DotNetBar.SuperTooltipInfo("Remove any installed campaign.", "", "", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.[Default], False, True, New System.Drawing.Size(0, 0)))
        Me.rbtn_Campaign_Reset.TabIndex = 5
        Me.rbtn_Campaign_Reset.Text = "Reset campaign"
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(15, 8)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(75, 50)
        Me.PictureBox2.TabIndex = 4
        Me.PictureBox2.TabStop = False
        '
        'rbtn_Campaign_Choose
        '
        Me.rbtn_Campaign_Choose.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.rbtn_Campaign_Choose.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.rbtn_Campaign_Choose.Image = CType(resources.GetObject("rbtn_Campaign_Choose.Image"), System.Drawing.Image)
        Me.rbtn_Campaign_Choose.Location = New System.Drawing.Point(199, 59)
        Me.rbtn_Campaign_Choose.Name = "rbtn_Campaign_Choose"
        Me.rbtn_Campaign_Choose.Size = New System.Drawing.Size(178, 42)
        Me.rbtn_Campaign_Choose.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.SuperTooltip1.SetSuperTooltip(Me.rbtn_Campaign_Choose, New DevComponents.DotNetBar.SuperTooltipInfo("", "", "Choose a campaign from file and install it as the current campaign.", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.[Default], False, True, New System.Drawing.Size(0, 0)))
        Me.rbtn_Campaign_Choose.TabIndex = 1
        Me.rbtn_Campaign_Choose.Text = "Install campaign" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "from file"
        '
        'GroupPanel_Template
        '
        Me.GroupPanel_Template.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel_Template.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.GroupPanel_Template.Controls.Add(Me.rbtn_Template_Download)
        Me.GroupPanel_Template.Controls.Add(Me.rbtn_Template_Reset)
        Me.GroupPanel_Template.Controls.Add(Me.PictureBoxTemplate)
        Me.GroupPanel_Template.Controls.Add(Me.rbtn_Template_Choose)
        Me.GroupPanel_Template.Controls.Add(Me.lbl_TemplateName)
        Me.GroupPanel_Template.Location = New System.Drawing.Point(58, 8)
        Me.GroupPanel_Template.Name = "GroupPanel_Template"
        Me.GroupPanel_Template.Size = New System.Drawing.Size(402, 173)
        '
        '
        '
        Me.GroupPanel_Template.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GroupPanel_Template.Style.BackColorGradientAngle = 90
        Me.GroupPanel_Template.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GroupPanel_Template.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel_Template.Style.BorderBottomWidth = 1
        Me.GroupPanel_Template.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel_Template.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel_Template.Style.BorderLeftWidth = 1
        Me.GroupPanel_Template.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel_Template.Style.BorderRightWidth = 1
        Me.GroupPanel_Template.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel_Template.Style.BorderTopWidth = 1
        Me.GroupPanel_Template.Style.Class = ""
        Me.GroupPanel_Template.Style.CornerDiameter = 4
        Me.GroupPanel_Template.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupPanel_Template.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel_Template.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel_Template.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.GroupPanel_Template.StyleMouseDown.Class = ""
        Me.GroupPanel_Template.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.GroupPanel_Template.StyleMouseOver.Class = ""
        Me.GroupPanel_Template.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel_Template.TabIndex = 0
        Me.GroupPanel_Template.Text = "Template"
        '
        'rbtn_Template_Download
        '
        Me.rbtn_Template_Download.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.rbtn_Template_Download.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.rbtn_Template_Download.Image = CType(resources.GetObject("rbtn_Template_Download.Image"), System.Drawing.Image)
        Me.rbtn_Template_Download.Location = New System.Drawing.Point(199, 3)
        Me.rbtn_Template_Download.Name = "rbtn_Template_Download"
        Me.rbtn_Template_Download.Size = New System.Drawing.Size(178, 42)
        Me.rbtn_Template_Download.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.rbtn_Template_Download.TabIndex = 6
        Me.rbtn_Template_Download.Text = "Install template" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "from @Cloud"
        '
        'rbtn_Template_Reset
        '
        Me.rbtn_Template_Reset.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.rbtn_Template_Reset.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.rbtn_Template_Reset.Image = CType(resources.GetObject("rbtn_Template_Reset.Image"), System.Drawing.Image)
        Me.rbtn_Template_Reset.Location = New System.Drawing.Point(199, 103)
        Me.rbtn_Template_Reset.Name = "rbtn_Template_Reset"
        Me.rbtn_Template_Reset.Size = New System.Drawing.Size(178, 42)
        Me.rbtn_Template_Reset.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.SuperTooltip1.SetSuperTooltip(Me.rbtn_Template_Reset, New DevComponents.DotNetBar.SuperTooltipInfo("", "", "Reset the template to Business2Business default template.", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.[Default], False, True, New System.Drawing.Size(0, 0)))
        Me.rbtn_Template_Reset.TabIndex = 5
        Me.rbtn_Template_Reset.Text = "Reset template"
        '
        'PictureBoxTemplate
        '
        Me.PictureBoxTemplate.Image = CType(resources.GetObject("PictureBoxTemplate.Image"), System.Drawing.Image)
        Me.PictureBoxTemplate.Location = New System.Drawing.Point(15, 2)
        Me.PictureBoxTemplate.Name = "PictureBoxTemplate"
        Me.PictureBoxTemplate.Size = New System.Drawing.Size(48, 48)
        Me.PictureBoxTemplate.TabIndex = 4
        Me.PictureBoxTemplate.TabStop = False
        '
        'rbtn_Template_Choose
        '
        Me.rbtn_Template_Choose.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.rbtn_Template_Choose.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.rbtn_Template_Choose.Image = CType(resources.GetObject("rbtn_Template_Choose.Image"), System.Drawing.Image)
        Me.rbtn_Template_Choose.Location = New System.Drawing.Point(199, 53)
        Me.rbtn_Template_Choose.Name = "rbtn_Template_Choose"
        Me.rbtn_Template_Choose.Size = New System.Drawing.Size(178, 42)
        Me.rbtn_Template_Choose.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.SuperTooltip1.SetSuperTooltip(Me.rbtn_Template_Choose, New DevComponents.DotNetBar.SuperTooltipInfo("", "", "Choose a template to install and use.", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.[Default], False, True, New System.Drawing.Size(0, 0)))
        Me.rbtn_Template_Choose.TabIndex = 3
        Me.rbtn_Template_Choose.Text = "Install template" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "from file"
        '
        'lbl_TemplateName
        '
        '
        '
        '
        Me.lbl_TemplateName.BackgroundStyle.Class = ""
        Me.lbl_TemplateName.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbl_TemplateName.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_TemplateName.Location = New System.Drawing.Point(15, 57)
        Me.lbl_TemplateName.Name = "lbl_TemplateName"
        Me.lbl_TemplateName.Size = New System.Drawing.Size(164, 88)
        Me.lbl_TemplateName.TabIndex = 2
        Me.lbl_TemplateName.TextAlignment = System.Drawing.StringAlignment.Center
        Me.lbl_TemplateName.WordWrap = True
        '
        'TabItemTemplateCampaign
        '
        Me.TabItemTemplateCampaign.AttachedControl = Me.TabControlPanel2
        Me.TabItemTemplateCampaign.Name = "TabItemTemplateCampaign"
        Me.TabItemTemplateCampaign.Text = "Template && Campaign"
        '
        'TabControlPanel3
        '
        Me.TabControlPanel3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.TabControlPanel3.Controls.Add(Me.panSMTP)
        Me.TabControlPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel3.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel3.Name = "TabControlPanel3"
        Me.TabControlPanel3.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel3.Size = New System.Drawing.Size(520, 432)
        Me.TabControlPanel3.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabControlPanel3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel3.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(49, Byte), Integer), CType(CType(49, Byte), Integer))
        Me.TabControlPanel3.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel3.Style.GradientAngle = 90
        Me.TabControlPanel3.TabIndex = 3
        Me.TabControlPanel3.TabItem = Me.TabItem3
        '
        'panSMTP
        '
        Me.panSMTP.CanvasColor = System.Drawing.SystemColors.Control
        Me.panSMTP.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.panSMTP.Controls.Add(Me.LabelX13)
        Me.panSMTP.Controls.Add(Me.LabelX12)
        Me.panSMTP.Controls.Add(Me.LabelX11)
        Me.panSMTP.Controls.Add(Me.LabelX10)
        Me.panSMTP.Controls.Add(Me.LabelX9)
        Me.panSMTP.Controls.Add(Me.LabelX8)
        Me.panSMTP.Controls.Add(Me.LabelX7)
        Me.panSMTP.Controls.Add(Me.LabelX6)
        Me.panSMTP.Controls.Add(Me.txt_SMTPPort)
        Me.panSMTP.Controls.Add(Me.txt_SMTP_Server)
        Me.panSMTP.Controls.Add(Me.txt_Email_Address)
        Me.panSMTP.Controls.Add(Me.rbtn_Set_Defaults)
        Me.panSMTP.Controls.Add(Me.chk_SMTP_Authentication)
        Me.panSMTP.Controls.Add(Me.txt_SMTP_UserName)
        Me.panSMTP.Controls.Add(Me.txt_SMPT_Password)
        Me.panSMTP.Controls.Add(Me.rbtn_Test_Mail)
        Me.panSMTP.Controls.Add(Me.chk_SSL_Encryption)
        Me.panSMTP.Controls.Add(Me.rbtn_Set_Google)
        Me.panSMTP.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panSMTP.Location = New System.Drawing.Point(1, 1)
        Me.panSMTP.Name = "panSMTP"
        Me.panSMTP.Size = New System.Drawing.Size(518, 430)
        Me.panSMTP.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.panSMTP.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.panSMTP.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.panSMTP.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.panSMTP.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.panSMTP.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.panSMTP.Style.GradientAngle = 90
        Me.panSMTP.Style.LineAlignment = System.Drawing.StringAlignment.Near
        Me.panSMTP.TabIndex = 26
        '
        'LabelX13
        '
        '
        '
        '
        Me.LabelX13.BackgroundStyle.Class = ""
        Me.LabelX13.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX13.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX13.Location = New System.Drawing.Point(19, 132)
        Me.LabelX13.Name = "LabelX13"
        Me.LabelX13.Size = New System.Drawing.Size(285, 23)
        Me.LabelX13.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.LabelX13.TabIndex = 32
        Me.LabelX13.Text = "Outgoing Mail Server (SMTP) Information"
        '
        'LabelX12
        '
        '
        '
        '
        Me.LabelX12.BackgroundStyle.Class = ""
        Me.LabelX12.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX12.Location = New System.Drawing.Point(23, 185)
        Me.LabelX12.Name = "LabelX12"
        Me.LabelX12.Size = New System.Drawing.Size(193, 23)
        Me.LabelX12.TabIndex = 31
        Me.LabelX12.Text = "Outgoing server port:"
        '
        'LabelX11
        '
        '
        '
        '
        Me.LabelX11.BackgroundStyle.Class = ""
        Me.LabelX11.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX11.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX11.Location = New System.Drawing.Point(19, 301)
        Me.LabelX11.Name = "LabelX11"
        Me.LabelX11.Size = New System.Drawing.Size(373, 23)
        Me.LabelX11.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.LabelX11.TabIndex = 30
        Me.LabelX11.Text = "Logon Information for the Outgoing (SMTP) Mail Server"
        '
        'LabelX10
        '
        '
        '
        '
        Me.LabelX10.BackgroundStyle.Class = ""
        Me.LabelX10.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX10.Location = New System.Drawing.Point(31, 354)
        Me.LabelX10.Name = "LabelX10"
        Me.LabelX10.Size = New System.Drawing.Size(75, 23)
        Me.LabelX10.TabIndex = 29
        Me.LabelX10.Text = "Password"
        '
        'LabelX9
        '
        '
        '
        '
        Me.LabelX9.BackgroundStyle.Class = ""
        Me.LabelX9.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX9.Location = New System.Drawing.Point(31, 330)
        Me.LabelX9.Name = "LabelX9"
        Me.LabelX9.Size = New System.Drawing.Size(75, 23)
        Me.LabelX9.TabIndex = 28
        Me.LabelX9.Text = "User Name:"
        '
        'LabelX8
        '
        '
        '
        '
        Me.LabelX8.BackgroundStyle.Class = ""
        Me.LabelX8.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX8.Location = New System.Drawing.Point(23, 158)
        Me.LabelX8.Name = "LabelX8"
        Me.LabelX8.Size = New System.Drawing.Size(193, 23)
        Me.LabelX8.TabIndex = 27
        Me.LabelX8.Text = "Outgoing mail server:"
        '
        'LabelX7
        '
        '
        '
        '
        Me.LabelX7.BackgroundStyle.Class = ""
        Me.LabelX7.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX7.Location = New System.Drawing.Point(23, 99)
        Me.LabelX7.Name = "LabelX7"
        Me.LabelX7.Size = New System.Drawing.Size(193, 23)
        Me.LabelX7.TabIndex = 26
        Me.LabelX7.Text = "My Email Address"
        '
        'LabelX6
        '
        '
        '
        '
        Me.LabelX6.BackgroundStyle.Class = ""
        Me.LabelX6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX6.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelX6.Location = New System.Drawing.Point(0, 0)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.PaddingLeft = 10
        Me.LabelX6.PaddingRight = 10
        Me.LabelX6.Size = New System.Drawing.Size(518, 78)
        Me.LabelX6.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.LabelX6.TabIndex = 25
        Me.LabelX6.Text = "To send outbound mail, provide the information about your POP-3 mail server accoun" & _
            "t.  <em>This is the same process as setting up Microsoft Outlook or Express Mail " & _
            "Accounts</em>."
        Me.LabelX6.TextAlignment = System.Drawing.StringAlignment.Center
        Me.LabelX6.WordWrap = True
        '
        'txt_SMTPPort
        '
        '
        '
        '
        Me.txt_SMTPPort.Border.Class = "TextBoxBorder"
        Me.txt_SMTPPort.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_SMTPPort.Location = New System.Drawing.Point(227, 188)
        Me.txt_SMTPPort.Name = "txt_SMTPPort"
        Me.txt_SMTPPort.Size = New System.Drawing.Size(40, 21)
        Me.SuperTooltip1.SetSuperTooltip(Me.txt_SMTPPort, New DevComponents.DotNetBar.SuperTooltipInfo("", "", "Your outbound (SMTP) mail server port", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.[Default], False, False, New System.Drawing.Size(0, 0)))
        Me.txt_SMTPPort.TabIndex = 0
        Me.txt_SMTPPort.WatermarkText = "25"
        '
        'txt_SMTP_Server
        '
        '
        '
        '
        Me.txt_SMTP_Server.Border.Class = "TextBoxBorder"
        Me.txt_SMTP_Server.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_SMTP_Server.Location = New System.Drawing.Point(227, 161)
        Me.txt_SMTP_Server.Name = "txt_SMTP_Server"
        Me.txt_SMTP_Server.Size = New System.Drawing.Size(280, 21)
        Me.SuperTooltip1.SetSuperTooltip(Me.txt_SMTP_Server, New DevComponents.DotNetBar.SuperTooltipInfo("", "", "Your outbound (SMTP) mail server", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.[Default], False, False, New System.Drawing.Size(0, 0)))
        Me.txt_SMTP_Server.TabIndex = 2
        Me.txt_SMTP_Server.WatermarkText = "mail.myCompany.com"
        '
        'txt_Email_Address
        '
        '
        '
        '
        Me.txt_Email_Address.Border.Class = "TextBoxBorder"
        Me.txt_Email_Address.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_Email_Address.Location = New System.Drawing.Point(227, 102)
        Me.txt_Email_Address.Name = "txt_Email_Address"
        Me.txt_Email_Address.Size = New System.Drawing.Size(280, 21)
        Me.SuperTooltip1.SetSuperTooltip(Me.txt_Email_Address, New DevComponents.DotNetBar.SuperTooltipInfo("", "", "The email address to use when sending email", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.[Default], False, False, New System.Drawing.Size(0, 0)))
        Me.txt_Email_Address.TabIndex = 22
        Me.txt_Email_Address.WatermarkText = "myName@myCompany.com"
        '
        'rbtn_Set_Defaults
        '
        Me.rbtn_Set_Defaults.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.rbtn_Set_Defaults.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.rbtn_Set_Defaults.Location = New System.Drawing.Point(227, 275)
        Me.rbtn_Set_Defaults.Name = "rbtn_Set_Defaults"
        Me.rbtn_Set_Defaults.Size = New System.Drawing.Size(280, 23)
        Me.rbtn_Set_Defaults.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.rbtn_Set_Defaults.TabIndex = 12
        Me.rbtn_Set_Defaults.Text = "Default SMTP Server Settings"
        '
        'chk_SMTP_Authentication
        '
        '
        '
        '
        Me.chk_SMTP_Authentication.BackgroundStyle.Class = ""
        Me.chk_SMTP_Authentication.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chk_SMTP_Authentication.Location = New System.Drawing.Point(227, 215)
        Me.chk_SMTP_Authentication.Name = "chk_SMTP_Authentication"
        Me.chk_SMTP_Authentication.Size = New System.Drawing.Size(280, 22)
        Me.chk_SMTP_Authentication.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chk_SMTP_Authentication.TabIndex = 7
        Me.chk_SMTP_Authentication.Text = "My outgoing server requires authentication"
        '
        'txt_SMTP_UserName
        '
        '
        '
        '
        Me.txt_SMTP_UserName.Border.Class = "TextBoxBorder"
        Me.txt_SMTP_UserName.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_SMTP_UserName.Location = New System.Drawing.Point(227, 333)
        Me.txt_SMTP_UserName.Name = "txt_SMTP_UserName"
        Me.txt_SMTP_UserName.Size = New System.Drawing.Size(280, 21)
        Me.SuperTooltip1.SetSuperTooltip(Me.txt_SMTP_UserName, New DevComponents.DotNetBar.SuperTooltipInfo("", "", "Your outbound (SMTP) mail server user name.", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.[Default], False, False, New System.Drawing.Size(0, 0)))
        Me.txt_SMTP_UserName.TabIndex = 8
        '
        'txt_SMPT_Password
        '
        '
        '
        '
        Me.txt_SMPT_Password.Border.Class = "TextBoxBorder"
        Me.txt_SMPT_Password.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_SMPT_Password.Location = New System.Drawing.Point(227, 357)
        Me.txt_SMPT_Password.Name = "txt_SMPT_Password"
        Me.txt_SMPT_Password.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txt_SMPT_Password.Size = New System.Drawing.Size(280, 21)
        Me.SuperTooltip1.SetSuperTooltip(Me.txt_SMPT_Password, New DevComponents.DotNetBar.SuperTooltipInfo("", "", "Your outbound (SMTP) mail server user password", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.[Default], False, False, New System.Drawing.Size(0, 0)))
        Me.txt_SMPT_Password.TabIndex = 10
        '
        'rbtn_Test_Mail
        '
        Me.rbtn_Test_Mail.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.rbtn_Test_Mail.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.rbtn_Test_Mail.Location = New System.Drawing.Point(31, 383)
        Me.rbtn_Test_Mail.Name = "rbtn_Test_Mail"
        Me.rbtn_Test_Mail.Size = New System.Drawing.Size(128, 23)
        Me.rbtn_Test_Mail.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.rbtn_Test_Mail.TabIndex = 15
        Me.rbtn_Test_Mail.Text = "Send test email"
        '
        'chk_SSL_Encryption
        '
        '
        '
        '
        Me.chk_SSL_Encryption.BackgroundStyle.Class = ""
        Me.chk_SSL_Encryption.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chk_SSL_Encryption.Location = New System.Drawing.Point(227, 383)
        Me.chk_SSL_Encryption.Name = "chk_SSL_Encryption"
        Me.chk_SSL_Encryption.Size = New System.Drawing.Size(176, 23)
        Me.chk_SSL_Encryption.TabIndex = 17
        Me.chk_SSL_Encryption.Text = "SSL (encryption) enabled"
        '
        'rbtn_Set_Google
        '
        Me.rbtn_Set_Google.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.rbtn_Set_Google.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.rbtn_Set_Google.Location = New System.Drawing.Point(227, 243)
        Me.rbtn_Set_Google.Name = "rbtn_Set_Google"
        Me.rbtn_Set_Google.Size = New System.Drawing.Size(280, 23)
        Me.rbtn_Set_Google.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.rbtn_Set_Google.TabIndex = 14
        Me.rbtn_Set_Google.Text = "Google Gmail SMTP Server Settings"
        '
        'TabItem3
        '
        Me.TabItem3.AttachedControl = Me.TabControlPanel3
        Me.TabItem3.Name = "TabItem3"
        Me.TabItem3.Text = "Email Account"
        '
        'TabControlPanel4
        '
        Me.TabControlPanel4.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.TabControlPanel4.Controls.Add(Me.PanelEx_wheelhouse)
        Me.TabControlPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel4.Location = New System.Drawing.Point(0, 22)
        Me.TabControlPanel4.Name = "TabControlPanel4"
        Me.TabControlPanel4.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel4.Size = New System.Drawing.Size(520, 432)
        Me.TabControlPanel4.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabControlPanel4.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel4.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(49, Byte), Integer), CType(CType(49, Byte), Integer))
        Me.TabControlPanel4.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel4.Style.GradientAngle = 90
        Me.TabControlPanel4.TabIndex = 4
        Me.TabControlPanel4.TabItem = Me.TabItem_Wheelhouse
        '
        'PanelEx_wheelhouse
        '
        Me.PanelEx_wheelhouse.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx_wheelhouse.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx_wheelhouse.Controls.Add(Me.GroupPanel2)
        Me.PanelEx_wheelhouse.Controls.Add(Me.GroupPanel1)
        Me.PanelEx_wheelhouse.Controls.Add(Me.LabelX5)
        Me.PanelEx_wheelhouse.Controls.Add(Me.WarningBox1)
        Me.PanelEx_wheelhouse.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx_wheelhouse.Location = New System.Drawing.Point(1, 1)
        Me.PanelEx_wheelhouse.Name = "PanelEx_wheelhouse"
        Me.PanelEx_wheelhouse.Size = New System.Drawing.Size(518, 430)
        Me.PanelEx_wheelhouse.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx_wheelhouse.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx_wheelhouse.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx_wheelhouse.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx_wheelhouse.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx_wheelhouse.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx_wheelhouse.Style.GradientAngle = 90
        Me.PanelEx_wheelhouse.TabIndex = 0
        '
        'GroupPanel2
        '
        Me.GroupPanel2.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.GroupPanel2.Controls.Add(Me.LabelX3)
        Me.GroupPanel2.Controls.Add(Me.rbtn_Wheelhouse_Create)
        Me.GroupPanel2.Controls.Add(Me.rbtn_Wheelhouse_Delete)
        Me.GroupPanel2.Controls.Add(Me.rbtn_Wheelhouse_Ping)
        Me.GroupPanel2.Location = New System.Drawing.Point(27, 272)
        Me.GroupPanel2.Name = "GroupPanel2"
        Me.GroupPanel2.Size = New System.Drawing.Size(464, 125)
        '
        '
        '
        Me.GroupPanel2.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GroupPanel2.Style.BackColorGradientAngle = 90
        Me.GroupPanel2.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GroupPanel2.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel2.Style.BorderBottomWidth = 1
        Me.GroupPanel2.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel2.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel2.Style.BorderLeftWidth = 1
        Me.GroupPanel2.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel2.Style.BorderRightWidth = 1
        Me.GroupPanel2.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel2.Style.BorderTopWidth = 1
        Me.GroupPanel2.Style.Class = ""
        Me.GroupPanel2.Style.CornerDiameter = 4
        Me.GroupPanel2.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupPanel2.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel2.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel2.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.GroupPanel2.StyleMouseDown.Class = ""
        Me.GroupPanel2.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.GroupPanel2.StyleMouseOver.Class = ""
        Me.GroupPanel2.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel2.TabIndex = 20
        Me.GroupPanel2.Text = "Manage Your @Cloud Database"
        '
        'LabelX3
        '
        '
        '
        '
        Me.LabelX3.BackgroundStyle.Class = ""
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Image = CType(resources.GetObject("LabelX3.Image"), System.Drawing.Image)
        Me.LabelX3.Location = New System.Drawing.Point(5, 3)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(246, 97)
        Me.LabelX3.TabIndex = 9
        Me.LabelX3.Text = "<b>Ping </b>tests your Internet connection to @Cloud.  <b>Create Database</b> and " & _
            "<b>Delete Database</b> manage your @Cloud Database through your Database Connect" & _
            "ion."
        Me.LabelX3.WordWrap = True
        '
        'rbtn_Wheelhouse_Create
        '
        Me.rbtn_Wheelhouse_Create.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.rbtn_Wheelhouse_Create.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.rbtn_Wheelhouse_Create.Location = New System.Drawing.Point(334, 4)
        Me.rbtn_Wheelhouse_Create.Name = "rbtn_Wheelhouse_Create"
        Me.rbtn_Wheelhouse_Create.Size = New System.Drawing.Size(113, 32)
        Me.SuperTooltip1.SetSuperTooltip(Me.rbtn_Wheelhouse_Create, New DevComponents.DotNetBar.SuperTooltipInfo("", "", "Create a new database in @Cloud", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.[Default], False, False, New System.Drawing.Size(0, 0)))
        Me.rbtn_Wheelhouse_Create.TabIndex = 1
        Me.rbtn_Wheelhouse_Create.Text = "Create Database"
        '
        'rbtn_Wheelhouse_Delete
        '
        Me.rbtn_Wheelhouse_Delete.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.rbtn_Wheelhouse_Delete.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.rbtn_Wheelhouse_Delete.Location = New System.Drawing.Point(334, 53)
        Me.rbtn_Wheelhouse_Delete.Name = "rbtn_Wheelhouse_Delete"
        Me.rbtn_Wheelhouse_Delete.Size = New System.Drawing.Size(113, 32)
        Me.SuperTooltip1.SetSuperTooltip(Me.rbtn_Wheelhouse_Delete, New DevComponents.DotNetBar.SuperTooltipInfo("", "", "Delete your database from @Cloud", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.[Default], False, False, New System.Drawing.Size(0, 0)))
        Me.rbtn_Wheelhouse_Delete.TabIndex = 3
        Me.rbtn_Wheelhouse_Delete.Text = "Delete Database"
        '
        'rbtn_Wheelhouse_Ping
        '
        Me.rbtn_Wheelhouse_Ping.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.rbtn_Wheelhouse_Ping.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.rbtn_Wheelhouse_Ping.Image = CType(resources.GetObject("rbtn_Wheelhouse_Ping.Image"), System.Drawing.Image)
        Me.rbtn_Wheelhouse_Ping.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.rbtn_Wheelhouse_Ping.Location = New System.Drawing.Point(257, 4)
        Me.rbtn_Wheelhouse_Ping.Name = "rbtn_Wheelhouse_Ping"
        Me.rbtn_Wheelhouse_Ping.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(3)
        Me.rbtn_Wheelhouse_Ping.Size = New System.Drawing.Size(71, 81)
        Me.SuperTooltip1.SetSuperTooltip(Me.rbtn_Wheelhouse_Ping, New DevComponents.DotNetBar.SuperTooltipInfo("", "", "Check connectivity to @Cloud", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.[Default], False, False, New System.Drawing.Size(0, 0)))
        Me.rbtn_Wheelhouse_Ping.TabIndex = 0
        Me.rbtn_Wheelhouse_Ping.Text = "Ping @Cloud"
        '
        'GroupPanel1
        '
        Me.GroupPanel1.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.GroupPanel1.Controls.Add(Me.LabelX14)
        Me.GroupPanel1.Controls.Add(Me.rbtn_Wheelhouse_SaveConnection)
        Me.GroupPanel1.Controls.Add(Me.LabelX1)
        Me.GroupPanel1.Controls.Add(Me.txt_Password)
        Me.GroupPanel1.Controls.Add(Me.LabelX2)
        Me.GroupPanel1.Controls.Add(Me.txt_Wheelhouse_Name)
        Me.GroupPanel1.Controls.Add(Me.LabelX4)
        Me.GroupPanel1.Controls.Add(Me.TextBox_Wheelhouse_Email)
        Me.GroupPanel1.Location = New System.Drawing.Point(27, 51)
        Me.GroupPanel1.Name = "GroupPanel1"
        Me.GroupPanel1.Size = New System.Drawing.Size(464, 212)
        '
        '
        '
        Me.GroupPanel1.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GroupPanel1.Style.BackColorGradientAngle = 90
        Me.GroupPanel1.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GroupPanel1.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderBottomWidth = 1
        Me.GroupPanel1.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel1.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderLeftWidth = 1
        Me.GroupPanel1.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderRightWidth = 1
        Me.GroupPanel1.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderTopWidth = 1
        Me.GroupPanel1.Style.Class = ""
        Me.GroupPanel1.Style.CornerDiameter = 4
        Me.GroupPanel1.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupPanel1.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel1.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel1.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.GroupPanel1.StyleMouseDown.Class = ""
        Me.GroupPanel1.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.GroupPanel1.StyleMouseOver.Class = ""
        Me.GroupPanel1.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel1.TabIndex = 19
        Me.GroupPanel1.Text = "@Cloud Connection"
        '
        'LabelX14
        '
        '
        '
        '
        Me.LabelX14.BackgroundStyle.Class = ""
        Me.LabelX14.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX14.Image = CType(resources.GetObject("LabelX14.Image"), System.Drawing.Image)
        Me.LabelX14.Location = New System.Drawing.Point(6, 0)
        Me.LabelX14.Name = "LabelX14"
        Me.LabelX14.Size = New System.Drawing.Size(446, 57)
        Me.LabelX14.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.LabelX14.TabIndex = 20
        Me.LabelX14.Text = "This information is used to manage and connect to your database in @Cloud."
        Me.LabelX14.WordWrap = True
        '
        'rbtn_Wheelhouse_SaveConnection
        '
        Me.rbtn_Wheelhouse_SaveConnection.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.rbtn_Wheelhouse_SaveConnection.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.rbtn_Wheelhouse_SaveConnection.Image = CType(resources.GetObject("rbtn_Wheelhouse_SaveConnection.Image"), System.Drawing.Image)
        Me.rbtn_Wheelhouse_SaveConnection.ImagePosition = DevComponents.DotNetBar.eImagePosition.Right
        Me.rbtn_Wheelhouse_SaveConnection.Location = New System.Drawing.Point(197, 160)
        Me.rbtn_Wheelhouse_SaveConnection.Name = "rbtn_Wheelhouse_SaveConnection"
        Me.rbtn_Wheelhouse_SaveConnection.Size = New System.Drawing.Size(250, 23)
        Me.SuperTooltip1.SetSuperTooltip(Me.rbtn_Wheelhouse_SaveConnection, New DevComponents.DotNetBar.SuperTooltipInfo("", "", "Save your account information on your computer.", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.[Default]))
        Me.rbtn_Wheelhouse_SaveConnection.TabIndex = 3
        Me.rbtn_Wheelhouse_SaveConnection.Text = "Save Connection Information"
        '
        'LabelX1
        '
        '
        '
        '
        Me.LabelX1.BackgroundStyle.Class = ""
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Location = New System.Drawing.Point(5, 74)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(99, 23)
        Me.LabelX1.TabIndex = 2
        Me.LabelX1.Text = "Database"
        '
        'txt_Password
        '
        '
        '
        '
        Me.txt_Password.Border.Class = "TextBoxBorder"
        Me.txt_Password.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.txt_Password.ButtonCustom.Image = CType(resources.GetObject("txt_Password.ButtonCustom.Image"), System.Drawing.Image)
        Me.txt_Password.ButtonCustom.Text = "Reminder"
        Me.txt_Password.ButtonCustom.Visible = True
        '
        '
        '
        Me.txt_Password.ButtonCustom2.DisplayPosition = 1
        Me.txt_Password.ButtonCustom2.Image = CType(resources.GetObject("txt_Password.ButtonCustom2.Image"), System.Drawing.Image)
        Me.txt_Password.ButtonCustom2.Text = "Change"
        Me.txt_Password.ButtonCustom2.Visible = True
        Me.txt_Password.Location = New System.Drawing.Point(125, 104)
        Me.txt_Password.MaxLength = 17
        Me.txt_Password.Name = "txt_Password"
        Me.txt_Password.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txt_Password.Size = New System.Drawing.Size(322, 22)
        Me.SuperTooltip1.SetSuperTooltip(Me.txt_Password, New DevComponents.DotNetBar.SuperTooltipInfo("", "", "Passwords are letters and numbers only. <b>Change</b> to enter a new password. <b>" & _
                    "Reminder</b> sends your password to the email address in @Cloud.", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.[Default], False, False, New System.Drawing.Size(0, 0)))
        Me.txt_Password.TabIndex = 1
        Me.txt_Password.WatermarkText = "Password"
        '
        'LabelX2
        '
        '
        '
        '
        Me.LabelX2.BackgroundStyle.Class = ""
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Location = New System.Drawing.Point(5, 102)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(99, 23)
        Me.LabelX2.TabIndex = 5
        Me.LabelX2.Text = "Password"
        '
        'txt_Wheelhouse_Name
        '
        '
        '
        '
        Me.txt_Wheelhouse_Name.Border.Class = "TextBoxBorder"
        Me.txt_Wheelhouse_Name.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_Wheelhouse_Name.Location = New System.Drawing.Point(125, 77)
        Me.txt_Wheelhouse_Name.MaxLength = 50
        Me.txt_Wheelhouse_Name.Name = "txt_Wheelhouse_Name"
        Me.txt_Wheelhouse_Name.Size = New System.Drawing.Size(322, 21)
        Me.SuperTooltip1.SetSuperTooltip(Me.txt_Wheelhouse_Name, New DevComponents.DotNetBar.SuperTooltipInfo("", "", "1 to 50 characters, letters and numbers only", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.[Default], False, False, New System.Drawing.Size(0, 0)))
        Me.txt_Wheelhouse_Name.TabIndex = 0
        Me.txt_Wheelhouse_Name.WatermarkText = "Your database name"
        '
        'LabelX4
        '
        '
        '
        '
        Me.LabelX4.BackgroundStyle.Class = ""
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.Location = New System.Drawing.Point(5, 131)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(111, 21)
        Me.LabelX4.TabIndex = 18
        Me.LabelX4.Text = "Notification email"
        Me.LabelX4.WordWrap = True
        '
        'TextBox_Wheelhouse_Email
        '
        '
        '
        '
        Me.TextBox_Wheelhouse_Email.Border.Class = "TextBoxBorder"
        Me.TextBox_Wheelhouse_Email.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.TextBox_Wheelhouse_Email.ButtonCustom.Image = CType(resources.GetObject("TextBox_Wheelhouse_Email.ButtonCustom.Image"), System.Drawing.Image)
        Me.TextBox_Wheelhouse_Email.ButtonCustom.Text = "Retrieve"
        Me.TextBox_Wheelhouse_Email.ButtonCustom.Visible = True
        Me.TextBox_Wheelhouse_Email.Location = New System.Drawing.Point(125, 132)
        Me.TextBox_Wheelhouse_Email.MaxLength = 50
        Me.TextBox_Wheelhouse_Email.Name = "TextBox_Wheelhouse_Email"
        Me.TextBox_Wheelhouse_Email.Size = New System.Drawing.Size(322, 22)
        Me.SuperTooltip1.SetSuperTooltip(Me.TextBox_Wheelhouse_Email, New DevComponents.DotNetBar.SuperTooltipInfo("", "", "The email address to receive messages about your database. <b>Retrieve</b> the add" & _
                    "ress from @Cloud.", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.[Default], False, False, New System.Drawing.Size(0, 0)))
        Me.TextBox_Wheelhouse_Email.TabIndex = 2
        Me.TextBox_Wheelhouse_Email.WatermarkText = "Your email address"
        '
        'LabelX5
        '
        '
        '
        '
        Me.LabelX5.BackgroundStyle.Class = ""
        Me.LabelX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX5.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelX5.Location = New System.Drawing.Point(0, 0)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.PaddingLeft = 10
        Me.LabelX5.PaddingRight = 10
        Me.LabelX5.Size = New System.Drawing.Size(518, 55)
        Me.LabelX5.TabIndex = 11
        Me.LabelX5.Text = "<b>@Cloud</b> is Internet storage provided by MinoNix for your sales" & _
            " contacts and deals - accessed through Save or Open. "
        Me.LabelX5.TextAlignment = System.Drawing.StringAlignment.Center
        Me.LabelX5.WordWrap = True
        '
        'WarningBox1
        '
        Me.WarningBox1.AutoCloseTimeout = 15
        Me.WarningBox1.AutoScroll = True
        Me.WarningBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(211, Byte), Integer))
        Me.WarningBox1.CloseButtonVisible = False
        Me.WarningBox1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.WarningBox1.Image = CType(resources.GetObject("WarningBox1.Image"), System.Drawing.Image)
        Me.WarningBox1.Location = New System.Drawing.Point(0, 404)
        Me.WarningBox1.Name = "WarningBox1"
        Me.WarningBox1.OptionsButtonVisible = False
        Me.WarningBox1.OptionsText = ""
        Me.WarningBox1.Size = New System.Drawing.Size(518, 26)
        Me.WarningBox1.TabIndex = 7
        Me.WarningBox1.Text = "Password entries do not match."
        Me.WarningBox1.Visible = False
        '
        'TabItem_Wheelhouse
        '
        Me.TabItem_Wheelhouse.AttachedControl = Me.TabControlPanel4
        Me.TabItem_Wheelhouse.Name = "TabItem_Wheelhouse"
        Me.TabItem_Wheelhouse.Text = "@Cloud"
        '
        'SuperTooltip1
        '
        Me.SuperTooltip1.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        '
        'form_Options
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(520, 486)
        Me.ControlBox = False
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Bar1)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "form_Options"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "S o f t w a r e   O n  S a i l b o a t s  P r e f e r e n c e s"
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabControlPanel1.ResumeLayout(False)
        Me.PanelEx1.ResumeLayout(False)
        Me.panel_Settings.ResumeLayout(False)
        CType(Me.AdvPropertyGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel2.ResumeLayout(False)
        Me.Panel_Template_Campaign.ResumeLayout(False)
        Me.GroupPanel_Campaign.ResumeLayout(False)
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupPanel_Template.ResumeLayout(False)
        CType(Me.PictureBoxTemplate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel3.ResumeLayout(False)
        Me.panSMTP.ResumeLayout(False)
        Me.TabControlPanel4.ResumeLayout(False)
        Me.PanelEx_wheelhouse.ResumeLayout(False)
        Me.GroupPanel2.ResumeLayout(False)
        Me.GroupPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
