<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class control_CampaignManager
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(control_CampaignManager))
    Me.PanelEx_Home = New DevComponents.DotNetBar.PanelEx()
    Me.ExpandablePanel_Scripts = New DevComponents.DotNetBar.ExpandablePanel()
    Me.RibbonBarMergeContainer1 = New DevComponents.DotNetBar.RibbonBarMergeContainer()
    Me.RibbonBar1 = New DevComponents.DotNetBar.RibbonBar()
    Me.rbtn_Campaign_Open = New DevComponents.DotNetBar.ButtonItem()
    Me.rbtn_Campaign_InstalledOpen = New DevComponents.DotNetBar.ButtonItem()
    Me.rbtn_Campaign_Save = New DevComponents.DotNetBar.ButtonItem()
    Me.rbtn_Campaign_SaveAs = New DevComponents.DotNetBar.ButtonItem()
    Me.rbtn_Campaign_Install = New DevComponents.DotNetBar.ButtonItem()
    Me.RibbonBar2 = New DevComponents.DotNetBar.RibbonBar()
    Me.rbtn_Cloud_Save = New DevComponents.DotNetBar.ButtonItem()
    Me.rbtn_Cloud_Open = New DevComponents.DotNetBar.ButtonItem()
    Me.RibbonBar3 = New DevComponents.DotNetBar.RibbonBar()
    Me.ItemContainer1 = New DevComponents.DotNetBar.ItemContainer()
    Me.LabelItem2 = New DevComponents.DotNetBar.LabelItem()
    Me.txt_CampaignName = New DevComponents.DotNetBar.TextBoxItem()
    Me.ItemContainer9 = New DevComponents.DotNetBar.ItemContainer()
    Me.LabelItem3 = New DevComponents.DotNetBar.LabelItem()
    Me.txt_CampaignVersion = New DevComponents.DotNetBar.TextBoxItem()
    Me.rbtn_Campaign_New1 = New DevComponents.DotNetBar.ButtonItem()
    Me.Splitter3 = New System.Windows.Forms.Splitter()
    Me.Splitter2 = New System.Windows.Forms.Splitter()
    Me.ExpandablePanel_Results = New DevComponents.DotNetBar.ExpandablePanel()
    Me.GroupPanel2 = New DevComponents.DotNetBar.Controls.GroupPanel()
    Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
    Me.rdo_SaveNot = New DevComponents.DotNetBar.Controls.CheckBoxX()
    Me.rdo_Save = New DevComponents.DotNetBar.Controls.CheckBoxX()
    Me.rdo_SaveDelete = New DevComponents.DotNetBar.Controls.CheckBoxX()
    Me.chk_Advance = New DevComponents.DotNetBar.Controls.CheckBoxX()
    Me.chk_Log_Activity = New DevComponents.DotNetBar.Controls.CheckBoxX()
    Me.GroupPanel3 = New DevComponents.DotNetBar.Controls.GroupPanel()
    Me.RatingStar1 = New DevComponents.DotNetBar.Controls.RatingStar()
    Me.chk_Use_Field = New DevComponents.DotNetBar.Controls.CheckBoxX()
    Me.chk_Use_Rating = New DevComponents.DotNetBar.Controls.CheckBoxX()
    Me.Slider_Progress = New DevComponents.DotNetBar.Controls.Slider()
    Me.TextBox_FieldValue = New DevComponents.DotNetBar.Controls.TextBoxX()
    Me.chk_Use_Progress = New DevComponents.DotNetBar.Controls.CheckBoxX()
    Me.cbo_TemplateFieldNames = New DevComponents.DotNetBar.Controls.ComboBoxEx()
    Me.GroupPanel1 = New DevComponents.DotNetBar.Controls.GroupPanel()
    Me.TextBox_Notes = New DevComponents.DotNetBar.Controls.TextBoxX()
    Me.GroupPanel4 = New DevComponents.DotNetBar.Controls.GroupPanel()
    Me.PanelEx_UpDown = New DevComponents.DotNetBar.PanelEx()
    Me.rbtn_Result_MoveDown = New DevComponents.DotNetBar.ButtonX()
    Me.rbtn_Result_MoveUp = New DevComponents.DotNetBar.ButtonX()
    Me.TextBox_Name = New DevComponents.DotNetBar.Controls.TextBoxX()
    Me.rbtn_Results_New = New DevComponents.DotNetBar.ButtonX()
    Me.ListBox_Results = New System.Windows.Forms.ListBox()
    Me.rbtn_Results_Save = New DevComponents.DotNetBar.ButtonX()
    Me.rbtn_Results_Delete = New DevComponents.DotNetBar.ButtonX()
    Me.Control_ScriptEditor2 = New SalesOfficeAdministrator.control_ScriptEditor()
    Me.Control_ScriptEditor3 = New SalesOfficeAdministrator.control_ScriptEditor()
    Me.Control_ScriptEditor1 = New SalesOfficeAdministrator.control_ScriptEditor()
    Me.PanelEx_Home.SuspendLayout()
    Me.ExpandablePanel_Scripts.SuspendLayout()
    Me.RibbonBarMergeContainer1.SuspendLayout()
    Me.ExpandablePanel_Results.SuspendLayout()
    Me.GroupPanel2.SuspendLayout()
    Me.GroupPanel3.SuspendLayout()
    Me.GroupPanel1.SuspendLayout()
    Me.GroupPanel4.SuspendLayout()
    Me.PanelEx_UpDown.SuspendLayout()
    Me.SuspendLayout()
    '
    'PanelEx_Home
    '
    Me.PanelEx_Home.CanvasColor = System.Drawing.SystemColors.Control
    Me.PanelEx_Home.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
    Me.PanelEx_Home.Controls.Add(Me.ExpandablePanel_Scripts)
    Me.PanelEx_Home.Controls.Add(Me.ExpandablePanel_Results)
    Me.PanelEx_Home.Dock = System.Windows.Forms.DockStyle.Fill
    Me.PanelEx_Home.Location = New System.Drawing.Point(0, 0)
    Me.PanelEx_Home.Name = "PanelEx_Home"
    Me.PanelEx_Home.Padding = New System.Windows.Forms.Padding(3)
    Me.PanelEx_Home.Size = New System.Drawing.Size(980, 584)
    Me.PanelEx_Home.Style.Alignment = System.Drawing.StringAlignment.Center
    Me.PanelEx_Home.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
    Me.PanelEx_Home.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
    Me.PanelEx_Home.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
    Me.PanelEx_Home.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
    Me.PanelEx_Home.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
    Me.PanelEx_Home.Style.GradientAngle = 90
    Me.PanelEx_Home.TabIndex = 1
    '
    'ExpandablePanel_Scripts
    '
    Me.ExpandablePanel_Scripts.CanvasColor = System.Drawing.SystemColors.Control
    Me.ExpandablePanel_Scripts.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
    Me.ExpandablePanel_Scripts.Controls.Add(Me.RibbonBarMergeContainer1)
    Me.ExpandablePanel_Scripts.Controls.Add(Me.Control_ScriptEditor2)
    Me.ExpandablePanel_Scripts.Controls.Add(Me.Splitter3)
    Me.ExpandablePanel_Scripts.Controls.Add(Me.Control_ScriptEditor3)
    Me.ExpandablePanel_Scripts.Controls.Add(Me.Splitter2)
    Me.ExpandablePanel_Scripts.Controls.Add(Me.Control_ScriptEditor1)
    Me.ExpandablePanel_Scripts.Dock = System.Windows.Forms.DockStyle.Fill
    Me.ExpandablePanel_Scripts.ExpandButtonVisible = False
    Me.ExpandablePanel_Scripts.Location = New System.Drawing.Point(3, 279)
    Me.ExpandablePanel_Scripts.Name = "ExpandablePanel_Scripts"
    Me.ExpandablePanel_Scripts.Size = New System.Drawing.Size(974, 302)
    Me.ExpandablePanel_Scripts.Style.Alignment = System.Drawing.StringAlignment.Center
    Me.ExpandablePanel_Scripts.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
    Me.ExpandablePanel_Scripts.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
    Me.ExpandablePanel_Scripts.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
    Me.ExpandablePanel_Scripts.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
    Me.ExpandablePanel_Scripts.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedText
    Me.ExpandablePanel_Scripts.Style.GradientAngle = 90
    Me.ExpandablePanel_Scripts.TabIndex = 2
    Me.ExpandablePanel_Scripts.TitleStyle.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
    Me.ExpandablePanel_Scripts.TitleStyle.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
    Me.ExpandablePanel_Scripts.TitleStyle.BackgroundImagePosition = DevComponents.DotNetBar.eBackgroundImagePosition.Left
    Me.ExpandablePanel_Scripts.TitleStyle.Border = DevComponents.DotNetBar.eBorderType.Etched
    Me.ExpandablePanel_Scripts.TitleStyle.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
    Me.ExpandablePanel_Scripts.TitleStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.ExpandablePanel_Scripts.TitleStyle.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
    Me.ExpandablePanel_Scripts.TitleStyle.GradientAngle = 90
    Me.ExpandablePanel_Scripts.TitleStyle.MarginLeft = 5
    Me.ExpandablePanel_Scripts.TitleText = "Manage the calling <b>Scripts</b> used in a campaign."
    '
    'RibbonBarMergeContainer1
    '
    Me.RibbonBarMergeContainer1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
    Me.RibbonBarMergeContainer1.Controls.Add(Me.RibbonBar1)
    Me.RibbonBarMergeContainer1.Controls.Add(Me.RibbonBar2)
    Me.RibbonBarMergeContainer1.Controls.Add(Me.RibbonBar3)
    Me.RibbonBarMergeContainer1.Location = New System.Drawing.Point(13, 61)
    Me.RibbonBarMergeContainer1.Name = "RibbonBarMergeContainer1"
    Me.RibbonBarMergeContainer1.Size = New System.Drawing.Size(596, 102)
    '
    '
    '
    Me.RibbonBarMergeContainer1.Style.Class = ""
    Me.RibbonBarMergeContainer1.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
    '
    '
    '
    Me.RibbonBarMergeContainer1.StyleMouseDown.Class = ""
    Me.RibbonBarMergeContainer1.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
    '
    '
    '
    Me.RibbonBarMergeContainer1.StyleMouseOver.Class = ""
    Me.RibbonBarMergeContainer1.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
    Me.RibbonBarMergeContainer1.TabIndex = 3
    Me.RibbonBarMergeContainer1.Visible = False
    '
    'RibbonBar1
    '
    Me.RibbonBar1.AutoOverflowEnabled = True
    '
    '
    '
    Me.RibbonBar1.BackgroundMouseOverStyle.Class = ""
    Me.RibbonBar1.BackgroundMouseOverStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
    '
    '
    '
    Me.RibbonBar1.BackgroundStyle.Class = ""
    Me.RibbonBar1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
    Me.RibbonBar1.ContainerControlProcessDialogKey = True
    Me.RibbonBar1.Dock = System.Windows.Forms.DockStyle.Left
    Me.RibbonBar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Campaign_Open, Me.rbtn_Campaign_Save})
    Me.RibbonBar1.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
    Me.RibbonBar1.Location = New System.Drawing.Point(332, 0)
    Me.RibbonBar1.Name = "RibbonBar1"
    Me.RibbonBar1.Size = New System.Drawing.Size(120, 102)
    Me.RibbonBar1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
    Me.RibbonBar1.TabIndex = 1
    Me.RibbonBar1.Text = "Computer"
    '
    '
    '
    Me.RibbonBar1.TitleStyle.Class = ""
    Me.RibbonBar1.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
    '
    '
    '
    Me.RibbonBar1.TitleStyleMouseOver.Class = ""
    Me.RibbonBar1.TitleStyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
    Me.RibbonBar1.VerticalItemAlignment = DevComponents.DotNetBar.eVerticalItemsAlignment.Middle
    '
    'rbtn_Campaign_Open
    '
    Me.rbtn_Campaign_Open.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
    Me.rbtn_Campaign_Open.Image = CType(resources.GetObject("rbtn_Campaign_Open.Image"), System.Drawing.Image)
    Me.rbtn_Campaign_Open.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
    Me.rbtn_Campaign_Open.Name = "rbtn_Campaign_Open"
    Me.rbtn_Campaign_Open.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Campaign_InstalledOpen})
    Me.rbtn_Campaign_Open.Text = "Open"
    '
    'rbtn_Campaign_InstalledOpen
    '
    Me.rbtn_Campaign_InstalledOpen.Image = CType(resources.GetObject("rbtn_Campaign_InstalledOpen.Image"), System.Drawing.Image)
    Me.rbtn_Campaign_InstalledOpen.Name = "rbtn_Campaign_InstalledOpen"
    Me.rbtn_Campaign_InstalledOpen.Text = "Open Installed"
    '
    'rbtn_Campaign_Save
    '
    Me.rbtn_Campaign_Save.BeginGroup = True
    Me.rbtn_Campaign_Save.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
    Me.rbtn_Campaign_Save.Image = CType(resources.GetObject("rbtn_Campaign_Save.Image"), System.Drawing.Image)
    Me.rbtn_Campaign_Save.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
    Me.rbtn_Campaign_Save.Name = "rbtn_Campaign_Save"
    Me.rbtn_Campaign_Save.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Campaign_SaveAs, Me.rbtn_Campaign_Install})
    Me.rbtn_Campaign_Save.Text = "Save"
    '
    'rbtn_Campaign_SaveAs
    '
    Me.rbtn_Campaign_SaveAs.Image = CType(resources.GetObject("rbtn_Campaign_SaveAs.Image"), System.Drawing.Image)
    Me.rbtn_Campaign_SaveAs.Name = "rbtn_Campaign_SaveAs"
    Me.rbtn_Campaign_SaveAs.Text = "Save As..."
    '
    'rbtn_Campaign_Install
    '
    Me.rbtn_Campaign_Install.Image = CType(resources.GetObject("rbtn_Campaign_Install.Image"), System.Drawing.Image)
    Me.rbtn_Campaign_Install.Name = "rbtn_Campaign_Install"
    Me.rbtn_Campaign_Install.Text = "Install..."
    '
    'RibbonBar2
    '
    Me.RibbonBar2.AutoOverflowEnabled = True
    '
    '
    '
    Me.RibbonBar2.BackgroundMouseOverStyle.Class = ""
    Me.RibbonBar2.BackgroundMouseOverStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
    '
    '
    '
    Me.RibbonBar2.BackgroundStyle.Class = ""
    Me.RibbonBar2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
    Me.RibbonBar2.ContainerControlProcessDialogKey = True
    Me.RibbonBar2.Dock = System.Windows.Forms.DockStyle.Left
    Me.RibbonBar2.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Cloud_Save, Me.rbtn_Cloud_Open})
    Me.RibbonBar2.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
    Me.RibbonBar2.Location = New System.Drawing.Point(212, 0)
    Me.RibbonBar2.Name = "RibbonBar2"
    Me.RibbonBar2.Size = New System.Drawing.Size(120, 102)
    Me.RibbonBar2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
    Me.RibbonBar2.TabIndex = 6
    Me.RibbonBar2.Text = "@Cloud"
    '
    '
    '
    Me.RibbonBar2.TitleStyle.Class = ""
    Me.RibbonBar2.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
    '
    '
    '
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
    '
    '
    '
    Me.RibbonBar3.BackgroundMouseOverStyle.Class = ""
    Me.RibbonBar3.BackgroundMouseOverStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
    '
    '
    '
    Me.RibbonBar3.BackgroundStyle.Class = ""
    Me.RibbonBar3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
    Me.RibbonBar3.ContainerControlProcessDialogKey = True
    Me.RibbonBar3.Dock = System.Windows.Forms.DockStyle.Left
    Me.RibbonBar3.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainer1, Me.rbtn_Campaign_New1})
    Me.RibbonBar3.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
    Me.RibbonBar3.Location = New System.Drawing.Point(0, 0)
    Me.RibbonBar3.Name = "RibbonBar3"
    Me.RibbonBar3.Size = New System.Drawing.Size(212, 102)
    Me.RibbonBar3.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
    Me.RibbonBar3.TabIndex = 5
    Me.RibbonBar3.Text = "Campaign"
    '
    '
    '
    Me.RibbonBar3.TitleStyle.Class = ""
    Me.RibbonBar3.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
    '
    '
    '
    Me.RibbonBar3.TitleStyleMouseOver.Class = ""
    Me.RibbonBar3.TitleStyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
    '
    'ItemContainer1
    '
    '
    '
    '
    Me.ItemContainer1.BackgroundStyle.Class = ""
    Me.ItemContainer1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
    Me.ItemContainer1.ItemSpacing = 2
    Me.ItemContainer1.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
    Me.ItemContainer1.Name = "ItemContainer1"
    Me.ItemContainer1.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.LabelItem2, Me.txt_CampaignName, Me.ItemContainer9})
    '
    'LabelItem2
    '
    Me.LabelItem2.Name = "LabelItem2"
    Me.LabelItem2.Text = "Campaign Name"
    '
    'txt_CampaignName
    '
    Me.txt_CampaignName.AlwaysShowCaption = True
    Me.txt_CampaignName.MaxLength = 50
    Me.txt_CampaignName.Name = "txt_CampaignName"
    Me.txt_CampaignName.TextBoxWidth = 128
    Me.txt_CampaignName.WatermarkColor = System.Drawing.SystemColors.GrayText
    Me.txt_CampaignName.WatermarkText = "Campaign name"
    '
    'ItemContainer9
    '
    '
    '
    '
    Me.ItemContainer9.BackgroundStyle.Class = ""
    Me.ItemContainer9.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
    Me.ItemContainer9.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
    Me.ItemContainer9.Name = "ItemContainer9"
    Me.ItemContainer9.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.LabelItem3, Me.txt_CampaignVersion})
    '
    'LabelItem3
    '
    Me.LabelItem3.Name = "LabelItem3"
    Me.LabelItem3.Text = "Version: "
    '
    'txt_CampaignVersion
    '
    Me.txt_CampaignVersion.AlwaysShowCaption = True
    Me.txt_CampaignVersion.ItemAlignment = DevComponents.DotNetBar.eItemAlignment.Far
    Me.txt_CampaignVersion.MaxLength = 4
    Me.txt_CampaignVersion.Name = "txt_CampaignVersion"
    Me.txt_CampaignVersion.TextBoxWidth = 30
    Me.txt_CampaignVersion.WatermarkColor = System.Drawing.SystemColors.GrayText
    Me.txt_CampaignVersion.WatermarkText = "1"
    '
    'rbtn_Campaign_New1
    '
    Me.rbtn_Campaign_New1.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
    Me.rbtn_Campaign_New1.Image = CType(resources.GetObject("rbtn_Campaign_New1.Image"), System.Drawing.Image)
    Me.rbtn_Campaign_New1.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
    Me.rbtn_Campaign_New1.Name = "rbtn_Campaign_New1"
    Me.rbtn_Campaign_New1.SubItemsExpandWidth = 14
    Me.rbtn_Campaign_New1.Text = "New"
    '
    'Splitter3
    '
    Me.Splitter3.Dock = System.Windows.Forms.DockStyle.Right
    Me.Splitter3.Location = New System.Drawing.Point(686, 26)
    Me.Splitter3.Name = "Splitter3"
    Me.Splitter3.Size = New System.Drawing.Size(3, 276)
    Me.Splitter3.TabIndex = 4
    Me.Splitter3.TabStop = False
    '
    'Splitter2
    '
    Me.Splitter2.Location = New System.Drawing.Point(312, 26)
    Me.Splitter2.Name = "Splitter2"
    Me.Splitter2.Size = New System.Drawing.Size(3, 276)
    Me.Splitter2.TabIndex = 2
    Me.Splitter2.TabStop = False
    '
    'ExpandablePanel_Results
    '
    Me.ExpandablePanel_Results.CanvasColor = System.Drawing.SystemColors.Control
    Me.ExpandablePanel_Results.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
    Me.ExpandablePanel_Results.Controls.Add(Me.GroupPanel2)
    Me.ExpandablePanel_Results.Controls.Add(Me.GroupPanel3)
    Me.ExpandablePanel_Results.Controls.Add(Me.GroupPanel1)
    Me.ExpandablePanel_Results.Controls.Add(Me.GroupPanel4)
    Me.ExpandablePanel_Results.Dock = System.Windows.Forms.DockStyle.Top
    Me.ExpandablePanel_Results.ExpandButtonVisible = False
    Me.ExpandablePanel_Results.Location = New System.Drawing.Point(3, 3)
    Me.ExpandablePanel_Results.Name = "ExpandablePanel_Results"
    Me.ExpandablePanel_Results.Size = New System.Drawing.Size(974, 276)
    Me.ExpandablePanel_Results.Style.Alignment = System.Drawing.StringAlignment.Center
    Me.ExpandablePanel_Results.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
    Me.ExpandablePanel_Results.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
    Me.ExpandablePanel_Results.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
    Me.ExpandablePanel_Results.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedText
    Me.ExpandablePanel_Results.Style.GradientAngle = 90
    Me.ExpandablePanel_Results.TabIndex = 6
    Me.ExpandablePanel_Results.TitleStyle.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
    Me.ExpandablePanel_Results.TitleStyle.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
    Me.ExpandablePanel_Results.TitleStyle.BackgroundImagePosition = DevComponents.DotNetBar.eBackgroundImagePosition.Left
    Me.ExpandablePanel_Results.TitleStyle.Border = DevComponents.DotNetBar.eBorderType.Etched
    Me.ExpandablePanel_Results.TitleStyle.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
    Me.ExpandablePanel_Results.TitleStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.ExpandablePanel_Results.TitleStyle.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
    Me.ExpandablePanel_Results.TitleStyle.GradientAngle = 90
    Me.ExpandablePanel_Results.TitleStyle.MarginLeft = 5
    Me.ExpandablePanel_Results.TitleText = "Manage the group of possible <b>Results</b> of calls in a campaign."
    '
    'GroupPanel2
    '
    Me.GroupPanel2.Anchor = System.Windows.Forms.AnchorStyles.None
    '
    '
    '
    Me.GroupPanel2.CanvasColor = System.Drawing.SystemColors.Control
    Me.GroupPanel2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
    Me.GroupPanel2.Controls.Add(Me.LabelX1)
    Me.GroupPanel2.Controls.Add(Me.rdo_SaveNot)
    Me.GroupPanel2.Controls.Add(Me.rdo_Save)
    Me.GroupPanel2.Controls.Add(Me.rdo_SaveDelete)
    Me.GroupPanel2.Controls.Add(Me.chk_Advance)
    Me.GroupPanel2.Controls.Add(Me.chk_Log_Activity)
    Me.GroupPanel2.Location = New System.Drawing.Point(796, 36)
    Me.GroupPanel2.Name = "GroupPanel2"
    Me.GroupPanel2.Size = New System.Drawing.Size(166, 230)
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
    Me.GroupPanel2.TabIndex = 12
    Me.GroupPanel2.Text = "At the end of the call..."
    '
    'LabelX1
    '
    '
    '
    '
    Me.LabelX1.BackgroundStyle.Class = ""
    Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
    Me.LabelX1.Location = New System.Drawing.Point(43, 80)
    Me.LabelX1.Name = "LabelX1"
    Me.LabelX1.Size = New System.Drawing.Size(75, 23)
    Me.LabelX1.TabIndex = 5
    Me.LabelX1.Text = "...<b>and then</b>..."
    '
    'rdo_SaveNot
    '
    '
    '
    '
    Me.rdo_SaveNot.BackgroundStyle.Class = ""
    Me.rdo_SaveNot.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
    Me.rdo_SaveNot.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
    Me.rdo_SaveNot.Location = New System.Drawing.Point(3, 27)
    Me.rdo_SaveNot.Name = "rdo_SaveNot"
    Me.rdo_SaveNot.Size = New System.Drawing.Size(143, 23)
    Me.rdo_SaveNot.TabIndex = 4
    Me.rdo_SaveNot.Text = "Do not save the contact"
    '
    'rdo_Save
    '
    '
    '
    '
    Me.rdo_Save.BackgroundStyle.Class = ""
    Me.rdo_Save.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
    Me.rdo_Save.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
    Me.rdo_Save.Location = New System.Drawing.Point(3, 4)
    Me.rdo_Save.Name = "rdo_Save"
    Me.rdo_Save.Size = New System.Drawing.Size(109, 23)
    Me.rdo_Save.TabIndex = 3
    Me.rdo_Save.Text = "Save the contact"
    '
    'rdo_SaveDelete
    '
    '
    '
    '
    Me.rdo_SaveDelete.BackgroundStyle.Class = ""
    Me.rdo_SaveDelete.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
    Me.rdo_SaveDelete.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
    Me.rdo_SaveDelete.Location = New System.Drawing.Point(3, 50)
    Me.rdo_SaveDelete.Name = "rdo_SaveDelete"
    Me.rdo_SaveDelete.Size = New System.Drawing.Size(126, 23)
    Me.rdo_SaveDelete.TabIndex = 2
    Me.rdo_SaveDelete.Text = "Delete the contact"
    '
    'chk_Advance
    '
    '
    '
    '
    Me.chk_Advance.BackgroundStyle.Class = ""
    Me.chk_Advance.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
    Me.chk_Advance.Location = New System.Drawing.Point(3, 130)
    Me.chk_Advance.Name = "chk_Advance"
    Me.chk_Advance.Size = New System.Drawing.Size(155, 23)
    Me.chk_Advance.TabIndex = 1
    Me.chk_Advance.Text = "Advance to the next contact"
    '
    'chk_Log_Activity
    '
    '
    '
    '
    Me.chk_Log_Activity.BackgroundStyle.Class = ""
    Me.chk_Log_Activity.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
    Me.chk_Log_Activity.Location = New System.Drawing.Point(3, 107)
    Me.chk_Log_Activity.Name = "chk_Log_Activity"
    Me.chk_Log_Activity.Size = New System.Drawing.Size(155, 23)
    Me.chk_Log_Activity.TabIndex = 0
    Me.chk_Log_Activity.Text = "Create Results record"
    '
    'GroupPanel3
    '
    Me.GroupPanel3.Anchor = System.Windows.Forms.AnchorStyles.None
    '
    '
    '
    Me.GroupPanel3.CanvasColor = System.Drawing.SystemColors.Control
    Me.GroupPanel3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
    Me.GroupPanel3.Controls.Add(Me.RatingStar1)
    Me.GroupPanel3.Controls.Add(Me.chk_Use_Field)
    Me.GroupPanel3.Controls.Add(Me.chk_Use_Rating)
    Me.GroupPanel3.Controls.Add(Me.Slider_Progress)
    Me.GroupPanel3.Controls.Add(Me.TextBox_FieldValue)
    Me.GroupPanel3.Controls.Add(Me.chk_Use_Progress)
    Me.GroupPanel3.Controls.Add(Me.cbo_TemplateFieldNames)
    Me.GroupPanel3.Location = New System.Drawing.Point(532, 36)
    Me.GroupPanel3.Name = "GroupPanel3"
    Me.GroupPanel3.Size = New System.Drawing.Size(256, 230)
    '
    '
    '
    Me.GroupPanel3.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
    Me.GroupPanel3.Style.BackColorGradientAngle = 90
    Me.GroupPanel3.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
    Me.GroupPanel3.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
    Me.GroupPanel3.Style.BorderBottomWidth = 1
    Me.GroupPanel3.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
    Me.GroupPanel3.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
    Me.GroupPanel3.Style.BorderLeftWidth = 1
    Me.GroupPanel3.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
    Me.GroupPanel3.Style.BorderRightWidth = 1
    Me.GroupPanel3.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
    Me.GroupPanel3.Style.BorderTopWidth = 1
    Me.GroupPanel3.Style.Class = ""
    Me.GroupPanel3.Style.CornerDiameter = 4
    Me.GroupPanel3.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
    Me.GroupPanel3.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
    Me.GroupPanel3.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
    Me.GroupPanel3.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
    '
    '
    '
    Me.GroupPanel3.StyleMouseDown.Class = ""
    Me.GroupPanel3.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
    '
    '
    '
    Me.GroupPanel3.StyleMouseOver.Class = ""
    Me.GroupPanel3.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
    Me.GroupPanel3.TabIndex = 13
    Me.GroupPanel3.Text = "Set these properties..."
    '
    'RatingStar1
    '
    '
    '
    '
    Me.RatingStar1.BackgroundStyle.Class = ""
    Me.RatingStar1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
    Me.RatingStar1.Enabled = False
    Me.RatingStar1.Location = New System.Drawing.Point(23, 6)
    Me.RatingStar1.Name = "RatingStar1"
    Me.RatingStar1.Size = New System.Drawing.Size(215, 23)
    Me.RatingStar1.TabIndex = 13
    Me.RatingStar1.Text = "Rating "
    Me.RatingStar1.TextColor = System.Drawing.Color.Empty
    Me.RatingStar1.TextSpacing = 18
    '
    'chk_Use_Field
    '
    '
    '
    '
    Me.chk_Use_Field.BackgroundStyle.Class = ""
    Me.chk_Use_Field.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
    Me.chk_Use_Field.Location = New System.Drawing.Point(3, 112)
    Me.chk_Use_Field.Name = "chk_Use_Field"
    Me.chk_Use_Field.Size = New System.Drawing.Size(20, 23)
    Me.chk_Use_Field.TabIndex = 12
    '
    'chk_Use_Rating
    '
    '
    '
    '
    Me.chk_Use_Rating.BackgroundStyle.Class = ""
    Me.chk_Use_Rating.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
    Me.chk_Use_Rating.Location = New System.Drawing.Point(3, 6)
    Me.chk_Use_Rating.Name = "chk_Use_Rating"
    Me.chk_Use_Rating.Size = New System.Drawing.Size(23, 23)
    Me.chk_Use_Rating.TabIndex = 6
    '
    'Slider_Progress
    '
    '
    '
    '
    Me.Slider_Progress.BackgroundStyle.Class = ""
    Me.Slider_Progress.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
    Me.Slider_Progress.LabelPosition = DevComponents.DotNetBar.eSliderLabelPosition.Top
    Me.Slider_Progress.LabelWidth = 60
    Me.Slider_Progress.Location = New System.Drawing.Point(78, 33)
    Me.Slider_Progress.Name = "Slider_Progress"
    Me.Slider_Progress.Size = New System.Drawing.Size(160, 30)
    Me.Slider_Progress.Step = 5
    Me.Slider_Progress.TabIndex = 5
    Me.Slider_Progress.Text = "0%"
    Me.Slider_Progress.Value = 0
    '
    'TextBox_FieldValue
    '
    '
    '
    '
    Me.TextBox_FieldValue.Border.Class = "TextBoxBorder"
    Me.TextBox_FieldValue.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
    Me.TextBox_FieldValue.Location = New System.Drawing.Point(25, 142)
    Me.TextBox_FieldValue.Name = "TextBox_FieldValue"
    Me.TextBox_FieldValue.Size = New System.Drawing.Size(213, 20)
    Me.TextBox_FieldValue.TabIndex = 11
    Me.TextBox_FieldValue.WatermarkText = "Enter the field value..."
    '
    'chk_Use_Progress
    '
    '
    '
    '
    Me.chk_Use_Progress.BackgroundStyle.Class = ""
    Me.chk_Use_Progress.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
    Me.chk_Use_Progress.Location = New System.Drawing.Point(3, 42)
    Me.chk_Use_Progress.Name = "chk_Use_Progress"
    Me.chk_Use_Progress.Size = New System.Drawing.Size(71, 23)
    Me.chk_Use_Progress.TabIndex = 8
    Me.chk_Use_Progress.Text = "Progress"
    '
    'cbo_TemplateFieldNames
    '
    Me.cbo_TemplateFieldNames.DisplayMember = "Text"
    Me.cbo_TemplateFieldNames.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
    Me.cbo_TemplateFieldNames.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.cbo_TemplateFieldNames.FormattingEnabled = True
    Me.cbo_TemplateFieldNames.Location = New System.Drawing.Point(25, 113)
    Me.cbo_TemplateFieldNames.Name = "cbo_TemplateFieldNames"
    Me.cbo_TemplateFieldNames.Size = New System.Drawing.Size(213, 21)
    Me.cbo_TemplateFieldNames.TabIndex = 10
    Me.cbo_TemplateFieldNames.WatermarkText = "Choose a field to update..."
    '
    'GroupPanel1
    '
    Me.GroupPanel1.Anchor = System.Windows.Forms.AnchorStyles.None
    '
    '
    '
    Me.GroupPanel1.CanvasColor = System.Drawing.SystemColors.Control
    Me.GroupPanel1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
    Me.GroupPanel1.Controls.Add(Me.TextBox_Notes)
    Me.GroupPanel1.Location = New System.Drawing.Point(315, 36)
    Me.GroupPanel1.Name = "GroupPanel1"
    Me.GroupPanel1.Padding = New System.Windows.Forms.Padding(5)
    Me.GroupPanel1.Size = New System.Drawing.Size(209, 230)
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
    Me.GroupPanel1.TabIndex = 14
    Me.GroupPanel1.Text = "Add this is the Journal message..."
    '
    'TextBox_Notes
    '
    Me.TextBox_Notes.AcceptsReturn = True
    Me.TextBox_Notes.AcceptsTab = True
    '
    '
    '
    Me.TextBox_Notes.Border.Class = "TextBoxBorder"
    Me.TextBox_Notes.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
    Me.TextBox_Notes.Dock = System.Windows.Forms.DockStyle.Bottom
    Me.TextBox_Notes.Location = New System.Drawing.Point(5, 8)
    Me.TextBox_Notes.Multiline = True
    Me.TextBox_Notes.Name = "TextBox_Notes"
    Me.TextBox_Notes.Size = New System.Drawing.Size(193, 196)
    Me.TextBox_Notes.TabIndex = 4
    Me.TextBox_Notes.WatermarkText = "Default journal entry"
    '
    'GroupPanel4
    '
    Me.GroupPanel4.Anchor = System.Windows.Forms.AnchorStyles.None
    '
    '
    '
    Me.GroupPanel4.CanvasColor = System.Drawing.SystemColors.Control
    Me.GroupPanel4.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
    Me.GroupPanel4.Controls.Add(Me.PanelEx_UpDown)
    Me.GroupPanel4.Controls.Add(Me.TextBox_Name)
    Me.GroupPanel4.Controls.Add(Me.rbtn_Results_New)
    Me.GroupPanel4.Controls.Add(Me.ListBox_Results)
    Me.GroupPanel4.Controls.Add(Me.rbtn_Results_Save)
    Me.GroupPanel4.Controls.Add(Me.rbtn_Results_Delete)
    Me.GroupPanel4.Location = New System.Drawing.Point(13, 36)
    Me.GroupPanel4.Name = "GroupPanel4"
    Me.GroupPanel4.Padding = New System.Windows.Forms.Padding(5)
    Me.GroupPanel4.Size = New System.Drawing.Size(294, 230)
    '
    '
    '
    Me.GroupPanel4.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
    Me.GroupPanel4.Style.BackColorGradientAngle = 90
    Me.GroupPanel4.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
    Me.GroupPanel4.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
    Me.GroupPanel4.Style.BorderBottomWidth = 1
    Me.GroupPanel4.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
    Me.GroupPanel4.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
    Me.GroupPanel4.Style.BorderLeftWidth = 1
    Me.GroupPanel4.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
    Me.GroupPanel4.Style.BorderRightWidth = 1
    Me.GroupPanel4.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
    Me.GroupPanel4.Style.BorderTopWidth = 1
    Me.GroupPanel4.Style.Class = ""
    Me.GroupPanel4.Style.CornerDiameter = 4
    Me.GroupPanel4.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
    Me.GroupPanel4.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
    Me.GroupPanel4.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
    Me.GroupPanel4.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
    '
    '
    '
    Me.GroupPanel4.StyleMouseDown.Class = ""
    Me.GroupPanel4.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
    '
    '
    '
    Me.GroupPanel4.StyleMouseOver.Class = ""
    Me.GroupPanel4.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
    Me.GroupPanel4.TabIndex = 15
    Me.GroupPanel4.Text = "Call Result"
    '
    'PanelEx_UpDown
    '
    Me.PanelEx_UpDown.CanvasColor = System.Drawing.SystemColors.Control
    Me.PanelEx_UpDown.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
    Me.PanelEx_UpDown.Controls.Add(Me.rbtn_Result_MoveDown)
    Me.PanelEx_UpDown.Controls.Add(Me.rbtn_Result_MoveUp)
    Me.PanelEx_UpDown.Location = New System.Drawing.Point(7, 130)
    Me.PanelEx_UpDown.Name = "PanelEx_UpDown"
    Me.PanelEx_UpDown.Size = New System.Drawing.Size(44, 70)
    Me.PanelEx_UpDown.Style.Alignment = System.Drawing.StringAlignment.Center
    Me.PanelEx_UpDown.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
    Me.PanelEx_UpDown.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
    Me.PanelEx_UpDown.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
    Me.PanelEx_UpDown.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
    Me.PanelEx_UpDown.Style.CornerDiameter = 4
    Me.PanelEx_UpDown.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
    Me.PanelEx_UpDown.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
    Me.PanelEx_UpDown.Style.GradientAngle = 90
    Me.PanelEx_UpDown.TabIndex = 14
    '
    'rbtn_Result_MoveDown
    '
    Me.rbtn_Result_MoveDown.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
    Me.rbtn_Result_MoveDown.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
    Me.rbtn_Result_MoveDown.Image = CType(resources.GetObject("rbtn_Result_MoveDown.Image"), System.Drawing.Image)
    Me.rbtn_Result_MoveDown.Location = New System.Drawing.Point(10, 38)
    Me.rbtn_Result_MoveDown.Name = "rbtn_Result_MoveDown"
    Me.rbtn_Result_MoveDown.Size = New System.Drawing.Size(24, 23)
    Me.rbtn_Result_MoveDown.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
    Me.rbtn_Result_MoveDown.TabIndex = 13
    '
    'rbtn_Result_MoveUp
    '
    Me.rbtn_Result_MoveUp.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
    Me.rbtn_Result_MoveUp.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
    Me.rbtn_Result_MoveUp.Image = CType(resources.GetObject("rbtn_Result_MoveUp.Image"), System.Drawing.Image)
    Me.rbtn_Result_MoveUp.Location = New System.Drawing.Point(10, 10)
    Me.rbtn_Result_MoveUp.Name = "rbtn_Result_MoveUp"
    Me.rbtn_Result_MoveUp.Size = New System.Drawing.Size(24, 23)
    Me.rbtn_Result_MoveUp.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
    Me.rbtn_Result_MoveUp.TabIndex = 12
    '
    'TextBox_Name
    '
    '
    '
    '
    Me.TextBox_Name.Border.Class = "TextBoxBorder"
    Me.TextBox_Name.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
    Me.TextBox_Name.Location = New System.Drawing.Point(59, 8)
    Me.TextBox_Name.Name = "TextBox_Name"
    Me.TextBox_Name.Size = New System.Drawing.Size(225, 20)
    Me.TextBox_Name.TabIndex = 3
    Me.TextBox_Name.WatermarkText = "Call Result Name"
    '
    'rbtn_Results_New
    '
    Me.rbtn_Results_New.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
    Me.rbtn_Results_New.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
    Me.rbtn_Results_New.Location = New System.Drawing.Point(8, 4)
    Me.rbtn_Results_New.Name = "rbtn_Results_New"
    Me.rbtn_Results_New.Size = New System.Drawing.Size(45, 30)
    Me.rbtn_Results_New.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
    Me.rbtn_Results_New.TabIndex = 1
    Me.rbtn_Results_New.Text = "New"
    '
    'ListBox_Results
    '
    Me.ListBox_Results.FormattingEnabled = True
    Me.ListBox_Results.IntegralHeight = False
    Me.ListBox_Results.Location = New System.Drawing.Point(59, 34)
    Me.ListBox_Results.Name = "ListBox_Results"
    Me.ListBox_Results.Size = New System.Drawing.Size(225, 170)
    Me.ListBox_Results.TabIndex = 0
    '
    'rbtn_Results_Save
    '
    Me.rbtn_Results_Save.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
    Me.rbtn_Results_Save.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
    Me.rbtn_Results_Save.Location = New System.Drawing.Point(8, 80)
    Me.rbtn_Results_Save.Name = "rbtn_Results_Save"
    Me.rbtn_Results_Save.Size = New System.Drawing.Size(45, 44)
    Me.rbtn_Results_Save.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
    Me.rbtn_Results_Save.TabIndex = 11
    Me.rbtn_Results_Save.Text = "Save" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Result"
    '
    'rbtn_Results_Delete
    '
    Me.rbtn_Results_Delete.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
    Me.rbtn_Results_Delete.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
    Me.rbtn_Results_Delete.Location = New System.Drawing.Point(7, 42)
    Me.rbtn_Results_Delete.Name = "rbtn_Results_Delete"
    Me.rbtn_Results_Delete.Size = New System.Drawing.Size(45, 30)
    Me.rbtn_Results_Delete.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
    Me.rbtn_Results_Delete.TabIndex = 2
    Me.rbtn_Results_Delete.Text = "Delete"
    '
    'Control_ScriptEditor2
    '
    Me.Control_ScriptEditor2.Dock = System.Windows.Forms.DockStyle.Fill
    Me.Control_ScriptEditor2.Location = New System.Drawing.Point(315, 26)
    Me.Control_ScriptEditor2.Name = "Control_ScriptEditor2"
    Me.Control_ScriptEditor2.ScriptBackColor = System.Drawing.SystemColors.Window
    Me.Control_ScriptEditor2.ScriptForeColor = System.Drawing.SystemColors.WindowText
    Me.Control_ScriptEditor2.ScriptName = ""
    Me.Control_ScriptEditor2.ScriptNumber = 2
    Me.Control_ScriptEditor2.ScriptText = ""
    Me.Control_ScriptEditor2.Size = New System.Drawing.Size(371, 276)
    Me.Control_ScriptEditor2.TabIndex = 5
    '
    'Control_ScriptEditor3
    '
    Me.Control_ScriptEditor3.Dock = System.Windows.Forms.DockStyle.Right
    Me.Control_ScriptEditor3.Location = New System.Drawing.Point(689, 26)
    Me.Control_ScriptEditor3.Name = "Control_ScriptEditor3"
    Me.Control_ScriptEditor3.ScriptBackColor = System.Drawing.SystemColors.Window
    Me.Control_ScriptEditor3.ScriptForeColor = System.Drawing.SystemColors.WindowText
    Me.Control_ScriptEditor3.ScriptName = ""
    Me.Control_ScriptEditor3.ScriptNumber = 3
    Me.Control_ScriptEditor3.ScriptText = ""
    Me.Control_ScriptEditor3.Size = New System.Drawing.Size(285, 276)
    Me.Control_ScriptEditor3.TabIndex = 3
    '
    'Control_ScriptEditor1
    '
    Me.Control_ScriptEditor1.Dock = System.Windows.Forms.DockStyle.Left
    Me.Control_ScriptEditor1.Location = New System.Drawing.Point(0, 26)
    Me.Control_ScriptEditor1.Name = "Control_ScriptEditor1"
    Me.Control_ScriptEditor1.ScriptBackColor = System.Drawing.SystemColors.Window
    Me.Control_ScriptEditor1.ScriptForeColor = System.Drawing.SystemColors.WindowText
    Me.Control_ScriptEditor1.ScriptName = ""
    Me.Control_ScriptEditor1.ScriptNumber = 1
    Me.Control_ScriptEditor1.ScriptText = ""
    Me.Control_ScriptEditor1.Size = New System.Drawing.Size(312, 276)
    Me.Control_ScriptEditor1.TabIndex = 1
    '
    'control_CampaignManager
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.Controls.Add(Me.PanelEx_Home)
    Me.Name = "control_CampaignManager"
    Me.Size = New System.Drawing.Size(980, 584)
    Me.PanelEx_Home.ResumeLayout(False)
    Me.ExpandablePanel_Scripts.ResumeLayout(False)
    Me.RibbonBarMergeContainer1.ResumeLayout(False)
    Me.ExpandablePanel_Results.ResumeLayout(False)
    Me.GroupPanel2.ResumeLayout(False)
    Me.GroupPanel3.ResumeLayout(False)
    Me.GroupPanel1.ResumeLayout(False)
    Me.GroupPanel4.ResumeLayout(False)
    Me.PanelEx_UpDown.ResumeLayout(False)
    Me.ResumeLayout(False)

  End Sub
  Friend WithEvents PanelEx_Home As DevComponents.DotNetBar.PanelEx
  Friend WithEvents ExpandablePanel_Scripts As DevComponents.DotNetBar.ExpandablePanel
  Friend WithEvents RibbonBar1 As DevComponents.DotNetBar.RibbonBar
  Friend WithEvents rbtn_Campaign_Save As DevComponents.DotNetBar.ButtonItem
  Public WithEvents RibbonBarMergeContainer1 As DevComponents.DotNetBar.RibbonBarMergeContainer
  Friend WithEvents rbtn_Campaign_Open As DevComponents.DotNetBar.ButtonItem
  Friend WithEvents rbtn_Results_New As DevComponents.DotNetBar.ButtonX
  Friend WithEvents ListBox_Results As System.Windows.Forms.ListBox
  Friend WithEvents TextBox_Notes As DevComponents.DotNetBar.Controls.TextBoxX
  Friend WithEvents TextBox_Name As DevComponents.DotNetBar.Controls.TextBoxX
  Friend WithEvents rbtn_Results_Delete As DevComponents.DotNetBar.ButtonX
  Friend WithEvents chk_Use_Progress As DevComponents.DotNetBar.Controls.CheckBoxX
  Friend WithEvents chk_Use_Rating As DevComponents.DotNetBar.Controls.CheckBoxX
  Friend WithEvents Slider_Progress As DevComponents.DotNetBar.Controls.Slider
  Friend WithEvents rbtn_Results_Save As DevComponents.DotNetBar.ButtonX
  Friend WithEvents GroupPanel2 As DevComponents.DotNetBar.Controls.GroupPanel
  Friend WithEvents rdo_Save As DevComponents.DotNetBar.Controls.CheckBoxX
  Friend WithEvents rdo_SaveDelete As DevComponents.DotNetBar.Controls.CheckBoxX
  Friend WithEvents chk_Advance As DevComponents.DotNetBar.Controls.CheckBoxX
  Friend WithEvents chk_Log_Activity As DevComponents.DotNetBar.Controls.CheckBoxX
  Friend WithEvents ExpandablePanel_Results As DevComponents.DotNetBar.ExpandablePanel
  Friend WithEvents GroupPanel3 As DevComponents.DotNetBar.Controls.GroupPanel
  Friend WithEvents chk_Use_Field As DevComponents.DotNetBar.Controls.CheckBoxX
  Friend WithEvents TextBox_FieldValue As DevComponents.DotNetBar.Controls.TextBoxX
  Friend WithEvents cbo_TemplateFieldNames As DevComponents.DotNetBar.Controls.ComboBoxEx
  Friend WithEvents GroupPanel1 As DevComponents.DotNetBar.Controls.GroupPanel
  Friend WithEvents GroupPanel4 As DevComponents.DotNetBar.Controls.GroupPanel
  Friend WithEvents rdo_SaveNot As DevComponents.DotNetBar.Controls.CheckBoxX
  Friend WithEvents rbtn_Result_MoveUp As DevComponents.DotNetBar.ButtonX
  Friend WithEvents PanelEx_UpDown As DevComponents.DotNetBar.PanelEx
  Friend WithEvents rbtn_Result_MoveDown As DevComponents.DotNetBar.ButtonX
  Friend WithEvents rbtn_Campaign_SaveAs As DevComponents.DotNetBar.ButtonItem
  Friend WithEvents RatingStar1 As DevComponents.DotNetBar.Controls.RatingStar
  Friend WithEvents Control_ScriptEditor1 As control_ScriptEditor
  Friend WithEvents Control_ScriptEditor2 As control_ScriptEditor
  Friend WithEvents Splitter3 As System.Windows.Forms.Splitter
  Friend WithEvents Control_ScriptEditor3 As control_ScriptEditor
  Friend WithEvents Splitter2 As System.Windows.Forms.Splitter
  Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
  Friend WithEvents rbtn_Campaign_Install As DevComponents.DotNetBar.ButtonItem
  Friend WithEvents RibbonBar3 As DevComponents.DotNetBar.RibbonBar
  Friend WithEvents ItemContainer1 As DevComponents.DotNetBar.ItemContainer
  Friend WithEvents LabelItem2 As DevComponents.DotNetBar.LabelItem
  Friend WithEvents txt_CampaignName As DevComponents.DotNetBar.TextBoxItem
  Friend WithEvents ItemContainer9 As DevComponents.DotNetBar.ItemContainer
  Friend WithEvents LabelItem3 As DevComponents.DotNetBar.LabelItem
  Friend WithEvents txt_CampaignVersion As DevComponents.DotNetBar.TextBoxItem
  Friend WithEvents rbtn_Campaign_InstalledOpen As DevComponents.DotNetBar.ButtonItem
  Friend WithEvents RibbonBar2 As DevComponents.DotNetBar.RibbonBar
  Friend WithEvents rbtn_Cloud_Open As DevComponents.DotNetBar.ButtonItem
  Friend WithEvents rbtn_Cloud_Save As DevComponents.DotNetBar.ButtonItem
  Friend WithEvents rbtn_Campaign_New1 As DevComponents.DotNetBar.ButtonItem

End Class
