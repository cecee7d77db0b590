Partial Class control_TemplateManager
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(control_TemplateManager))
        Dim MultiField3_FieldProperties As MinoNix.cls_FieldProperty = New MinoNix.cls_FieldProperty
        Dim MultiField36_FieldProperties As MinoNix.cls_FieldProperty = New MinoNix.cls_FieldProperty
        Dim MultiField26_FieldProperties As MinoNix.cls_FieldProperty = New MinoNix.cls_FieldProperty
        Dim MultiField30_FieldProperties As MinoNix.cls_FieldProperty = New MinoNix.cls_FieldProperty
        Dim MultiField35_FieldProperties As MinoNix.cls_FieldProperty = New MinoNix.cls_FieldProperty
        Dim MultiField29_FieldProperties As MinoNix.cls_FieldProperty = New MinoNix.cls_FieldProperty
        Dim MultiField25_FieldProperties As MinoNix.cls_FieldProperty = New MinoNix.cls_FieldProperty
        Dim MultiField31_FieldProperties As MinoNix.cls_FieldProperty = New MinoNix.cls_FieldProperty
        Dim MultiField34_FieldProperties As MinoNix.cls_FieldProperty = New MinoNix.cls_FieldProperty
        Dim MultiField27_FieldProperties As MinoNix.cls_FieldProperty = New MinoNix.cls_FieldProperty
        Dim MultiField24_FieldProperties As MinoNix.cls_FieldProperty = New MinoNix.cls_FieldProperty
        Dim MultiField32_FieldProperties As MinoNix.cls_FieldProperty = New MinoNix.cls_FieldProperty
        Dim MultiField33_FieldProperties As MinoNix.cls_FieldProperty = New MinoNix.cls_FieldProperty
        Dim MultiField2_FieldProperties As MinoNix.cls_FieldProperty = New MinoNix.cls_FieldProperty
        Dim MultiField_ContactName_FieldProperties As MinoNix.cls_FieldProperty = New MinoNix.cls_FieldProperty
        Dim MultiField_Keywords_FieldProperties As MinoNix.cls_FieldProperty = New MinoNix.cls_FieldProperty
        Dim MultiField65_FieldProperties As MinoNix.cls_FieldProperty = New MinoNix.cls_FieldProperty
        Dim MultiField66_FieldProperties As MinoNix.cls_FieldProperty = New MinoNix.cls_FieldProperty
        Dim MultiField67_FieldProperties As MinoNix.cls_FieldProperty = New MinoNix.cls_FieldProperty
        Dim Control_Knob1_FieldProperties As MinoNix.cls_FieldProperty = New MinoNix.cls_FieldProperty
        Dim Control_Slider_Deal_Probability_FieldProperties As MinoNix.cls_FieldProperty = New MinoNix.cls_FieldProperty
        Dim MultiField68_FieldProperties As MinoNix.cls_FieldProperty = New MinoNix.cls_FieldProperty
        Dim Control_Slider_Deal_Progress_FieldProperties As MinoNix.cls_FieldProperty = New MinoNix.cls_FieldProperty
        Dim Control_Slider_Deal_Rating_FieldProperties As MinoNix.cls_FieldProperty = New MinoNix.cls_FieldProperty
        Dim MultiField59_FieldProperties As MinoNix.cls_FieldProperty = New MinoNix.cls_FieldProperty
        Dim MultiField56_FieldProperties As MinoNix.cls_FieldProperty = New MinoNix.cls_FieldProperty
        Dim MultiField43_FieldProperties As MinoNix.cls_FieldProperty = New MinoNix.cls_FieldProperty
        Dim MultiField42_FieldProperties As MinoNix.cls_FieldProperty = New MinoNix.cls_FieldProperty
        Dim MultiField41_FieldProperties As MinoNix.cls_FieldProperty = New MinoNix.cls_FieldProperty
        Dim MultiField40_FieldProperties As MinoNix.cls_FieldProperty = New MinoNix.cls_FieldProperty
        Dim MultiField39_FieldProperties As MinoNix.cls_FieldProperty = New MinoNix.cls_FieldProperty
        Dim MultiField38_FieldProperties As MinoNix.cls_FieldProperty = New MinoNix.cls_FieldProperty
        Dim MultiField45_FieldProperties As MinoNix.cls_FieldProperty = New MinoNix.cls_FieldProperty
        Dim MultiField58_FieldProperties As MinoNix.cls_FieldProperty = New MinoNix.cls_FieldProperty
        Dim MultiField53_FieldProperties As MinoNix.cls_FieldProperty = New MinoNix.cls_FieldProperty
        Dim MultiField52_FieldProperties As MinoNix.cls_FieldProperty = New MinoNix.cls_FieldProperty
        Dim MultiField51_FieldProperties As MinoNix.cls_FieldProperty = New MinoNix.cls_FieldProperty
        Dim MultiField50_FieldProperties As MinoNix.cls_FieldProperty = New MinoNix.cls_FieldProperty
        Dim MultiField49_FieldProperties As MinoNix.cls_FieldProperty = New MinoNix.cls_FieldProperty
        Dim MultiField48_FieldProperties As MinoNix.cls_FieldProperty = New MinoNix.cls_FieldProperty
        Dim MultiField47_FieldProperties As MinoNix.cls_FieldProperty = New MinoNix.cls_FieldProperty
        Dim MultiField46_FieldProperties As MinoNix.cls_FieldProperty = New MinoNix.cls_FieldProperty
        Dim MultiField37_FieldProperties As MinoNix.cls_FieldProperty = New MinoNix.cls_FieldProperty
        Dim MultiField12_FieldProperties As MinoNix.cls_FieldProperty = New MinoNix.cls_FieldProperty
        Dim MultiField13_FieldProperties As MinoNix.cls_FieldProperty = New MinoNix.cls_FieldProperty
        Dim MultiField57_FieldProperties As MinoNix.cls_FieldProperty = New MinoNix.cls_FieldProperty
        Dim MultiField11_FieldProperties As MinoNix.cls_FieldProperty = New MinoNix.cls_FieldProperty
        Dim MultiField10_FieldProperties As MinoNix.cls_FieldProperty = New MinoNix.cls_FieldProperty
        Dim MultiField9_FieldProperties As MinoNix.cls_FieldProperty = New MinoNix.cls_FieldProperty
        Dim MultiField8_FieldProperties As MinoNix.cls_FieldProperty = New MinoNix.cls_FieldProperty
        Dim MultiField7_FieldProperties As MinoNix.cls_FieldProperty = New MinoNix.cls_FieldProperty
        Dim MultiField6_FieldProperties As MinoNix.cls_FieldProperty = New MinoNix.cls_FieldProperty
        Dim MultiField5_FieldProperties As MinoNix.cls_FieldProperty = New MinoNix.cls_FieldProperty
        Dim MultiField_Keywords_Contact_FieldProperties As MinoNix.cls_FieldProperty = New MinoNix.cls_FieldProperty
        Dim MultiField62_FieldProperties As MinoNix.cls_FieldProperty = New MinoNix.cls_FieldProperty
        Dim MultiField63_FieldProperties As MinoNix.cls_FieldProperty = New MinoNix.cls_FieldProperty
        Dim MultiField64_FieldProperties As MinoNix.cls_FieldProperty = New MinoNix.cls_FieldProperty
        Dim MultiField70_FieldProperties As MinoNix.cls_FieldProperty = New MinoNix.cls_FieldProperty
        Dim Control_Slider_Contact_Progress_FieldProperties As MinoNix.cls_FieldProperty = New MinoNix.cls_FieldProperty
        Dim Control_Slider_Contact_Rating_FieldProperties As MinoNix.cls_FieldProperty = New MinoNix.cls_FieldProperty
        Dim MultiField61_FieldProperties As MinoNix.cls_FieldProperty = New MinoNix.cls_FieldProperty
        Dim MultiField1_FieldProperties As MinoNix.cls_FieldProperty = New MinoNix.cls_FieldProperty
        Dim MultiField17_FieldProperties As MinoNix.cls_FieldProperty = New MinoNix.cls_FieldProperty
        Dim MultiField18_FieldProperties As MinoNix.cls_FieldProperty = New MinoNix.cls_FieldProperty
        Dim MultiField19_FieldProperties As MinoNix.cls_FieldProperty = New MinoNix.cls_FieldProperty
        Dim MultiField20_FieldProperties As MinoNix.cls_FieldProperty = New MinoNix.cls_FieldProperty
        Dim MultiField21_FieldProperties As MinoNix.cls_FieldProperty = New MinoNix.cls_FieldProperty
        Dim MultiField22_FieldProperties As MinoNix.cls_FieldProperty = New MinoNix.cls_FieldProperty
        Dim MultiField69_FieldProperties As MinoNix.cls_FieldProperty = New MinoNix.cls_FieldProperty
        Dim MultiField55_FieldProperties As MinoNix.cls_FieldProperty = New MinoNix.cls_FieldProperty
        Dim MultiField54_FieldProperties As MinoNix.cls_FieldProperty = New MinoNix.cls_FieldProperty
        Dim MultiField44_FieldProperties As MinoNix.cls_FieldProperty = New MinoNix.cls_FieldProperty
        Dim MultiField4_FieldProperties As MinoNix.cls_FieldProperty = New MinoNix.cls_FieldProperty
        Dim MultiField14_FieldProperties As MinoNix.cls_FieldProperty = New MinoNix.cls_FieldProperty
        Dim MultiField15_FieldProperties As MinoNix.cls_FieldProperty = New MinoNix.cls_FieldProperty
        Dim MultiField16_FieldProperties As MinoNix.cls_FieldProperty = New MinoNix.cls_FieldProperty
        Dim MultiField23_FieldProperties As MinoNix.cls_FieldProperty = New MinoNix.cls_FieldProperty
        Dim MultiField28_FieldProperties As MinoNix.cls_FieldProperty = New MinoNix.cls_FieldProperty
        Me.SuperTabControl1 = New DevComponents.DotNetBar.SuperTabControl
        Me.SuperTabControlPanel1 = New DevComponents.DotNetBar.SuperTabControlPanel
        Me.RibbonBarMergeContainer_TemplateEditor = New DevComponents.DotNetBar.RibbonBarMergeContainer
        Me.RibbonBar1 = New DevComponents.DotNetBar.RibbonBar
        Me.rbtn_File_Open = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Computer_OpenInstalled = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_File_Save = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_SaveAs = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_File_Save_Install = New DevComponents.DotNetBar.ButtonItem
        Me.RibbonBar2 = New DevComponents.DotNetBar.RibbonBar
        Me.rbtn_Cloud_Save = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Cloud_Open = New DevComponents.DotNetBar.ButtonItem
        Me.RibbonBar3 = New DevComponents.DotNetBar.RibbonBar
        Me.ItemContainer1 = New DevComponents.DotNetBar.ItemContainer
        Me.LabelItem2 = New DevComponents.DotNetBar.LabelItem
        Me.txt_TemplateName = New DevComponents.DotNetBar.TextBoxItem
        Me.ItemContainer9 = New DevComponents.DotNetBar.ItemContainer
        Me.LabelItem3 = New DevComponents.DotNetBar.LabelItem
        Me.txt_TemplateVersion = New DevComponents.DotNetBar.TextBoxItem
        Me.rbtn_Template_New1 = New DevComponents.DotNetBar.ButtonItem
        Me.RibbonBarTabProperties = New DevComponents.DotNetBar.RibbonBar
        Me.ItemContainer3 = New DevComponents.DotNetBar.ItemContainer
        Me.ItemContainer8 = New DevComponents.DotNetBar.ItemContainer
        Me.rbtn_TabInformation = New DevComponents.DotNetBar.ButtonItem
        Me.ItemContainer10 = New DevComponents.DotNetBar.ItemContainer
        Me.lbl_TabLabel = New DevComponents.DotNetBar.LabelItem
        Me.txt_PanelName = New DevComponents.DotNetBar.TextBoxItem
        Me.RibbonBarField = New DevComponents.DotNetBar.RibbonBar
        Me.ItemContainer4 = New DevComponents.DotNetBar.ItemContainer
        Me.ItemContainer6 = New DevComponents.DotNetBar.ItemContainer
        Me.lbl_FieldIndex = New DevComponents.DotNetBar.LabelItem
        Me.ItemContainer7 = New DevComponents.DotNetBar.ItemContainer
        Me.chk_Field_Name = New DevComponents.DotNetBar.CheckBoxItem
        Me.chk_Field_Type = New DevComponents.DotNetBar.CheckBoxItem
        Me.chk_Field_Validation = New DevComponents.DotNetBar.CheckBoxItem
        Me.ItemContainer5 = New DevComponents.DotNetBar.ItemContainer
        Me.chk_Field_List = New DevComponents.DotNetBar.CheckBoxItem
        Me.chk_Field_DefaultValue = New DevComponents.DotNetBar.CheckBoxItem
        Me.MultiField3 = New MinoNix.multiField
        Me.MultiField36 = New MinoNix.multiField
        Me.MultiField26 = New MinoNix.multiField
        Me.MultiField30 = New MinoNix.multiField
        Me.MultiField35 = New MinoNix.multiField
        Me.MultiField29 = New MinoNix.multiField
        Me.MultiField25 = New MinoNix.multiField
        Me.MultiField31 = New MinoNix.multiField
        Me.MultiField34 = New MinoNix.multiField
        Me.MultiField27 = New MinoNix.multiField
        Me.MultiField24 = New MinoNix.multiField
        Me.MultiField32 = New MinoNix.multiField
        Me.MultiField33 = New MinoNix.multiField
        Me.MultiField2 = New MinoNix.multiField
        Me.MultiField_ContactName = New MinoNix.multiField
        Me.tab_Contact_1 = New DevComponents.DotNetBar.SuperTabItem
        Me.SuperTabControlPanel8 = New DevComponents.DotNetBar.SuperTabControlPanel
        Me.MultiField_Keywords_Deals = New MinoNix.multiField
        Me.MultiField65 = New MinoNix.multiField
        Me.MultiField66 = New MinoNix.multiField
        Me.MultiField67 = New MinoNix.multiField
        Me.tab_Deal_Keywords = New DevComponents.DotNetBar.SuperTabItem
        Me.SuperTabControlPanel7 = New DevComponents.DotNetBar.SuperTabControlPanel
        Me.PanelEx3 = New DevComponents.DotNetBar.PanelEx
        Me.Control_Knob1 = New MinoNix.control_Dial
        Me.Control_Slider_Deal_Probability = New MinoNix.control_Dial
        Me.MultiField68 = New MinoNix.multiField
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx
        Me.Control_Slider_Deal_Progress = New MinoNix.control_Dial
        Me.Control_Slider_Deal_Rating = New MinoNix.control_Dial
        Me.tab_Deal_Rating_Progress = New DevComponents.DotNetBar.SuperTabItem
        Me.SuperTabControlPanel6 = New DevComponents.DotNetBar.SuperTabControlPanel
        Me.MultiField59 = New MinoNix.multiField
        Me.MultiField56 = New MinoNix.multiField
        Me.MultiField43 = New MinoNix.multiField
        Me.MultiField42 = New MinoNix.multiField
        Me.MultiField41 = New MinoNix.multiField
        Me.MultiField40 = New MinoNix.multiField
        Me.MultiField39 = New MinoNix.multiField
        Me.MultiField38 = New MinoNix.multiField
        Me.MultiField45 = New MinoNix.multiField
        Me.tab_Deal_3 = New DevComponents.DotNetBar.SuperTabItem
        Me.SuperTabControlPanel5 = New DevComponents.DotNetBar.SuperTabControlPanel
        Me.MultiField58 = New MinoNix.multiField
        Me.MultiField53 = New MinoNix.multiField
        Me.MultiField52 = New MinoNix.multiField
        Me.MultiField51 = New MinoNix.multiField
        Me.MultiField50 = New MinoNix.multiField
        Me.MultiField49 = New MinoNix.multiField
        Me.MultiField48 = New MinoNix.multiField
        Me.MultiField47 = New MinoNix.multiField
        Me.MultiField46 = New MinoNix.multiField
        Me.MultiField37 = New MinoNix.multiField
        Me.MultiField12 = New MinoNix.multiField
        Me.MultiField13 = New MinoNix.multiField
        Me.tab_Deal_2 = New DevComponents.DotNetBar.SuperTabItem
        Me.SuperTabControlPanel4 = New DevComponents.DotNetBar.SuperTabControlPanel
        Me.MultiField57 = New MinoNix.multiField
        Me.MultiField11 = New MinoNix.multiField
        Me.MultiField10 = New MinoNix.multiField
        Me.MultiField9 = New MinoNix.multiField
        Me.MultiField8 = New MinoNix.multiField
        Me.MultiField7 = New MinoNix.multiField
        Me.MultiField6 = New MinoNix.multiField
        Me.MultiField5 = New MinoNix.multiField
        Me.tab_Deal_1 = New DevComponents.DotNetBar.SuperTabItem
        Me.SuperTabControlPanel10 = New DevComponents.DotNetBar.SuperTabControlPanel
        Me.MultiField_Keywords_Contact = New MinoNix.multiField
        Me.MultiField62 = New MinoNix.multiField
        Me.MultiField63 = New MinoNix.multiField
        Me.MultiField64 = New MinoNix.multiField
        Me.tab_Contact_KeyWords_Journal = New DevComponents.DotNetBar.SuperTabItem
        Me.SuperTabControlPanel9 = New DevComponents.DotNetBar.SuperTabControlPanel
        Me.MultiField70 = New MinoNix.multiField
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx
        Me.Control_Slider_Contact_Progress = New MinoNix.control_Dial
        Me.Control_Slider_Contact_Rating = New MinoNix.control_Dial
        Me.tab_Contact_Rating_Progress = New DevComponents.DotNetBar.SuperTabItem
        Me.SuperTabControlPanel3 = New DevComponents.DotNetBar.SuperTabControlPanel
        Me.MultiField61 = New MinoNix.multiField
        Me.MultiField1 = New MinoNix.multiField
        Me.MultiField17 = New MinoNix.multiField
        Me.MultiField18 = New MinoNix.multiField
        Me.MultiField19 = New MinoNix.multiField
        Me.MultiField20 = New MinoNix.multiField
        Me.MultiField21 = New MinoNix.multiField
        Me.MultiField22 = New MinoNix.multiField
        Me.tab_Contact_3 = New DevComponents.DotNetBar.SuperTabItem
        Me.SuperTabControlPanel2 = New DevComponents.DotNetBar.SuperTabControlPanel
        Me.MultiField69 = New MinoNix.multiField
        Me.MultiField55 = New MinoNix.multiField
        Me.MultiField54 = New MinoNix.multiField
        Me.MultiField44 = New MinoNix.multiField
        Me.MultiField4 = New MinoNix.multiField
        Me.MultiField14 = New MinoNix.multiField
        Me.MultiField15 = New MinoNix.multiField
        Me.MultiField16 = New MinoNix.multiField
        Me.MultiField23 = New MinoNix.multiField
        Me.MultiField28 = New MinoNix.multiField
        Me.tab_Contact_2 = New DevComponents.DotNetBar.SuperTabItem
        Me.lbl_Contacts = New DevComponents.DotNetBar.LabelItem
        Me.LabelItem1 = New DevComponents.DotNetBar.LabelItem
        Me.ImageListStatus = New System.Windows.Forms.ImageList(Me.components)
        CType(Me.SuperTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuperTabControl1.SuspendLayout()
        Me.SuperTabControlPanel1.SuspendLayout()
        Me.RibbonBarMergeContainer_TemplateEditor.SuspendLayout()
        Me.SuperTabControlPanel8.SuspendLayout()
        Me.SuperTabControlPanel7.SuspendLayout()
        Me.PanelEx3.SuspendLayout()
        Me.PanelEx2.SuspendLayout()
        Me.SuperTabControlPanel6.SuspendLayout()
        Me.SuperTabControlPanel5.SuspendLayout()
        Me.SuperTabControlPanel4.SuspendLayout()
        Me.SuperTabControlPanel10.SuspendLayout()
        Me.SuperTabControlPanel9.SuspendLayout()
        Me.PanelEx1.SuspendLayout()
        Me.SuperTabControlPanel3.SuspendLayout()
        Me.SuperTabControlPanel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'SuperTabControl1
        '
        '
        '
        '
        '
        '
        '
        '
        Me.SuperTabControl1.ControlBox.CloseBox.Name = ""
        '
        '
        '
        Me.SuperTabControl1.ControlBox.MenuBox.Name = ""
        Me.SuperTabControl1.ControlBox.Name = ""
        Me.SuperTabControl1.ControlBox.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.SuperTabControl1.ControlBox.MenuBox, Me.SuperTabControl1.ControlBox.CloseBox})
        Me.SuperTabControl1.Controls.Add(Me.SuperTabControlPanel1)
        Me.SuperTabControl1.Controls.Add(Me.SuperTabControlPanel9)
        Me.SuperTabControl1.Controls.Add(Me.SuperTabControlPanel7)
        Me.SuperTabControl1.Controls.Add(Me.SuperTabControlPanel8)
        Me.SuperTabControl1.Controls.Add(Me.SuperTabControlPanel6)
        Me.SuperTabControl1.Controls.Add(Me.SuperTabControlPanel5)
        Me.SuperTabControl1.Controls.Add(Me.SuperTabControlPanel4)
        Me.SuperTabControl1.Controls.Add(Me.SuperTabControlPanel10)
        Me.SuperTabControl1.Controls.Add(Me.SuperTabControlPanel3)
        Me.SuperTabControl1.Controls.Add(Me.SuperTabControlPanel2)
        Me.SuperTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControl1.Location = New System.Drawing.Point(0, 0)
        Me.SuperTabControl1.Name = "SuperTabControl1"
        Me.SuperTabControl1.ReorderTabsEnabled = False
        Me.SuperTabControl1.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SuperTabControl1.SelectedTabIndex = 1
        Me.SuperTabControl1.Size = New System.Drawing.Size(1083, 511)
        Me.SuperTabControl1.TabAlignment = DevComponents.DotNetBar.eTabStripAlignment.Left
        Me.SuperTabControl1.TabFont = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SuperTabControl1.TabIndex = 2
        Me.SuperTabControl1.TabLayoutType = DevComponents.DotNetBar.eSuperTabLayoutType.SingleLine
        Me.SuperTabControl1.Tabs.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.lbl_Contacts, Me.tab_Contact_1, Me.tab_Contact_2, Me.tab_Contact_3, Me.tab_Contact_Rating_Progress, Me.tab_Contact_KeyWords_Journal, Me.LabelItem1, Me.tab_Deal_1, Me.tab_Deal_2, Me.tab_Deal_3, Me.tab_Deal_Rating_Progress, Me.tab_Deal_Keywords})
        Me.SuperTabControl1.TabStyle = DevComponents.DotNetBar.eSuperTabStyle.Office2010BackstageBlue
        Me.SuperTabControl1.TextAlignment = DevComponents.DotNetBar.eItemAlignment.Center
        '
        'SuperTabControlPanel1
        '
        Me.SuperTabControlPanel1.Controls.Add(Me.RibbonBarMergeContainer_TemplateEditor)
        Me.SuperTabControlPanel1.Controls.Add(Me.MultiField3)
        Me.SuperTabControlPanel1.Controls.Add(Me.MultiField36)
        Me.SuperTabControlPanel1.Controls.Add(Me.MultiField26)
        Me.SuperTabControlPanel1.Controls.Add(Me.MultiField30)
        Me.SuperTabControlPanel1.Controls.Add(Me.MultiField35)
        Me.SuperTabControlPanel1.Controls.Add(Me.MultiField29)
        Me.SuperTabControlPanel1.Controls.Add(Me.MultiField25)
        Me.SuperTabControlPanel1.Controls.Add(Me.MultiField31)
        Me.SuperTabControlPanel1.Controls.Add(Me.MultiField34)
        Me.SuperTabControlPanel1.Controls.Add(Me.MultiField27)
        Me.SuperTabControlPanel1.Controls.Add(Me.MultiField24)
        Me.SuperTabControlPanel1.Controls.Add(Me.MultiField32)
        Me.SuperTabControlPanel1.Controls.Add(Me.MultiField33)
        Me.SuperTabControlPanel1.Controls.Add(Me.MultiField2)
        Me.SuperTabControlPanel1.Controls.Add(Me.MultiField_ContactName)
        Me.SuperTabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel1.Location = New System.Drawing.Point(207, 0)
        Me.SuperTabControlPanel1.Name = "SuperTabControlPanel1"
        Me.SuperTabControlPanel1.Size = New System.Drawing.Size(876, 511)
        Me.SuperTabControlPanel1.TabIndex = 1
        Me.SuperTabControlPanel1.TabItem = Me.tab_Contact_1
        '
        'RibbonBarMergeContainer_TemplateEditor
        '
        Me.RibbonBarMergeContainer_TemplateEditor.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Windows7
        Me.RibbonBarMergeContainer_TemplateEditor.Controls.Add(Me.RibbonBar1)
        Me.RibbonBarMergeContainer_TemplateEditor.Controls.Add(Me.RibbonBar2)
        Me.RibbonBarMergeContainer_TemplateEditor.Controls.Add(Me.RibbonBar3)
        Me.RibbonBarMergeContainer_TemplateEditor.Controls.Add(Me.RibbonBarTabProperties)
        Me.RibbonBarMergeContainer_TemplateEditor.Controls.Add(Me.RibbonBarField)
        Me.RibbonBarMergeContainer_TemplateEditor.Location = New System.Drawing.Point(27, 355)
        Me.RibbonBarMergeContainer_TemplateEditor.Name = "RibbonBarMergeContainer_TemplateEditor"
        Me.RibbonBarMergeContainer_TemplateEditor.Size = New System.Drawing.Size(857, 100)
        Me.RibbonBarMergeContainer_TemplateEditor.Style.Class = ""
        Me.RibbonBarMergeContainer_TemplateEditor.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBarMergeContainer_TemplateEditor.StyleMouseDown.Class = ""
        Me.RibbonBarMergeContainer_TemplateEditor.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBarMergeContainer_TemplateEditor.StyleMouseOver.Class = ""
        Me.RibbonBarMergeContainer_TemplateEditor.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBarMergeContainer_TemplateEditor.TabIndex = 26
        Me.RibbonBarMergeContainer_TemplateEditor.Visible = False
        '
        'RibbonBar1
        '
        Me.RibbonBar1.AutoOverflowEnabled = True
        Me.RibbonBar1.BackgroundMouseOverStyle.Class = ""
        Me.RibbonBar1.BackgroundMouseOverStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBar1.BackgroundStyle.Class = ""
        Me.RibbonBar1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBar1.ContainerControlProcessDialogKey = True
        Me.RibbonBar1.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_File_Open, Me.rbtn_File_Save})
        Me.RibbonBar1.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.RibbonBar1.Location = New System.Drawing.Point(659, 0)
        Me.RibbonBar1.Name = "RibbonBar1"
        Me.RibbonBar1.Size = New System.Drawing.Size(120, 100)
        Me.RibbonBar1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Windows7
        Me.RibbonBar1.TabIndex = 1
        Me.RibbonBar1.Text = "Computer"
        Me.RibbonBar1.TitleStyle.Class = ""
        Me.RibbonBar1.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBar1.TitleStyleMouseOver.Class = ""
        Me.RibbonBar1.TitleStyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'rbtn_File_Open
        '
        Me.rbtn_File_Open.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_File_Open.Image = CType(resources.GetObject("rbtn_File_Open.Image"), System.Drawing.Image)
        Me.rbtn_File_Open.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.rbtn_File_Open.Name = "rbtn_File_Open"
        Me.rbtn_File_Open.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Computer_OpenInstalled})
        Me.rbtn_File_Open.SubItemsExpandWidth = 14
        Me.rbtn_File_Open.Text = "Open"
        '
        'rbtn_Computer_OpenInstalled
        '
        Me.rbtn_Computer_OpenInstalled.Image = CType(resources.GetObject("rbtn_Computer_OpenInstalled.Image"), System.Drawing.Image)
        Me.rbtn_Computer_OpenInstalled.Name = "rbtn_Computer_OpenInstalled"
        Me.rbtn_Computer_OpenInstalled.Text = "Open Installed"
        '
        'rbtn_File_Save
        '
        Me.rbtn_File_Save.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_File_Save.Image = CType(resources.GetObject("rbtn_File_Save.Image"), System.Drawing.Image)
        Me.rbtn_File_Save.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.rbtn_File_Save.Name = "rbtn_File_Save"
        Me.rbtn_File_Save.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_SaveAs, Me.rbtn_File_Save_Install})
        Me.rbtn_File_Save.SubItemsExpandWidth = 14
        Me.rbtn_File_Save.Text = "Save"
        '
        'rbtn_SaveAs
        '
        Me.rbtn_SaveAs.Image = CType(resources.GetObject("rbtn_SaveAs.Image"), System.Drawing.Image)
        Me.rbtn_SaveAs.Name = "rbtn_SaveAs"
        Me.rbtn_SaveAs.Text = "Save As..."
        '
        'rbtn_File_Save_Install
        '
        Me.rbtn_File_Save_Install.Image = CType(resources.GetObject("rbtn_File_Save_Install.Image"), System.Drawing.Image)
        Me.rbtn_File_Save_Install.Name = "rbtn_File_Save_Install"
        Me.rbtn_File_Save_Install.Text = "Install..."
        '
        'RibbonBar2
        '
        Me.RibbonBar2.AutoOverflowEnabled = True
        Me.RibbonBar2.BackgroundMouseOverStyle.Class = ""
        Me.RibbonBar2.BackgroundMouseOverStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBar2.BackgroundStyle.Class = ""
        Me.RibbonBar2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBar2.ContainerControlProcessDialogKey = True
        Me.RibbonBar2.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar2.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Cloud_Save, Me.rbtn_Cloud_Open})
        Me.RibbonBar2.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.RibbonBar2.Location = New System.Drawing.Point(539, 0)
        Me.RibbonBar2.Name = "RibbonBar2"
        Me.RibbonBar2.Size = New System.Drawing.Size(120, 100)
        Me.RibbonBar2.Style = DevComponents.DotNetBar.eDotNetBarStyle.Windows7
        Me.RibbonBar2.TabIndex = 7
        Me.RibbonBar2.Text = "@Cloud"
        Me.RibbonBar2.TitleStyle.Class = ""
        Me.RibbonBar2.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBar2.TitleStyleMouseOver.Class = ""
        Me.RibbonBar2.TitleStyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'rbtn_Cloud_Save
        '
        Me.rbtn_Cloud_Save.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Cloud_Save.Image = CType(resources.GetObject("rbtn_Cloud_Save.Image"), System.Drawing.Image)
        Me.rbtn_Cloud_Save.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.rbtn_Cloud_Save.Name = "rbtn_Cloud_Save"
        Me.rbtn_Cloud_Save.Text = "Upload"
        '
        'rbtn_Cloud_Open
        '
        Me.rbtn_Cloud_Open.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Cloud_Open.Image = CType(resources.GetObject("rbtn_Cloud_Open.Image"), System.Drawing.Image)
        Me.rbtn_Cloud_Open.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.rbtn_Cloud_Open.Name = "rbtn_Cloud_Open"
        Me.rbtn_Cloud_Open.Text = "Download"
        '
        'RibbonBar3
        '
        Me.RibbonBar3.AutoOverflowEnabled = True
        Me.RibbonBar3.BackgroundMouseOverStyle.Class = ""
        Me.RibbonBar3.BackgroundMouseOverStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBar3.BackgroundStyle.Class = ""
        Me.RibbonBar3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBar3.ContainerControlProcessDialogKey = True
        Me.RibbonBar3.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar3.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainer1, Me.rbtn_Template_New1})
        Me.RibbonBar3.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.RibbonBar3.Location = New System.Drawing.Point(343, 0)
        Me.RibbonBar3.Name = "RibbonBar3"
        Me.RibbonBar3.Size = New System.Drawing.Size(196, 100)
        Me.RibbonBar3.Style = DevComponents.DotNetBar.eDotNetBarStyle.Windows7
        Me.RibbonBar3.TabIndex = 4
        Me.RibbonBar3.Text = "Template Properties"
        Me.RibbonBar3.TitleStyle.Class = ""
        Me.RibbonBar3.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBar3.TitleStyleMouseOver.Class = ""
        Me.RibbonBar3.TitleStyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'ItemContainer1
        '
        Me.ItemContainer1.BackgroundStyle.Class = ""
        Me.ItemContainer1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer1.HorizontalItemAlignment = DevComponents.DotNetBar.eHorizontalItemsAlignment.Near
        Me.ItemContainer1.ItemSpacing = 2
        Me.ItemContainer1.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer1.Name = "ItemContainer1"
        Me.ItemContainer1.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.LabelItem2, Me.txt_TemplateName, Me.ItemContainer9})
        '
        'LabelItem2
        '
        Me.LabelItem2.Name = "LabelItem2"
        Me.LabelItem2.Text = "Template Name"
        '
        'txt_TemplateName
        '
        Me.txt_TemplateName.AlwaysShowCaption = True
        Me.txt_TemplateName.MaxLength = 50
        Me.txt_TemplateName.Name = "txt_TemplateName"
        Me.txt_TemplateName.TextBoxWidth = 128
        Me.txt_TemplateName.WatermarkColor = System.Drawing.SystemColors.GrayText
        Me.txt_TemplateName.WatermarkText = "Template name"
        '
        'ItemContainer9
        '
        Me.ItemContainer9.BackgroundStyle.Class = ""
        Me.ItemContainer9.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer9.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer9.Name = "ItemContainer9"
        Me.ItemContainer9.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.LabelItem3, Me.txt_TemplateVersion})
        '
        'LabelItem3
        '
        Me.LabelItem3.Name = "LabelItem3"
        Me.LabelItem3.Text = "Version: "
        '
        'txt_TemplateVersion
        '
        Me.txt_TemplateVersion.AlwaysShowCaption = True
        Me.txt_TemplateVersion.ItemAlignment = DevComponents.DotNetBar.eItemAlignment.Far
        Me.txt_TemplateVersion.MaxLength = 4
        Me.txt_TemplateVersion.Name = "txt_TemplateVersion"
        Me.txt_TemplateVersion.TextBoxWidth = 30
        Me.txt_TemplateVersion.WatermarkColor = System.Drawing.SystemColors.GrayText
        Me.txt_TemplateVersion.WatermarkText = "1"
        '
        'rbtn_Template_New1
        '
        Me.rbtn_Template_New1.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Template_New1.Image = CType(resources.GetObject("rbtn_Template_New1.Image"), System.Drawing.Image)
        Me.rbtn_Template_New1.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.rbtn_Template_New1.Name = "rbtn_Template_New1"
        Me.rbtn_Template_New1.SubItemsExpandWidth = 14
        Me.rbtn_Template_New1.Text = "New"
        '
        'RibbonBarTabProperties
        '
        Me.RibbonBarTabProperties.AutoOverflowEnabled = True
        Me.RibbonBarTabProperties.BackgroundMouseOverStyle.Class = ""
        Me.RibbonBarTabProperties.BackgroundMouseOverStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBarTabProperties.BackgroundStyle.Class = ""
        Me.RibbonBarTabProperties.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBarTabProperties.ContainerControlProcessDialogKey = True
        Me.RibbonBarTabProperties.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBarTabProperties.HorizontalItemAlignment = DevComponents.DotNetBar.eHorizontalItemsAlignment.Near
        Me.RibbonBarTabProperties.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainer3})
        Me.RibbonBarTabProperties.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.RibbonBarTabProperties.Location = New System.Drawing.Point(182, 0)
        Me.RibbonBarTabProperties.Name = "RibbonBarTabProperties"
        Me.RibbonBarTabProperties.Size = New System.Drawing.Size(161, 100)
        Me.RibbonBarTabProperties.Style = DevComponents.DotNetBar.eDotNetBarStyle.Windows7
        Me.RibbonBarTabProperties.TabIndex = 5
        Me.RibbonBarTabProperties.Text = "Tab Properties"
        Me.RibbonBarTabProperties.TitleStyle.Class = ""
        Me.RibbonBarTabProperties.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBarTabProperties.TitleStyleMouseOver.Class = ""
        Me.RibbonBarTabProperties.TitleStyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'ItemContainer3
        '
        Me.ItemContainer3.BackgroundStyle.Class = ""
        Me.ItemContainer3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer3.HorizontalItemAlignment = DevComponents.DotNetBar.eHorizontalItemsAlignment.Near
        Me.ItemContainer3.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer3.Name = "ItemContainer3"
        Me.ItemContainer3.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainer8, Me.ItemContainer10})
        '
        'ItemContainer8
        '
        Me.ItemContainer8.BackgroundStyle.Class = ""
        Me.ItemContainer8.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer8.HorizontalItemAlignment = DevComponents.DotNetBar.eHorizontalItemsAlignment.Near
        Me.ItemContainer8.Name = "ItemContainer8"
        Me.ItemContainer8.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_TabInformation})
        '
        'rbtn_TabInformation
        '
        Me.rbtn_TabInformation.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_TabInformation.Enabled = False
        Me.rbtn_TabInformation.FixedSize = New System.Drawing.Size(400, 0)
        Me.rbtn_TabInformation.FontBold = True
        Me.rbtn_TabInformation.Image = CType(resources.GetObject("rbtn_TabInformation.Image"), System.Drawing.Image)
        Me.rbtn_TabInformation.ImagePosition = DevComponents.DotNetBar.eImagePosition.Right
        Me.rbtn_TabInformation.ItemAlignment = DevComponents.DotNetBar.eItemAlignment.Far
        Me.rbtn_TabInformation.Name = "rbtn_TabInformation"
        Me.rbtn_TabInformation.Text = "Not Selected"
        '
        'ItemContainer10
        '
        Me.ItemContainer10.BackgroundStyle.Class = ""
        Me.ItemContainer10.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer10.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer10.Name = "ItemContainer10"
        Me.ItemContainer10.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.lbl_TabLabel, Me.txt_PanelName})
        '
        'lbl_TabLabel
        '
        Me.lbl_TabLabel.Name = "lbl_TabLabel"
        Me.lbl_TabLabel.Text = "Tab Label"
        '
        'txt_PanelName
        '
        Me.txt_PanelName.AlwaysShowCaption = True
        Me.txt_PanelName.MaxLength = 40
        Me.txt_PanelName.Name = "txt_PanelName"
        Me.txt_PanelName.TextBoxWidth = 150
        Me.txt_PanelName.WatermarkColor = System.Drawing.SystemColors.GrayText
        Me.txt_PanelName.WatermarkText = "Label on the tab"
        '
        'RibbonBarField
        '
        Me.RibbonBarField.AutoOverflowEnabled = True
        Me.RibbonBarField.BackgroundMouseOverStyle.Class = ""
        Me.RibbonBarField.BackgroundMouseOverStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBarField.BackgroundStyle.Class = ""
        Me.RibbonBarField.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBarField.ContainerControlProcessDialogKey = True
        Me.RibbonBarField.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBarField.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainer4})
        Me.RibbonBarField.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.RibbonBarField.Location = New System.Drawing.Point(0, 0)
        Me.RibbonBarField.Name = "RibbonBarField"
        Me.RibbonBarField.Size = New System.Drawing.Size(182, 100)
        Me.RibbonBarField.Style = DevComponents.DotNetBar.eDotNetBarStyle.Windows7
        Me.RibbonBarField.TabIndex = 6
        Me.RibbonBarField.Text = "Field Editing Permissions"
        Me.RibbonBarField.TitleStyle.Class = ""
        Me.RibbonBarField.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBarField.TitleStyleMouseOver.Class = ""
        Me.RibbonBarField.TitleStyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'ItemContainer4
        '
        Me.ItemContainer4.BackgroundStyle.Class = ""
        Me.ItemContainer4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer4.HorizontalItemAlignment = DevComponents.DotNetBar.eHorizontalItemsAlignment.Near
        Me.ItemContainer4.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer4.Name = "ItemContainer4"
        Me.ItemContainer4.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainer6, Me.ItemContainer7, Me.ItemContainer5})
        '
        'ItemContainer6
        '
        Me.ItemContainer6.BackgroundStyle.Class = ""
        Me.ItemContainer6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer6.BeginGroup = True
        Me.ItemContainer6.MinimumSize = New System.Drawing.Size(75, 0)
        Me.ItemContainer6.Name = "ItemContainer6"
        Me.ItemContainer6.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.lbl_FieldIndex})
        '
        'lbl_FieldIndex
        '
        Me.lbl_FieldIndex.Font = New System.Drawing.Font("Arial Black", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_FieldIndex.ForeColor = System.Drawing.Color.SlateGray
        Me.lbl_FieldIndex.ItemAlignment = DevComponents.DotNetBar.eItemAlignment.Far
        Me.lbl_FieldIndex.Name = "lbl_FieldIndex"
        Me.lbl_FieldIndex.Stretch = True
        Me.lbl_FieldIndex.Text = "Field: 1"
        Me.lbl_FieldIndex.TextAlignment = System.Drawing.StringAlignment.Center
        Me.lbl_FieldIndex.Width = 175
        '
        'ItemContainer7
        '
        Me.ItemContainer7.BackgroundStyle.Class = ""
        Me.ItemContainer7.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer7.HorizontalItemAlignment = DevComponents.DotNetBar.eHorizontalItemsAlignment.Near
        Me.ItemContainer7.Name = "ItemContainer7"
        Me.ItemContainer7.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.chk_Field_Name, Me.chk_Field_Type, Me.chk_Field_Validation})
        '
        'chk_Field_Name
        '
        Me.chk_Field_Name.Checked = True
        Me.chk_Field_Name.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_Field_Name.Enabled = False
        Me.chk_Field_Name.Name = "chk_Field_Name"
        Me.chk_Field_Name.Text = "Label"
        '
        'chk_Field_Type
        '
        Me.chk_Field_Type.Enabled = False
        Me.chk_Field_Type.Name = "chk_Field_Type"
        Me.chk_Field_Type.Text = "Type"
        '
        'chk_Field_Validation
        '
        Me.chk_Field_Validation.Enabled = False
        Me.chk_Field_Validation.Name = "chk_Field_Validation"
        Me.chk_Field_Validation.Text = "Validation"
        '
        'ItemContainer5
        '
        Me.ItemContainer5.BackgroundStyle.Class = ""
        Me.ItemContainer5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer5.HorizontalItemAlignment = DevComponents.DotNetBar.eHorizontalItemsAlignment.Near
        Me.ItemContainer5.Name = "ItemContainer5"
        Me.ItemContainer5.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.chk_Field_List, Me.chk_Field_DefaultValue})
        '
        'chk_Field_List
        '
        Me.chk_Field_List.Enabled = False
        Me.chk_Field_List.Name = "chk_Field_List"
        Me.chk_Field_List.Text = "List"
        '
        'chk_Field_DefaultValue
        '
        Me.chk_Field_DefaultValue.Enabled = False
        Me.chk_Field_DefaultValue.Name = "chk_Field_DefaultValue"
        Me.chk_Field_DefaultValue.Text = "Default"
        '
        'MultiField3
        '
        Me.MultiField3.DefaultValue = ""
        Me.MultiField3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MultiField3.ErrorChecking = True
        MultiField3_FieldProperties.DelimitedList = ""
        MultiField3_FieldProperties.IsContact = True
        MultiField3_FieldProperties.IsDeal = False
        MultiField3_FieldProperties.StringType = "Blank"
        MultiField3_FieldProperties.StringValidation = ""
        MultiField3_FieldProperties.Weight = 0
        Me.MultiField3.FieldProperties = MultiField3_FieldProperties
        Me.MultiField3.FirstName = ""
        Me.MultiField3.Index = -1
        Me.MultiField3.IsContact = True
        Me.MultiField3.IsDeal = False
        Me.MultiField3.Label = ""
        Me.MultiField3.LabelIsAtTop = False
        Me.MultiField3.LabelVisible = True
        Me.MultiField3.Location = New System.Drawing.Point(0, 322)
        Me.MultiField3.Margin = New System.Windows.Forms.Padding(0)
        Me.MultiField3.Middle = ""
        Me.MultiField3.Name = "MultiField3"
        Me.MultiField3.Salutation = ""
        Me.MultiField3.Size = New System.Drawing.Size(876, 189)
        Me.MultiField3.SplitterPosition = 0.25
        Me.MultiField3.Suffix = ""
        Me.MultiField3.Surname = ""
        Me.MultiField3.TabIndex = 25
        Me.MultiField3.TabStop = False
        Me.MultiField3.Type = MinoNix.cls_FieldProperty.TypeOfField.Blank
        Me.MultiField3.Validation = MinoNix.cls_FieldProperty.ValidationMethod.Text
        Me.MultiField3.Values = ""
        Me.MultiField3.WidthFirstName = 25
        Me.MultiField3.WidthMiddle = 27
        '
        'MultiField36
        '
        Me.MultiField36.DefaultValue = ""
        Me.MultiField36.Dock = System.Windows.Forms.DockStyle.Top
        Me.MultiField36.ErrorChecking = True
        MultiField36_FieldProperties.DelimitedList = ""
        MultiField36_FieldProperties.IsContact = True
        MultiField36_FieldProperties.IsDeal = False
        MultiField36_FieldProperties.StringType = "Text"
        MultiField36_FieldProperties.StringValidation = ""
        MultiField36_FieldProperties.Weight = 0
        Me.MultiField36.FieldProperties = MultiField36_FieldProperties
        Me.MultiField36.FirstName = ""
        Me.MultiField36.Index = 112
        Me.MultiField36.IsContact = True
        Me.MultiField36.IsDeal = False
        Me.MultiField36.Label = "PanelEx1"
        Me.MultiField36.LabelIsAtTop = False
        Me.MultiField36.LabelVisible = True
        Me.MultiField36.Location = New System.Drawing.Point(0, 299)
        Me.MultiField36.Margin = New System.Windows.Forms.Padding(0)
        Me.MultiField36.Middle = ""
        Me.MultiField36.Name = "MultiField36"
        Me.MultiField36.Salutation = ""
        Me.MultiField36.Size = New System.Drawing.Size(876, 23)
        Me.MultiField36.SplitterPosition = 0.25
        Me.MultiField36.Suffix = ""
        Me.MultiField36.Surname = ""
        Me.MultiField36.TabIndex = 13
        Me.MultiField36.Type = MinoNix.cls_FieldProperty.TypeOfField.Text
        Me.MultiField36.Validation = MinoNix.cls_FieldProperty.ValidationMethod.Text
        Me.MultiField36.Values = ""
        Me.MultiField36.WidthFirstName = 25
        Me.MultiField36.WidthMiddle = 27
        '
        'MultiField26
        '
        Me.MultiField26.DefaultValue = ""
        Me.MultiField26.Dock = System.Windows.Forms.DockStyle.Top
        Me.MultiField26.ErrorChecking = True
        MultiField26_FieldProperties.DelimitedList = "'"
        MultiField26_FieldProperties.IsContact = True
        MultiField26_FieldProperties.IsDeal = False
        MultiField26_FieldProperties.StringType = "Text"
        MultiField26_FieldProperties.StringValidation = ""
        MultiField26_FieldProperties.Weight = 0
        Me.MultiField26.FieldProperties = MultiField26_FieldProperties
        Me.MultiField26.FirstName = ""
        Me.MultiField26.Index = 111
        Me.MultiField26.IsContact = True
        Me.MultiField26.IsDeal = False
        Me.MultiField26.Label = "PanelEx1"
        Me.MultiField26.LabelIsAtTop = False
        Me.MultiField26.LabelVisible = True
        Me.MultiField26.Location = New System.Drawing.Point(0, 276)
        Me.MultiField26.Margin = New System.Windows.Forms.Padding(0)
        Me.MultiField26.Middle = ""
        Me.MultiField26.Name = "MultiField26"
        Me.MultiField26.Salutation = ""
        Me.MultiField26.Size = New System.Drawing.Size(876, 23)
        Me.MultiField26.SplitterPosition = 0.25
        Me.MultiField26.Suffix = ""
        Me.MultiField26.Surname = ""
        Me.MultiField26.TabIndex = 12
        Me.MultiField26.Type = MinoNix.cls_FieldProperty.TypeOfField.Text
        Me.MultiField26.Validation = MinoNix.cls_FieldProperty.ValidationMethod.Text
        Me.MultiField26.Values = "'"
        Me.MultiField26.WidthFirstName = 25
        Me.MultiField26.WidthMiddle = 164
        '
        'MultiField30
        '
        Me.MultiField30.DefaultValue = ""
        Me.MultiField30.Dock = System.Windows.Forms.DockStyle.Top
        Me.MultiField30.ErrorChecking = True
        MultiField30_FieldProperties.DelimitedList = ""
        MultiField30_FieldProperties.IsContact = True
        MultiField30_FieldProperties.IsDeal = False
        MultiField30_FieldProperties.StringType = "Text"
        MultiField30_FieldProperties.StringValidation = ""
        MultiField30_FieldProperties.Weight = 0
        Me.MultiField30.FieldProperties = MultiField30_FieldProperties
        Me.MultiField30.FirstName = ""
        Me.MultiField30.Index = 110
        Me.MultiField30.IsContact = True
        Me.MultiField30.IsDeal = False
        Me.MultiField30.Label = "PanelEx1"
        Me.MultiField30.LabelIsAtTop = False
        Me.MultiField30.LabelVisible = True
        Me.MultiField30.Location = New System.Drawing.Point(0, 253)
        Me.MultiField30.Margin = New System.Windows.Forms.Padding(0)
        Me.MultiField30.Middle = ""
        Me.MultiField30.Name = "MultiField30"
        Me.MultiField30.Salutation = ""
        Me.MultiField30.Size = New System.Drawing.Size(876, 23)
        Me.MultiField30.SplitterPosition = 0.25
        Me.MultiField30.Suffix = ""
        Me.MultiField30.Surname = ""
        Me.MultiField30.TabIndex = 11
        Me.MultiField30.Type = MinoNix.cls_FieldProperty.TypeOfField.Text
        Me.MultiField30.Validation = MinoNix.cls_FieldProperty.ValidationMethod.Text
        Me.MultiField30.Values = ""
        Me.MultiField30.WidthFirstName = 25
        Me.MultiField30.WidthMiddle = 27
        '
        'MultiField35
        '
        Me.MultiField35.DefaultValue = ""
        Me.MultiField35.Dock = System.Windows.Forms.DockStyle.Top
        Me.MultiField35.ErrorChecking = True
        MultiField35_FieldProperties.DelimitedList = ""
        MultiField35_FieldProperties.IsContact = True
        MultiField35_FieldProperties.IsDeal = False
        MultiField35_FieldProperties.StringType = "Text"
        MultiField35_FieldProperties.StringValidation = ""
        MultiField35_FieldProperties.Weight = 0
        Me.MultiField35.FieldProperties = MultiField35_FieldProperties
        Me.MultiField35.FirstName = ""
        Me.MultiField35.Index = 109
        Me.MultiField35.IsContact = True
        Me.MultiField35.IsDeal = False
        Me.MultiField35.Label = "PanelEx1"
        Me.MultiField35.LabelIsAtTop = False
        Me.MultiField35.LabelVisible = True
        Me.MultiField35.Location = New System.Drawing.Point(0, 230)
        Me.MultiField35.Margin = New System.Windows.Forms.Padding(0)
        Me.MultiField35.Middle = ""
        Me.MultiField35.Name = "MultiField35"
        Me.MultiField35.Salutation = ""
        Me.MultiField35.Size = New System.Drawing.Size(876, 23)
        Me.MultiField35.SplitterPosition = 0.25
        Me.MultiField35.Suffix = ""
        Me.MultiField35.Surname = ""
        Me.MultiField35.TabIndex = 10
        Me.MultiField35.Type = MinoNix.cls_FieldProperty.TypeOfField.Text
        Me.MultiField35.Validation = MinoNix.cls_FieldProperty.ValidationMethod.Text
        Me.MultiField35.Values = ""
        Me.MultiField35.WidthFirstName = 25
        Me.MultiField35.WidthMiddle = 27
        '
        'MultiField29
        '
        Me.MultiField29.DefaultValue = ""
        Me.MultiField29.Dock = System.Windows.Forms.DockStyle.Top
        Me.MultiField29.ErrorChecking = True
        MultiField29_FieldProperties.DelimitedList = ""
        MultiField29_FieldProperties.IsContact = True
        MultiField29_FieldProperties.IsDeal = False
        MultiField29_FieldProperties.StringType = "Text"
        MultiField29_FieldProperties.StringValidation = ""
        MultiField29_FieldProperties.Weight = 0
        Me.MultiField29.FieldProperties = MultiField29_FieldProperties
        Me.MultiField29.FirstName = ""
        Me.MultiField29.Index = 108
        Me.MultiField29.IsContact = True
        Me.MultiField29.IsDeal = False
        Me.MultiField29.Label = "PanelEx1"
        Me.MultiField29.LabelIsAtTop = False
        Me.MultiField29.LabelVisible = True
        Me.MultiField29.Location = New System.Drawing.Point(0, 207)
        Me.MultiField29.Margin = New System.Windows.Forms.Padding(0)
        Me.MultiField29.Middle = ""
        Me.MultiField29.Name = "MultiField29"
        Me.MultiField29.Salutation = ""
        Me.MultiField29.Size = New System.Drawing.Size(876, 23)
        Me.MultiField29.SplitterPosition = 0.25
        Me.MultiField29.Suffix = ""
        Me.MultiField29.Surname = ""
        Me.MultiField29.TabIndex = 9
        Me.MultiField29.Type = MinoNix.cls_FieldProperty.TypeOfField.Text
        Me.MultiField29.Validation = MinoNix.cls_FieldProperty.ValidationMethod.Text
        Me.MultiField29.Values = ""
        Me.MultiField29.WidthFirstName = 25
        Me.MultiField29.WidthMiddle = 27
        '
        'MultiField25
        '
        Me.MultiField25.DefaultValue = ""
        Me.MultiField25.Dock = System.Windows.Forms.DockStyle.Top
        Me.MultiField25.ErrorChecking = True
        MultiField25_FieldProperties.DelimitedList = "'"
        MultiField25_FieldProperties.IsContact = True
        MultiField25_FieldProperties.IsDeal = False
        MultiField25_FieldProperties.StringType = "Text"
        MultiField25_FieldProperties.StringValidation = ""
        MultiField25_FieldProperties.Weight = 0
        Me.MultiField25.FieldProperties = MultiField25_FieldProperties
        Me.MultiField25.FirstName = ""
        Me.MultiField25.Index = 107
        Me.MultiField25.IsContact = True
        Me.MultiField25.IsDeal = False
        Me.MultiField25.Label = "PanelEx1"
        Me.MultiField25.LabelIsAtTop = False
        Me.MultiField25.LabelVisible = True
        Me.MultiField25.Location = New System.Drawing.Point(0, 184)
        Me.MultiField25.Margin = New System.Windows.Forms.Padding(0)
        Me.MultiField25.Middle = ""
        Me.MultiField25.Name = "MultiField25"
        Me.MultiField25.Salutation = ""
        Me.MultiField25.Size = New System.Drawing.Size(876, 23)
        Me.MultiField25.SplitterPosition = 0.25
        Me.MultiField25.Suffix = ""
        Me.MultiField25.Surname = ""
        Me.MultiField25.TabIndex = 8
        Me.MultiField25.Type = MinoNix.cls_FieldProperty.TypeOfField.Text
        Me.MultiField25.Validation = MinoNix.cls_FieldProperty.ValidationMethod.Text
        Me.MultiField25.Values = "'"
        Me.MultiField25.WidthFirstName = 25
        Me.MultiField25.WidthMiddle = 164
        '
        'MultiField31
        '
        Me.MultiField31.DefaultValue = ""
        Me.MultiField31.Dock = System.Windows.Forms.DockStyle.Top
        Me.MultiField31.ErrorChecking = True
        MultiField31_FieldProperties.DelimitedList = ""
        MultiField31_FieldProperties.IsContact = True
        MultiField31_FieldProperties.IsDeal = False
        MultiField31_FieldProperties.StringType = "Text"
        MultiField31_FieldProperties.StringValidation = ""
        MultiField31_FieldProperties.Weight = 0
        Me.MultiField31.FieldProperties = MultiField31_FieldProperties
        Me.MultiField31.FirstName = ""
        Me.MultiField31.Index = 117
        Me.MultiField31.IsContact = True
        Me.MultiField31.IsDeal = False
        Me.MultiField31.Label = "PanelEx1"
        Me.MultiField31.LabelIsAtTop = False
        Me.MultiField31.LabelVisible = True
        Me.MultiField31.Location = New System.Drawing.Point(0, 161)
        Me.MultiField31.Margin = New System.Windows.Forms.Padding(0)
        Me.MultiField31.Middle = ""
        Me.MultiField31.Name = "MultiField31"
        Me.MultiField31.Salutation = ""
        Me.MultiField31.Size = New System.Drawing.Size(876, 23)
        Me.MultiField31.SplitterPosition = 0.25
        Me.MultiField31.Suffix = ""
        Me.MultiField31.Surname = ""
        Me.MultiField31.TabIndex = 7
        Me.MultiField31.Type = MinoNix.cls_FieldProperty.TypeOfField.Text
        Me.MultiField31.Validation = MinoNix.cls_FieldProperty.ValidationMethod.Text
        Me.MultiField31.Values = ""
        Me.MultiField31.WidthFirstName = 25
        Me.MultiField31.WidthMiddle = 27
        '
        'MultiField34
        '
        Me.MultiField34.DefaultValue = ""
        Me.MultiField34.Dock = System.Windows.Forms.DockStyle.Top
        Me.MultiField34.ErrorChecking = True
        MultiField34_FieldProperties.DelimitedList = ""
        MultiField34_FieldProperties.IsContact = True
        MultiField34_FieldProperties.IsDeal = False
        MultiField34_FieldProperties.StringType = "Text"
        MultiField34_FieldProperties.StringValidation = ""
        MultiField34_FieldProperties.Weight = 0
        Me.MultiField34.FieldProperties = MultiField34_FieldProperties
        Me.MultiField34.FirstName = ""
        Me.MultiField34.Index = 116
        Me.MultiField34.IsContact = True
        Me.MultiField34.IsDeal = False
        Me.MultiField34.Label = "PanelEx1"
        Me.MultiField34.LabelIsAtTop = False
        Me.MultiField34.LabelVisible = True
        Me.MultiField34.Location = New System.Drawing.Point(0, 138)
        Me.MultiField34.Margin = New System.Windows.Forms.Padding(0)
        Me.MultiField34.Middle = ""
        Me.MultiField34.Name = "MultiField34"
        Me.MultiField34.Salutation = ""
        Me.MultiField34.Size = New System.Drawing.Size(876, 23)
        Me.MultiField34.SplitterPosition = 0.25
        Me.MultiField34.Suffix = ""
        Me.MultiField34.Surname = ""
        Me.MultiField34.TabIndex = 6
        Me.MultiField34.Type = MinoNix.cls_FieldProperty.TypeOfField.Text
        Me.MultiField34.Validation = MinoNix.cls_FieldProperty.ValidationMethod.Text
        Me.MultiField34.Values = ""
        Me.MultiField34.WidthFirstName = 25
        Me.MultiField34.WidthMiddle = 27
        '
        'MultiField27
        '
        Me.MultiField27.DefaultValue = ""
        Me.MultiField27.Dock = System.Windows.Forms.DockStyle.Top
        Me.MultiField27.ErrorChecking = True
        MultiField27_FieldProperties.DelimitedList = ""
        MultiField27_FieldProperties.IsContact = True
        MultiField27_FieldProperties.IsDeal = False
        MultiField27_FieldProperties.StringType = "Text"
        MultiField27_FieldProperties.StringValidation = ""
        MultiField27_FieldProperties.Weight = 0
        Me.MultiField27.FieldProperties = MultiField27_FieldProperties
        Me.MultiField27.FirstName = ""
        Me.MultiField27.Index = 115
        Me.MultiField27.IsContact = True
        Me.MultiField27.IsDeal = False
        Me.MultiField27.Label = "PanelEx1"
        Me.MultiField27.LabelIsAtTop = False
        Me.MultiField27.LabelVisible = True
        Me.MultiField27.Location = New System.Drawing.Point(0, 115)
        Me.MultiField27.Margin = New System.Windows.Forms.Padding(0)
        Me.MultiField27.Middle = ""
        Me.MultiField27.Name = "MultiField27"
        Me.MultiField27.Salutation = ""
        Me.MultiField27.Size = New System.Drawing.Size(876, 23)
        Me.MultiField27.SplitterPosition = 0.25
        Me.MultiField27.Suffix = ""
        Me.MultiField27.Surname = ""
        Me.MultiField27.TabIndex = 5
        Me.MultiField27.Type = MinoNix.cls_FieldProperty.TypeOfField.Text
        Me.MultiField27.Validation = MinoNix.cls_FieldProperty.ValidationMethod.Text
        Me.MultiField27.Values = ""
        Me.MultiField27.WidthFirstName = 25
        Me.MultiField27.WidthMiddle = 27
        '
        'MultiField24
        '
        Me.MultiField24.DefaultValue = ""
        Me.MultiField24.Dock = System.Windows.Forms.DockStyle.Top
        Me.MultiField24.ErrorChecking = True
        MultiField24_FieldProperties.DelimitedList = "'"
        MultiField24_FieldProperties.IsContact = True
        MultiField24_FieldProperties.IsDeal = False
        MultiField24_FieldProperties.StringType = "Text"
        MultiField24_FieldProperties.StringValidation = ""
        MultiField24_FieldProperties.Weight = 0
        Me.MultiField24.FieldProperties = MultiField24_FieldProperties
        Me.MultiField24.FirstName = ""
        Me.MultiField24.Index = 104
        Me.MultiField24.IsContact = True
        Me.MultiField24.IsDeal = False
        Me.MultiField24.Label = "PanelEx1"
        Me.MultiField24.LabelIsAtTop = False
        Me.MultiField24.LabelVisible = True
        Me.MultiField24.Location = New System.Drawing.Point(0, 92)
        Me.MultiField24.Margin = New System.Windows.Forms.Padding(0)
        Me.MultiField24.Middle = ""
        Me.MultiField24.Name = "MultiField24"
        Me.MultiField24.Salutation = ""
        Me.MultiField24.Size = New System.Drawing.Size(876, 23)
        Me.MultiField24.SplitterPosition = 0.25
        Me.MultiField24.Suffix = ""
        Me.MultiField24.Surname = ""
        Me.MultiField24.TabIndex = 4
        Me.MultiField24.Type = MinoNix.cls_FieldProperty.TypeOfField.Text
        Me.MultiField24.Validation = MinoNix.cls_FieldProperty.ValidationMethod.Text
        Me.MultiField24.Values = "'"
        Me.MultiField24.WidthFirstName = 25
        Me.MultiField24.WidthMiddle = 164
        '
        'MultiField32
        '
        Me.MultiField32.DefaultValue = ""
        Me.MultiField32.Dock = System.Windows.Forms.DockStyle.Top
        Me.MultiField32.ErrorChecking = True
        MultiField32_FieldProperties.DelimitedList = ""
        MultiField32_FieldProperties.IsContact = True
        MultiField32_FieldProperties.IsDeal = False
        MultiField32_FieldProperties.StringType = "Text"
        MultiField32_FieldProperties.StringValidation = ""
        MultiField32_FieldProperties.Weight = 0
        Me.MultiField32.FieldProperties = MultiField32_FieldProperties
        Me.MultiField32.FirstName = ""
        Me.MultiField32.Index = 103
        Me.MultiField32.IsContact = True
        Me.MultiField32.IsDeal = False
        Me.MultiField32.Label = "PanelEx1"
        Me.MultiField32.LabelIsAtTop = False
        Me.MultiField32.LabelVisible = True
        Me.MultiField32.Location = New System.Drawing.Point(0, 69)
        Me.MultiField32.Margin = New System.Windows.Forms.Padding(0)
        Me.MultiField32.Middle = ""
        Me.MultiField32.Name = "MultiField32"
        Me.MultiField32.Salutation = ""
        Me.MultiField32.Size = New System.Drawing.Size(876, 23)
        Me.MultiField32.SplitterPosition = 0.25
        Me.MultiField32.Suffix = ""
        Me.MultiField32.Surname = ""
        Me.MultiField32.TabIndex = 3
        Me.MultiField32.Type = MinoNix.cls_FieldProperty.TypeOfField.Text
        Me.MultiField32.Validation = MinoNix.cls_FieldProperty.ValidationMethod.Text
        Me.MultiField32.Values = ""
        Me.MultiField32.WidthFirstName = 25
        Me.MultiField32.WidthMiddle = 27
        '
        'MultiField33
        '
        Me.MultiField33.DefaultValue = ""
        Me.MultiField33.Dock = System.Windows.Forms.DockStyle.Top
        Me.MultiField33.ErrorChecking = True
        MultiField33_FieldProperties.DelimitedList = ""
        MultiField33_FieldProperties.IsContact = True
        MultiField33_FieldProperties.IsDeal = False
        MultiField33_FieldProperties.StringType = "Text"
        MultiField33_FieldProperties.StringValidation = ""
        MultiField33_FieldProperties.Weight = 0
        Me.MultiField33.FieldProperties = MultiField33_FieldProperties
        Me.MultiField33.FirstName = ""
        Me.MultiField33.Index = 102
        Me.MultiField33.IsContact = True
        Me.MultiField33.IsDeal = False
        Me.MultiField33.Label = "PanelEx1"
        Me.MultiField33.LabelIsAtTop = False
        Me.MultiField33.LabelVisible = True
        Me.MultiField33.Location = New System.Drawing.Point(0, 46)
        Me.MultiField33.Margin = New System.Windows.Forms.Padding(0)
        Me.MultiField33.Middle = ""
        Me.MultiField33.Name = "MultiField33"
        Me.MultiField33.Salutation = ""
        Me.MultiField33.Size = New System.Drawing.Size(876, 23)
        Me.MultiField33.SplitterPosition = 0.25
        Me.MultiField33.Suffix = ""
        Me.MultiField33.Surname = ""
        Me.MultiField33.TabIndex = 2
        Me.MultiField33.Type = MinoNix.cls_FieldProperty.TypeOfField.Text
        Me.MultiField33.Validation = MinoNix.cls_FieldProperty.ValidationMethod.Text
        Me.MultiField33.Values = ""
        Me.MultiField33.WidthFirstName = 25
        Me.MultiField33.WidthMiddle = 27
        '
        'MultiField2
        '
        Me.MultiField2.DefaultValue = ""
        Me.MultiField2.Dock = System.Windows.Forms.DockStyle.Top
        Me.MultiField2.ErrorChecking = True
        MultiField2_FieldProperties.DelimitedList = ""
        MultiField2_FieldProperties.IsContact = True
        MultiField2_FieldProperties.IsDeal = False
        MultiField2_FieldProperties.StringType = "Text"
        MultiField2_FieldProperties.StringValidation = ""
        MultiField2_FieldProperties.Weight = 0
        Me.MultiField2.FieldProperties = MultiField2_FieldProperties
        Me.MultiField2.FirstName = ""
        Me.MultiField2.Index = 101
        Me.MultiField2.IsContact = True
        Me.MultiField2.IsDeal = False
        Me.MultiField2.Label = "PanelEx1"
        Me.MultiField2.LabelIsAtTop = False
        Me.MultiField2.LabelVisible = True
        Me.MultiField2.Location = New System.Drawing.Point(0, 23)
        Me.MultiField2.Margin = New System.Windows.Forms.Padding(0)
        Me.MultiField2.Middle = ""
        Me.MultiField2.Name = "MultiField2"
        Me.MultiField2.Salutation = ""
        Me.MultiField2.Size = New System.Drawing.Size(876, 23)
        Me.MultiField2.SplitterPosition = 0.25
        Me.MultiField2.Suffix = ""
        Me.MultiField2.Surname = ""
        Me.MultiField2.TabIndex = 1
        Me.MultiField2.Type = MinoNix.cls_FieldProperty.TypeOfField.Text
        Me.MultiField2.Validation = MinoNix.cls_FieldProperty.ValidationMethod.Text
        Me.MultiField2.Values = ""
        Me.MultiField2.WidthFirstName = 25
        Me.MultiField2.WidthMiddle = 27
        '
        'MultiField_ContactName
        '
        Me.MultiField_ContactName.DefaultValue = ""
        Me.MultiField_ContactName.Dock = System.Windows.Forms.DockStyle.Top
        Me.MultiField_ContactName.ErrorChecking = True
        MultiField_ContactName_FieldProperties.DelimitedList = ""
        MultiField_ContactName_FieldProperties.IsContact = True
        MultiField_ContactName_FieldProperties.IsDeal = False
        MultiField_ContactName_FieldProperties.StringType = "Text"
        MultiField_ContactName_FieldProperties.StringValidation = ""
        MultiField_ContactName_FieldProperties.Weight = 0
        Me.MultiField_ContactName.FieldProperties = MultiField_ContactName_FieldProperties
        Me.MultiField_ContactName.FirstName = ""
        Me.MultiField_ContactName.Index = 100
        Me.MultiField_ContactName.IsContact = True
        Me.MultiField_ContactName.IsDeal = False
        Me.MultiField_ContactName.Label = "PanelEx1"
        Me.MultiField_ContactName.LabelIsAtTop = False
        Me.MultiField_ContactName.LabelVisible = True
        Me.MultiField_ContactName.Location = New System.Drawing.Point(0, 0)
        Me.MultiField_ContactName.Margin = New System.Windows.Forms.Padding(0)
        Me.MultiField_ContactName.Middle = ""
        Me.MultiField_ContactName.Name = "MultiField_ContactName"
        Me.MultiField_ContactName.Salutation = ""
        Me.MultiField_ContactName.Size = New System.Drawing.Size(876, 23)
        Me.MultiField_ContactName.SplitterPosition = 0.25
        Me.MultiField_ContactName.Suffix = ""
        Me.MultiField_ContactName.Surname = ""
        Me.MultiField_ContactName.TabIndex = 0
        Me.MultiField_ContactName.Type = MinoNix.cls_FieldProperty.TypeOfField.Text
        Me.MultiField_ContactName.Validation = MinoNix.cls_FieldProperty.ValidationMethod.Text
        Me.MultiField_ContactName.Values = ""
        Me.MultiField_ContactName.WidthFirstName = 25
        Me.MultiField_ContactName.WidthMiddle = 27
        '
        'tab_Contact_1
        '
        Me.tab_Contact_1.AttachedControl = Me.SuperTabControlPanel1
        Me.tab_Contact_1.Category = "Contact"
        Me.tab_Contact_1.GlobalItem = False
        Me.tab_Contact_1.Name = "tab_Contact_1"
        Me.tab_Contact_1.Text = "Personal"
        '
        'SuperTabControlPanel8
        '
        Me.SuperTabControlPanel8.Controls.Add(Me.MultiField_Keywords_Deals)
        Me.SuperTabControlPanel8.Controls.Add(Me.MultiField65)
        Me.SuperTabControlPanel8.Controls.Add(Me.MultiField66)
        Me.SuperTabControlPanel8.Controls.Add(Me.MultiField67)
        Me.SuperTabControlPanel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel8.Location = New System.Drawing.Point(207, 0)
        Me.SuperTabControlPanel8.Name = "SuperTabControlPanel8"
        Me.SuperTabControlPanel8.Size = New System.Drawing.Size(876, 511)
        Me.SuperTabControlPanel8.TabIndex = 0
        Me.SuperTabControlPanel8.TabItem = Me.tab_Deal_Keywords
        '
        'MultiField_Keywords_Deals
        '
        Me.MultiField_Keywords_Deals.DefaultValue = ""
        Me.MultiField_Keywords_Deals.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MultiField_Keywords_Deals.ErrorChecking = True
        MultiField_Keywords_FieldProperties.DelimitedList = ""
        MultiField_Keywords_FieldProperties.IsContact = False
        MultiField_Keywords_FieldProperties.IsDeal = True
        MultiField_Keywords_FieldProperties.StringType = "Checklist"
        MultiField_Keywords_FieldProperties.StringValidation = "Text"
        MultiField_Keywords_FieldProperties.Weight = 0
        Me.MultiField_Keywords_Deals.FieldProperties = MultiField_Keywords_FieldProperties
        Me.MultiField_Keywords_Deals.FirstName = ""
        Me.MultiField_Keywords_Deals.Index = 220
        Me.MultiField_Keywords_Deals.IsContact = False
        Me.MultiField_Keywords_Deals.IsDeal = True
        Me.MultiField_Keywords_Deals.Label = "Keywords"
        Me.MultiField_Keywords_Deals.LabelIsAtTop = False
        Me.MultiField_Keywords_Deals.LabelVisible = True
        Me.MultiField_Keywords_Deals.Location = New System.Drawing.Point(0, 0)
        Me.MultiField_Keywords_Deals.Margin = New System.Windows.Forms.Padding(0)
        Me.MultiField_Keywords_Deals.Middle = ""
        Me.MultiField_Keywords_Deals.Name = "MultiField_Keywords_Deals"
        Me.MultiField_Keywords_Deals.Salutation = ""
        Me.MultiField_Keywords_Deals.Size = New System.Drawing.Size(876, 281)
        Me.MultiField_Keywords_Deals.SplitterPosition = 0.25
        Me.MultiField_Keywords_Deals.Suffix = ""
        Me.MultiField_Keywords_Deals.Surname = ""
        Me.MultiField_Keywords_Deals.TabIndex = 0
        Me.MultiField_Keywords_Deals.Type = MinoNix.cls_FieldProperty.TypeOfField.Check_List
        Me.MultiField_Keywords_Deals.Validation = MinoNix.cls_FieldProperty.ValidationMethod.Blank
        Me.MultiField_Keywords_Deals.Values = ""
        Me.MultiField_Keywords_Deals.WidthFirstName = 25
        Me.MultiField_Keywords_Deals.WidthMiddle = 26
        '
        'MultiField65
        '
        Me.MultiField65.DefaultValue = ""
        Me.MultiField65.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.MultiField65.ErrorChecking = True
        MultiField65_FieldProperties.DelimitedList = ""
        MultiField65_FieldProperties.IsContact = False
        MultiField65_FieldProperties.IsDeal = True
        MultiField65_FieldProperties.StringType = "Text Area"
        MultiField65_FieldProperties.StringValidation = "Text"
        MultiField65_FieldProperties.Weight = 0
        Me.MultiField65.FieldProperties = MultiField65_FieldProperties
        Me.MultiField65.FirstName = ""
        Me.MultiField65.Index = 104
        Me.MultiField65.IsContact = False
        Me.MultiField65.IsDeal = True
        Me.MultiField65.Label = "Journal"
        Me.MultiField65.LabelIsAtTop = False
        Me.MultiField65.LabelVisible = True
        Me.MultiField65.Location = New System.Drawing.Point(0, 281)
        Me.MultiField65.Margin = New System.Windows.Forms.Padding(0)
        Me.MultiField65.Middle = ""
        Me.MultiField65.Name = "MultiField65"
        Me.MultiField65.Salutation = ""
        Me.MultiField65.Size = New System.Drawing.Size(876, 71)
        Me.MultiField65.SplitterPosition = 0.25
        Me.MultiField65.Suffix = ""
        Me.MultiField65.Surname = ""
        Me.MultiField65.TabIndex = 0
        Me.MultiField65.Type = MinoNix.cls_FieldProperty.TypeOfField.Text_Area
        Me.MultiField65.Validation = MinoNix.cls_FieldProperty.ValidationMethod.Blank
        Me.MultiField65.Values = ""
        Me.MultiField65.WidthFirstName = 25
        Me.MultiField65.WidthMiddle = 26
        '
        'MultiField66
        '
        Me.MultiField66.DefaultValue = ""
        Me.MultiField66.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.MultiField66.ErrorChecking = True
        MultiField66_FieldProperties.DelimitedList = ""
        MultiField66_FieldProperties.IsContact = False
        MultiField66_FieldProperties.IsDeal = True
        MultiField66_FieldProperties.StringType = "Text Area"
        MultiField66_FieldProperties.StringValidation = "Text"
        MultiField66_FieldProperties.Weight = 0
        Me.MultiField66.FieldProperties = MultiField66_FieldProperties
        Me.MultiField66.FirstName = ""
        Me.MultiField66.Index = 108
        Me.MultiField66.IsContact = False
        Me.MultiField66.IsDeal = True
        Me.MultiField66.Label = "Journal"
        Me.MultiField66.LabelIsAtTop = False
        Me.MultiField66.LabelVisible = True
        Me.MultiField66.Location = New System.Drawing.Point(0, 352)
        Me.MultiField66.Margin = New System.Windows.Forms.Padding(0)
        Me.MultiField66.Middle = ""
        Me.MultiField66.Name = "MultiField66"
        Me.MultiField66.Salutation = ""
        Me.MultiField66.Size = New System.Drawing.Size(876, 81)
        Me.MultiField66.SplitterPosition = 0.25
        Me.MultiField66.Suffix = ""
        Me.MultiField66.Surname = ""
        Me.MultiField66.TabIndex = 1
        Me.MultiField66.Type = MinoNix.cls_FieldProperty.TypeOfField.Text_Area
        Me.MultiField66.Validation = MinoNix.cls_FieldProperty.ValidationMethod.Blank
        Me.MultiField66.Values = ""
        Me.MultiField66.WidthFirstName = 25
        Me.MultiField66.WidthMiddle = 26
        '
        'MultiField67
        '
        Me.MultiField67.DefaultValue = ""
        Me.MultiField67.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.MultiField67.ErrorChecking = True
        MultiField67_FieldProperties.DelimitedList = ""
        MultiField67_FieldProperties.IsContact = False
        MultiField67_FieldProperties.IsDeal = True
        MultiField67_FieldProperties.StringType = "Text Area"
        MultiField67_FieldProperties.StringValidation = "Text"
        MultiField67_FieldProperties.Weight = 0
        Me.MultiField67.FieldProperties = MultiField67_FieldProperties
        Me.MultiField67.FirstName = ""
        Me.MultiField67.Index = 109
        Me.MultiField67.IsContact = False
        Me.MultiField67.IsDeal = True
        Me.MultiField67.Label = "Journal"
        Me.MultiField67.LabelIsAtTop = False
        Me.MultiField67.LabelVisible = True
        Me.MultiField67.Location = New System.Drawing.Point(0, 433)
        Me.MultiField67.Margin = New System.Windows.Forms.Padding(0)
        Me.MultiField67.Middle = ""
        Me.MultiField67.Name = "MultiField67"
        Me.MultiField67.Salutation = ""
        Me.MultiField67.Size = New System.Drawing.Size(876, 78)
        Me.MultiField67.SplitterPosition = 0.25
        Me.MultiField67.Suffix = ""
        Me.MultiField67.Surname = ""
        Me.MultiField67.TabIndex = 2
        Me.MultiField67.Type = MinoNix.cls_FieldProperty.TypeOfField.Text_Area
        Me.MultiField67.Validation = MinoNix.cls_FieldProperty.ValidationMethod.Blank
        Me.MultiField67.Values = ""
        Me.MultiField67.WidthFirstName = 25
        Me.MultiField67.WidthMiddle = 26
        '
        'tab_Deal_Keywords
        '
        Me.tab_Deal_Keywords.AttachedControl = Me.SuperTabControlPanel8
        Me.tab_Deal_Keywords.Category = "Deal"
        Me.tab_Deal_Keywords.GlobalItem = False
        Me.tab_Deal_Keywords.Name = "tab_Deal_Keywords"
        Me.tab_Deal_Keywords.Text = "Keywords && Journals"
        '
        'SuperTabControlPanel7
        '
        Me.SuperTabControlPanel7.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Windows7
        Me.SuperTabControlPanel7.Controls.Add(Me.PanelEx3)
        Me.SuperTabControlPanel7.Controls.Add(Me.MultiField68)
        Me.SuperTabControlPanel7.Controls.Add(Me.PanelEx2)
        Me.SuperTabControlPanel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel7.Location = New System.Drawing.Point(216, 0)
        Me.SuperTabControlPanel7.Name = "SuperTabControlPanel7"
        Me.SuperTabControlPanel7.Size = New System.Drawing.Size(867, 511)
        Me.SuperTabControlPanel7.TabIndex = 2
        Me.SuperTabControlPanel7.TabItem = Me.tab_Deal_Rating_Progress
        '
        'PanelEx3
        '
        Me.PanelEx3.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Windows7
        Me.PanelEx3.Controls.Add(Me.Control_Knob1)
        Me.PanelEx3.Controls.Add(Me.Control_Slider_Deal_Probability)
        Me.PanelEx3.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx3.Location = New System.Drawing.Point(0, 207)
        Me.PanelEx3.Name = "PanelEx3"
        Me.PanelEx3.Size = New System.Drawing.Size(867, 207)
        Me.PanelEx3.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx3.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx3.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx3.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx3.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx3.Style.GradientAngle = 90
        Me.PanelEx3.TabIndex = 50
        Me.PanelEx3.Text = "PanelEx3"
        '
        'Control_Knob1
        '
        Me.Control_Knob1.DefaultValue = "0"
        Me.Control_Knob1.Dock = System.Windows.Forms.DockStyle.Fill
        Control_Knob1_FieldProperties.DelimitedList = ""
        Control_Knob1_FieldProperties.IsContact = True
        Control_Knob1_FieldProperties.IsDeal = False
        Control_Knob1_FieldProperties.StringType = "Blank"
        Control_Knob1_FieldProperties.StringValidation = "Percentage"
        Control_Knob1_FieldProperties.Weight = 0
        Me.Control_Knob1.FieldProperties = Control_Knob1_FieldProperties
        Me.Control_Knob1.Index = -1
        Me.Control_Knob1.IsColumn = True
        Me.Control_Knob1.IsContact = True
        Me.Control_Knob1.IsDeal = False
        Me.Control_Knob1.Label = ""
        Me.Control_Knob1.Location = New System.Drawing.Point(193, 0)
        Me.Control_Knob1.Name = "Control_Knob1"
        Me.Control_Knob1.Size = New System.Drawing.Size(674, 207)
        Me.Control_Knob1.TabIndex = 50
        Me.Control_Knob1.Type = MinoNix.cls_FieldProperty.TypeOfField.Blank
        Me.Control_Knob1.Value = 0
        Me.Control_Knob1.Weight = 0
        '
        'Control_Slider_Deal_Probability
        '
        Me.Control_Slider_Deal_Probability.DefaultValue = "0"
        Me.Control_Slider_Deal_Probability.Dock = System.Windows.Forms.DockStyle.Left
        Control_Slider_Deal_Probability_FieldProperties.DelimitedList = ""
        Control_Slider_Deal_Probability_FieldProperties.IsContact = False
        Control_Slider_Deal_Probability_FieldProperties.IsDeal = True
        Control_Slider_Deal_Probability_FieldProperties.StringType = "Percent"
        Control_Slider_Deal_Probability_FieldProperties.StringValidation = "Percentage"
        Control_Slider_Deal_Probability_FieldProperties.Weight = 0
        Me.Control_Slider_Deal_Probability.FieldProperties = Control_Slider_Deal_Probability_FieldProperties
        Me.Control_Slider_Deal_Probability.Index = 102
        Me.Control_Slider_Deal_Probability.IsColumn = True
        Me.Control_Slider_Deal_Probability.IsContact = False
        Me.Control_Slider_Deal_Probability.IsDeal = True
        Me.Control_Slider_Deal_Probability.Label = ""
        Me.Control_Slider_Deal_Probability.Location = New System.Drawing.Point(0, 0)
        Me.Control_Slider_Deal_Probability.Name = "Control_Slider_Deal_Probability"
        Me.Control_Slider_Deal_Probability.Size = New System.Drawing.Size(193, 207)
        Me.Control_Slider_Deal_Probability.TabIndex = 49
        Me.Control_Slider_Deal_Probability.Type = MinoNix.cls_FieldProperty.TypeOfField.Percent
        Me.Control_Slider_Deal_Probability.Value = 0
        Me.Control_Slider_Deal_Probability.Weight = 0
        '
        'MultiField68
        '
        Me.MultiField68.DefaultValue = ""
        Me.MultiField68.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MultiField68.ErrorChecking = True
        MultiField68_FieldProperties.DelimitedList = ""
        MultiField68_FieldProperties.IsContact = True
        MultiField68_FieldProperties.IsDeal = False
        MultiField68_FieldProperties.StringType = "Blank"
        MultiField68_FieldProperties.StringValidation = "Text"
        MultiField68_FieldProperties.Weight = 0
        Me.MultiField68.FieldProperties = MultiField68_FieldProperties
        Me.MultiField68.FirstName = ""
        Me.MultiField68.Index = -1
        Me.MultiField68.IsContact = True
        Me.MultiField68.IsDeal = False
        Me.MultiField68.Label = ""
        Me.MultiField68.LabelIsAtTop = False
        Me.MultiField68.LabelVisible = True
        Me.MultiField68.Location = New System.Drawing.Point(0, 207)
        Me.MultiField68.Margin = New System.Windows.Forms.Padding(0)
        Me.MultiField68.Middle = ""
        Me.MultiField68.Name = "MultiField68"
        Me.MultiField68.Salutation = ""
        Me.MultiField68.Size = New System.Drawing.Size(867, 304)
        Me.MultiField68.SplitterPosition = 0.2502883506343714
        Me.MultiField68.Suffix = ""
        Me.MultiField68.Surname = ""
        Me.MultiField68.TabIndex = 47
        Me.MultiField68.TabStop = False
        Me.MultiField68.Type = MinoNix.cls_FieldProperty.TypeOfField.Blank
        Me.MultiField68.Validation = MinoNix.cls_FieldProperty.ValidationMethod.Blank
        Me.MultiField68.Values = ""
        Me.MultiField68.WidthFirstName = 25
        Me.MultiField68.WidthMiddle = 38
        '
        'PanelEx2
        '
        Me.PanelEx2.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Windows7
        Me.PanelEx2.Controls.Add(Me.Control_Slider_Deal_Progress)
        Me.PanelEx2.Controls.Add(Me.Control_Slider_Deal_Rating)
        Me.PanelEx2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx2.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx2.Name = "PanelEx2"
        Me.PanelEx2.Size = New System.Drawing.Size(867, 207)
        Me.PanelEx2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx2.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx2.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx2.Style.GradientAngle = 90
        Me.PanelEx2.TabIndex = 48
        Me.PanelEx2.Text = "PanelEx2"
        '
        'Control_Slider_Deal_Progress
        '
        Me.Control_Slider_Deal_Progress.DefaultValue = "0"
        Me.Control_Slider_Deal_Progress.Dock = System.Windows.Forms.DockStyle.Fill
        Control_Slider_Deal_Progress_FieldProperties.DelimitedList = ""
        Control_Slider_Deal_Progress_FieldProperties.IsContact = False
        Control_Slider_Deal_Progress_FieldProperties.IsDeal = True
        Control_Slider_Deal_Progress_FieldProperties.StringType = "Percent"
        Control_Slider_Deal_Progress_FieldProperties.StringValidation = "Percentage"
        Control_Slider_Deal_Progress_FieldProperties.Weight = 0
        Me.Control_Slider_Deal_Progress.FieldProperties = Control_Slider_Deal_Progress_FieldProperties
        Me.Control_Slider_Deal_Progress.Index = 6
        Me.Control_Slider_Deal_Progress.IsColumn = True
        Me.Control_Slider_Deal_Progress.IsContact = False
        Me.Control_Slider_Deal_Progress.IsDeal = True
        Me.Control_Slider_Deal_Progress.Label = ""
        Me.Control_Slider_Deal_Progress.Location = New System.Drawing.Point(237, 0)
        Me.Control_Slider_Deal_Progress.Name = "Control_Slider_Deal_Progress"
        Me.Control_Slider_Deal_Progress.Size = New System.Drawing.Size(630, 207)
        Me.Control_Slider_Deal_Progress.TabIndex = 45
        Me.Control_Slider_Deal_Progress.Type = MinoNix.cls_FieldProperty.TypeOfField.Percent
        Me.Control_Slider_Deal_Progress.Value = 0
        Me.Control_Slider_Deal_Progress.Weight = 0
        '
        'Control_Slider_Deal_Rating
        '
        Me.Control_Slider_Deal_Rating.DefaultValue = "0"
        Me.Control_Slider_Deal_Rating.Dock = System.Windows.Forms.DockStyle.Left
        Control_Slider_Deal_Rating_FieldProperties.DelimitedList = ""
        Control_Slider_Deal_Rating_FieldProperties.IsContact = False
        Control_Slider_Deal_Rating_FieldProperties.IsDeal = True
        Control_Slider_Deal_Rating_FieldProperties.StringType = "Rating"
        Control_Slider_Deal_Rating_FieldProperties.StringValidation = "Integer"
        Control_Slider_Deal_Rating_FieldProperties.Weight = 0
        Me.Control_Slider_Deal_Rating.FieldProperties = Control_Slider_Deal_Rating_FieldProperties
        Me.Control_Slider_Deal_Rating.Index = 5
        Me.Control_Slider_Deal_Rating.IsColumn = True
        Me.Control_Slider_Deal_Rating.IsContact = False
        Me.Control_Slider_Deal_Rating.IsDeal = True
        Me.Control_Slider_Deal_Rating.Label = ""
        Me.Control_Slider_Deal_Rating.Location = New System.Drawing.Point(0, 0)
        Me.Control_Slider_Deal_Rating.Name = "Control_Slider_Deal_Rating"
        Me.Control_Slider_Deal_Rating.Size = New System.Drawing.Size(237, 207)
        Me.Control_Slider_Deal_Rating.TabIndex = 42
        Me.Control_Slider_Deal_Rating.Type = MinoNix.cls_FieldProperty.TypeOfField.Rating
        Me.Control_Slider_Deal_Rating.Value = 0
        Me.Control_Slider_Deal_Rating.Weight = 0
        '
        'tab_Deal_Rating_Progress
        '
        Me.tab_Deal_Rating_Progress.AttachedControl = Me.SuperTabControlPanel7
        Me.tab_Deal_Rating_Progress.GlobalItem = False
        Me.tab_Deal_Rating_Progress.Name = "tab_Deal_Rating_Progress"
        Me.tab_Deal_Rating_Progress.Text = "Rating, Progress, and Probability"
        '
        'SuperTabControlPanel6
        '
        Me.SuperTabControlPanel6.Controls.Add(Me.MultiField59)
        Me.SuperTabControlPanel6.Controls.Add(Me.MultiField56)
        Me.SuperTabControlPanel6.Controls.Add(Me.MultiField43)
        Me.SuperTabControlPanel6.Controls.Add(Me.MultiField42)
        Me.SuperTabControlPanel6.Controls.Add(Me.MultiField41)
        Me.SuperTabControlPanel6.Controls.Add(Me.MultiField40)
        Me.SuperTabControlPanel6.Controls.Add(Me.MultiField39)
        Me.SuperTabControlPanel6.Controls.Add(Me.MultiField38)
        Me.SuperTabControlPanel6.Controls.Add(Me.MultiField45)
        Me.SuperTabControlPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel6.Location = New System.Drawing.Point(207, 0)
        Me.SuperTabControlPanel6.Name = "SuperTabControlPanel6"
        Me.SuperTabControlPanel6.Size = New System.Drawing.Size(876, 511)
        Me.SuperTabControlPanel6.TabIndex = 0
        Me.SuperTabControlPanel6.TabItem = Me.tab_Deal_3
        '
        'MultiField59
        '
        Me.MultiField59.DefaultValue = ""
        Me.MultiField59.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MultiField59.ErrorChecking = True
        MultiField59_FieldProperties.DelimitedList = "'"
        MultiField59_FieldProperties.IsContact = True
        MultiField59_FieldProperties.IsDeal = False
        MultiField59_FieldProperties.StringType = "Blank"
        MultiField59_FieldProperties.StringValidation = ""
        MultiField59_FieldProperties.Weight = 0
        Me.MultiField59.FieldProperties = MultiField59_FieldProperties
        Me.MultiField59.FirstName = ""
        Me.MultiField59.Index = -1
        Me.MultiField59.IsContact = True
        Me.MultiField59.IsDeal = False
        Me.MultiField59.Label = ""
        Me.MultiField59.LabelIsAtTop = False
        Me.MultiField59.LabelVisible = True
        Me.MultiField59.Location = New System.Drawing.Point(0, 184)
        Me.MultiField59.Margin = New System.Windows.Forms.Padding(0)
        Me.MultiField59.Middle = ""
        Me.MultiField59.Name = "MultiField59"
        Me.MultiField59.Salutation = ""
        Me.MultiField59.Size = New System.Drawing.Size(876, 327)
        Me.MultiField59.SplitterPosition = 0.25
        Me.MultiField59.Suffix = ""
        Me.MultiField59.Surname = ""
        Me.MultiField59.TabIndex = 46
        Me.MultiField59.TabStop = False
        Me.MultiField59.Type = MinoNix.cls_FieldProperty.TypeOfField.Blank
        Me.MultiField59.Validation = MinoNix.cls_FieldProperty.ValidationMethod.Text
        Me.MultiField59.Values = "'"
        Me.MultiField59.WidthFirstName = 25
        Me.MultiField59.WidthMiddle = 164
        '
        'MultiField56
        '
        Me.MultiField56.DefaultValue = ""
        Me.MultiField56.Dock = System.Windows.Forms.DockStyle.Top
        Me.MultiField56.ErrorChecking = True
        MultiField56_FieldProperties.DelimitedList = "'"
        MultiField56_FieldProperties.IsContact = False
        MultiField56_FieldProperties.IsDeal = True
        MultiField56_FieldProperties.StringType = "Text"
        MultiField56_FieldProperties.StringValidation = ""
        MultiField56_FieldProperties.Weight = 0
        Me.MultiField56.FieldProperties = MultiField56_FieldProperties
        Me.MultiField56.FirstName = ""
        Me.MultiField56.Index = 219
        Me.MultiField56.IsContact = False
        Me.MultiField56.IsDeal = True
        Me.MultiField56.Label = "PanelEx1"
        Me.MultiField56.LabelIsAtTop = False
        Me.MultiField56.LabelVisible = True
        Me.MultiField56.Location = New System.Drawing.Point(0, 161)
        Me.MultiField56.Margin = New System.Windows.Forms.Padding(0)
        Me.MultiField56.Middle = ""
        Me.MultiField56.Name = "MultiField56"
        Me.MultiField56.Salutation = ""
        Me.MultiField56.Size = New System.Drawing.Size(876, 23)
        Me.MultiField56.SplitterPosition = 0.25
        Me.MultiField56.Suffix = ""
        Me.MultiField56.Surname = ""
        Me.MultiField56.TabIndex = 7
        Me.MultiField56.Type = MinoNix.cls_FieldProperty.TypeOfField.Text
        Me.MultiField56.Validation = MinoNix.cls_FieldProperty.ValidationMethod.Text
        Me.MultiField56.Values = "'"
        Me.MultiField56.WidthFirstName = 25
        Me.MultiField56.WidthMiddle = 223
        '
        'MultiField43
        '
        Me.MultiField43.DefaultValue = ""
        Me.MultiField43.Dock = System.Windows.Forms.DockStyle.Top
        Me.MultiField43.ErrorChecking = True
        MultiField43_FieldProperties.DelimitedList = "'"
        MultiField43_FieldProperties.IsContact = False
        MultiField43_FieldProperties.IsDeal = True
        MultiField43_FieldProperties.StringType = "Text"
        MultiField43_FieldProperties.StringValidation = ""
        MultiField43_FieldProperties.Weight = 0
        Me.MultiField43.FieldProperties = MultiField43_FieldProperties
        Me.MultiField43.FirstName = ""
        Me.MultiField43.Index = 218
        Me.MultiField43.IsContact = False
        Me.MultiField43.IsDeal = True
        Me.MultiField43.Label = "PanelEx1"
        Me.MultiField43.LabelIsAtTop = False
        Me.MultiField43.LabelVisible = True
        Me.MultiField43.Location = New System.Drawing.Point(0, 138)
        Me.MultiField43.Margin = New System.Windows.Forms.Padding(0)
        Me.MultiField43.Middle = ""
        Me.MultiField43.Name = "MultiField43"
        Me.MultiField43.Salutation = ""
        Me.MultiField43.Size = New System.Drawing.Size(876, 23)
        Me.MultiField43.SplitterPosition = 0.25
        Me.MultiField43.Suffix = ""
        Me.MultiField43.Surname = ""
        Me.MultiField43.TabIndex = 6
        Me.MultiField43.Type = MinoNix.cls_FieldProperty.TypeOfField.Text
        Me.MultiField43.Validation = MinoNix.cls_FieldProperty.ValidationMethod.Text
        Me.MultiField43.Values = "'"
        Me.MultiField43.WidthFirstName = 25
        Me.MultiField43.WidthMiddle = 191
        '
        'MultiField42
        '
        Me.MultiField42.DefaultValue = ""
        Me.MultiField42.Dock = System.Windows.Forms.DockStyle.Top
        Me.MultiField42.ErrorChecking = True
        MultiField42_FieldProperties.DelimitedList = "'"
        MultiField42_FieldProperties.IsContact = False
        MultiField42_FieldProperties.IsDeal = True
        MultiField42_FieldProperties.StringType = "Text"
        MultiField42_FieldProperties.StringValidation = ""
        MultiField42_FieldProperties.Weight = 0
        Me.MultiField42.FieldProperties = MultiField42_FieldProperties
        Me.MultiField42.FirstName = ""
        Me.MultiField42.Index = 217
        Me.MultiField42.IsContact = False
        Me.MultiField42.IsDeal = True
        Me.MultiField42.Label = "PanelEx1"
        Me.MultiField42.LabelIsAtTop = False
        Me.MultiField42.LabelVisible = True
        Me.MultiField42.Location = New System.Drawing.Point(0, 115)
        Me.MultiField42.Margin = New System.Windows.Forms.Padding(0)
        Me.MultiField42.Middle = ""
        Me.MultiField42.Name = "MultiField42"
        Me.MultiField42.Salutation = ""
        Me.MultiField42.Size = New System.Drawing.Size(876, 23)
        Me.MultiField42.SplitterPosition = 0.25
        Me.MultiField42.Suffix = ""
        Me.MultiField42.Surname = ""
        Me.MultiField42.TabIndex = 5
        Me.MultiField42.Type = MinoNix.cls_FieldProperty.TypeOfField.Text
        Me.MultiField42.Validation = MinoNix.cls_FieldProperty.ValidationMethod.Text
        Me.MultiField42.Values = "'"
        Me.MultiField42.WidthFirstName = 25
        Me.MultiField42.WidthMiddle = 191
        '
        'MultiField41
        '
        Me.MultiField41.DefaultValue = ""
        Me.MultiField41.Dock = System.Windows.Forms.DockStyle.Top
        Me.MultiField41.ErrorChecking = True
        MultiField41_FieldProperties.DelimitedList = "'"
        MultiField41_FieldProperties.IsContact = False
        MultiField41_FieldProperties.IsDeal = True
        MultiField41_FieldProperties.StringType = "Text"
        MultiField41_FieldProperties.StringValidation = ""
        MultiField41_FieldProperties.Weight = 0
        Me.MultiField41.FieldProperties = MultiField41_FieldProperties
        Me.MultiField41.FirstName = ""
        Me.MultiField41.Index = 216
        Me.MultiField41.IsContact = False
        Me.MultiField41.IsDeal = True
        Me.MultiField41.Label = "PanelEx1"
        Me.MultiField41.LabelIsAtTop = False
        Me.MultiField41.LabelVisible = True
        Me.MultiField41.Location = New System.Drawing.Point(0, 92)
        Me.MultiField41.Margin = New System.Windows.Forms.Padding(0)
        Me.MultiField41.Middle = ""
        Me.MultiField41.Name = "MultiField41"
        Me.MultiField41.Salutation = ""
        Me.MultiField41.Size = New System.Drawing.Size(876, 23)
        Me.MultiField41.SplitterPosition = 0.25
        Me.MultiField41.Suffix = ""
        Me.MultiField41.Surname = ""
        Me.MultiField41.TabIndex = 4
        Me.MultiField41.Type = MinoNix.cls_FieldProperty.TypeOfField.Text
        Me.MultiField41.Validation = MinoNix.cls_FieldProperty.ValidationMethod.Text
        Me.MultiField41.Values = "'"
        Me.MultiField41.WidthFirstName = 25
        Me.MultiField41.WidthMiddle = 191
        '
        'MultiField40
        '
        Me.MultiField40.DefaultValue = ""
        Me.MultiField40.Dock = System.Windows.Forms.DockStyle.Top
        Me.MultiField40.ErrorChecking = True
        MultiField40_FieldProperties.DelimitedList = "'"
        MultiField40_FieldProperties.IsContact = False
        MultiField40_FieldProperties.IsDeal = True
        MultiField40_FieldProperties.StringType = "Text"
        MultiField40_FieldProperties.StringValidation = ""
        MultiField40_FieldProperties.Weight = 0
        Me.MultiField40.FieldProperties = MultiField40_FieldProperties
        Me.MultiField40.FirstName = ""
        Me.MultiField40.Index = 215
        Me.MultiField40.IsContact = False
        Me.MultiField40.IsDeal = True
        Me.MultiField40.Label = "PanelEx1"
        Me.MultiField40.LabelIsAtTop = False
        Me.MultiField40.LabelVisible = True
        Me.MultiField40.Location = New System.Drawing.Point(0, 69)
        Me.MultiField40.Margin = New System.Windows.Forms.Padding(0)
        Me.MultiField40.Middle = ""
        Me.MultiField40.Name = "MultiField40"
        Me.MultiField40.Salutation = ""
        Me.MultiField40.Size = New System.Drawing.Size(876, 23)
        Me.MultiField40.SplitterPosition = 0.25
        Me.MultiField40.Suffix = ""
        Me.MultiField40.Surname = ""
        Me.MultiField40.TabIndex = 3
        Me.MultiField40.Type = MinoNix.cls_FieldProperty.TypeOfField.Text
        Me.MultiField40.Validation = MinoNix.cls_FieldProperty.ValidationMethod.Text
        Me.MultiField40.Values = "'"
        Me.MultiField40.WidthFirstName = 25
        Me.MultiField40.WidthMiddle = 191
        '
        'MultiField39
        '
        Me.MultiField39.DefaultValue = ""
        Me.MultiField39.Dock = System.Windows.Forms.DockStyle.Top
        Me.MultiField39.ErrorChecking = True
        MultiField39_FieldProperties.DelimitedList = "'"
        MultiField39_FieldProperties.IsContact = False
        MultiField39_FieldProperties.IsDeal = True
        MultiField39_FieldProperties.StringType = "Text"
        MultiField39_FieldProperties.StringValidation = ""
        MultiField39_FieldProperties.Weight = 0
        Me.MultiField39.FieldProperties = MultiField39_FieldProperties
        Me.MultiField39.FirstName = ""
        Me.MultiField39.Index = 214
        Me.MultiField39.IsContact = False
        Me.MultiField39.IsDeal = True
        Me.MultiField39.Label = "PanelEx1"
        Me.MultiField39.LabelIsAtTop = False
        Me.MultiField39.LabelVisible = True
        Me.MultiField39.Location = New System.Drawing.Point(0, 46)
        Me.MultiField39.Margin = New System.Windows.Forms.Padding(0)
        Me.MultiField39.Middle = ""
        Me.MultiField39.Name = "MultiField39"
        Me.MultiField39.Salutation = ""
        Me.MultiField39.Size = New System.Drawing.Size(876, 23)
        Me.MultiField39.SplitterPosition = 0.25
        Me.MultiField39.Suffix = ""
        Me.MultiField39.Surname = ""
        Me.MultiField39.TabIndex = 2
        Me.MultiField39.Type = MinoNix.cls_FieldProperty.TypeOfField.Text
        Me.MultiField39.Validation = MinoNix.cls_FieldProperty.ValidationMethod.Text
        Me.MultiField39.Values = "'"
        Me.MultiField39.WidthFirstName = 25
        Me.MultiField39.WidthMiddle = 191
        '
        'MultiField38
        '
        Me.MultiField38.DefaultValue = ""
        Me.MultiField38.Dock = System.Windows.Forms.DockStyle.Top
        Me.MultiField38.ErrorChecking = True
        MultiField38_FieldProperties.DelimitedList = "'"
        MultiField38_FieldProperties.IsContact = False
        MultiField38_FieldProperties.IsDeal = True
        MultiField38_FieldProperties.StringType = "Text"
        MultiField38_FieldProperties.StringValidation = ""
        MultiField38_FieldProperties.Weight = 0
        Me.MultiField38.FieldProperties = MultiField38_FieldProperties
        Me.MultiField38.FirstName = ""
        Me.MultiField38.Index = 213
        Me.MultiField38.IsContact = False
        Me.MultiField38.IsDeal = True
        Me.MultiField38.Label = "PanelEx1"
        Me.MultiField38.LabelIsAtTop = False
        Me.MultiField38.LabelVisible = True
        Me.MultiField38.Location = New System.Drawing.Point(0, 23)
        Me.MultiField38.Margin = New System.Windows.Forms.Padding(0)
        Me.MultiField38.Middle = ""
        Me.MultiField38.Name = "MultiField38"
        Me.MultiField38.Salutation = ""
        Me.MultiField38.Size = New System.Drawing.Size(876, 23)
        Me.MultiField38.SplitterPosition = 0.25
        Me.MultiField38.Suffix = ""
        Me.MultiField38.Surname = ""
        Me.MultiField38.TabIndex = 1
        Me.MultiField38.Type = MinoNix.cls_FieldProperty.TypeOfField.Text
        Me.MultiField38.Validation = MinoNix.cls_FieldProperty.ValidationMethod.Text
        Me.MultiField38.Values = "'"
        Me.MultiField38.WidthFirstName = 25
        Me.MultiField38.WidthMiddle = 191
        '
        'MultiField45
        '
        Me.MultiField45.DefaultValue = ""
        Me.MultiField45.Dock = System.Windows.Forms.DockStyle.Top
        Me.MultiField45.ErrorChecking = True
        MultiField45_FieldProperties.DelimitedList = "'"
        MultiField45_FieldProperties.IsContact = False
        MultiField45_FieldProperties.IsDeal = True
        MultiField45_FieldProperties.StringType = "Text"
        MultiField45_FieldProperties.StringValidation = ""
        MultiField45_FieldProperties.Weight = 0
        Me.MultiField45.FieldProperties = MultiField45_FieldProperties
        Me.MultiField45.FirstName = ""
        Me.MultiField45.Index = 212
        Me.MultiField45.IsContact = False
        Me.MultiField45.IsDeal = True
        Me.MultiField45.Label = "PanelEx1"
        Me.MultiField45.LabelIsAtTop = False
        Me.MultiField45.LabelVisible = True
        Me.MultiField45.Location = New System.Drawing.Point(0, 0)
        Me.MultiField45.Margin = New System.Windows.Forms.Padding(0)
        Me.MultiField45.Middle = ""
        Me.MultiField45.Name = "MultiField45"
        Me.MultiField45.Salutation = ""
        Me.MultiField45.Size = New System.Drawing.Size(876, 23)
        Me.MultiField45.SplitterPosition = 0.25
        Me.MultiField45.Suffix = ""
        Me.MultiField45.Surname = ""
        Me.MultiField45.TabIndex = 0
        Me.MultiField45.Type = MinoNix.cls_FieldProperty.TypeOfField.Text
        Me.MultiField45.Validation = MinoNix.cls_FieldProperty.ValidationMethod.Text
        Me.MultiField45.Values = "'"
        Me.MultiField45.WidthFirstName = 25
        Me.MultiField45.WidthMiddle = 164
        '
        'tab_Deal_3
        '
        Me.tab_Deal_3.AttachedControl = Me.SuperTabControlPanel6
        Me.tab_Deal_3.Category = "Deal"
        Me.tab_Deal_3.GlobalItem = False
        Me.tab_Deal_3.Name = "tab_Deal_3"
        Me.tab_Deal_3.Text = "Sales Environment"
        '
        'SuperTabControlPanel5
        '
        Me.SuperTabControlPanel5.Controls.Add(Me.MultiField58)
        Me.SuperTabControlPanel5.Controls.Add(Me.MultiField53)
        Me.SuperTabControlPanel5.Controls.Add(Me.MultiField52)
        Me.SuperTabControlPanel5.Controls.Add(Me.MultiField51)
        Me.SuperTabControlPanel5.Controls.Add(Me.MultiField50)
        Me.SuperTabControlPanel5.Controls.Add(Me.MultiField49)
        Me.SuperTabControlPanel5.Controls.Add(Me.MultiField48)
        Me.SuperTabControlPanel5.Controls.Add(Me.MultiField47)
        Me.SuperTabControlPanel5.Controls.Add(Me.MultiField46)
        Me.SuperTabControlPanel5.Controls.Add(Me.MultiField37)
        Me.SuperTabControlPanel5.Controls.Add(Me.MultiField12)
        Me.SuperTabControlPanel5.Controls.Add(Me.MultiField13)
        Me.SuperTabControlPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel5.Location = New System.Drawing.Point(207, 0)
        Me.SuperTabControlPanel5.Name = "SuperTabControlPanel5"
        Me.SuperTabControlPanel5.Size = New System.Drawing.Size(876, 511)
        Me.SuperTabControlPanel5.TabIndex = 0
        Me.SuperTabControlPanel5.TabItem = Me.tab_Deal_2
        '
        'MultiField58
        '
        Me.MultiField58.DefaultValue = ""
        Me.MultiField58.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MultiField58.ErrorChecking = True
        MultiField58_FieldProperties.DelimitedList = "'"
        MultiField58_FieldProperties.IsContact = True
        MultiField58_FieldProperties.IsDeal = False
        MultiField58_FieldProperties.StringType = "Blank"
        MultiField58_FieldProperties.StringValidation = ""
        MultiField58_FieldProperties.Weight = 0
        Me.MultiField58.FieldProperties = MultiField58_FieldProperties
        Me.MultiField58.FirstName = ""
        Me.MultiField58.Index = -1
        Me.MultiField58.IsContact = True
        Me.MultiField58.IsDeal = False
        Me.MultiField58.Label = ""
        Me.MultiField58.LabelIsAtTop = False
        Me.MultiField58.LabelVisible = True
        Me.MultiField58.Location = New System.Drawing.Point(0, 253)
        Me.MultiField58.Margin = New System.Windows.Forms.Padding(0)
        Me.MultiField58.Middle = ""
        Me.MultiField58.Name = "MultiField58"
        Me.MultiField58.Salutation = ""
        Me.MultiField58.Size = New System.Drawing.Size(876, 258)
        Me.MultiField58.SplitterPosition = 0.25
        Me.MultiField58.Suffix = ""
        Me.MultiField58.Surname = ""
        Me.MultiField58.TabIndex = 42
        Me.MultiField58.TabStop = False
        Me.MultiField58.Type = MinoNix.cls_FieldProperty.TypeOfField.Blank
        Me.MultiField58.Validation = MinoNix.cls_FieldProperty.ValidationMethod.Text
        Me.MultiField58.Values = "'"
        Me.MultiField58.WidthFirstName = 25
        Me.MultiField58.WidthMiddle = 164
        '
        'MultiField53
        '
        Me.MultiField53.DefaultValue = ""
        Me.MultiField53.Dock = System.Windows.Forms.DockStyle.Top
        Me.MultiField53.ErrorChecking = True
        MultiField53_FieldProperties.DelimitedList = "'"
        MultiField53_FieldProperties.IsContact = False
        MultiField53_FieldProperties.IsDeal = True
        MultiField53_FieldProperties.StringType = "Text"
        MultiField53_FieldProperties.StringValidation = ""
        MultiField53_FieldProperties.Weight = 0
        Me.MultiField53.FieldProperties = MultiField53_FieldProperties
        Me.MultiField53.FirstName = ""
        Me.MultiField53.Index = 211
        Me.MultiField53.IsContact = False
        Me.MultiField53.IsDeal = True
        Me.MultiField53.Label = "PanelEx1"
        Me.MultiField53.LabelIsAtTop = False
        Me.MultiField53.LabelVisible = True
        Me.MultiField53.Location = New System.Drawing.Point(0, 230)
        Me.MultiField53.Margin = New System.Windows.Forms.Padding(0)
        Me.MultiField53.Middle = ""
        Me.MultiField53.Name = "MultiField53"
        Me.MultiField53.Salutation = ""
        Me.MultiField53.Size = New System.Drawing.Size(876, 23)
        Me.MultiField53.SplitterPosition = 0.25
        Me.MultiField53.Suffix = ""
        Me.MultiField53.Surname = ""
        Me.MultiField53.TabIndex = 10
        Me.MultiField53.Type = MinoNix.cls_FieldProperty.TypeOfField.Text
        Me.MultiField53.Validation = MinoNix.cls_FieldProperty.ValidationMethod.Text
        Me.MultiField53.Values = "'"
        Me.MultiField53.WidthFirstName = 25
        Me.MultiField53.WidthMiddle = 164
        '
        'MultiField52
        '
        Me.MultiField52.DefaultValue = ""
        Me.MultiField52.Dock = System.Windows.Forms.DockStyle.Top
        Me.MultiField52.ErrorChecking = True
        MultiField52_FieldProperties.DelimitedList = "'"
        MultiField52_FieldProperties.IsContact = False
        MultiField52_FieldProperties.IsDeal = True
        MultiField52_FieldProperties.StringType = "Text"
        MultiField52_FieldProperties.StringValidation = ""
        MultiField52_FieldProperties.Weight = 0
        Me.MultiField52.FieldProperties = MultiField52_FieldProperties
        Me.MultiField52.FirstName = ""
        Me.MultiField52.Index = 210
        Me.MultiField52.IsContact = False
        Me.MultiField52.IsDeal = True
        Me.MultiField52.Label = "PanelEx1"
        Me.MultiField52.LabelIsAtTop = False
        Me.MultiField52.LabelVisible = True
        Me.MultiField52.Location = New System.Drawing.Point(0, 207)
        Me.MultiField52.Margin = New System.Windows.Forms.Padding(0)
        Me.MultiField52.Middle = ""
        Me.MultiField52.Name = "MultiField52"
        Me.MultiField52.Salutation = ""
        Me.MultiField52.Size = New System.Drawing.Size(876, 23)
        Me.MultiField52.SplitterPosition = 0.25
        Me.MultiField52.Suffix = ""
        Me.MultiField52.Surname = ""
        Me.MultiField52.TabIndex = 9
        Me.MultiField52.Type = MinoNix.cls_FieldProperty.TypeOfField.Text
        Me.MultiField52.Validation = MinoNix.cls_FieldProperty.ValidationMethod.Text
        Me.MultiField52.Values = "'"
        Me.MultiField52.WidthFirstName = 25
        Me.MultiField52.WidthMiddle = 164
        '
        'MultiField51
        '
        Me.MultiField51.DefaultValue = ""
        Me.MultiField51.Dock = System.Windows.Forms.DockStyle.Top
        Me.MultiField51.ErrorChecking = True
        MultiField51_FieldProperties.DelimitedList = "'"
        MultiField51_FieldProperties.IsContact = False
        MultiField51_FieldProperties.IsDeal = True
        MultiField51_FieldProperties.StringType = "Text"
        MultiField51_FieldProperties.StringValidation = ""
        MultiField51_FieldProperties.Weight = 0
        Me.MultiField51.FieldProperties = MultiField51_FieldProperties
        Me.MultiField51.FirstName = ""
        Me.MultiField51.Index = 209
        Me.MultiField51.IsContact = False
        Me.MultiField51.IsDeal = True
        Me.MultiField51.Label = "PanelEx1"
        Me.MultiField51.LabelIsAtTop = False
        Me.MultiField51.LabelVisible = True
        Me.MultiField51.Location = New System.Drawing.Point(0, 184)
        Me.MultiField51.Margin = New System.Windows.Forms.Padding(0)
        Me.MultiField51.Middle = ""
        Me.MultiField51.Name = "MultiField51"
        Me.MultiField51.Salutation = ""
        Me.MultiField51.Size = New System.Drawing.Size(876, 23)
        Me.MultiField51.SplitterPosition = 0.25
        Me.MultiField51.Suffix = ""
        Me.MultiField51.Surname = ""
        Me.MultiField51.TabIndex = 8
        Me.MultiField51.Type = MinoNix.cls_FieldProperty.TypeOfField.Text
        Me.MultiField51.Validation = MinoNix.cls_FieldProperty.ValidationMethod.Text
        Me.MultiField51.Values = "'"
        Me.MultiField51.WidthFirstName = 25
        Me.MultiField51.WidthMiddle = 164
        '
        'MultiField50
        '
        Me.MultiField50.DefaultValue = ""
        Me.MultiField50.Dock = System.Windows.Forms.DockStyle.Top
        Me.MultiField50.ErrorChecking = True
        MultiField50_FieldProperties.DelimitedList = "'"
        MultiField50_FieldProperties.IsContact = False
        MultiField50_FieldProperties.IsDeal = True
        MultiField50_FieldProperties.StringType = "Text"
        MultiField50_FieldProperties.StringValidation = ""
        MultiField50_FieldProperties.Weight = 0
        Me.MultiField50.FieldProperties = MultiField50_FieldProperties
        Me.MultiField50.FirstName = ""
        Me.MultiField50.Index = 208
        Me.MultiField50.IsContact = False
        Me.MultiField50.IsDeal = True
        Me.MultiField50.Label = "PanelEx1"
        Me.MultiField50.LabelIsAtTop = False
        Me.MultiField50.LabelVisible = True
        Me.MultiField50.Location = New System.Drawing.Point(0, 161)
        Me.MultiField50.Margin = New System.Windows.Forms.Padding(0)
        Me.MultiField50.Middle = ""
        Me.MultiField50.Name = "MultiField50"
        Me.MultiField50.Salutation = ""
        Me.MultiField50.Size = New System.Drawing.Size(876, 23)
        Me.MultiField50.SplitterPosition = 0.25
        Me.MultiField50.Suffix = ""
        Me.MultiField50.Surname = ""
        Me.MultiField50.TabIndex = 7
        Me.MultiField50.Type = MinoNix.cls_FieldProperty.TypeOfField.Text
        Me.MultiField50.Validation = MinoNix.cls_FieldProperty.ValidationMethod.Text
        Me.MultiField50.Values = "'"
        Me.MultiField50.WidthFirstName = 25
        Me.MultiField50.WidthMiddle = 164
        '
        'MultiField49
        '
        Me.MultiField49.DefaultValue = ""
        Me.MultiField49.Dock = System.Windows.Forms.DockStyle.Top
        Me.MultiField49.ErrorChecking = True
        MultiField49_FieldProperties.DelimitedList = "'"
        MultiField49_FieldProperties.IsContact = False
        MultiField49_FieldProperties.IsDeal = True
        MultiField49_FieldProperties.StringType = "Text"
        MultiField49_FieldProperties.StringValidation = ""
        MultiField49_FieldProperties.Weight = 0
        Me.MultiField49.FieldProperties = MultiField49_FieldProperties
        Me.MultiField49.FirstName = ""
        Me.MultiField49.Index = 207
        Me.MultiField49.IsContact = False
        Me.MultiField49.IsDeal = True
        Me.MultiField49.Label = "PanelEx1"
        Me.MultiField49.LabelIsAtTop = False
        Me.MultiField49.LabelVisible = True
        Me.MultiField49.Location = New System.Drawing.Point(0, 138)
        Me.MultiField49.Margin = New System.Windows.Forms.Padding(0)
        Me.MultiField49.Middle = ""
        Me.MultiField49.Name = "MultiField49"
        Me.MultiField49.Salutation = ""
        Me.MultiField49.Size = New System.Drawing.Size(876, 23)
        Me.MultiField49.SplitterPosition = 0.25
        Me.MultiField49.Suffix = ""
        Me.MultiField49.Surname = ""
        Me.MultiField49.TabIndex = 6
        Me.MultiField49.Type = MinoNix.cls_FieldProperty.TypeOfField.Text
        Me.MultiField49.Validation = MinoNix.cls_FieldProperty.ValidationMethod.Text
        Me.MultiField49.Values = "'"
        Me.MultiField49.WidthFirstName = 25
        Me.MultiField49.WidthMiddle = 164
        '
        'MultiField48
        '
        Me.MultiField48.DefaultValue = ""
        Me.MultiField48.Dock = System.Windows.Forms.DockStyle.Top
        Me.MultiField48.ErrorChecking = True
        MultiField48_FieldProperties.DelimitedList = "'"
        MultiField48_FieldProperties.IsContact = False
        MultiField48_FieldProperties.IsDeal = True
        MultiField48_FieldProperties.StringType = "Text"
        MultiField48_FieldProperties.StringValidation = ""
        MultiField48_FieldProperties.Weight = 0
        Me.MultiField48.FieldProperties = MultiField48_FieldProperties
        Me.MultiField48.FirstName = ""
        Me.MultiField48.Index = 206
        Me.MultiField48.IsContact = False
        Me.MultiField48.IsDeal = True
        Me.MultiField48.Label = "PanelEx1"
        Me.MultiField48.LabelIsAtTop = False
        Me.MultiField48.LabelVisible = True
        Me.MultiField48.Location = New System.Drawing.Point(0, 115)
        Me.MultiField48.Margin = New System.Windows.Forms.Padding(0)
        Me.MultiField48.Middle = ""
        Me.MultiField48.Name = "MultiField48"
        Me.MultiField48.Salutation = ""
        Me.MultiField48.Size = New System.Drawing.Size(876, 23)
        Me.MultiField48.SplitterPosition = 0.25
        Me.MultiField48.Suffix = ""
        Me.MultiField48.Surname = ""
        Me.MultiField48.TabIndex = 5
        Me.MultiField48.Type = MinoNix.cls_FieldProperty.TypeOfField.Text
        Me.MultiField48.Validation = MinoNix.cls_FieldProperty.ValidationMethod.Text
        Me.MultiField48.Values = "'"
        Me.MultiField48.WidthFirstName = 25
        Me.MultiField48.WidthMiddle = 164
        '
        'MultiField47
        '
        Me.MultiField47.DefaultValue = ""
        Me.MultiField47.Dock = System.Windows.Forms.DockStyle.Top
        Me.MultiField47.ErrorChecking = True
        MultiField47_FieldProperties.DelimitedList = "'"
        MultiField47_FieldProperties.IsContact = False
        MultiField47_FieldProperties.IsDeal = True
        MultiField47_FieldProperties.StringType = "Text"
        MultiField47_FieldProperties.StringValidation = ""
        MultiField47_FieldProperties.Weight = 0
        Me.MultiField47.FieldProperties = MultiField47_FieldProperties
        Me.MultiField47.FirstName = ""
        Me.MultiField47.Index = 205
        Me.MultiField47.IsContact = False
        Me.MultiField47.IsDeal = True
        Me.MultiField47.Label = "PanelEx1"
        Me.MultiField47.LabelIsAtTop = False
        Me.MultiField47.LabelVisible = True
        Me.MultiField47.Location = New System.Drawing.Point(0, 92)
        Me.MultiField47.Margin = New System.Windows.Forms.Padding(0)
        Me.MultiField47.Middle = ""
        Me.MultiField47.Name = "MultiField47"
        Me.MultiField47.Salutation = ""
        Me.MultiField47.Size = New System.Drawing.Size(876, 23)
        Me.MultiField47.SplitterPosition = 0.25
        Me.MultiField47.Suffix = ""
        Me.MultiField47.Surname = ""
        Me.MultiField47.TabIndex = 4
        Me.MultiField47.Type = MinoNix.cls_FieldProperty.TypeOfField.Text
        Me.MultiField47.Validation = MinoNix.cls_FieldProperty.ValidationMethod.Text
        Me.MultiField47.Values = "'"
        Me.MultiField47.WidthFirstName = 25
        Me.MultiField47.WidthMiddle = 164
        '
        'MultiField46
        '
        Me.MultiField46.DefaultValue = ""
        Me.MultiField46.Dock = System.Windows.Forms.DockStyle.Top
        Me.MultiField46.ErrorChecking = True
        MultiField46_FieldProperties.DelimitedList = "'"
        MultiField46_FieldProperties.IsContact = False
        MultiField46_FieldProperties.IsDeal = True
        MultiField46_FieldProperties.StringType = "Text"
        MultiField46_FieldProperties.StringValidation = ""
        MultiField46_FieldProperties.Weight = 0
        Me.MultiField46.FieldProperties = MultiField46_FieldProperties
        Me.MultiField46.FirstName = ""
        Me.MultiField46.Index = 204
        Me.MultiField46.IsContact = False
        Me.MultiField46.IsDeal = True
        Me.MultiField46.Label = "PanelEx1"
        Me.MultiField46.LabelIsAtTop = False
        Me.MultiField46.LabelVisible = True
        Me.MultiField46.Location = New System.Drawing.Point(0, 69)
        Me.MultiField46.Margin = New System.Windows.Forms.Padding(0)
        Me.MultiField46.Middle = ""
        Me.MultiField46.Name = "MultiField46"
        Me.MultiField46.Salutation = ""
        Me.MultiField46.Size = New System.Drawing.Size(876, 23)
        Me.MultiField46.SplitterPosition = 0.25
        Me.MultiField46.Suffix = ""
        Me.MultiField46.Surname = ""
        Me.MultiField46.TabIndex = 3
        Me.MultiField46.Type = MinoNix.cls_FieldProperty.TypeOfField.Text
        Me.MultiField46.Validation = MinoNix.cls_FieldProperty.ValidationMethod.Text
        Me.MultiField46.Values = "'"
        Me.MultiField46.WidthFirstName = 25
        Me.MultiField46.WidthMiddle = 164
        '
        'MultiField37
        '
        Me.MultiField37.DefaultValue = ""
        Me.MultiField37.Dock = System.Windows.Forms.DockStyle.Top
        Me.MultiField37.ErrorChecking = True
        MultiField37_FieldProperties.DelimitedList = "'"
        MultiField37_FieldProperties.IsContact = False
        MultiField37_FieldProperties.IsDeal = True
        MultiField37_FieldProperties.StringType = "Text"
        MultiField37_FieldProperties.StringValidation = ""
        MultiField37_FieldProperties.Weight = 0
        Me.MultiField37.FieldProperties = MultiField37_FieldProperties
        Me.MultiField37.FirstName = ""
        Me.MultiField37.Index = 203
        Me.MultiField37.IsContact = False
        Me.MultiField37.IsDeal = True
        Me.MultiField37.Label = "PanelEx1"
        Me.MultiField37.LabelIsAtTop = False
        Me.MultiField37.LabelVisible = True
        Me.MultiField37.Location = New System.Drawing.Point(0, 46)
        Me.MultiField37.Margin = New System.Windows.Forms.Padding(0)
        Me.MultiField37.Middle = ""
        Me.MultiField37.Name = "MultiField37"
        Me.MultiField37.Salutation = ""
        Me.MultiField37.Size = New System.Drawing.Size(876, 23)
        Me.MultiField37.SplitterPosition = 0.25
        Me.MultiField37.Suffix = ""
        Me.MultiField37.Surname = ""
        Me.MultiField37.TabIndex = 2
        Me.MultiField37.Type = MinoNix.cls_FieldProperty.TypeOfField.Text
        Me.MultiField37.Validation = MinoNix.cls_FieldProperty.ValidationMethod.Text
        Me.MultiField37.Values = "'"
        Me.MultiField37.WidthFirstName = 25
        Me.MultiField37.WidthMiddle = 164
        '
        'MultiField12
        '
        Me.MultiField12.DefaultValue = ""
        Me.MultiField12.Dock = System.Windows.Forms.DockStyle.Top
        Me.MultiField12.ErrorChecking = True
        MultiField12_FieldProperties.DelimitedList = "'"
        MultiField12_FieldProperties.IsContact = False
        MultiField12_FieldProperties.IsDeal = True
        MultiField12_FieldProperties.StringType = "Text"
        MultiField12_FieldProperties.StringValidation = ""
        MultiField12_FieldProperties.Weight = 0
        Me.MultiField12.FieldProperties = MultiField12_FieldProperties
        Me.MultiField12.FirstName = ""
        Me.MultiField12.Index = 202
        Me.MultiField12.IsContact = False
        Me.MultiField12.IsDeal = True
        Me.MultiField12.Label = "PanelEx1"
        Me.MultiField12.LabelIsAtTop = False
        Me.MultiField12.LabelVisible = True
        Me.MultiField12.Location = New System.Drawing.Point(0, 23)
        Me.MultiField12.Margin = New System.Windows.Forms.Padding(0)
        Me.MultiField12.Middle = ""
        Me.MultiField12.Name = "MultiField12"
        Me.MultiField12.Salutation = ""
        Me.MultiField12.Size = New System.Drawing.Size(876, 23)
        Me.MultiField12.SplitterPosition = 0.25
        Me.MultiField12.Suffix = ""
        Me.MultiField12.Surname = ""
        Me.MultiField12.TabIndex = 1
        Me.MultiField12.Type = MinoNix.cls_FieldProperty.TypeOfField.Text
        Me.MultiField12.Validation = MinoNix.cls_FieldProperty.ValidationMethod.Text
        Me.MultiField12.Values = "'"
        Me.MultiField12.WidthFirstName = 25
        Me.MultiField12.WidthMiddle = 164
        '
        'MultiField13
        '
        Me.MultiField13.DefaultValue = ""
        Me.MultiField13.Dock = System.Windows.Forms.DockStyle.Top
        Me.MultiField13.ErrorChecking = True
        MultiField13_FieldProperties.DelimitedList = "'"
        MultiField13_FieldProperties.IsContact = False
        MultiField13_FieldProperties.IsDeal = True
        MultiField13_FieldProperties.StringType = "Text"
        MultiField13_FieldProperties.StringValidation = ""
        MultiField13_FieldProperties.Weight = 0
        Me.MultiField13.FieldProperties = MultiField13_FieldProperties
        Me.MultiField13.FirstName = ""
        Me.MultiField13.Index = 201
        Me.MultiField13.IsContact = False
        Me.MultiField13.IsDeal = True
        Me.MultiField13.Label = "PanelEx1"
        Me.MultiField13.LabelIsAtTop = False
        Me.MultiField13.LabelVisible = True
        Me.MultiField13.Location = New System.Drawing.Point(0, 0)
        Me.MultiField13.Margin = New System.Windows.Forms.Padding(0)
        Me.MultiField13.Middle = ""
        Me.MultiField13.Name = "MultiField13"
        Me.MultiField13.Salutation = ""
        Me.MultiField13.Size = New System.Drawing.Size(876, 23)
        Me.MultiField13.SplitterPosition = 0.25
        Me.MultiField13.Suffix = ""
        Me.MultiField13.Surname = ""
        Me.MultiField13.TabIndex = 0
        Me.MultiField13.Type = MinoNix.cls_FieldProperty.TypeOfField.Text
        Me.MultiField13.Validation = MinoNix.cls_FieldProperty.ValidationMethod.Text
        Me.MultiField13.Values = "'"
        Me.MultiField13.WidthFirstName = 25
        Me.MultiField13.WidthMiddle = 164
        '
        'tab_Deal_2
        '
        Me.tab_Deal_2.AttachedControl = Me.SuperTabControlPanel5
        Me.tab_Deal_2.Category = "Deal"
        Me.tab_Deal_2.GlobalItem = False
        Me.tab_Deal_2.Name = "tab_Deal_2"
        Me.tab_Deal_2.Text = "Product && Market"
        '
        'SuperTabControlPanel4
        '
        Me.SuperTabControlPanel4.Controls.Add(Me.MultiField57)
        Me.SuperTabControlPanel4.Controls.Add(Me.MultiField11)
        Me.SuperTabControlPanel4.Controls.Add(Me.MultiField10)
        Me.SuperTabControlPanel4.Controls.Add(Me.MultiField9)
        Me.SuperTabControlPanel4.Controls.Add(Me.MultiField8)
        Me.SuperTabControlPanel4.Controls.Add(Me.MultiField7)
        Me.SuperTabControlPanel4.Controls.Add(Me.MultiField6)
        Me.SuperTabControlPanel4.Controls.Add(Me.MultiField5)
        Me.SuperTabControlPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel4.Location = New System.Drawing.Point(207, 0)
        Me.SuperTabControlPanel4.Name = "SuperTabControlPanel4"
        Me.SuperTabControlPanel4.Size = New System.Drawing.Size(876, 511)
        Me.SuperTabControlPanel4.TabIndex = 0
        Me.SuperTabControlPanel4.TabItem = Me.tab_Deal_1
        '
        'MultiField57
        '
        Me.MultiField57.DefaultValue = ""
        Me.MultiField57.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MultiField57.ErrorChecking = True
        MultiField57_FieldProperties.DelimitedList = "'"
        MultiField57_FieldProperties.IsContact = True
        MultiField57_FieldProperties.IsDeal = False
        MultiField57_FieldProperties.StringType = "Blank"
        MultiField57_FieldProperties.StringValidation = ""
        MultiField57_FieldProperties.Weight = 0
        Me.MultiField57.FieldProperties = MultiField57_FieldProperties
        Me.MultiField57.FirstName = ""
        Me.MultiField57.Index = -1
        Me.MultiField57.IsContact = True
        Me.MultiField57.IsDeal = False
        Me.MultiField57.Label = ""
        Me.MultiField57.LabelIsAtTop = False
        Me.MultiField57.LabelVisible = True
        Me.MultiField57.Location = New System.Drawing.Point(0, 161)
        Me.MultiField57.Margin = New System.Windows.Forms.Padding(0)
        Me.MultiField57.Middle = ""
        Me.MultiField57.Name = "MultiField57"
        Me.MultiField57.Salutation = ""
        Me.MultiField57.Size = New System.Drawing.Size(876, 350)
        Me.MultiField57.SplitterPosition = 0.25
        Me.MultiField57.Suffix = ""
        Me.MultiField57.Surname = ""
        Me.MultiField57.TabIndex = 21
        Me.MultiField57.TabStop = False
        Me.MultiField57.Type = MinoNix.cls_FieldProperty.TypeOfField.Blank
        Me.MultiField57.Validation = MinoNix.cls_FieldProperty.ValidationMethod.Text
        Me.MultiField57.Values = "'"
        Me.MultiField57.WidthFirstName = 25
        Me.MultiField57.WidthMiddle = 141
        '
        'MultiField11
        '
        Me.MultiField11.DefaultValue = ""
        Me.MultiField11.Dock = System.Windows.Forms.DockStyle.Top
        Me.MultiField11.ErrorChecking = True
        MultiField11_FieldProperties.DelimitedList = "'"
        MultiField11_FieldProperties.IsContact = False
        MultiField11_FieldProperties.IsDeal = True
        MultiField11_FieldProperties.StringType = "Text"
        MultiField11_FieldProperties.StringValidation = ""
        MultiField11_FieldProperties.Weight = 0
        Me.MultiField11.FieldProperties = MultiField11_FieldProperties
        Me.MultiField11.FirstName = ""
        Me.MultiField11.Index = 101
        Me.MultiField11.IsContact = False
        Me.MultiField11.IsDeal = True
        Me.MultiField11.Label = "PanelEx1"
        Me.MultiField11.LabelIsAtTop = False
        Me.MultiField11.LabelVisible = True
        Me.MultiField11.Location = New System.Drawing.Point(0, 138)
        Me.MultiField11.Margin = New System.Windows.Forms.Padding(0)
        Me.MultiField11.Middle = ""
        Me.MultiField11.Name = "MultiField11"
        Me.MultiField11.Salutation = ""
        Me.MultiField11.Size = New System.Drawing.Size(876, 23)
        Me.MultiField11.SplitterPosition = 0.25
        Me.MultiField11.Suffix = ""
        Me.MultiField11.Surname = ""
        Me.MultiField11.TabIndex = 6
        Me.MultiField11.Type = MinoNix.cls_FieldProperty.TypeOfField.Text
        Me.MultiField11.Validation = MinoNix.cls_FieldProperty.ValidationMethod.Text
        Me.MultiField11.Values = "'"
        Me.MultiField11.WidthFirstName = 25
        Me.MultiField11.WidthMiddle = 141
        '
        'MultiField10
        '
        Me.MultiField10.DefaultValue = ""
        Me.MultiField10.Dock = System.Windows.Forms.DockStyle.Top
        Me.MultiField10.ErrorChecking = True
        MultiField10_FieldProperties.DelimitedList = "'"
        MultiField10_FieldProperties.IsContact = False
        MultiField10_FieldProperties.IsDeal = True
        MultiField10_FieldProperties.StringType = "Text"
        MultiField10_FieldProperties.StringValidation = ""
        MultiField10_FieldProperties.Weight = 0
        Me.MultiField10.FieldProperties = MultiField10_FieldProperties
        Me.MultiField10.FirstName = ""
        Me.MultiField10.Index = 4
        Me.MultiField10.IsContact = False
        Me.MultiField10.IsDeal = True
        Me.MultiField10.Label = "PanelEx1"
        Me.MultiField10.LabelIsAtTop = False
        Me.MultiField10.LabelVisible = True
        Me.MultiField10.Location = New System.Drawing.Point(0, 115)
        Me.MultiField10.Margin = New System.Windows.Forms.Padding(0)
        Me.MultiField10.Middle = ""
        Me.MultiField10.Name = "MultiField10"
        Me.MultiField10.Salutation = ""
        Me.MultiField10.Size = New System.Drawing.Size(876, 23)
        Me.MultiField10.SplitterPosition = 0.25
        Me.MultiField10.Suffix = ""
        Me.MultiField10.Surname = ""
        Me.MultiField10.TabIndex = 5
        Me.MultiField10.Type = MinoNix.cls_FieldProperty.TypeOfField.Text
        Me.MultiField10.Validation = MinoNix.cls_FieldProperty.ValidationMethod.Text
        Me.MultiField10.Values = "'"
        Me.MultiField10.WidthFirstName = 25
        Me.MultiField10.WidthMiddle = 141
        '
        'MultiField9
        '
        Me.MultiField9.DefaultValue = ""
        Me.MultiField9.Dock = System.Windows.Forms.DockStyle.Top
        Me.MultiField9.ErrorChecking = True
        MultiField9_FieldProperties.DelimitedList = "'"
        MultiField9_FieldProperties.IsContact = False
        MultiField9_FieldProperties.IsDeal = True
        MultiField9_FieldProperties.StringType = "Text"
        MultiField9_FieldProperties.StringValidation = ""
        MultiField9_FieldProperties.Weight = 0
        Me.MultiField9.FieldProperties = MultiField9_FieldProperties
        Me.MultiField9.FirstName = ""
        Me.MultiField9.Index = 107
        Me.MultiField9.IsContact = False
        Me.MultiField9.IsDeal = True
        Me.MultiField9.Label = "PanelEx1"
        Me.MultiField9.LabelIsAtTop = False
        Me.MultiField9.LabelVisible = True
        Me.MultiField9.Location = New System.Drawing.Point(0, 92)
        Me.MultiField9.Margin = New System.Windows.Forms.Padding(0)
        Me.MultiField9.Middle = ""
        Me.MultiField9.Name = "MultiField9"
        Me.MultiField9.Salutation = ""
        Me.MultiField9.Size = New System.Drawing.Size(876, 23)
        Me.MultiField9.SplitterPosition = 0.25
        Me.MultiField9.Suffix = ""
        Me.MultiField9.Surname = ""
        Me.MultiField9.TabIndex = 4
        Me.MultiField9.Type = MinoNix.cls_FieldProperty.TypeOfField.Text
        Me.MultiField9.Validation = MinoNix.cls_FieldProperty.ValidationMethod.Text
        Me.MultiField9.Values = "'"
        Me.MultiField9.WidthFirstName = 25
        Me.MultiField9.WidthMiddle = 141
        '
        'MultiField8
        '
        Me.MultiField8.DefaultValue = ""
        Me.MultiField8.Dock = System.Windows.Forms.DockStyle.Top
        Me.MultiField8.ErrorChecking = True
        MultiField8_FieldProperties.DelimitedList = "'"
        MultiField8_FieldProperties.IsContact = False
        MultiField8_FieldProperties.IsDeal = True
        MultiField8_FieldProperties.StringType = "Text"
        MultiField8_FieldProperties.StringValidation = ""
        MultiField8_FieldProperties.Weight = 0
        Me.MultiField8.FieldProperties = MultiField8_FieldProperties
        Me.MultiField8.FirstName = ""
        Me.MultiField8.Index = 105
        Me.MultiField8.IsContact = False
        Me.MultiField8.IsDeal = True
        Me.MultiField8.Label = "PanelEx1"
        Me.MultiField8.LabelIsAtTop = False
        Me.MultiField8.LabelVisible = True
        Me.MultiField8.Location = New System.Drawing.Point(0, 69)
        Me.MultiField8.Margin = New System.Windows.Forms.Padding(0)
        Me.MultiField8.Middle = ""
        Me.MultiField8.Name = "MultiField8"
        Me.MultiField8.Salutation = ""
        Me.MultiField8.Size = New System.Drawing.Size(876, 23)
        Me.MultiField8.SplitterPosition = 0.25
        Me.MultiField8.Suffix = ""
        Me.MultiField8.Surname = ""
        Me.MultiField8.TabIndex = 3
        Me.MultiField8.Type = MinoNix.cls_FieldProperty.TypeOfField.Text
        Me.MultiField8.Validation = MinoNix.cls_FieldProperty.ValidationMethod.Text
        Me.MultiField8.Values = "'"
        Me.MultiField8.WidthFirstName = 25
        Me.MultiField8.WidthMiddle = 141
        '
        'MultiField7
        '
        Me.MultiField7.DefaultValue = ""
        Me.MultiField7.Dock = System.Windows.Forms.DockStyle.Top
        Me.MultiField7.ErrorChecking = True
        MultiField7_FieldProperties.DelimitedList = "'"
        MultiField7_FieldProperties.IsContact = False
        MultiField7_FieldProperties.IsDeal = True
        MultiField7_FieldProperties.StringType = "Text"
        MultiField7_FieldProperties.StringValidation = ""
        MultiField7_FieldProperties.Weight = 0
        Me.MultiField7.FieldProperties = MultiField7_FieldProperties
        Me.MultiField7.FirstName = ""
        Me.MultiField7.Index = 106
        Me.MultiField7.IsContact = False
        Me.MultiField7.IsDeal = True
        Me.MultiField7.Label = "PanelEx1"
        Me.MultiField7.LabelIsAtTop = False
        Me.MultiField7.LabelVisible = True
        Me.MultiField7.Location = New System.Drawing.Point(0, 46)
        Me.MultiField7.Margin = New System.Windows.Forms.Padding(0)
        Me.MultiField7.Middle = ""
        Me.MultiField7.Name = "MultiField7"
        Me.MultiField7.Salutation = ""
        Me.MultiField7.Size = New System.Drawing.Size(876, 23)
        Me.MultiField7.SplitterPosition = 0.25
        Me.MultiField7.Suffix = ""
        Me.MultiField7.Surname = ""
        Me.MultiField7.TabIndex = 2
        Me.MultiField7.Type = MinoNix.cls_FieldProperty.TypeOfField.Text
        Me.MultiField7.Validation = MinoNix.cls_FieldProperty.ValidationMethod.Text
        Me.MultiField7.Values = "'"
        Me.MultiField7.WidthFirstName = 25
        Me.MultiField7.WidthMiddle = 141
        '
        'MultiField6
        '
        Me.MultiField6.DefaultValue = ""
        Me.MultiField6.Dock = System.Windows.Forms.DockStyle.Top
        Me.MultiField6.ErrorChecking = True
        MultiField6_FieldProperties.DelimitedList = "'"
        MultiField6_FieldProperties.IsContact = False
        MultiField6_FieldProperties.IsDeal = True
        MultiField6_FieldProperties.StringType = "Text"
        MultiField6_FieldProperties.StringValidation = ""
        MultiField6_FieldProperties.Weight = 0
        Me.MultiField6.FieldProperties = MultiField6_FieldProperties
        Me.MultiField6.FirstName = ""
        Me.MultiField6.Index = 103
        Me.MultiField6.IsContact = False
        Me.MultiField6.IsDeal = True
        Me.MultiField6.Label = "PanelEx1"
        Me.MultiField6.LabelIsAtTop = False
        Me.MultiField6.LabelVisible = True
        Me.MultiField6.Location = New System.Drawing.Point(0, 23)
        Me.MultiField6.Margin = New System.Windows.Forms.Padding(0)
        Me.MultiField6.Middle = ""
        Me.MultiField6.Name = "MultiField6"
        Me.MultiField6.Salutation = ""
        Me.MultiField6.Size = New System.Drawing.Size(876, 23)
        Me.MultiField6.SplitterPosition = 0.25
        Me.MultiField6.Suffix = ""
        Me.MultiField6.Surname = ""
        Me.MultiField6.TabIndex = 1
        Me.MultiField6.Type = MinoNix.cls_FieldProperty.TypeOfField.Text
        Me.MultiField6.Validation = MinoNix.cls_FieldProperty.ValidationMethod.Text
        Me.MultiField6.Values = "'"
        Me.MultiField6.WidthFirstName = 25
        Me.MultiField6.WidthMiddle = 141
        '
        'MultiField5
        '
        Me.MultiField5.DefaultValue = ""
        Me.MultiField5.Dock = System.Windows.Forms.DockStyle.Top
        Me.MultiField5.ErrorChecking = True
        MultiField5_FieldProperties.DelimitedList = "'"
        MultiField5_FieldProperties.IsContact = False
        MultiField5_FieldProperties.IsDeal = True
        MultiField5_FieldProperties.StringType = "Text"
        MultiField5_FieldProperties.StringValidation = ""
        MultiField5_FieldProperties.Weight = 0
        Me.MultiField5.FieldProperties = MultiField5_FieldProperties
        Me.MultiField5.FirstName = ""
        Me.MultiField5.Index = 1
        Me.MultiField5.IsContact = False
        Me.MultiField5.IsDeal = True
        Me.MultiField5.Label = "PanelEx1"
        Me.MultiField5.LabelIsAtTop = False
        Me.MultiField5.LabelVisible = True
        Me.MultiField5.Location = New System.Drawing.Point(0, 0)
        Me.MultiField5.Margin = New System.Windows.Forms.Padding(0)
        Me.MultiField5.Middle = ""
        Me.MultiField5.Name = "MultiField5"
        Me.MultiField5.Salutation = ""
        Me.MultiField5.Size = New System.Drawing.Size(876, 23)
        Me.MultiField5.SplitterPosition = 0.25
        Me.MultiField5.Suffix = ""
        Me.MultiField5.Surname = ""
        Me.MultiField5.TabIndex = 0
        Me.MultiField5.Type = MinoNix.cls_FieldProperty.TypeOfField.Text
        Me.MultiField5.Validation = MinoNix.cls_FieldProperty.ValidationMethod.Text
        Me.MultiField5.Values = "'"
        Me.MultiField5.WidthFirstName = 25
        Me.MultiField5.WidthMiddle = 141
        '
        'tab_Deal_1
        '
        Me.tab_Deal_1.AttachedControl = Me.SuperTabControlPanel4
        Me.tab_Deal_1.BeginGroup = True
        Me.tab_Deal_1.Category = "Deal"
        Me.tab_Deal_1.GlobalItem = False
        Me.tab_Deal_1.Name = "tab_Deal_1"
        Me.tab_Deal_1.Text = "Deal Profile"
        '
        'SuperTabControlPanel10
        '
        Me.SuperTabControlPanel10.Controls.Add(Me.MultiField_Keywords_Contact)
        Me.SuperTabControlPanel10.Controls.Add(Me.MultiField62)
        Me.SuperTabControlPanel10.Controls.Add(Me.MultiField63)
        Me.SuperTabControlPanel10.Controls.Add(Me.MultiField64)
        Me.SuperTabControlPanel10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel10.Location = New System.Drawing.Point(207, 0)
        Me.SuperTabControlPanel10.Name = "SuperTabControlPanel10"
        Me.SuperTabControlPanel10.Size = New System.Drawing.Size(876, 511)
        Me.SuperTabControlPanel10.TabIndex = 0
        Me.SuperTabControlPanel10.TabItem = Me.tab_Contact_KeyWords_Journal
        '
        'MultiField_Keywords_Contact
        '
        Me.MultiField_Keywords_Contact.DefaultValue = ""
        Me.MultiField_Keywords_Contact.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MultiField_Keywords_Contact.ErrorChecking = True
        MultiField_Keywords_Contact_FieldProperties.DelimitedList = ""
        MultiField_Keywords_Contact_FieldProperties.IsContact = True
        MultiField_Keywords_Contact_FieldProperties.IsDeal = False
        MultiField_Keywords_Contact_FieldProperties.StringType = "Checklist"
        MultiField_Keywords_Contact_FieldProperties.StringValidation = "Text"
        MultiField_Keywords_Contact_FieldProperties.Weight = 0
        Me.MultiField_Keywords_Contact.FieldProperties = MultiField_Keywords_Contact_FieldProperties
        Me.MultiField_Keywords_Contact.FirstName = ""
        Me.MultiField_Keywords_Contact.Index = 133
        Me.MultiField_Keywords_Contact.IsContact = True
        Me.MultiField_Keywords_Contact.IsDeal = False
        Me.MultiField_Keywords_Contact.Label = "Keywords"
        Me.MultiField_Keywords_Contact.LabelIsAtTop = False
        Me.MultiField_Keywords_Contact.LabelVisible = True
        Me.MultiField_Keywords_Contact.Location = New System.Drawing.Point(0, 0)
        Me.MultiField_Keywords_Contact.Margin = New System.Windows.Forms.Padding(0)
        Me.MultiField_Keywords_Contact.Middle = ""
        Me.MultiField_Keywords_Contact.Name = "MultiField_Keywords_Contact"
        Me.MultiField_Keywords_Contact.Salutation = ""
        Me.MultiField_Keywords_Contact.Size = New System.Drawing.Size(876, 281)
        Me.MultiField_Keywords_Contact.SplitterPosition = 0.25
        Me.MultiField_Keywords_Contact.Suffix = ""
        Me.MultiField_Keywords_Contact.Surname = ""
        Me.MultiField_Keywords_Contact.TabIndex = 0
        Me.MultiField_Keywords_Contact.Type = MinoNix.cls_FieldProperty.TypeOfField.Check_List
        Me.MultiField_Keywords_Contact.Validation = MinoNix.cls_FieldProperty.ValidationMethod.Blank
        Me.MultiField_Keywords_Contact.Values = ""
        Me.MultiField_Keywords_Contact.WidthFirstName = 25
        Me.MultiField_Keywords_Contact.WidthMiddle = 26
        '
        'MultiField62
        '
        Me.MultiField62.DefaultValue = ""
        Me.MultiField62.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.MultiField62.ErrorChecking = True
        MultiField62_FieldProperties.DelimitedList = ""
        MultiField62_FieldProperties.IsContact = True
        MultiField62_FieldProperties.IsDeal = False
        MultiField62_FieldProperties.StringType = "Text Area"
        MultiField62_FieldProperties.StringValidation = "Text"
        MultiField62_FieldProperties.Weight = 0
        Me.MultiField62.FieldProperties = MultiField62_FieldProperties
        Me.MultiField62.FirstName = ""
        Me.MultiField62.Index = 114
        Me.MultiField62.IsContact = True
        Me.MultiField62.IsDeal = False
        Me.MultiField62.Label = "Journal"
        Me.MultiField62.LabelIsAtTop = False
        Me.MultiField62.LabelVisible = True
        Me.MultiField62.Location = New System.Drawing.Point(0, 281)
        Me.MultiField62.Margin = New System.Windows.Forms.Padding(0)
        Me.MultiField62.Middle = ""
        Me.MultiField62.Name = "MultiField62"
        Me.MultiField62.Salutation = ""
        Me.MultiField62.Size = New System.Drawing.Size(876, 78)
        Me.MultiField62.SplitterPosition = 0.25
        Me.MultiField62.Suffix = ""
        Me.MultiField62.Surname = ""
        Me.MultiField62.TabIndex = 3
        Me.MultiField62.Type = MinoNix.cls_FieldProperty.TypeOfField.Text_Area
        Me.MultiField62.Validation = MinoNix.cls_FieldProperty.ValidationMethod.Blank
        Me.MultiField62.Values = ""
        Me.MultiField62.WidthFirstName = 25
        Me.MultiField62.WidthMiddle = 26
        '
        'MultiField63
        '
        Me.MultiField63.DefaultValue = ""
        Me.MultiField63.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.MultiField63.ErrorChecking = True
        MultiField63_FieldProperties.DelimitedList = ""
        MultiField63_FieldProperties.IsContact = True
        MultiField63_FieldProperties.IsDeal = False
        MultiField63_FieldProperties.StringType = "Text Area"
        MultiField63_FieldProperties.StringValidation = "Text"
        MultiField63_FieldProperties.Weight = 0
        Me.MultiField63.FieldProperties = MultiField63_FieldProperties
        Me.MultiField63.FirstName = ""
        Me.MultiField63.Index = 130
        Me.MultiField63.IsContact = True
        Me.MultiField63.IsDeal = False
        Me.MultiField63.Label = "Journal"
        Me.MultiField63.LabelIsAtTop = False
        Me.MultiField63.LabelVisible = True
        Me.MultiField63.Location = New System.Drawing.Point(0, 359)
        Me.MultiField63.Margin = New System.Windows.Forms.Padding(0)
        Me.MultiField63.Middle = ""
        Me.MultiField63.Name = "MultiField63"
        Me.MultiField63.Salutation = ""
        Me.MultiField63.Size = New System.Drawing.Size(876, 81)
        Me.MultiField63.SplitterPosition = 0.25
        Me.MultiField63.Suffix = ""
        Me.MultiField63.Surname = ""
        Me.MultiField63.TabIndex = 2
        Me.MultiField63.Type = MinoNix.cls_FieldProperty.TypeOfField.Text_Area
        Me.MultiField63.Validation = MinoNix.cls_FieldProperty.ValidationMethod.Blank
        Me.MultiField63.Values = ""
        Me.MultiField63.WidthFirstName = 25
        Me.MultiField63.WidthMiddle = 26
        '
        'MultiField64
        '
        Me.MultiField64.DefaultValue = ""
        Me.MultiField64.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.MultiField64.ErrorChecking = True
        MultiField64_FieldProperties.DelimitedList = ""
        MultiField64_FieldProperties.IsContact = True
        MultiField64_FieldProperties.IsDeal = False
        MultiField64_FieldProperties.StringType = "Text Area"
        MultiField64_FieldProperties.StringValidation = "Text"
        MultiField64_FieldProperties.Weight = 0
        Me.MultiField64.FieldProperties = MultiField64_FieldProperties
        Me.MultiField64.FirstName = ""
        Me.MultiField64.Index = 131
        Me.MultiField64.IsContact = True
        Me.MultiField64.IsDeal = False
        Me.MultiField64.Label = "Journal"
        Me.MultiField64.LabelIsAtTop = False
        Me.MultiField64.LabelVisible = True
        Me.MultiField64.Location = New System.Drawing.Point(0, 440)
        Me.MultiField64.Margin = New System.Windows.Forms.Padding(0)
        Me.MultiField64.Middle = ""
        Me.MultiField64.Name = "MultiField64"
        Me.MultiField64.Salutation = ""
        Me.MultiField64.Size = New System.Drawing.Size(876, 71)
        Me.MultiField64.SplitterPosition = 0.25
        Me.MultiField64.Suffix = ""
        Me.MultiField64.Surname = ""
        Me.MultiField64.TabIndex = 1
        Me.MultiField64.Type = MinoNix.cls_FieldProperty.TypeOfField.Text_Area
        Me.MultiField64.Validation = MinoNix.cls_FieldProperty.ValidationMethod.Blank
        Me.MultiField64.Values = ""
        Me.MultiField64.WidthFirstName = 25
        Me.MultiField64.WidthMiddle = 26
        '
        'tab_Contact_KeyWords_Journal
        '
        Me.tab_Contact_KeyWords_Journal.AttachedControl = Me.SuperTabControlPanel10
        Me.tab_Contact_KeyWords_Journal.GlobalItem = False
        Me.tab_Contact_KeyWords_Journal.Name = "tab_Contact_KeyWords_Journal"
        Me.tab_Contact_KeyWords_Journal.Text = "Keywords && Journals"
        '
        'SuperTabControlPanel9
        '
        Me.SuperTabControlPanel9.Controls.Add(Me.MultiField70)
        Me.SuperTabControlPanel9.Controls.Add(Me.PanelEx1)
        Me.SuperTabControlPanel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel9.Location = New System.Drawing.Point(207, 0)
        Me.SuperTabControlPanel9.Name = "SuperTabControlPanel9"
        Me.SuperTabControlPanel9.Size = New System.Drawing.Size(876, 511)
        Me.SuperTabControlPanel9.TabIndex = 0
        Me.SuperTabControlPanel9.TabItem = Me.tab_Contact_Rating_Progress
        '
        'MultiField70
        '
        Me.MultiField70.DefaultValue = ""
        Me.MultiField70.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MultiField70.ErrorChecking = True
        MultiField70_FieldProperties.DelimitedList = ""
        MultiField70_FieldProperties.IsContact = True
        MultiField70_FieldProperties.IsDeal = False
        MultiField70_FieldProperties.StringType = "Blank"
        MultiField70_FieldProperties.StringValidation = "Text"
        MultiField70_FieldProperties.Weight = 0
        Me.MultiField70.FieldProperties = MultiField70_FieldProperties
        Me.MultiField70.FirstName = ""
        Me.MultiField70.Index = -1
        Me.MultiField70.IsContact = True
        Me.MultiField70.IsDeal = False
        Me.MultiField70.Label = ""
        Me.MultiField70.LabelIsAtTop = False
        Me.MultiField70.LabelVisible = True
        Me.MultiField70.Location = New System.Drawing.Point(0, 207)
        Me.MultiField70.Margin = New System.Windows.Forms.Padding(0)
        Me.MultiField70.Middle = ""
        Me.MultiField70.Name = "MultiField70"
        Me.MultiField70.Salutation = ""
        Me.MultiField70.Size = New System.Drawing.Size(876, 304)
        Me.MultiField70.SplitterPosition = 0.25
        Me.MultiField70.Suffix = ""
        Me.MultiField70.Surname = ""
        Me.MultiField70.TabIndex = 48
        Me.MultiField70.TabStop = False
        Me.MultiField70.Type = MinoNix.cls_FieldProperty.TypeOfField.Blank
        Me.MultiField70.Validation = MinoNix.cls_FieldProperty.ValidationMethod.Blank
        Me.MultiField70.Values = ""
        Me.MultiField70.WidthFirstName = 25
        Me.MultiField70.WidthMiddle = 38
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Windows7
        Me.PanelEx1.Controls.Add(Me.Control_Slider_Contact_Progress)
        Me.PanelEx1.Controls.Add(Me.Control_Slider_Contact_Rating)
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx1.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(876, 207)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 47
        Me.PanelEx1.Text = "PanelEx1"
        '
        'Control_Slider_Contact_Progress
        '
        Me.Control_Slider_Contact_Progress.DefaultValue = "0"
        Me.Control_Slider_Contact_Progress.Dock = System.Windows.Forms.DockStyle.Fill
        Control_Slider_Contact_Progress_FieldProperties.DelimitedList = ""
        Control_Slider_Contact_Progress_FieldProperties.IsContact = True
        Control_Slider_Contact_Progress_FieldProperties.IsDeal = False
        Control_Slider_Contact_Progress_FieldProperties.StringType = "Percent"
        Control_Slider_Contact_Progress_FieldProperties.StringValidation = "Percentage"
        Control_Slider_Contact_Progress_FieldProperties.Weight = 0
        Me.Control_Slider_Contact_Progress.FieldProperties = Control_Slider_Contact_Progress_FieldProperties
        Me.Control_Slider_Contact_Progress.Index = 6
        Me.Control_Slider_Contact_Progress.IsColumn = True
        Me.Control_Slider_Contact_Progress.IsContact = True
        Me.Control_Slider_Contact_Progress.IsDeal = False
        Me.Control_Slider_Contact_Progress.Label = ""
        Me.Control_Slider_Contact_Progress.Location = New System.Drawing.Point(222, 0)
        Me.Control_Slider_Contact_Progress.Name = "Control_Slider_Contact_Progress"
        Me.Control_Slider_Contact_Progress.Size = New System.Drawing.Size(654, 207)
        Me.Control_Slider_Contact_Progress.TabIndex = 43
        Me.Control_Slider_Contact_Progress.Type = MinoNix.cls_FieldProperty.TypeOfField.Percent
        Me.Control_Slider_Contact_Progress.Value = 0
        Me.Control_Slider_Contact_Progress.Weight = 0
        '
        'Control_Slider_Contact_Rating
        '
        Me.Control_Slider_Contact_Rating.DefaultValue = "0"
        Me.Control_Slider_Contact_Rating.Dock = System.Windows.Forms.DockStyle.Left
        Control_Slider_Contact_Rating_FieldProperties.DelimitedList = ""
        Control_Slider_Contact_Rating_FieldProperties.IsContact = True
        Control_Slider_Contact_Rating_FieldProperties.IsDeal = False
        Control_Slider_Contact_Rating_FieldProperties.StringType = "Rating"
        Control_Slider_Contact_Rating_FieldProperties.StringValidation = "Integer"
        Control_Slider_Contact_Rating_FieldProperties.Weight = 0
        Me.Control_Slider_Contact_Rating.FieldProperties = Control_Slider_Contact_Rating_FieldProperties
        Me.Control_Slider_Contact_Rating.Index = 5
        Me.Control_Slider_Contact_Rating.IsColumn = True
        Me.Control_Slider_Contact_Rating.IsContact = True
        Me.Control_Slider_Contact_Rating.IsDeal = False
        Me.Control_Slider_Contact_Rating.Label = ""
        Me.Control_Slider_Contact_Rating.Location = New System.Drawing.Point(0, 0)
        Me.Control_Slider_Contact_Rating.Name = "Control_Slider_Contact_Rating"
        Me.Control_Slider_Contact_Rating.Size = New System.Drawing.Size(222, 207)
        Me.Control_Slider_Contact_Rating.TabIndex = 44
        Me.Control_Slider_Contact_Rating.Type = MinoNix.cls_FieldProperty.TypeOfField.Rating
        Me.Control_Slider_Contact_Rating.Value = 0
        Me.Control_Slider_Contact_Rating.Weight = 0
        '
        'tab_Contact_Rating_Progress
        '
        Me.tab_Contact_Rating_Progress.AttachedControl = Me.SuperTabControlPanel9
        Me.tab_Contact_Rating_Progress.GlobalItem = False
        Me.tab_Contact_Rating_Progress.Name = "tab_Contact_Rating_Progress"
        Me.tab_Contact_Rating_Progress.Text = "Rating and Progress"
        '
        'SuperTabControlPanel3
        '
        Me.SuperTabControlPanel3.Controls.Add(Me.MultiField61)
        Me.SuperTabControlPanel3.Controls.Add(Me.MultiField1)
        Me.SuperTabControlPanel3.Controls.Add(Me.MultiField17)
        Me.SuperTabControlPanel3.Controls.Add(Me.MultiField18)
        Me.SuperTabControlPanel3.Controls.Add(Me.MultiField19)
        Me.SuperTabControlPanel3.Controls.Add(Me.MultiField20)
        Me.SuperTabControlPanel3.Controls.Add(Me.MultiField21)
        Me.SuperTabControlPanel3.Controls.Add(Me.MultiField22)
        Me.SuperTabControlPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel3.Location = New System.Drawing.Point(207, 0)
        Me.SuperTabControlPanel3.Name = "SuperTabControlPanel3"
        Me.SuperTabControlPanel3.Size = New System.Drawing.Size(876, 511)
        Me.SuperTabControlPanel3.TabIndex = 0
        Me.SuperTabControlPanel3.TabItem = Me.tab_Contact_3
        '
        'MultiField61
        '
        Me.MultiField61.DefaultValue = ""
        Me.MultiField61.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MultiField61.ErrorChecking = True
        MultiField61_FieldProperties.DelimitedList = "'"
        MultiField61_FieldProperties.IsContact = True
        MultiField61_FieldProperties.IsDeal = False
        MultiField61_FieldProperties.StringType = "Blank"
        MultiField61_FieldProperties.StringValidation = ""
        MultiField61_FieldProperties.Weight = 0
        Me.MultiField61.FieldProperties = MultiField61_FieldProperties
        Me.MultiField61.FirstName = ""
        Me.MultiField61.Index = -1
        Me.MultiField61.IsContact = True
        Me.MultiField61.IsDeal = False
        Me.MultiField61.Label = ""
        Me.MultiField61.LabelIsAtTop = False
        Me.MultiField61.LabelVisible = True
        Me.MultiField61.Location = New System.Drawing.Point(0, 161)
        Me.MultiField61.Margin = New System.Windows.Forms.Padding(0)
        Me.MultiField61.Middle = ""
        Me.MultiField61.Name = "MultiField61"
        Me.MultiField61.Salutation = ""
        Me.MultiField61.Size = New System.Drawing.Size(876, 350)
        Me.MultiField61.SplitterPosition = 0.25
        Me.MultiField61.Suffix = ""
        Me.MultiField61.Surname = ""
        Me.MultiField61.TabIndex = 45
        Me.MultiField61.TabStop = False
        Me.MultiField61.Type = MinoNix.cls_FieldProperty.TypeOfField.Blank
        Me.MultiField61.Validation = MinoNix.cls_FieldProperty.ValidationMethod.Text
        Me.MultiField61.Values = "'"
        Me.MultiField61.WidthFirstName = 25
        Me.MultiField61.WidthMiddle = 191
        '
        'MultiField1
        '
        Me.MultiField1.DefaultValue = ""
        Me.MultiField1.Dock = System.Windows.Forms.DockStyle.Top
        Me.MultiField1.ErrorChecking = True
        MultiField1_FieldProperties.DelimitedList = "'"
        MultiField1_FieldProperties.IsContact = True
        MultiField1_FieldProperties.IsDeal = False
        MultiField1_FieldProperties.StringType = "Text"
        MultiField1_FieldProperties.StringValidation = ""
        MultiField1_FieldProperties.Weight = 0
        Me.MultiField1.FieldProperties = MultiField1_FieldProperties
        Me.MultiField1.FirstName = ""
        Me.MultiField1.Index = 4
        Me.MultiField1.IsContact = True
        Me.MultiField1.IsDeal = False
        Me.MultiField1.Label = "PanelEx1"
        Me.MultiField1.LabelIsAtTop = False
        Me.MultiField1.LabelVisible = True
        Me.MultiField1.Location = New System.Drawing.Point(0, 138)
        Me.MultiField1.Margin = New System.Windows.Forms.Padding(0)
        Me.MultiField1.Middle = ""
        Me.MultiField1.Name = "MultiField1"
        Me.MultiField1.Salutation = ""
        Me.MultiField1.Size = New System.Drawing.Size(876, 23)
        Me.MultiField1.SplitterPosition = 0.25
        Me.MultiField1.Suffix = ""
        Me.MultiField1.Surname = ""
        Me.MultiField1.TabIndex = 5
        Me.MultiField1.Type = MinoNix.cls_FieldProperty.TypeOfField.Text
        Me.MultiField1.Validation = MinoNix.cls_FieldProperty.ValidationMethod.Text
        Me.MultiField1.Values = "'"
        Me.MultiField1.WidthFirstName = 25
        Me.MultiField1.WidthMiddle = 191
        '
        'MultiField17
        '
        Me.MultiField17.DefaultValue = ""
        Me.MultiField17.Dock = System.Windows.Forms.DockStyle.Top
        Me.MultiField17.ErrorChecking = True
        MultiField17_FieldProperties.DelimitedList = "'"
        MultiField17_FieldProperties.IsContact = True
        MultiField17_FieldProperties.IsDeal = False
        MultiField17_FieldProperties.StringType = "Text"
        MultiField17_FieldProperties.StringValidation = ""
        MultiField17_FieldProperties.Weight = 0
        Me.MultiField17.FieldProperties = MultiField17_FieldProperties
        Me.MultiField17.FirstName = ""
        Me.MultiField17.Index = 129
        Me.MultiField17.IsContact = True
        Me.MultiField17.IsDeal = False
        Me.MultiField17.Label = "PanelEx1"
        Me.MultiField17.LabelIsAtTop = False
        Me.MultiField17.LabelVisible = True
        Me.MultiField17.Location = New System.Drawing.Point(0, 115)
        Me.MultiField17.Margin = New System.Windows.Forms.Padding(0)
        Me.MultiField17.Middle = ""
        Me.MultiField17.Name = "MultiField17"
        Me.MultiField17.Salutation = ""
        Me.MultiField17.Size = New System.Drawing.Size(876, 23)
        Me.MultiField17.SplitterPosition = 0.25
        Me.MultiField17.Suffix = ""
        Me.MultiField17.Surname = ""
        Me.MultiField17.TabIndex = 4
        Me.MultiField17.Type = MinoNix.cls_FieldProperty.TypeOfField.Text
        Me.MultiField17.Validation = MinoNix.cls_FieldProperty.ValidationMethod.Text
        Me.MultiField17.Values = "'"
        Me.MultiField17.WidthFirstName = 25
        Me.MultiField17.WidthMiddle = 191
        '
        'MultiField18
        '
        Me.MultiField18.DefaultValue = ""
        Me.MultiField18.Dock = System.Windows.Forms.DockStyle.Top
        Me.MultiField18.ErrorChecking = True
        MultiField18_FieldProperties.DelimitedList = "'"
        MultiField18_FieldProperties.IsContact = True
        MultiField18_FieldProperties.IsDeal = False
        MultiField18_FieldProperties.StringType = "Text"
        MultiField18_FieldProperties.StringValidation = ""
        MultiField18_FieldProperties.Weight = 0
        Me.MultiField18.FieldProperties = MultiField18_FieldProperties
        Me.MultiField18.FirstName = ""
        Me.MultiField18.Index = 128
        Me.MultiField18.IsContact = True
        Me.MultiField18.IsDeal = False
        Me.MultiField18.Label = "PanelEx1"
        Me.MultiField18.LabelIsAtTop = False
        Me.MultiField18.LabelVisible = True
        Me.MultiField18.Location = New System.Drawing.Point(0, 92)
        Me.MultiField18.Margin = New System.Windows.Forms.Padding(0)
        Me.MultiField18.Middle = ""
        Me.MultiField18.Name = "MultiField18"
        Me.MultiField18.Salutation = ""
        Me.MultiField18.Size = New System.Drawing.Size(876, 23)
        Me.MultiField18.SplitterPosition = 0.25
        Me.MultiField18.Suffix = ""
        Me.MultiField18.Surname = ""
        Me.MultiField18.TabIndex = 3
        Me.MultiField18.Type = MinoNix.cls_FieldProperty.TypeOfField.Text
        Me.MultiField18.Validation = MinoNix.cls_FieldProperty.ValidationMethod.Text
        Me.MultiField18.Values = "'"
        Me.MultiField18.WidthFirstName = 25
        Me.MultiField18.WidthMiddle = 191
        '
        'MultiField19
        '
        Me.MultiField19.DefaultValue = ""
        Me.MultiField19.Dock = System.Windows.Forms.DockStyle.Top
        Me.MultiField19.ErrorChecking = True
        MultiField19_FieldProperties.DelimitedList = "'"
        MultiField19_FieldProperties.IsContact = True
        MultiField19_FieldProperties.IsDeal = False
        MultiField19_FieldProperties.StringType = "Text"
        MultiField19_FieldProperties.StringValidation = ""
        MultiField19_FieldProperties.Weight = 0
        Me.MultiField19.FieldProperties = MultiField19_FieldProperties
        Me.MultiField19.FirstName = ""
        Me.MultiField19.Index = 127
        Me.MultiField19.IsContact = True
        Me.MultiField19.IsDeal = False
        Me.MultiField19.Label = "PanelEx1"
        Me.MultiField19.LabelIsAtTop = False
        Me.MultiField19.LabelVisible = True
        Me.MultiField19.Location = New System.Drawing.Point(0, 69)
        Me.MultiField19.Margin = New System.Windows.Forms.Padding(0)
        Me.MultiField19.Middle = ""
        Me.MultiField19.Name = "MultiField19"
        Me.MultiField19.Salutation = ""
        Me.MultiField19.Size = New System.Drawing.Size(876, 23)
        Me.MultiField19.SplitterPosition = 0.25
        Me.MultiField19.Suffix = ""
        Me.MultiField19.Surname = ""
        Me.MultiField19.TabIndex = 2
        Me.MultiField19.Type = MinoNix.cls_FieldProperty.TypeOfField.Text
        Me.MultiField19.Validation = MinoNix.cls_FieldProperty.ValidationMethod.Text
        Me.MultiField19.Values = "'"
        Me.MultiField19.WidthFirstName = 25
        Me.MultiField19.WidthMiddle = 191
        '
        'MultiField20
        '
        Me.MultiField20.DefaultValue = ""
        Me.MultiField20.Dock = System.Windows.Forms.DockStyle.Top
        Me.MultiField20.ErrorChecking = True
        MultiField20_FieldProperties.DelimitedList = "'"
        MultiField20_FieldProperties.IsContact = True
        MultiField20_FieldProperties.IsDeal = False
        MultiField20_FieldProperties.StringType = "Text"
        MultiField20_FieldProperties.StringValidation = ""
        MultiField20_FieldProperties.Weight = 0
        Me.MultiField20.FieldProperties = MultiField20_FieldProperties
        Me.MultiField20.FirstName = ""
        Me.MultiField20.Index = 126
        Me.MultiField20.IsContact = True
        Me.MultiField20.IsDeal = False
        Me.MultiField20.Label = "PanelEx1"
        Me.MultiField20.LabelIsAtTop = False
        Me.MultiField20.LabelVisible = True
        Me.MultiField20.Location = New System.Drawing.Point(0, 46)
        Me.MultiField20.Margin = New System.Windows.Forms.Padding(0)
        Me.MultiField20.Middle = ""
        Me.MultiField20.Name = "MultiField20"
        Me.MultiField20.Salutation = ""
        Me.MultiField20.Size = New System.Drawing.Size(876, 23)
        Me.MultiField20.SplitterPosition = 0.25
        Me.MultiField20.Suffix = ""
        Me.MultiField20.Surname = ""
        Me.MultiField20.TabIndex = 1
        Me.MultiField20.Type = MinoNix.cls_FieldProperty.TypeOfField.Text
        Me.MultiField20.Validation = MinoNix.cls_FieldProperty.ValidationMethod.Text
        Me.MultiField20.Values = "'"
        Me.MultiField20.WidthFirstName = 25
        Me.MultiField20.WidthMiddle = 191
        '
        'MultiField21
        '
        Me.MultiField21.DefaultValue = ""
        Me.MultiField21.Dock = System.Windows.Forms.DockStyle.Top
        Me.MultiField21.ErrorChecking = True
        MultiField21_FieldProperties.DelimitedList = "'"
        MultiField21_FieldProperties.IsContact = True
        MultiField21_FieldProperties.IsDeal = False
        MultiField21_FieldProperties.StringType = "Text"
        MultiField21_FieldProperties.StringValidation = ""
        MultiField21_FieldProperties.Weight = 0
        Me.MultiField21.FieldProperties = MultiField21_FieldProperties
        Me.MultiField21.FirstName = ""
        Me.MultiField21.Index = 125
        Me.MultiField21.IsContact = True
        Me.MultiField21.IsDeal = False
        Me.MultiField21.Label = "PanelEx1"
        Me.MultiField21.LabelIsAtTop = False
        Me.MultiField21.LabelVisible = True
        Me.MultiField21.Location = New System.Drawing.Point(0, 23)
        Me.MultiField21.Margin = New System.Windows.Forms.Padding(0)
        Me.MultiField21.Middle = ""
        Me.MultiField21.Name = "MultiField21"
        Me.MultiField21.Salutation = ""
        Me.MultiField21.Size = New System.Drawing.Size(876, 23)
        Me.MultiField21.SplitterPosition = 0.25
        Me.MultiField21.Suffix = ""
        Me.MultiField21.Surname = ""
        Me.MultiField21.TabIndex = 0
        Me.MultiField21.Type = MinoNix.cls_FieldProperty.TypeOfField.Text
        Me.MultiField21.Validation = MinoNix.cls_FieldProperty.ValidationMethod.Text
        Me.MultiField21.Values = "'"
        Me.MultiField21.WidthFirstName = 25
        Me.MultiField21.WidthMiddle = 191
        '
        'MultiField22
        '
        Me.MultiField22.DefaultValue = ""
        Me.MultiField22.Dock = System.Windows.Forms.DockStyle.Top
        Me.MultiField22.ErrorChecking = True
        MultiField22_FieldProperties.DelimitedList = "'"
        MultiField22_FieldProperties.IsContact = True
        MultiField22_FieldProperties.IsDeal = False
        MultiField22_FieldProperties.StringType = "Text"
        MultiField22_FieldProperties.StringValidation = ""
        MultiField22_FieldProperties.Weight = 0
        Me.MultiField22.FieldProperties = MultiField22_FieldProperties
        Me.MultiField22.FirstName = ""
        Me.MultiField22.Index = 124
        Me.MultiField22.IsContact = True
        Me.MultiField22.IsDeal = False
        Me.MultiField22.Label = "PanelEx1"
        Me.MultiField22.LabelIsAtTop = False
        Me.MultiField22.LabelVisible = True
        Me.MultiField22.Location = New System.Drawing.Point(0, 0)
        Me.MultiField22.Margin = New System.Windows.Forms.Padding(0)
        Me.MultiField22.Middle = ""
        Me.MultiField22.Name = "MultiField22"
        Me.MultiField22.Salutation = ""
        Me.MultiField22.Size = New System.Drawing.Size(876, 23)
        Me.MultiField22.SplitterPosition = 0.25
        Me.MultiField22.Suffix = ""
        Me.MultiField22.Surname = ""
        Me.MultiField22.TabIndex = 0
        Me.MultiField22.Type = MinoNix.cls_FieldProperty.TypeOfField.Text
        Me.MultiField22.Validation = MinoNix.cls_FieldProperty.ValidationMethod.Text
        Me.MultiField22.Values = "'"
        Me.MultiField22.WidthFirstName = 25
        Me.MultiField22.WidthMiddle = 191
        '
        'tab_Contact_3
        '
        Me.tab_Contact_3.AttachedControl = Me.SuperTabControlPanel3
        Me.tab_Contact_3.Category = "Contact"
        Me.tab_Contact_3.GlobalItem = False
        Me.tab_Contact_3.Name = "tab_Contact_3"
        Me.tab_Contact_3.Text = "Action && Information"
        '
        'SuperTabControlPanel2
        '
        Me.SuperTabControlPanel2.AutoScroll = True
        Me.SuperTabControlPanel2.Controls.Add(Me.MultiField69)
        Me.SuperTabControlPanel2.Controls.Add(Me.MultiField55)
        Me.SuperTabControlPanel2.Controls.Add(Me.MultiField54)
        Me.SuperTabControlPanel2.Controls.Add(Me.MultiField44)
        Me.SuperTabControlPanel2.Controls.Add(Me.MultiField4)
        Me.SuperTabControlPanel2.Controls.Add(Me.MultiField14)
        Me.SuperTabControlPanel2.Controls.Add(Me.MultiField15)
        Me.SuperTabControlPanel2.Controls.Add(Me.MultiField16)
        Me.SuperTabControlPanel2.Controls.Add(Me.MultiField23)
        Me.SuperTabControlPanel2.Controls.Add(Me.MultiField28)
        Me.SuperTabControlPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel2.Location = New System.Drawing.Point(207, 0)
        Me.SuperTabControlPanel2.Name = "SuperTabControlPanel2"
        Me.SuperTabControlPanel2.Size = New System.Drawing.Size(876, 511)
        Me.SuperTabControlPanel2.TabIndex = 0
        Me.SuperTabControlPanel2.TabItem = Me.tab_Contact_2
        '
        'MultiField69
        '
        Me.MultiField69.DefaultValue = ""
        Me.MultiField69.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MultiField69.ErrorChecking = True
        MultiField69_FieldProperties.DelimitedList = "'"
        MultiField69_FieldProperties.IsContact = True
        MultiField69_FieldProperties.IsDeal = False
        MultiField69_FieldProperties.StringType = "Blank"
        MultiField69_FieldProperties.StringValidation = ""
        MultiField69_FieldProperties.Weight = 0
        Me.MultiField69.FieldProperties = MultiField69_FieldProperties
        Me.MultiField69.FirstName = ""
        Me.MultiField69.Index = -1
        Me.MultiField69.IsContact = True
        Me.MultiField69.IsDeal = False
        Me.MultiField69.Label = ""
        Me.MultiField69.LabelIsAtTop = False
        Me.MultiField69.LabelVisible = True
        Me.MultiField69.Location = New System.Drawing.Point(0, 207)
        Me.MultiField69.Margin = New System.Windows.Forms.Padding(0)
        Me.MultiField69.Middle = ""
        Me.MultiField69.Name = "MultiField69"
        Me.MultiField69.Salutation = ""
        Me.MultiField69.Size = New System.Drawing.Size(876, 304)
        Me.MultiField69.SplitterPosition = 0.25
        Me.MultiField69.Suffix = ""
        Me.MultiField69.Surname = ""
        Me.MultiField69.TabIndex = 28
        Me.MultiField69.TabStop = False
        Me.MultiField69.Type = MinoNix.cls_FieldProperty.TypeOfField.Blank
        Me.MultiField69.Validation = MinoNix.cls_FieldProperty.ValidationMethod.Text
        Me.MultiField69.Values = "'"
        Me.MultiField69.WidthFirstName = 25
        Me.MultiField69.WidthMiddle = 191
        '
        'MultiField55
        '
        Me.MultiField55.DefaultValue = ""
        Me.MultiField55.Dock = System.Windows.Forms.DockStyle.Top
        Me.MultiField55.ErrorChecking = True
        MultiField55_FieldProperties.DelimitedList = "'"
        MultiField55_FieldProperties.IsContact = True
        MultiField55_FieldProperties.IsDeal = False
        MultiField55_FieldProperties.StringType = "Text"
        MultiField55_FieldProperties.StringValidation = ""
        MultiField55_FieldProperties.Weight = 0
        Me.MultiField55.FieldProperties = MultiField55_FieldProperties
        Me.MultiField55.FirstName = ""
        Me.MultiField55.Index = 123
        Me.MultiField55.IsContact = True
        Me.MultiField55.IsDeal = False
        Me.MultiField55.Label = "PanelEx1"
        Me.MultiField55.LabelIsAtTop = False
        Me.MultiField55.LabelVisible = True
        Me.MultiField55.Location = New System.Drawing.Point(0, 184)
        Me.MultiField55.Margin = New System.Windows.Forms.Padding(0)
        Me.MultiField55.Middle = ""
        Me.MultiField55.Name = "MultiField55"
        Me.MultiField55.Salutation = ""
        Me.MultiField55.Size = New System.Drawing.Size(876, 23)
        Me.MultiField55.SplitterPosition = 0.25
        Me.MultiField55.Suffix = ""
        Me.MultiField55.Surname = ""
        Me.MultiField55.TabIndex = 8
        Me.MultiField55.Type = MinoNix.cls_FieldProperty.TypeOfField.Text
        Me.MultiField55.Validation = MinoNix.cls_FieldProperty.ValidationMethod.Text
        Me.MultiField55.Values = "'"
        Me.MultiField55.WidthFirstName = 25
        Me.MultiField55.WidthMiddle = 191
        '
        'MultiField54
        '
        Me.MultiField54.DefaultValue = ""
        Me.MultiField54.Dock = System.Windows.Forms.DockStyle.Top
        Me.MultiField54.ErrorChecking = True
        MultiField54_FieldProperties.DelimitedList = "'"
        MultiField54_FieldProperties.IsContact = True
        MultiField54_FieldProperties.IsDeal = False
        MultiField54_FieldProperties.StringType = "Text"
        MultiField54_FieldProperties.StringValidation = ""
        MultiField54_FieldProperties.Weight = 0
        Me.MultiField54.FieldProperties = MultiField54_FieldProperties
        Me.MultiField54.FirstName = ""
        Me.MultiField54.Index = 122
        Me.MultiField54.IsContact = True
        Me.MultiField54.IsDeal = False
        Me.MultiField54.Label = "PanelEx1"
        Me.MultiField54.LabelIsAtTop = False
        Me.MultiField54.LabelVisible = True
        Me.MultiField54.Location = New System.Drawing.Point(0, 161)
        Me.MultiField54.Margin = New System.Windows.Forms.Padding(0)
        Me.MultiField54.Middle = ""
        Me.MultiField54.Name = "MultiField54"
        Me.MultiField54.Salutation = ""
        Me.MultiField54.Size = New System.Drawing.Size(876, 23)
        Me.MultiField54.SplitterPosition = 0.25
        Me.MultiField54.Suffix = ""
        Me.MultiField54.Surname = ""
        Me.MultiField54.TabIndex = 7
        Me.MultiField54.Type = MinoNix.cls_FieldProperty.TypeOfField.Text
        Me.MultiField54.Validation = MinoNix.cls_FieldProperty.ValidationMethod.Text
        Me.MultiField54.Values = "'"
        Me.MultiField54.WidthFirstName = 25
        Me.MultiField54.WidthMiddle = 191
        '
        'MultiField44
        '
        Me.MultiField44.DefaultValue = ""
        Me.MultiField44.Dock = System.Windows.Forms.DockStyle.Top
        Me.MultiField44.ErrorChecking = True
        MultiField44_FieldProperties.DelimitedList = "'"
        MultiField44_FieldProperties.IsContact = True
        MultiField44_FieldProperties.IsDeal = False
        MultiField44_FieldProperties.StringType = "Text"
        MultiField44_FieldProperties.StringValidation = ""
        MultiField44_FieldProperties.Weight = 0
        Me.MultiField44.FieldProperties = MultiField44_FieldProperties
        Me.MultiField44.FirstName = ""
        Me.MultiField44.Index = 120
        Me.MultiField44.IsContact = True
        Me.MultiField44.IsDeal = False
        Me.MultiField44.Label = "PanelEx1"
        Me.MultiField44.LabelIsAtTop = False
        Me.MultiField44.LabelVisible = True
        Me.MultiField44.Location = New System.Drawing.Point(0, 138)
        Me.MultiField44.Margin = New System.Windows.Forms.Padding(0)
        Me.MultiField44.Middle = ""
        Me.MultiField44.Name = "MultiField44"
        Me.MultiField44.Salutation = ""
        Me.MultiField44.Size = New System.Drawing.Size(876, 23)
        Me.MultiField44.SplitterPosition = 0.25
        Me.MultiField44.Suffix = ""
        Me.MultiField44.Surname = ""
        Me.MultiField44.TabIndex = 6
        Me.MultiField44.Type = MinoNix.cls_FieldProperty.TypeOfField.Text
        Me.MultiField44.Validation = MinoNix.cls_FieldProperty.ValidationMethod.Text
        Me.MultiField44.Values = "'"
        Me.MultiField44.WidthFirstName = 25
        Me.MultiField44.WidthMiddle = 191
        '
        'MultiField4
        '
        Me.MultiField4.DefaultValue = ""
        Me.MultiField4.Dock = System.Windows.Forms.DockStyle.Top
        Me.MultiField4.ErrorChecking = True
        MultiField4_FieldProperties.DelimitedList = "'"
        MultiField4_FieldProperties.IsContact = True
        MultiField4_FieldProperties.IsDeal = False
        MultiField4_FieldProperties.StringType = "Text"
        MultiField4_FieldProperties.StringValidation = ""
        MultiField4_FieldProperties.Weight = 0
        Me.MultiField4.FieldProperties = MultiField4_FieldProperties
        Me.MultiField4.FirstName = ""
        Me.MultiField4.Index = 119
        Me.MultiField4.IsContact = True
        Me.MultiField4.IsDeal = False
        Me.MultiField4.Label = "PanelEx1"
        Me.MultiField4.LabelIsAtTop = False
        Me.MultiField4.LabelVisible = True
        Me.MultiField4.Location = New System.Drawing.Point(0, 115)
        Me.MultiField4.Margin = New System.Windows.Forms.Padding(0)
        Me.MultiField4.Middle = ""
        Me.MultiField4.Name = "MultiField4"
        Me.MultiField4.Salutation = ""
        Me.MultiField4.Size = New System.Drawing.Size(876, 23)
        Me.MultiField4.SplitterPosition = 0.25
        Me.MultiField4.Suffix = ""
        Me.MultiField4.Surname = ""
        Me.MultiField4.TabIndex = 5
        Me.MultiField4.Type = MinoNix.cls_FieldProperty.TypeOfField.Text
        Me.MultiField4.Validation = MinoNix.cls_FieldProperty.ValidationMethod.Text
        Me.MultiField4.Values = "'"
        Me.MultiField4.WidthFirstName = 25
        Me.MultiField4.WidthMiddle = 164
        '
        'MultiField14
        '
        Me.MultiField14.DefaultValue = ""
        Me.MultiField14.Dock = System.Windows.Forms.DockStyle.Top
        Me.MultiField14.ErrorChecking = True
        MultiField14_FieldProperties.DelimitedList = "'"
        MultiField14_FieldProperties.IsContact = True
        MultiField14_FieldProperties.IsDeal = False
        MultiField14_FieldProperties.StringType = "Text"
        MultiField14_FieldProperties.StringValidation = ""
        MultiField14_FieldProperties.Weight = 0
        Me.MultiField14.FieldProperties = MultiField14_FieldProperties
        Me.MultiField14.FirstName = ""
        Me.MultiField14.Index = 106
        Me.MultiField14.IsContact = True
        Me.MultiField14.IsDeal = False
        Me.MultiField14.Label = "PanelEx1"
        Me.MultiField14.LabelIsAtTop = False
        Me.MultiField14.LabelVisible = True
        Me.MultiField14.Location = New System.Drawing.Point(0, 92)
        Me.MultiField14.Margin = New System.Windows.Forms.Padding(0)
        Me.MultiField14.Middle = ""
        Me.MultiField14.Name = "MultiField14"
        Me.MultiField14.Salutation = ""
        Me.MultiField14.Size = New System.Drawing.Size(876, 23)
        Me.MultiField14.SplitterPosition = 0.25
        Me.MultiField14.Suffix = ""
        Me.MultiField14.Surname = ""
        Me.MultiField14.TabIndex = 4
        Me.MultiField14.Type = MinoNix.cls_FieldProperty.TypeOfField.Text
        Me.MultiField14.Validation = MinoNix.cls_FieldProperty.ValidationMethod.Text
        Me.MultiField14.Values = "'"
        Me.MultiField14.WidthFirstName = 25
        Me.MultiField14.WidthMiddle = 164
        '
        'MultiField15
        '
        Me.MultiField15.DefaultValue = ""
        Me.MultiField15.Dock = System.Windows.Forms.DockStyle.Top
        Me.MultiField15.ErrorChecking = True
        MultiField15_FieldProperties.DelimitedList = "'"
        MultiField15_FieldProperties.IsContact = True
        MultiField15_FieldProperties.IsDeal = False
        MultiField15_FieldProperties.StringType = "Text"
        MultiField15_FieldProperties.StringValidation = ""
        MultiField15_FieldProperties.Weight = 0
        Me.MultiField15.FieldProperties = MultiField15_FieldProperties
        Me.MultiField15.FirstName = ""
        Me.MultiField15.Index = 118
        Me.MultiField15.IsContact = True
        Me.MultiField15.IsDeal = False
        Me.MultiField15.Label = "PanelEx1"
        Me.MultiField15.LabelIsAtTop = False
        Me.MultiField15.LabelVisible = True
        Me.MultiField15.Location = New System.Drawing.Point(0, 69)
        Me.MultiField15.Margin = New System.Windows.Forms.Padding(0)
        Me.MultiField15.Middle = ""
        Me.MultiField15.Name = "MultiField15"
        Me.MultiField15.Salutation = ""
        Me.MultiField15.Size = New System.Drawing.Size(876, 23)
        Me.MultiField15.SplitterPosition = 0.25
        Me.MultiField15.Suffix = ""
        Me.MultiField15.Surname = ""
        Me.MultiField15.TabIndex = 3
        Me.MultiField15.Type = MinoNix.cls_FieldProperty.TypeOfField.Text
        Me.MultiField15.Validation = MinoNix.cls_FieldProperty.ValidationMethod.Text
        Me.MultiField15.Values = "'"
        Me.MultiField15.WidthFirstName = 25
        Me.MultiField15.WidthMiddle = 164
        '
        'MultiField16
        '
        Me.MultiField16.DefaultValue = ""
        Me.MultiField16.Dock = System.Windows.Forms.DockStyle.Top
        Me.MultiField16.ErrorChecking = True
        MultiField16_FieldProperties.DelimitedList = "'"
        MultiField16_FieldProperties.IsContact = True
        MultiField16_FieldProperties.IsDeal = False
        MultiField16_FieldProperties.StringType = "Text"
        MultiField16_FieldProperties.StringValidation = ""
        MultiField16_FieldProperties.Weight = 0
        Me.MultiField16.FieldProperties = MultiField16_FieldProperties
        Me.MultiField16.FirstName = ""
        Me.MultiField16.Index = 121
        Me.MultiField16.IsContact = True
        Me.MultiField16.IsDeal = False
        Me.MultiField16.Label = "PanelEx1"
        Me.MultiField16.LabelIsAtTop = False
        Me.MultiField16.LabelVisible = True
        Me.MultiField16.Location = New System.Drawing.Point(0, 46)
        Me.MultiField16.Margin = New System.Windows.Forms.Padding(0)
        Me.MultiField16.Middle = ""
        Me.MultiField16.Name = "MultiField16"
        Me.MultiField16.Salutation = ""
        Me.MultiField16.Size = New System.Drawing.Size(876, 23)
        Me.MultiField16.SplitterPosition = 0.25
        Me.MultiField16.Suffix = ""
        Me.MultiField16.Surname = ""
        Me.MultiField16.TabIndex = 2
        Me.MultiField16.Type = MinoNix.cls_FieldProperty.TypeOfField.Text
        Me.MultiField16.Validation = MinoNix.cls_FieldProperty.ValidationMethod.Text
        Me.MultiField16.Values = "'"
        Me.MultiField16.WidthFirstName = 25
        Me.MultiField16.WidthMiddle = 164
        '
        'MultiField23
        '
        Me.MultiField23.DefaultValue = ""
        Me.MultiField23.Dock = System.Windows.Forms.DockStyle.Top
        Me.MultiField23.ErrorChecking = True
        MultiField23_FieldProperties.DelimitedList = "'"
        MultiField23_FieldProperties.IsContact = True
        MultiField23_FieldProperties.IsDeal = False
        MultiField23_FieldProperties.StringType = "Text"
        MultiField23_FieldProperties.StringValidation = ""
        MultiField23_FieldProperties.Weight = 0
        Me.MultiField23.FieldProperties = MultiField23_FieldProperties
        Me.MultiField23.FirstName = ""
        Me.MultiField23.Index = 113
        Me.MultiField23.IsContact = True
        Me.MultiField23.IsDeal = False
        Me.MultiField23.Label = "PanelEx1"
        Me.MultiField23.LabelIsAtTop = False
        Me.MultiField23.LabelVisible = True
        Me.MultiField23.Location = New System.Drawing.Point(0, 23)
        Me.MultiField23.Margin = New System.Windows.Forms.Padding(0)
        Me.MultiField23.Middle = ""
        Me.MultiField23.Name = "MultiField23"
        Me.MultiField23.Salutation = ""
        Me.MultiField23.Size = New System.Drawing.Size(876, 23)
        Me.MultiField23.SplitterPosition = 0.25
        Me.MultiField23.Suffix = ""
        Me.MultiField23.Surname = ""
        Me.MultiField23.TabIndex = 1
        Me.MultiField23.Type = MinoNix.cls_FieldProperty.TypeOfField.Text
        Me.MultiField23.Validation = MinoNix.cls_FieldProperty.ValidationMethod.Text
        Me.MultiField23.Values = "'"
        Me.MultiField23.WidthFirstName = 25
        Me.MultiField23.WidthMiddle = 164
        '
        'MultiField28
        '
        Me.MultiField28.DefaultValue = ""
        Me.MultiField28.Dock = System.Windows.Forms.DockStyle.Top
        Me.MultiField28.ErrorChecking = True
        MultiField28_FieldProperties.DelimitedList = "'"
        MultiField28_FieldProperties.IsContact = True
        MultiField28_FieldProperties.IsDeal = False
        MultiField28_FieldProperties.StringType = "Text"
        MultiField28_FieldProperties.StringValidation = ""
        MultiField28_FieldProperties.Weight = 0
        Me.MultiField28.FieldProperties = MultiField28_FieldProperties
        Me.MultiField28.FirstName = ""
        Me.MultiField28.Index = 105
        Me.MultiField28.IsContact = True
        Me.MultiField28.IsDeal = False
        Me.MultiField28.Label = "PanelEx1"
        Me.MultiField28.LabelIsAtTop = False
        Me.MultiField28.LabelVisible = True
        Me.MultiField28.Location = New System.Drawing.Point(0, 0)
        Me.MultiField28.Margin = New System.Windows.Forms.Padding(0)
        Me.MultiField28.Middle = ""
        Me.MultiField28.Name = "MultiField28"
        Me.MultiField28.Salutation = ""
        Me.MultiField28.Size = New System.Drawing.Size(876, 23)
        Me.MultiField28.SplitterPosition = 0.25
        Me.MultiField28.Suffix = ""
        Me.MultiField28.Surname = ""
        Me.MultiField28.TabIndex = 0
        Me.MultiField28.Type = MinoNix.cls_FieldProperty.TypeOfField.Text
        Me.MultiField28.Validation = MinoNix.cls_FieldProperty.ValidationMethod.Text
        Me.MultiField28.Values = "'"
        Me.MultiField28.WidthFirstName = 25
        Me.MultiField28.WidthMiddle = 164
        '
        'tab_Contact_2
        '
        Me.tab_Contact_2.AttachedControl = Me.SuperTabControlPanel2
        Me.tab_Contact_2.Category = "Contact"
        Me.tab_Contact_2.GlobalItem = False
        Me.tab_Contact_2.Name = "tab_Contact_2"
        Me.tab_Contact_2.Text = "Communication"
        '
        'lbl_Contacts
        '
        Me.lbl_Contacts.BeginGroup = True
        Me.lbl_Contacts.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Contacts.Image = CType(resources.GetObject("lbl_Contacts.Image"), System.Drawing.Image)
        Me.lbl_Contacts.Name = "lbl_Contacts"
        Me.lbl_Contacts.PaddingBottom = 5
        Me.lbl_Contacts.PaddingLeft = 5
        Me.lbl_Contacts.PaddingTop = 5
        Me.lbl_Contacts.Text = "CONTACTS"
        '
        'LabelItem1
        '
        Me.LabelItem1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelItem1.Image = CType(resources.GetObject("LabelItem1.Image"), System.Drawing.Image)
        Me.LabelItem1.Name = "LabelItem1"
        Me.LabelItem1.PaddingBottom = 5
        Me.LabelItem1.PaddingLeft = 5
        Me.LabelItem1.PaddingTop = 5
        Me.LabelItem1.Text = "DEALS"
        '
        'ImageListStatus
        '
        Me.ImageListStatus.ImageStream = CType(resources.GetObject("ImageListStatus.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageListStatus.TransparentColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.ImageListStatus.Images.SetKeyName(0, "protect 32.png")
        Me.ImageListStatus.Images.SetKeyName(1, "protect green_32.png")
        Me.ImageListStatus.Images.SetKeyName(2, "protect yellow 32.png")
        Me.ImageListStatus.Images.SetKeyName(3, "protect red 32.png")
        Me.ImageListStatus.Images.SetKeyName(4, "protect blue 32.png")
        Me.ImageListStatus.Images.SetKeyName(5, "deal_32.png")
        Me.ImageListStatus.Images.SetKeyName(6, "32_Contact_1.png")
        '
        'control_TemplateManager
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.SuperTabControl1)
        Me.Name = "control_TemplateManager"
        Me.Size = New System.Drawing.Size(1083, 511)
        CType(Me.SuperTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SuperTabControl1.ResumeLayout(False)
        Me.SuperTabControlPanel1.ResumeLayout(False)
        Me.RibbonBarMergeContainer_TemplateEditor.ResumeLayout(False)
        Me.SuperTabControlPanel8.ResumeLayout(False)
        Me.SuperTabControlPanel7.ResumeLayout(False)
        Me.PanelEx3.ResumeLayout(False)
        Me.PanelEx2.ResumeLayout(False)
        Me.SuperTabControlPanel6.ResumeLayout(False)
        Me.SuperTabControlPanel5.ResumeLayout(False)
        Me.SuperTabControlPanel4.ResumeLayout(False)
        Me.SuperTabControlPanel10.ResumeLayout(False)
        Me.SuperTabControlPanel9.ResumeLayout(False)
        Me.PanelEx1.ResumeLayout(False)
        Me.SuperTabControlPanel3.ResumeLayout(False)
        Me.SuperTabControlPanel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
