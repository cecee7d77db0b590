<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class form_SalesOfficeAdministrator
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(form_SalesOfficeAdministrator))
        Me.RibbonControl1 = New DevComponents.DotNetBar.RibbonControl
        Me.RibbonPanel1 = New DevComponents.DotNetBar.RibbonPanel
        Me.RibbonBar_TemplateVerify = New DevComponents.DotNetBar.RibbonBar
        Me.ItemContainer1 = New DevComponents.DotNetBar.ItemContainer
        Me.rbtn_VerifyContact = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Verify_Deal = New DevComponents.DotNetBar.ButtonItem
        Me.RibbonPanel3 = New DevComponents.DotNetBar.RibbonPanel
        Me.RibbonBar_PreviewCall = New DevComponents.DotNetBar.RibbonBar
        Me.ItemContainer2 = New DevComponents.DotNetBar.ItemContainer
        Me.rbtn_Campaign_Preview_Call = New DevComponents.DotNetBar.ButtonItem
        Me.RibbonPanel4 = New DevComponents.DotNetBar.RibbonPanel
        Me.RibbonPanel2 = New DevComponents.DotNetBar.RibbonPanel
        Me.RibbonTabItem_Template = New DevComponents.DotNetBar.RibbonTabItem
        Me.RibbonTabItem_Campaign = New DevComponents.DotNetBar.RibbonTabItem
        Me.RibbonTabItem_Cloud = New DevComponents.DotNetBar.RibbonTabItem
        Me.RibbonTabItem_Help_Internet = New DevComponents.DotNetBar.RibbonTabItem
        Me.rbtn_Start_Preferences = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_File_Exit = New DevComponents.DotNetBar.ButtonItem
        Me.QatCustomizeItem1 = New DevComponents.DotNetBar.QatCustomizeItem
        Me.StyleManager1 = New DevComponents.DotNetBar.StyleManager(Me.components)
        Me.TabControl1 = New DevComponents.DotNetBar.TabControl
        Me.TabControlPanel3 = New DevComponents.DotNetBar.TabControlPanel
        Me.Control_DefinitionManager1 = New SalesOfficeAdministrator.control_DefinitionCloudManager
        Me.TabItem_Cloud = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel1 = New DevComponents.DotNetBar.TabControlPanel
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.Control_TemplateEditor1 = New SalesOfficeAdministrator.control_TemplateManager
        Me.Control_TemplateFieldEditor1 = New SalesOfficeAdministrator.control_TemplateFieldEditor
        Me.TabItem_Template = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel2 = New DevComponents.DotNetBar.TabControlPanel
        Me.Control_CampaignManager1 = New SalesOfficeAdministrator.control_CampaignManager
        Me.TabItem_Campaign = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel4 = New DevComponents.DotNetBar.TabControlPanel
        Me.Control_Browser1 = New MinoNix.control_Browser
        Me.TabItem_HelpInternet = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.RibbonControl1.SuspendLayout()
        Me.RibbonPanel1.SuspendLayout()
        Me.RibbonPanel3.SuspendLayout()
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabControlPanel3.SuspendLayout()
        Me.TabControlPanel1.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.TabControlPanel2.SuspendLayout()
        Me.TabControlPanel4.SuspendLayout()
        Me.SuspendLayout()
        '
        'RibbonControl1
        '
        Me.RibbonControl1.BackgroundStyle.Class = ""
        Me.RibbonControl1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonControl1.CaptionVisible = True
        Me.RibbonControl1.Controls.Add(Me.RibbonPanel1)
        Me.RibbonControl1.Controls.Add(Me.RibbonPanel3)
        Me.RibbonControl1.Controls.Add(Me.RibbonPanel4)
        Me.RibbonControl1.Controls.Add(Me.RibbonPanel2)
        Me.RibbonControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.RibbonControl1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.RibbonTabItem_Template, Me.RibbonTabItem_Campaign, Me.RibbonTabItem_Cloud, Me.RibbonTabItem_Help_Internet})
        Me.RibbonControl1.KeyTipsFont = New System.Drawing.Font("Tahoma", 7.0!)
        Me.RibbonControl1.Location = New System.Drawing.Point(5, 1)
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Padding = New System.Windows.Forms.Padding(0, 0, 0, 2)
        Me.RibbonControl1.QuickToolbarItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Start_Preferences, Me.rbtn_File_Exit, Me.QatCustomizeItem1})
        Me.RibbonControl1.Size = New System.Drawing.Size(1008, 165)
        Me.RibbonControl1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.RibbonControl1.TabGroupHeight = 14
        Me.RibbonControl1.TabIndex = 0
        Me.RibbonControl1.Text = "RibbonControl1"
        '
        'RibbonPanel1
        '
        Me.RibbonPanel1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.RibbonPanel1.Controls.Add(Me.RibbonBar_TemplateVerify)
        Me.RibbonPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RibbonPanel1.Location = New System.Drawing.Point(0, 53)
        Me.RibbonPanel1.Name = "RibbonPanel1"
        Me.RibbonPanel1.Padding = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.RibbonPanel1.Size = New System.Drawing.Size(1008, 110)
        '
        '
        '
        Me.RibbonPanel1.Style.Class = ""
        Me.RibbonPanel1.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.RibbonPanel1.StyleMouseDown.Class = ""
        Me.RibbonPanel1.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.RibbonPanel1.StyleMouseOver.Class = ""
        Me.RibbonPanel1.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonPanel1.TabIndex = 1
        '
        'RibbonBar_TemplateVerify
        '
        Me.RibbonBar_TemplateVerify.AutoOverflowEnabled = True
        '
        '
        '
        Me.RibbonBar_TemplateVerify.BackgroundMouseOverStyle.Class = ""
        Me.RibbonBar_TemplateVerify.BackgroundMouseOverStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.RibbonBar_TemplateVerify.BackgroundStyle.Class = ""
        Me.RibbonBar_TemplateVerify.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBar_TemplateVerify.ContainerControlProcessDialogKey = True
        Me.RibbonBar_TemplateVerify.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar_TemplateVerify.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainer1})
        Me.RibbonBar_TemplateVerify.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.RibbonBar_TemplateVerify.Location = New System.Drawing.Point(3, 0)
        Me.RibbonBar_TemplateVerify.Name = "RibbonBar_TemplateVerify"
        Me.RibbonBar_TemplateVerify.Size = New System.Drawing.Size(86, 107)
        Me.RibbonBar_TemplateVerify.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.RibbonBar_TemplateVerify.TabIndex = 0
        Me.RibbonBar_TemplateVerify.Text = "Preview"
        '
        '
        '
        Me.RibbonBar_TemplateVerify.TitleStyle.Class = ""
        Me.RibbonBar_TemplateVerify.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.RibbonBar_TemplateVerify.TitleStyleMouseOver.Class = ""
        Me.RibbonBar_TemplateVerify.TitleStyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'ItemContainer1
        '
        '
        '
        '
        Me.ItemContainer1.BackgroundStyle.Class = ""
        Me.ItemContainer1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer1.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer1.Name = "ItemContainer1"
        Me.ItemContainer1.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_VerifyContact, Me.rbtn_Verify_Deal})
        '
        'rbtn_VerifyContact
        '
        Me.rbtn_VerifyContact.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_VerifyContact.Image = CType(resources.GetObject("rbtn_VerifyContact.Image"), System.Drawing.Image)
        Me.rbtn_VerifyContact.Name = "rbtn_VerifyContact"
        Me.rbtn_VerifyContact.SubItemsExpandWidth = 14
        Me.rbtn_VerifyContact.Text = "Contact"
        '
        'rbtn_Verify_Deal
        '
        Me.rbtn_Verify_Deal.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Verify_Deal.Image = CType(resources.GetObject("rbtn_Verify_Deal.Image"), System.Drawing.Image)
        Me.rbtn_Verify_Deal.Name = "rbtn_Verify_Deal"
        Me.rbtn_Verify_Deal.SubItemsExpandWidth = 14
        Me.rbtn_Verify_Deal.Text = "Deal"
        '
        'RibbonPanel3
        '
        Me.RibbonPanel3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.RibbonPanel3.Controls.Add(Me.RibbonBar_PreviewCall)
        Me.RibbonPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RibbonPanel3.Location = New System.Drawing.Point(0, 53)
        Me.RibbonPanel3.Name = "RibbonPanel3"
        Me.RibbonPanel3.Padding = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.RibbonPanel3.Size = New System.Drawing.Size(1008, 100)
        '
        '
        '
        Me.RibbonPanel3.Style.Class = ""
        Me.RibbonPanel3.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.RibbonPanel3.StyleMouseDown.Class = ""
        Me.RibbonPanel3.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.RibbonPanel3.StyleMouseOver.Class = ""
        Me.RibbonPanel3.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonPanel3.TabIndex = 3
        Me.RibbonPanel3.Visible = False
        '
        'RibbonBar_PreviewCall
        '
        Me.RibbonBar_PreviewCall.AutoOverflowEnabled = True
        '
        '
        '
        Me.RibbonBar_PreviewCall.BackgroundMouseOverStyle.Class = ""
        Me.RibbonBar_PreviewCall.BackgroundMouseOverStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.RibbonBar_PreviewCall.BackgroundStyle.Class = ""
        Me.RibbonBar_PreviewCall.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBar_PreviewCall.ContainerControlProcessDialogKey = True
        Me.RibbonBar_PreviewCall.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar_PreviewCall.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainer2})
        Me.RibbonBar_PreviewCall.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.RibbonBar_PreviewCall.Location = New System.Drawing.Point(3, 0)
        Me.RibbonBar_PreviewCall.Name = "RibbonBar_PreviewCall"
        Me.RibbonBar_PreviewCall.Size = New System.Drawing.Size(84, 97)
        Me.RibbonBar_PreviewCall.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.RibbonBar_PreviewCall.TabIndex = 1
        Me.RibbonBar_PreviewCall.Text = "Preview"
        '
        '
        '
        Me.RibbonBar_PreviewCall.TitleStyle.Class = ""
        Me.RibbonBar_PreviewCall.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.RibbonBar_PreviewCall.TitleStyleMouseOver.Class = ""
        Me.RibbonBar_PreviewCall.TitleStyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'ItemContainer2
        '
        '
        '
        '
        Me.ItemContainer2.BackgroundStyle.Class = ""
        Me.ItemContainer2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer2.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer2.Name = "ItemContainer2"
        Me.ItemContainer2.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Campaign_Preview_Call})
        '
        'rbtn_Campaign_Preview_Call
        '
        Me.rbtn_Campaign_Preview_Call.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Campaign_Preview_Call.Image = CType(resources.GetObject("rbtn_Campaign_Preview_Call.Image"), System.Drawing.Image)
        Me.rbtn_Campaign_Preview_Call.Name = "rbtn_Campaign_Preview_Call"
        Me.rbtn_Campaign_Preview_Call.SubItemsExpandWidth = 14
        Me.rbtn_Campaign_Preview_Call.Text = "Call"
        '
        'RibbonPanel4
        '
        Me.RibbonPanel4.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.RibbonPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RibbonPanel4.Location = New System.Drawing.Point(0, 53)
        Me.RibbonPanel4.Name = "RibbonPanel4"
        Me.RibbonPanel4.Padding = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.RibbonPanel4.Size = New System.Drawing.Size(1008, 100)
        '
        '
        '
        Me.RibbonPanel4.Style.Class = ""
        Me.RibbonPanel4.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.RibbonPanel4.StyleMouseDown.Class = ""
        Me.RibbonPanel4.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.RibbonPanel4.StyleMouseOver.Class = ""
        Me.RibbonPanel4.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonPanel4.TabIndex = 4
        Me.RibbonPanel4.Visible = False
        '
        'RibbonPanel2
        '
        Me.RibbonPanel2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.RibbonPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RibbonPanel2.Location = New System.Drawing.Point(0, 53)
        Me.RibbonPanel2.Name = "RibbonPanel2"
        Me.RibbonPanel2.Padding = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.RibbonPanel2.Size = New System.Drawing.Size(1008, 100)
        '
        '
        '
        Me.RibbonPanel2.Style.Class = ""
        Me.RibbonPanel2.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.RibbonPanel2.StyleMouseDown.Class = ""
        Me.RibbonPanel2.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.RibbonPanel2.StyleMouseOver.Class = ""
        Me.RibbonPanel2.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonPanel2.TabIndex = 2
        Me.RibbonPanel2.Visible = False
        '
        'RibbonTabItem_Template
        '
        Me.RibbonTabItem_Template.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.RibbonTabItem_Template.Checked = True
        Me.RibbonTabItem_Template.Name = "RibbonTabItem_Template"
        Me.RibbonTabItem_Template.Panel = Me.RibbonPanel1
        Me.RibbonTabItem_Template.Text = "Template"
        '
        'RibbonTabItem_Campaign
        '
        Me.RibbonTabItem_Campaign.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.RibbonTabItem_Campaign.Name = "RibbonTabItem_Campaign"
        Me.RibbonTabItem_Campaign.Panel = Me.RibbonPanel3
        Me.RibbonTabItem_Campaign.Text = "Campaign"
        '
        'RibbonTabItem_Cloud
        '
        Me.RibbonTabItem_Cloud.Name = "RibbonTabItem_Cloud"
        Me.RibbonTabItem_Cloud.Panel = Me.RibbonPanel4
        Me.RibbonTabItem_Cloud.Text = "@Cloud"
        '
        'RibbonTabItem_Help_Internet
        '
        Me.RibbonTabItem_Help_Internet.Name = "RibbonTabItem_Help_Internet"
        Me.RibbonTabItem_Help_Internet.Panel = Me.RibbonPanel2
        Me.RibbonTabItem_Help_Internet.Text = "Help && Internet"
        '
        'rbtn_Start_Preferences
        '
        Me.rbtn_Start_Preferences.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Start_Preferences.Image = CType(resources.GetObject("rbtn_Start_Preferences.Image"), System.Drawing.Image)
        Me.rbtn_Start_Preferences.Name = "rbtn_Start_Preferences"
        Me.rbtn_Start_Preferences.Text = "Preferences"
        '
        'rbtn_File_Exit
        '
        Me.rbtn_File_Exit.BeginGroup = True
        Me.rbtn_File_Exit.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_File_Exit.Image = CType(resources.GetObject("rbtn_File_Exit.Image"), System.Drawing.Image)
        Me.rbtn_File_Exit.Name = "rbtn_File_Exit"
        Me.rbtn_File_Exit.Text = "Exit"
        '
        'QatCustomizeItem1
        '
        Me.QatCustomizeItem1.Name = "QatCustomizeItem1"
        '
        'StyleManager1
        '
        Me.StyleManager1.ManagerStyle = DevComponents.DotNetBar.eStyle.Windows7Blue
        '
        'TabControl1
        '
        Me.TabControl1.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.TabControl1.CanReorderTabs = True
        Me.TabControl1.Controls.Add(Me.TabControlPanel1)
        Me.TabControl1.Controls.Add(Me.TabControlPanel3)
        Me.TabControl1.Controls.Add(Me.TabControlPanel2)
        Me.TabControl1.Controls.Add(Me.TabControlPanel4)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(5, 166)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabControl1.SelectedTabIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1008, 420)
        Me.TabControl1.TabAlignment = DevComponents.DotNetBar.eTabStripAlignment.Right
        Me.TabControl1.TabIndex = 3
        Me.TabControl1.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.TabControl1.Tabs.Add(Me.TabItem_Template)
        Me.TabControl1.Tabs.Add(Me.TabItem_Campaign)
        Me.TabControl1.Tabs.Add(Me.TabItem_Cloud)
        Me.TabControl1.Tabs.Add(Me.TabItem_HelpInternet)
        Me.TabControl1.TabsVisible = False
        Me.TabControl1.Text = "Help_Internet"
        '
        'TabControlPanel3
        '
        Me.TabControlPanel3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.TabControlPanel3.Controls.Add(Me.Control_DefinitionManager1)
        Me.TabControlPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel3.Location = New System.Drawing.Point(0, 0)
        Me.TabControlPanel3.Name = "TabControlPanel3"
        Me.TabControlPanel3.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel3.Size = New System.Drawing.Size(1008, 394)
        '
        '
        '
        Me.TabControlPanel3.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.TabControlPanel3.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel3.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.TabControlPanel3.Style.BorderSide = DevComponents.DotNetBar.eBorderSide.Bottom Or DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right
        Me.TabControlPanel3.Style.GradientAngle = -90
        Me.TabControlPanel3.TabIndex = 3
        Me.TabControlPanel3.TabItem = Me.TabItem_Cloud
        '
        'Control_DefinitionManager1
        '
        Me.Control_DefinitionManager1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Control_DefinitionManager1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Control_DefinitionManager1.Location = New System.Drawing.Point(1, 1)
        Me.Control_DefinitionManager1.Name = "Control_DefinitionManager1"
        Me.Control_DefinitionManager1.Size = New System.Drawing.Size(1006, 392)
        Me.Control_DefinitionManager1.TabIndex = 0
        '
        'TabItem_Cloud
        '
        Me.TabItem_Cloud.AttachedControl = Me.TabControlPanel3
        Me.TabItem_Cloud.Name = "TabItem_Cloud"
        Me.TabItem_Cloud.Text = " AtCloud"
        '
        'TabControlPanel1
        '
        Me.TabControlPanel1.Controls.Add(Me.SplitContainer1)
        Me.TabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TabControlPanel1.Name = "TabControlPanel1"
        Me.TabControlPanel1.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel1.Size = New System.Drawing.Size(1008, 394)
        '
        '
        '
        Me.TabControlPanel1.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.TabControlPanel1.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel1.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.TabControlPanel1.Style.BorderSide = DevComponents.DotNetBar.eBorderSide.Bottom Or DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right
        Me.TabControlPanel1.Style.GradientAngle = -90
        Me.TabControlPanel1.TabIndex = 1
        Me.TabControlPanel1.TabItem = Me.TabItem_Template
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(1, 1)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.Control_TemplateEditor1)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.Control_TemplateFieldEditor1)
        Me.SplitContainer1.Size = New System.Drawing.Size(1006, 392)
        Me.SplitContainer1.SplitterDistance = 697
        Me.SplitContainer1.TabIndex = 1
        '
        'Control_TemplateEditor1
        '
        Me.Control_TemplateEditor1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Control_TemplateEditor1.Location = New System.Drawing.Point(0, 0)
        Me.Control_TemplateEditor1.Name = "Control_TemplateEditor1"
        Me.Control_TemplateEditor1.Size = New System.Drawing.Size(697, 392)
        Me.Control_TemplateEditor1.TabIndex = 0
        Me.Control_TemplateEditor1.TemplateDefinition = resources.GetString("Control_TemplateEditor1.TemplateDefinition")
        Me.Control_TemplateEditor1.TemplateName = "Registrations"
        Me.Control_TemplateEditor1.TemplateVersion = "1.1"
        '
        'Control_TemplateFieldEditor1
        '
        Me.Control_TemplateFieldEditor1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Control_TemplateFieldEditor1.IsContact = True
        Me.Control_TemplateFieldEditor1.IsDeal = False
        Me.Control_TemplateFieldEditor1.Location = New System.Drawing.Point(0, 0)
        Me.Control_TemplateFieldEditor1.Name = "Control_TemplateFieldEditor1"
        Me.Control_TemplateFieldEditor1.Size = New System.Drawing.Size(305, 392)
        Me.Control_TemplateFieldEditor1.TabIndex = 0
        '
        'TabItem_Template
        '
        Me.TabItem_Template.AttachedControl = Me.TabControlPanel1
        Me.TabItem_Template.Name = "TabItem_Template"
        Me.TabItem_Template.Text = "Template"
        '
        'TabControlPanel2
        '
        Me.TabControlPanel2.Controls.Add(Me.Control_CampaignManager1)
        Me.TabControlPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel2.Location = New System.Drawing.Point(0, 0)
        Me.TabControlPanel2.Name = "TabControlPanel2"
        Me.TabControlPanel2.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel2.Size = New System.Drawing.Size(1008, 394)
        '
        '
        '
        Me.TabControlPanel2.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.TabControlPanel2.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel2.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.TabControlPanel2.Style.BorderSide = DevComponents.DotNetBar.eBorderSide.Bottom Or DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right
        Me.TabControlPanel2.Style.GradientAngle = -90
        Me.TabControlPanel2.TabIndex = 2
        Me.TabControlPanel2.TabItem = Me.TabItem_Campaign
        '
        'Control_CampaignManager1
        '
        Me.Control_CampaignManager1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Control_CampaignManager1.Location = New System.Drawing.Point(1, 1)
        Me.Control_CampaignManager1.Name = "Control_CampaignManager1"
        Me.Control_CampaignManager1.Size = New System.Drawing.Size(1006, 392)
        Me.Control_CampaignManager1.TabIndex = 0
        '
        'TabItem_Campaign
        '
        Me.TabItem_Campaign.AttachedControl = Me.TabControlPanel2
        Me.TabItem_Campaign.Name = "TabItem_Campaign"
        Me.TabItem_Campaign.Text = "Campaign"
        '
        'TabControlPanel4
        '
        Me.TabControlPanel4.Controls.Add(Me.Control_Browser1)
        Me.TabControlPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel4.Location = New System.Drawing.Point(0, 0)
        Me.TabControlPanel4.Name = "TabControlPanel4"
        Me.TabControlPanel4.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel4.Size = New System.Drawing.Size(1008, 394)
        '
        '
        '
        Me.TabControlPanel4.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.TabControlPanel4.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel4.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel4.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.TabControlPanel4.Style.BorderSide = DevComponents.DotNetBar.eBorderSide.Bottom Or DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right
        Me.TabControlPanel4.Style.GradientAngle = -90
        Me.TabControlPanel4.TabIndex = 4
        Me.TabControlPanel4.TabItem = Me.TabItem_HelpInternet
        '
        'Control_Browser1
        '
        Me.Control_Browser1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Control_Browser1.Location = New System.Drawing.Point(1, 1)
        Me.Control_Browser1.Name = "Control_Browser1"
        Me.Control_Browser1.Size = New System.Drawing.Size(1006, 392)
        Me.Control_Browser1.TabIndex = 2
        '
        'TabItem_HelpInternet
        '
        Me.TabItem_HelpInternet.AttachedControl = Me.TabControlPanel4
        Me.TabItem_HelpInternet.Name = "TabItem_HelpInternet"
        Me.TabItem_HelpInternet.Text = "Help_Internet"
        '
        'form_SalesOfficeAdministrator
        '
        Me.ClientSize = New System.Drawing.Size(1018, 588)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "form_SalesOfficeAdministrator"
        Me.ShowIcon = False
        Me.Text = "Sales Office Administrator"
        Me.RibbonControl1.ResumeLayout(False)
        Me.RibbonControl1.PerformLayout()
        Me.RibbonPanel1.ResumeLayout(False)
        Me.RibbonPanel3.ResumeLayout(False)
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabControlPanel3.ResumeLayout(False)
        Me.TabControlPanel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.TabControlPanel2.ResumeLayout(False)
        Me.TabControlPanel4.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents RibbonControl1 As DevComponents.DotNetBar.RibbonControl
    Friend WithEvents RibbonPanel1 As DevComponents.DotNetBar.RibbonPanel
    Friend WithEvents RibbonTabItem_Template As DevComponents.DotNetBar.RibbonTabItem
    Friend WithEvents rbtn_File_Exit As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents QatCustomizeItem1 As DevComponents.DotNetBar.QatCustomizeItem
    Friend WithEvents StyleManager1 As DevComponents.DotNetBar.StyleManager
    Friend WithEvents RibbonPanel2 As DevComponents.DotNetBar.RibbonPanel
    Friend WithEvents RibbonTabItem_Help_Internet As DevComponents.DotNetBar.RibbonTabItem
    Friend WithEvents Control_Browser1 As MinoNix.control_Browser
    Friend WithEvents RibbonPanel3 As DevComponents.DotNetBar.RibbonPanel
    Friend WithEvents RibbonTabItem_Campaign As DevComponents.DotNetBar.RibbonTabItem
    Friend WithEvents RibbonPanel4 As DevComponents.DotNetBar.RibbonPanel
    Friend WithEvents RibbonTabItem_Cloud As DevComponents.DotNetBar.RibbonTabItem
    Friend WithEvents TabControl1 As DevComponents.DotNetBar.TabControl
    Friend WithEvents TabControlPanel1 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabItem_Template As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel3 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabItem_Cloud As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel2 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabItem_Campaign As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel4 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabItem_HelpInternet As DevComponents.DotNetBar.TabItem
    Friend WithEvents Control_TemplateEditor1 As SalesOfficeAdministrator.control_TemplateManager
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents Control_TemplateFieldEditor1 As SalesOfficeAdministrator.control_TemplateFieldEditor
    Friend WithEvents Control_CampaignManager1 As SalesOfficeAdministrator.control_CampaignManager
    Friend WithEvents RibbonBar_TemplateVerify As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents ItemContainer1 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents rbtn_VerifyContact As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Verify_Deal As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents RibbonBar_PreviewCall As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents ItemContainer2 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents rbtn_Campaign_Preview_Call As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Control_DefinitionManager1 As SalesOfficeAdministrator.control_DefinitionCloudManager
    Friend WithEvents rbtn_Start_Preferences As DevComponents.DotNetBar.ButtonItem

End Class
