Namespace MinoNix
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class form_TemplateEditor
    Inherits DevComponents.DotNetBar.OfficeForm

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(form_TemplateEditor))
        Dim cls_FieldProperty1 As cls_FieldProperty = New cls_FieldProperty()
        Dim cls_FieldProperty2 As cls_FieldProperty = New cls_FieldProperty()
        Dim cls_FieldProperty3 As cls_FieldProperty = New cls_FieldProperty()
        Dim cls_FieldProperty4 As cls_FieldProperty = New cls_FieldProperty()
        Me.SuperTabControlTemplate = New DevComponents.DotNetBar.SuperTabControl()
        Me.SuperTabControlPanel3 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.txt_HelpURL = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX17 = New DevComponents.DotNetBar.LabelX()
        Me.txt_DealLabel = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX15 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX16 = New DevComponents.DotNetBar.LabelX()
        Me.txt_ContactLabel = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX9 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX10 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX11 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX12 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX8 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX7 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.txt_Contact_TabName_4 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txt_Contact_TabName_3 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txt_Contact_TabName_2 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txt_Contact_TabName_1 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.WarningBox1 = New DevComponents.DotNetBar.Controls.WarningBox()
        Me.IntegerInput1 = New DevComponents.Editors.IntegerInput()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.txt_Deal_TabName_4 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txt_Deal_TabName_3 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txt_Deal_TabName_2 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txt_Deal_TabName_1 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txt_TemplateName = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.SuperTabItem1 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel1 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.PanelExDealFields = New DevComponents.DotNetBar.PanelEx()
        Me.AdvTreeDeals = New DevComponents.AdvTree.AdvTree()
        Me.NodeConnector2 = New DevComponents.AdvTree.NodeConnector()
        Me.ElementStyle6 = New DevComponents.DotNetBar.ElementStyle()
        Me.ElementStyle7 = New DevComponents.DotNetBar.ElementStyle()
        Me.ElementStyle8 = New DevComponents.DotNetBar.ElementStyle()
        Me.ElementStyle5 = New DevComponents.DotNetBar.ElementStyle()
        Me.LabelX14 = New DevComponents.DotNetBar.LabelX()
        Me.Control_FieldDeals = New control_Field()
        Me.LabelX13 = New DevComponents.DotNetBar.LabelX()
        Me.Control_FieldEditorDeals = New control_FieldEditor()
        Me.SuperTabItemDeals = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel2 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.PanelExContactFields = New DevComponents.DotNetBar.PanelEx()
        Me.AdvTreeContacts = New DevComponents.AdvTree.AdvTree()
        Me.NodeConnector1 = New DevComponents.AdvTree.NodeConnector()
        Me.ElementStyle1 = New DevComponents.DotNetBar.ElementStyle()
        Me.ElementStyle2 = New DevComponents.DotNetBar.ElementStyle()
        Me.ElementStyle3 = New DevComponents.DotNetBar.ElementStyle()
        Me.ElementStyle4 = New DevComponents.DotNetBar.ElementStyle()
        Me.lbl_ChooseField = New DevComponents.DotNetBar.LabelX()
        Me.Control_FieldContacts = New control_Field()
        Me.lbl_SelectedField = New DevComponents.DotNetBar.LabelX()
        Me.Control_FieldEditorContacts = New control_FieldEditor()
        Me.SuperTabItemContacts = New DevComponents.DotNetBar.SuperTabItem()
        Me.rbtn_TemplateDone = New DevComponents.DotNetBar.ButtonItem()
        Me.rbtn_SaveAs = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItemToCSVFile = New DevComponents.DotNetBar.ButtonItem()
        Me.lbl_SpacerNoText = New DevComponents.DotNetBar.LabelItem()
        Me.SuperTooltip1 = New DevComponents.DotNetBar.SuperTooltip()
        Me.Highlighter1 = New DevComponents.DotNetBar.Validator.Highlighter()
        CType(Me.SuperTabControlTemplate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuperTabControlTemplate.SuspendLayout()
        Me.SuperTabControlPanel3.SuspendLayout()
        CType(Me.IntegerInput1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuperTabControlPanel1.SuspendLayout()
        Me.PanelExDealFields.SuspendLayout()
        CType(Me.AdvTreeDeals, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuperTabControlPanel2.SuspendLayout()
        Me.PanelExContactFields.SuspendLayout()
        CType(Me.AdvTreeContacts, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SuperTabControlTemplate
        '
        Me.SuperTabControlTemplate.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.SuperTabControlTemplate.ControlBox.CloseBox.Name = ""
        '
        '
        '
        Me.SuperTabControlTemplate.ControlBox.MenuBox.AutoHide = True
        Me.SuperTabControlTemplate.ControlBox.MenuBox.Name = ""
        Me.SuperTabControlTemplate.ControlBox.MenuBox.Visible = False
        Me.SuperTabControlTemplate.ControlBox.Name = ""
        Me.SuperTabControlTemplate.ControlBox.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.SuperTabControlTemplate.ControlBox.MenuBox, Me.SuperTabControlTemplate.ControlBox.CloseBox})
        Me.SuperTabControlTemplate.Controls.Add(Me.SuperTabControlPanel3)
        Me.SuperTabControlTemplate.Controls.Add(Me.SuperTabControlPanel1)
        Me.SuperTabControlTemplate.Controls.Add(Me.SuperTabControlPanel2)
        Me.SuperTabControlTemplate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlTemplate.ForeColor = System.Drawing.Color.Black
        Me.SuperTabControlTemplate.Location = New System.Drawing.Point(0, 0)
        Me.SuperTabControlTemplate.Name = "SuperTabControlTemplate"
        Me.SuperTabControlTemplate.ReorderTabsEnabled = False
        Me.SuperTabControlTemplate.SelectedTabFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.SuperTabControlTemplate.SelectedTabIndex = 0
        Me.SuperTabControlTemplate.Size = New System.Drawing.Size(717, 386)
        Me.SuperTabControlTemplate.TabAlignment = DevComponents.DotNetBar.eTabStripAlignment.Left
        Me.SuperTabControlTemplate.TabFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SuperTabControlTemplate.TabIndex = 0
        Me.SuperTabControlTemplate.Tabs.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.SuperTabItem1, Me.SuperTabItemDeals, Me.SuperTabItemContacts, Me.rbtn_TemplateDone, Me.rbtn_SaveAs, Me.ButtonItemToCSVFile, Me.lbl_SpacerNoText})
        Me.SuperTabControlTemplate.TabStyle = DevComponents.DotNetBar.eSuperTabStyle.Office2010BackstageBlue
        Me.SuperTabControlTemplate.Text = "Template Information"
        '
        'SuperTabControlPanel3
        '
        Me.SuperTabControlPanel3.BackgroundImage = CType(resources.GetObject("SuperTabControlPanel3.BackgroundImage"), System.Drawing.Image)
        Me.SuperTabControlPanel3.Controls.Add(Me.txt_HelpURL)
        Me.SuperTabControlPanel3.Controls.Add(Me.LabelX17)
        Me.SuperTabControlPanel3.Controls.Add(Me.txt_DealLabel)
        Me.SuperTabControlPanel3.Controls.Add(Me.LabelX15)
        Me.SuperTabControlPanel3.Controls.Add(Me.LabelX16)
        Me.SuperTabControlPanel3.Controls.Add(Me.txt_ContactLabel)
        Me.SuperTabControlPanel3.Controls.Add(Me.LabelX9)
        Me.SuperTabControlPanel3.Controls.Add(Me.LabelX10)
        Me.SuperTabControlPanel3.Controls.Add(Me.LabelX11)
        Me.SuperTabControlPanel3.Controls.Add(Me.LabelX12)
        Me.SuperTabControlPanel3.Controls.Add(Me.LabelX8)
        Me.SuperTabControlPanel3.Controls.Add(Me.LabelX7)
        Me.SuperTabControlPanel3.Controls.Add(Me.LabelX6)
        Me.SuperTabControlPanel3.Controls.Add(Me.LabelX5)
        Me.SuperTabControlPanel3.Controls.Add(Me.LabelX4)
        Me.SuperTabControlPanel3.Controls.Add(Me.LabelX3)
        Me.SuperTabControlPanel3.Controls.Add(Me.txt_Contact_TabName_4)
        Me.SuperTabControlPanel3.Controls.Add(Me.txt_Contact_TabName_3)
        Me.SuperTabControlPanel3.Controls.Add(Me.txt_Contact_TabName_2)
        Me.SuperTabControlPanel3.Controls.Add(Me.txt_Contact_TabName_1)
        Me.SuperTabControlPanel3.Controls.Add(Me.WarningBox1)
        Me.SuperTabControlPanel3.Controls.Add(Me.IntegerInput1)
        Me.SuperTabControlPanel3.Controls.Add(Me.LabelX2)
        Me.SuperTabControlPanel3.Controls.Add(Me.LabelX1)
        Me.SuperTabControlPanel3.Controls.Add(Me.txt_Deal_TabName_4)
        Me.SuperTabControlPanel3.Controls.Add(Me.txt_Deal_TabName_3)
        Me.SuperTabControlPanel3.Controls.Add(Me.txt_Deal_TabName_2)
        Me.SuperTabControlPanel3.Controls.Add(Me.txt_Deal_TabName_1)
        Me.SuperTabControlPanel3.Controls.Add(Me.txt_TemplateName)
        Me.SuperTabControlPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel3.Location = New System.Drawing.Point(138, 0)
        Me.SuperTabControlPanel3.Name = "SuperTabControlPanel3"
        Me.SuperTabControlPanel3.Size = New System.Drawing.Size(579, 386)
        Me.SuperTabControlPanel3.TabIndex = 0
        Me.SuperTabControlPanel3.TabItem = Me.SuperTabItem1
        '
        'txt_HelpURL
        '
        Me.txt_HelpURL.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txt_HelpURL.Border.Class = "TextBoxBorder"
        Me.txt_HelpURL.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_HelpURL.ForeColor = System.Drawing.Color.Black
        Me.Highlighter1.SetHighlightOnFocus(Me.txt_HelpURL, True)
        Me.txt_HelpURL.Location = New System.Drawing.Point(124, 67)
        Me.txt_HelpURL.Name = "txt_HelpURL"
        Me.txt_HelpURL.Size = New System.Drawing.Size(375, 22)
        Me.txt_HelpURL.TabIndex = 30
        Me.txt_HelpURL.WatermarkText = "Example: http://help.example/crm_sales_university/"
        '
        'LabelX17
        '
        Me.LabelX17.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX17.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX17.ForeColor = System.Drawing.Color.Black
        Me.LabelX17.Location = New System.Drawing.Point(43, 66)
        Me.LabelX17.Name = "LabelX17"
        Me.LabelX17.Size = New System.Drawing.Size(75, 23)
        Me.LabelX17.TabIndex = 29
        Me.LabelX17.Text = "Help URL"
        Me.LabelX17.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txt_DealLabel
        '
        Me.txt_DealLabel.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txt_DealLabel.Border.Class = "TextBoxBorder"
        Me.txt_DealLabel.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_DealLabel.ForeColor = System.Drawing.Color.Black
        Me.Highlighter1.SetHighlightOnFocus(Me.txt_DealLabel, True)
        Me.txt_DealLabel.Location = New System.Drawing.Point(124, 135)
        Me.txt_DealLabel.Name = "txt_DealLabel"
        Me.txt_DealLabel.Size = New System.Drawing.Size(135, 22)
        Me.txt_DealLabel.TabIndex = 28
        Me.txt_DealLabel.WatermarkText = "Deals, sales, etc"
        '
        'LabelX15
        '
        Me.LabelX15.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX15.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX15.ForeColor = System.Drawing.Color.Black
        Me.LabelX15.Location = New System.Drawing.Point(43, 135)
        Me.LabelX15.Name = "LabelX15"
        Me.LabelX15.Size = New System.Drawing.Size(75, 23)
        Me.LabelX15.TabIndex = 27
        Me.LabelX15.Text = "Alias"
        Me.LabelX15.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX16
        '
        Me.LabelX16.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX16.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX16.ForeColor = System.Drawing.Color.Black
        Me.LabelX16.Location = New System.Drawing.Point(265, 135)
        Me.LabelX16.Name = "LabelX16"
        Me.LabelX16.Size = New System.Drawing.Size(93, 23)
        Me.LabelX16.TabIndex = 26
        Me.LabelX16.Text = "Alias"
        Me.LabelX16.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txt_ContactLabel
        '
        Me.txt_ContactLabel.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txt_ContactLabel.Border.Class = "TextBoxBorder"
        Me.txt_ContactLabel.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_ContactLabel.ForeColor = System.Drawing.Color.Black
        Me.Highlighter1.SetHighlightOnFocus(Me.txt_ContactLabel, True)
        Me.txt_ContactLabel.Location = New System.Drawing.Point(364, 135)
        Me.txt_ContactLabel.Name = "txt_ContactLabel"
        Me.txt_ContactLabel.Size = New System.Drawing.Size(135, 22)
        Me.txt_ContactLabel.TabIndex = 24
        Me.txt_ContactLabel.WatermarkText = "Contacts, clients, etc."
        '
        'LabelX9
        '
        Me.LabelX9.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX9.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX9.ForeColor = System.Drawing.Color.Black
        Me.LabelX9.Location = New System.Drawing.Point(291, 248)
        Me.LabelX9.Name = "LabelX9"
        Me.LabelX9.Size = New System.Drawing.Size(67, 23)
        Me.LabelX9.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.LabelX9.TabIndex = 23
        Me.LabelX9.Text = "Tab 4"
        Me.LabelX9.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX10
        '
        Me.LabelX10.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX10.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX10.ForeColor = System.Drawing.Color.Black
        Me.LabelX10.Location = New System.Drawing.Point(291, 219)
        Me.LabelX10.Name = "LabelX10"
        Me.LabelX10.Size = New System.Drawing.Size(67, 23)
        Me.LabelX10.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.LabelX10.TabIndex = 22
        Me.LabelX10.Text = "Tab 3"
        Me.LabelX10.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX11
        '
        Me.LabelX11.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX11.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX11.ForeColor = System.Drawing.Color.Black
        Me.LabelX11.Location = New System.Drawing.Point(291, 192)
        Me.LabelX11.Name = "LabelX11"
        Me.LabelX11.Size = New System.Drawing.Size(67, 23)
        Me.LabelX11.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.LabelX11.TabIndex = 21
        Me.LabelX11.Text = "Tab 2"
        Me.LabelX11.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX12
        '
        Me.LabelX12.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX12.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX12.ForeColor = System.Drawing.Color.Black
        Me.LabelX12.Location = New System.Drawing.Point(291, 163)
        Me.LabelX12.Name = "LabelX12"
        Me.LabelX12.Size = New System.Drawing.Size(67, 23)
        Me.LabelX12.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.LabelX12.TabIndex = 20
        Me.LabelX12.Text = "Tab 1"
        Me.LabelX12.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX8
        '
        Me.LabelX8.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX8.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX8.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX8.ForeColor = System.Drawing.Color.Black
        Me.LabelX8.Location = New System.Drawing.Point(364, 105)
        Me.LabelX8.Name = "LabelX8"
        Me.LabelX8.Size = New System.Drawing.Size(135, 23)
        Me.LabelX8.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.LabelX8.TabIndex = 19
        Me.LabelX8.Text = "'Contact' Form Labels"
        Me.LabelX8.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX7
        '
        Me.LabelX7.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX7.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX7.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX7.ForeColor = System.Drawing.Color.Black
        Me.LabelX7.Location = New System.Drawing.Point(124, 105)
        Me.LabelX7.Name = "LabelX7"
        Me.LabelX7.Size = New System.Drawing.Size(135, 23)
        Me.LabelX7.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.LabelX7.TabIndex = 18
        Me.LabelX7.Text = "'Deal' Form Labels"
        Me.LabelX7.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX6
        '
        Me.LabelX6.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX6.ForeColor = System.Drawing.Color.Black
        Me.LabelX6.Location = New System.Drawing.Point(51, 248)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(67, 23)
        Me.LabelX6.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.LabelX6.TabIndex = 17
        Me.LabelX6.Text = "Tab 4"
        Me.LabelX6.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX5
        '
        Me.LabelX5.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX5.ForeColor = System.Drawing.Color.Black
        Me.LabelX5.Location = New System.Drawing.Point(51, 219)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(67, 23)
        Me.LabelX5.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.LabelX5.TabIndex = 16
        Me.LabelX5.Text = "Tab 3"
        Me.LabelX5.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX4
        '
        Me.LabelX4.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.ForeColor = System.Drawing.Color.Black
        Me.LabelX4.Location = New System.Drawing.Point(51, 192)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(67, 23)
        Me.LabelX4.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.LabelX4.TabIndex = 15
        Me.LabelX4.Text = "Tab 2"
        Me.LabelX4.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX3
        '
        Me.LabelX3.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.ForeColor = System.Drawing.Color.Black
        Me.LabelX3.Location = New System.Drawing.Point(51, 163)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(67, 23)
        Me.LabelX3.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.LabelX3.TabIndex = 14
        Me.LabelX3.Text = "Tab 1"
        Me.LabelX3.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txt_Contact_TabName_4
        '
        Me.txt_Contact_TabName_4.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txt_Contact_TabName_4.Border.Class = "TextBoxBorder"
        Me.txt_Contact_TabName_4.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_Contact_TabName_4.ForeColor = System.Drawing.Color.Black
        Me.Highlighter1.SetHighlightOnFocus(Me.txt_Contact_TabName_4, True)
        Me.txt_Contact_TabName_4.Location = New System.Drawing.Point(364, 249)
        Me.txt_Contact_TabName_4.Name = "txt_Contact_TabName_4"
        Me.txt_Contact_TabName_4.Size = New System.Drawing.Size(135, 22)
        Me.txt_Contact_TabName_4.TabIndex = 9
        Me.txt_Contact_TabName_4.WatermarkText = "Tab 4"
        '
        'txt_Contact_TabName_3
        '
        Me.txt_Contact_TabName_3.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txt_Contact_TabName_3.Border.Class = "TextBoxBorder"
        Me.txt_Contact_TabName_3.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_Contact_TabName_3.ForeColor = System.Drawing.Color.Black
        Me.Highlighter1.SetHighlightOnFocus(Me.txt_Contact_TabName_3, True)
        Me.txt_Contact_TabName_3.Location = New System.Drawing.Point(364, 220)
        Me.txt_Contact_TabName_3.Name = "txt_Contact_TabName_3"
        Me.txt_Contact_TabName_3.Size = New System.Drawing.Size(135, 22)
        Me.txt_Contact_TabName_3.TabIndex = 8
        Me.txt_Contact_TabName_3.WatermarkText = "Tab 3"
        '
        'txt_Contact_TabName_2
        '
        Me.txt_Contact_TabName_2.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txt_Contact_TabName_2.Border.Class = "TextBoxBorder"
        Me.txt_Contact_TabName_2.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_Contact_TabName_2.ForeColor = System.Drawing.Color.Black
        Me.Highlighter1.SetHighlightOnFocus(Me.txt_Contact_TabName_2, True)
        Me.txt_Contact_TabName_2.Location = New System.Drawing.Point(364, 192)
        Me.txt_Contact_TabName_2.Name = "txt_Contact_TabName_2"
        Me.txt_Contact_TabName_2.Size = New System.Drawing.Size(135, 22)
        Me.txt_Contact_TabName_2.TabIndex = 7
        Me.txt_Contact_TabName_2.WatermarkText = "Tab 2"
        '
        'txt_Contact_TabName_1
        '
        Me.txt_Contact_TabName_1.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txt_Contact_TabName_1.Border.Class = "TextBoxBorder"
        Me.txt_Contact_TabName_1.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_Contact_TabName_1.ForeColor = System.Drawing.Color.Black
        Me.Highlighter1.SetHighlightOnFocus(Me.txt_Contact_TabName_1, True)
        Me.txt_Contact_TabName_1.Location = New System.Drawing.Point(364, 163)
        Me.txt_Contact_TabName_1.Name = "txt_Contact_TabName_1"
        Me.txt_Contact_TabName_1.Size = New System.Drawing.Size(135, 22)
        Me.txt_Contact_TabName_1.TabIndex = 6
        Me.txt_Contact_TabName_1.WatermarkText = "Tab 1"
        '
        'WarningBox1
        '
        Me.WarningBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(196, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.WarningBox1.CloseButtonVisible = False
        Me.WarningBox1.ForeColor = System.Drawing.Color.Black
        Me.WarningBox1.Image = My.Resources.symbol_info__24_x_24_
        Me.WarningBox1.Location = New System.Drawing.Point(147, 288)
        Me.WarningBox1.Name = "WarningBox1"
        Me.WarningBox1.OptionsButtonVisible = False
        Me.WarningBox1.Size = New System.Drawing.Size(320, 33)
        Me.WarningBox1.TabIndex = 9
        Me.WarningBox1.Text = "Your template is being updated."
        '
        'IntegerInput1
        '
        Me.IntegerInput1.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.IntegerInput1.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.IntegerInput1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.IntegerInput1.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.IntegerInput1.ForeColor = System.Drawing.Color.Black
        Me.Highlighter1.SetHighlightOnFocus(Me.IntegerInput1, True)
        Me.IntegerInput1.Location = New System.Drawing.Point(364, 40)
        Me.IntegerInput1.Name = "IntegerInput1"
        Me.IntegerInput1.ShowUpDown = True
        Me.IntegerInput1.Size = New System.Drawing.Size(135, 22)
        Me.IntegerInput1.TabIndex = 1
        Me.IntegerInput1.WatermarkText = "Version"
        '
        'LabelX2
        '
        Me.LabelX2.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.ForeColor = System.Drawing.Color.Black
        Me.LabelX2.Location = New System.Drawing.Point(302, 40)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(56, 23)
        Me.LabelX2.TabIndex = 7
        Me.LabelX2.Text = "Version"
        Me.LabelX2.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX1
        '
        Me.LabelX1.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.ForeColor = System.Drawing.Color.Black
        Me.LabelX1.Location = New System.Drawing.Point(51, 39)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(67, 23)
        Me.LabelX1.TabIndex = 6
        Me.LabelX1.Text = "Name"
        Me.LabelX1.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txt_Deal_TabName_4
        '
        Me.txt_Deal_TabName_4.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txt_Deal_TabName_4.Border.Class = "TextBoxBorder"
        Me.txt_Deal_TabName_4.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_Deal_TabName_4.ForeColor = System.Drawing.Color.Black
        Me.Highlighter1.SetHighlightOnFocus(Me.txt_Deal_TabName_4, True)
        Me.txt_Deal_TabName_4.Location = New System.Drawing.Point(124, 249)
        Me.txt_Deal_TabName_4.Name = "txt_Deal_TabName_4"
        Me.txt_Deal_TabName_4.Size = New System.Drawing.Size(135, 22)
        Me.txt_Deal_TabName_4.TabIndex = 5
        Me.txt_Deal_TabName_4.WatermarkText = "Tab 4"
        '
        'txt_Deal_TabName_3
        '
        Me.txt_Deal_TabName_3.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txt_Deal_TabName_3.Border.Class = "TextBoxBorder"
        Me.txt_Deal_TabName_3.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_Deal_TabName_3.ForeColor = System.Drawing.Color.Black
        Me.Highlighter1.SetHighlightOnFocus(Me.txt_Deal_TabName_3, True)
        Me.txt_Deal_TabName_3.Location = New System.Drawing.Point(124, 220)
        Me.txt_Deal_TabName_3.Name = "txt_Deal_TabName_3"
        Me.txt_Deal_TabName_3.Size = New System.Drawing.Size(135, 22)
        Me.txt_Deal_TabName_3.TabIndex = 4
        Me.txt_Deal_TabName_3.WatermarkText = "Tab 3"
        '
        'txt_Deal_TabName_2
        '
        Me.txt_Deal_TabName_2.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txt_Deal_TabName_2.Border.Class = "TextBoxBorder"
        Me.txt_Deal_TabName_2.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_Deal_TabName_2.ForeColor = System.Drawing.Color.Black
        Me.Highlighter1.SetHighlightOnFocus(Me.txt_Deal_TabName_2, True)
        Me.txt_Deal_TabName_2.Location = New System.Drawing.Point(124, 192)
        Me.txt_Deal_TabName_2.Name = "txt_Deal_TabName_2"
        Me.txt_Deal_TabName_2.Size = New System.Drawing.Size(135, 22)
        Me.txt_Deal_TabName_2.TabIndex = 3
        Me.txt_Deal_TabName_2.WatermarkText = "Tab 2"
        '
        'txt_Deal_TabName_1
        '
        Me.txt_Deal_TabName_1.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txt_Deal_TabName_1.Border.Class = "TextBoxBorder"
        Me.txt_Deal_TabName_1.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_Deal_TabName_1.ForeColor = System.Drawing.Color.Black
        Me.Highlighter1.SetHighlightOnFocus(Me.txt_Deal_TabName_1, True)
        Me.txt_Deal_TabName_1.Location = New System.Drawing.Point(124, 163)
        Me.txt_Deal_TabName_1.Name = "txt_Deal_TabName_1"
        Me.txt_Deal_TabName_1.Size = New System.Drawing.Size(135, 22)
        Me.txt_Deal_TabName_1.TabIndex = 2
        Me.txt_Deal_TabName_1.WatermarkText = "Tab 1"
        '
        'txt_TemplateName
        '
        Me.txt_TemplateName.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txt_TemplateName.Border.Class = "TextBoxBorder"
        Me.txt_TemplateName.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_TemplateName.ForeColor = System.Drawing.Color.Black
        Me.Highlighter1.SetHighlightColor(Me.txt_TemplateName, DevComponents.DotNetBar.Validator.eHighlightColor.Blue)
        Me.Highlighter1.SetHighlightOnFocus(Me.txt_TemplateName, True)
        Me.txt_TemplateName.Location = New System.Drawing.Point(124, 39)
        Me.txt_TemplateName.Name = "txt_TemplateName"
        Me.txt_TemplateName.Size = New System.Drawing.Size(135, 22)
        Me.txt_TemplateName.TabIndex = 0
        Me.txt_TemplateName.WatermarkText = "Name"
        '
        'SuperTabItem1
        '
        Me.SuperTabItem1.AttachedControl = Me.SuperTabControlPanel3
        Me.SuperTabItem1.GlobalItem = False
        Me.SuperTabItem1.Image = My.Resources.symbol_template_white_48
        Me.SuperTabItem1.Name = "SuperTabItem1"
        Me.SuperTooltip1.SetSuperTooltip(Me.SuperTabItem1, New DevComponents.DotNetBar.SuperTooltipInfo("Template Information", "", "Information about the template - name, version, tabs.", My.Resources.symbol_template_white_48, Nothing, DevComponents.DotNetBar.eTooltipColor.Yellow, True, False, New System.Drawing.Size(0, 0)))
        Me.SuperTabItem1.Text = "Template<br/>Information"
        '
        'SuperTabControlPanel1
        '
        Me.SuperTabControlPanel1.Controls.Add(Me.PanelExDealFields)
        Me.SuperTabControlPanel1.Controls.Add(Me.Control_FieldEditorDeals)
        Me.SuperTabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel1.Location = New System.Drawing.Point(132, 0)
        Me.SuperTabControlPanel1.Name = "SuperTabControlPanel1"
        Me.SuperTabControlPanel1.Size = New System.Drawing.Size(585, 386)
        Me.SuperTabControlPanel1.TabIndex = 1
        Me.SuperTabControlPanel1.TabItem = Me.SuperTabItemDeals
        '
        'PanelExDealFields
        '
        Me.PanelExDealFields.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelExDealFields.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelExDealFields.Controls.Add(Me.AdvTreeDeals)
        Me.PanelExDealFields.Controls.Add(Me.LabelX14)
        Me.PanelExDealFields.Controls.Add(Me.Control_FieldDeals)
        Me.PanelExDealFields.Controls.Add(Me.LabelX13)
        Me.PanelExDealFields.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelExDealFields.Location = New System.Drawing.Point(305, 0)
        Me.PanelExDealFields.Name = "PanelExDealFields"
        Me.PanelExDealFields.Size = New System.Drawing.Size(280, 386)
        Me.PanelExDealFields.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelExDealFields.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelExDealFields.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelExDealFields.Style.GradientAngle = 90
        Me.PanelExDealFields.TabIndex = 4
        Me.PanelExDealFields.Text = "PanelEx1"
        '
        'AdvTreeDeals
        '
        Me.AdvTreeDeals.AccessibleRole = System.Windows.Forms.AccessibleRole.Outline
        Me.AdvTreeDeals.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.AdvTreeDeals.BackgroundStyle.Class = "TreeBorderKey"
        Me.AdvTreeDeals.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.AdvTreeDeals.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AdvTreeDeals.DragDropEnabled = False
        Me.AdvTreeDeals.DragDropNodeCopyEnabled = False
        Me.AdvTreeDeals.ForeColor = System.Drawing.Color.Black
        Me.AdvTreeDeals.LicenseKey = "YOUR-DOTNETBAR-LICENSE-KEY"
        Me.AdvTreeDeals.Location = New System.Drawing.Point(0, 90)
        Me.AdvTreeDeals.Name = "AdvTreeDeals"
        Me.AdvTreeDeals.NodesConnector = Me.NodeConnector2
        Me.AdvTreeDeals.NodeStyle = Me.ElementStyle6
        Me.AdvTreeDeals.PathSeparator = ";"
        Me.AdvTreeDeals.Size = New System.Drawing.Size(280, 296)
        Me.AdvTreeDeals.Styles.Add(Me.ElementStyle6)
        Me.AdvTreeDeals.Styles.Add(Me.ElementStyle7)
        Me.AdvTreeDeals.Styles.Add(Me.ElementStyle8)
        Me.AdvTreeDeals.Styles.Add(Me.ElementStyle5)
        Me.AdvTreeDeals.TabIndex = 1
        Me.AdvTreeDeals.Text = "AdvTreeContacts"
        Me.AdvTreeDeals.TileSize = New System.Drawing.Size(200, 25)
        Me.AdvTreeDeals.View = DevComponents.AdvTree.eView.Tile
        '
        'NodeConnector2
        '
        Me.NodeConnector2.LineColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(135, Byte), Integer))
        '
        'ElementStyle6
        '
        Me.ElementStyle6.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ElementStyle6.Name = "ElementStyle6"
        Me.ElementStyle6.TextColor = System.Drawing.Color.Black
        '
        'ElementStyle7
        '
        Me.ElementStyle7.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.ElementStyle7.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.ElementStyle7.BackColorGradientAngle = 90
        Me.ElementStyle7.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ElementStyle7.BorderBottomWidth = 1
        Me.ElementStyle7.BorderColor = System.Drawing.Color.DarkGray
        Me.ElementStyle7.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ElementStyle7.BorderLeftWidth = 1
        Me.ElementStyle7.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ElementStyle7.BorderRightWidth = 1
        Me.ElementStyle7.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ElementStyle7.BorderTopWidth = 1
        Me.ElementStyle7.CornerDiameter = 4
        Me.ElementStyle7.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ElementStyle7.Description = "Blue"
        Me.ElementStyle7.Name = "ElementStyle7"
        Me.ElementStyle7.PaddingBottom = 1
        Me.ElementStyle7.PaddingLeft = 1
        Me.ElementStyle7.PaddingRight = 1
        Me.ElementStyle7.PaddingTop = 1
        Me.ElementStyle7.TextColor = System.Drawing.Color.Black
        '
        'ElementStyle8
        '
        Me.ElementStyle8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ElementStyle8.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.ElementStyle8.BackColorGradientAngle = 90
        Me.ElementStyle8.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ElementStyle8.BorderBottomWidth = 1
        Me.ElementStyle8.BorderColor = System.Drawing.Color.DarkGray
        Me.ElementStyle8.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ElementStyle8.BorderLeftWidth = 1
        Me.ElementStyle8.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ElementStyle8.BorderRightWidth = 1
        Me.ElementStyle8.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ElementStyle8.BorderTopWidth = 1
        Me.ElementStyle8.CornerDiameter = 4
        Me.ElementStyle8.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ElementStyle8.Description = "BlueLight"
        Me.ElementStyle8.Name = "ElementStyle8"
        Me.ElementStyle8.PaddingBottom = 1
        Me.ElementStyle8.PaddingLeft = 1
        Me.ElementStyle8.PaddingRight = 1
        Me.ElementStyle8.PaddingTop = 1
        Me.ElementStyle8.TextColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(115, Byte), Integer))
        '
        'ElementStyle5
        '
        Me.ElementStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ElementStyle5.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.ElementStyle5.BackColorGradientAngle = 90
        Me.ElementStyle5.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ElementStyle5.BorderBottomWidth = 1
        Me.ElementStyle5.BorderColor = System.Drawing.Color.DarkGray
        Me.ElementStyle5.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ElementStyle5.BorderLeftWidth = 1
        Me.ElementStyle5.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ElementStyle5.BorderRightWidth = 1
        Me.ElementStyle5.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ElementStyle5.BorderTopWidth = 1
        Me.ElementStyle5.CornerDiameter = 4
        Me.ElementStyle5.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ElementStyle5.Description = "BlueLight"
        Me.ElementStyle5.Name = "ElementStyle5"
        Me.ElementStyle5.PaddingBottom = 1
        Me.ElementStyle5.PaddingLeft = 1
        Me.ElementStyle5.PaddingRight = 1
        Me.ElementStyle5.PaddingTop = 1
        Me.ElementStyle5.TextColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(115, Byte), Integer))
        '
        'LabelX14
        '
        Me.LabelX14.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.LabelX14.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX14.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelX14.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX14.Location = New System.Drawing.Point(0, 58)
        Me.LabelX14.Name = "LabelX14"
        Me.LabelX14.PaddingBottom = 5
        Me.LabelX14.PaddingTop = 5
        Me.LabelX14.Size = New System.Drawing.Size(280, 32)
        Me.LabelX14.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.LabelX14.TabIndex = 7
        Me.LabelX14.Text = "Select the template field to edit:"
        '
        'Control_FieldDeals
        '
        Me.Control_FieldDeals.BackColor = System.Drawing.Color.Transparent
        Me.Control_FieldDeals.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Control_FieldDeals.Dock = System.Windows.Forms.DockStyle.Top
        Me.Control_FieldDeals.EditAllowed = False
        Me.Control_FieldDeals.ForeColor = System.Drawing.Color.Black
        Me.Control_FieldDeals.Index = 0
        Me.Control_FieldDeals.Label = ""
        Me.Control_FieldDeals.LabelDocking = System.Windows.Forms.DockStyle.Left
        Me.Control_FieldDeals.LabelVisible = True
        Me.Control_FieldDeals.Location = New System.Drawing.Point(0, 35)
        Me.Control_FieldDeals.Name = "Control_FieldDeals"
        cls_FieldProperty1.DelimitedList = ""
        cls_FieldProperty1.Description = Nothing
        cls_FieldProperty1.FieldDefaultValue = ""
        cls_FieldProperty1.FieldLabel = ""
        cls_FieldProperty1.FieldType = cls_FieldProperty.TypeOfField.Blank
        cls_FieldProperty1.IsContact = True
        cls_FieldProperty1.IsDeal = False
        cls_FieldProperty1.Weight = 0
        Me.Control_FieldDeals.Properties = cls_FieldProperty1
        Me.Control_FieldDeals.Size = New System.Drawing.Size(280, 23)
        Me.Control_FieldDeals.TabIndex = 0
        Me.Control_FieldDeals.TypeOfField = cls_FieldProperty.TypeOfField.Blank
        '
        'LabelX13
        '
        Me.LabelX13.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.LabelX13.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX13.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelX13.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX13.Location = New System.Drawing.Point(0, 0)
        Me.LabelX13.Name = "LabelX13"
        Me.LabelX13.PaddingBottom = 5
        Me.LabelX13.PaddingTop = 5
        Me.LabelX13.Size = New System.Drawing.Size(280, 35)
        Me.LabelX13.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.LabelX13.TabIndex = 6
        Me.LabelX13.Text = "Here is how the field looks and works:"
        '
        'Control_FieldEditorDeals
        '
        Me.Control_FieldEditorDeals.BackColor = System.Drawing.Color.White
        Me.Control_FieldEditorDeals.Dock = System.Windows.Forms.DockStyle.Left
        cls_FieldProperty2.DelimitedList = ""
        cls_FieldProperty2.Description = Nothing
        cls_FieldProperty2.FieldDefaultValue = ""
        cls_FieldProperty2.FieldLabel = ""
        cls_FieldProperty2.FieldType = cls_FieldProperty.TypeOfField.Text
        cls_FieldProperty2.IsContact = True
        cls_FieldProperty2.IsDeal = False
        cls_FieldProperty2.Weight = 0
        Me.Control_FieldEditorDeals.FieldProperty = cls_FieldProperty2
        Me.Control_FieldEditorDeals.ForeColor = System.Drawing.Color.Black
        Me.Control_FieldEditorDeals.IsContact = True
        Me.Control_FieldEditorDeals.IsDeal = False
        Me.Control_FieldEditorDeals.Location = New System.Drawing.Point(0, 0)
        Me.Control_FieldEditorDeals.Name = "Control_FieldEditorDeals"
        Me.Control_FieldEditorDeals.Size = New System.Drawing.Size(305, 386)
        Me.Control_FieldEditorDeals.TabIndex = 5
        '
        'SuperTabItemDeals
        '
        Me.SuperTabItemDeals.AttachedControl = Me.SuperTabControlPanel1
        Me.SuperTabItemDeals.GlobalItem = False
        Me.SuperTabItemDeals.Image = My.Resources.symbol_deal_white_48
        Me.SuperTabItemDeals.Name = "SuperTabItemDeals"
        Me.SuperTooltip1.SetSuperTooltip(Me.SuperTabItemDeals, New DevComponents.DotNetBar.SuperTooltipInfo("Deal Field Properties", "", "Set properties of the current Deal fields - label, type, default value, lists o" & _
                "f choices, etc.", My.Resources.symbol_deal_white_48, Nothing, DevComponents.DotNetBar.eTooltipColor.Yellow, True, False, New System.Drawing.Size(0, 0)))
        Me.SuperTabItemDeals.Text = "Deal"
        '
        'SuperTabControlPanel2
        '
        Me.SuperTabControlPanel2.Controls.Add(Me.PanelExContactFields)
        Me.SuperTabControlPanel2.Controls.Add(Me.Control_FieldEditorContacts)
        Me.SuperTabControlPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel2.Location = New System.Drawing.Point(132, 0)
        Me.SuperTabControlPanel2.Name = "SuperTabControlPanel2"
        Me.SuperTabControlPanel2.Size = New System.Drawing.Size(585, 386)
        Me.SuperTabControlPanel2.TabIndex = 0
        Me.SuperTabControlPanel2.TabItem = Me.SuperTabItemContacts
        '
        'PanelExContactFields
        '
        Me.PanelExContactFields.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelExContactFields.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelExContactFields.Controls.Add(Me.AdvTreeContacts)
        Me.PanelExContactFields.Controls.Add(Me.lbl_ChooseField)
        Me.PanelExContactFields.Controls.Add(Me.Control_FieldContacts)
        Me.PanelExContactFields.Controls.Add(Me.lbl_SelectedField)
        Me.PanelExContactFields.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelExContactFields.Location = New System.Drawing.Point(305, 0)
        Me.PanelExContactFields.Name = "PanelExContactFields"
        Me.PanelExContactFields.Size = New System.Drawing.Size(280, 386)
        Me.PanelExContactFields.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelExContactFields.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelExContactFields.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelExContactFields.Style.GradientAngle = 90
        Me.PanelExContactFields.TabIndex = 3
        Me.PanelExContactFields.Text = "PanelEx1"
        '
        'AdvTreeContacts
        '
        Me.AdvTreeContacts.AccessibleRole = System.Windows.Forms.AccessibleRole.Outline
        Me.AdvTreeContacts.AllowDrop = True
        Me.AdvTreeContacts.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.AdvTreeContacts.BackgroundStyle.Class = "TreeBorderKey"
        Me.AdvTreeContacts.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.AdvTreeContacts.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AdvTreeContacts.DragDropEnabled = False
        Me.AdvTreeContacts.ForeColor = System.Drawing.Color.Black
        Me.AdvTreeContacts.LicenseKey = "YOUR-DOTNETBAR-LICENSE-KEY"
        Me.AdvTreeContacts.Location = New System.Drawing.Point(0, 90)
        Me.AdvTreeContacts.Name = "AdvTreeContacts"
        Me.AdvTreeContacts.NodesConnector = Me.NodeConnector1
        Me.AdvTreeContacts.NodeStyle = Me.ElementStyle1
        Me.AdvTreeContacts.PathSeparator = ";"
        Me.AdvTreeContacts.Size = New System.Drawing.Size(280, 296)
        Me.AdvTreeContacts.Styles.Add(Me.ElementStyle1)
        Me.AdvTreeContacts.Styles.Add(Me.ElementStyle2)
        Me.AdvTreeContacts.Styles.Add(Me.ElementStyle3)
        Me.AdvTreeContacts.Styles.Add(Me.ElementStyle4)
        Me.AdvTreeContacts.TabIndex = 1
        Me.AdvTreeContacts.Text = "AdvTreeContacts"
        Me.AdvTreeContacts.TileSize = New System.Drawing.Size(200, 25)
        Me.AdvTreeContacts.View = DevComponents.AdvTree.eView.Tile
        '
        'NodeConnector1
        '
        Me.NodeConnector1.LineColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(135, Byte), Integer))
        '
        'ElementStyle1
        '
        Me.ElementStyle1.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ElementStyle1.Name = "ElementStyle1"
        Me.ElementStyle1.TextColor = System.Drawing.Color.Black
        '
        'ElementStyle2
        '
        Me.ElementStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.ElementStyle2.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.ElementStyle2.BackColorGradientAngle = 90
        Me.ElementStyle2.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ElementStyle2.BorderBottomWidth = 1
        Me.ElementStyle2.BorderColor = System.Drawing.Color.DarkGray
        Me.ElementStyle2.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ElementStyle2.BorderLeftWidth = 1
        Me.ElementStyle2.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ElementStyle2.BorderRightWidth = 1
        Me.ElementStyle2.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ElementStyle2.BorderTopWidth = 1
        Me.ElementStyle2.CornerDiameter = 4
        Me.ElementStyle2.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ElementStyle2.Description = "Blue"
        Me.ElementStyle2.Name = "ElementStyle2"
        Me.ElementStyle2.PaddingBottom = 1
        Me.ElementStyle2.PaddingLeft = 1
        Me.ElementStyle2.PaddingRight = 1
        Me.ElementStyle2.PaddingTop = 1
        Me.ElementStyle2.TextColor = System.Drawing.Color.Black
        '
        'ElementStyle3
        '
        Me.ElementStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ElementStyle3.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.ElementStyle3.BackColorGradientAngle = 90
        Me.ElementStyle3.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ElementStyle3.BorderBottomWidth = 1
        Me.ElementStyle3.BorderColor = System.Drawing.Color.DarkGray
        Me.ElementStyle3.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ElementStyle3.BorderLeftWidth = 1
        Me.ElementStyle3.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ElementStyle3.BorderRightWidth = 1
        Me.ElementStyle3.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ElementStyle3.BorderTopWidth = 1
        Me.ElementStyle3.CornerDiameter = 4
        Me.ElementStyle3.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ElementStyle3.Description = "BlueLight"
        Me.ElementStyle3.Name = "ElementStyle3"
        Me.ElementStyle3.PaddingBottom = 1
        Me.ElementStyle3.PaddingLeft = 1
        Me.ElementStyle3.PaddingRight = 1
        Me.ElementStyle3.PaddingTop = 1
        Me.ElementStyle3.TextColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(115, Byte), Integer))
        '
        'ElementStyle4
        '
        Me.ElementStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ElementStyle4.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.ElementStyle4.BackColorGradientAngle = 90
        Me.ElementStyle4.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ElementStyle4.BorderBottomWidth = 1
        Me.ElementStyle4.BorderColor = System.Drawing.Color.DarkGray
        Me.ElementStyle4.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ElementStyle4.BorderLeftWidth = 1
        Me.ElementStyle4.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ElementStyle4.BorderRightWidth = 1
        Me.ElementStyle4.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ElementStyle4.BorderTopWidth = 1
        Me.ElementStyle4.CornerDiameter = 4
        Me.ElementStyle4.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ElementStyle4.Description = "BlueLight"
        Me.ElementStyle4.Name = "ElementStyle4"
        Me.ElementStyle4.PaddingBottom = 1
        Me.ElementStyle4.PaddingLeft = 1
        Me.ElementStyle4.PaddingRight = 1
        Me.ElementStyle4.PaddingTop = 1
        Me.ElementStyle4.TextColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(115, Byte), Integer))
        '
        'lbl_ChooseField
        '
        Me.lbl_ChooseField.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.lbl_ChooseField.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbl_ChooseField.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbl_ChooseField.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_ChooseField.Location = New System.Drawing.Point(0, 58)
        Me.lbl_ChooseField.Name = "lbl_ChooseField"
        Me.lbl_ChooseField.PaddingBottom = 5
        Me.lbl_ChooseField.PaddingTop = 5
        Me.lbl_ChooseField.Size = New System.Drawing.Size(280, 32)
        Me.lbl_ChooseField.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.lbl_ChooseField.TabIndex = 4
        Me.lbl_ChooseField.Text = "Select the template field to edit:"
        '
        'Control_FieldContacts
        '
        Me.Control_FieldContacts.BackColor = System.Drawing.Color.Transparent
        Me.Control_FieldContacts.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Control_FieldContacts.Dock = System.Windows.Forms.DockStyle.Top
        Me.Control_FieldContacts.EditAllowed = False
        Me.Control_FieldContacts.ForeColor = System.Drawing.Color.Black
        Me.Control_FieldContacts.Index = 0
        Me.Control_FieldContacts.Label = ""
        Me.Control_FieldContacts.LabelDocking = System.Windows.Forms.DockStyle.Left
        Me.Control_FieldContacts.LabelVisible = True
        Me.Control_FieldContacts.Location = New System.Drawing.Point(0, 35)
        Me.Control_FieldContacts.Name = "Control_FieldContacts"
        cls_FieldProperty3.DelimitedList = ""
        cls_FieldProperty3.Description = Nothing
        cls_FieldProperty3.FieldDefaultValue = ""
        cls_FieldProperty3.FieldLabel = ""
        cls_FieldProperty3.FieldType = cls_FieldProperty.TypeOfField.Blank
        cls_FieldProperty3.IsContact = True
        cls_FieldProperty3.IsDeal = False
        cls_FieldProperty3.Weight = 0
        Me.Control_FieldContacts.Properties = cls_FieldProperty3
        Me.Control_FieldContacts.Size = New System.Drawing.Size(280, 23)
        Me.Control_FieldContacts.TabIndex = 0
        Me.Control_FieldContacts.TypeOfField = cls_FieldProperty.TypeOfField.Blank
        '
        'lbl_SelectedField
        '
        Me.lbl_SelectedField.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.lbl_SelectedField.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbl_SelectedField.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbl_SelectedField.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_SelectedField.Location = New System.Drawing.Point(0, 0)
        Me.lbl_SelectedField.Name = "lbl_SelectedField"
        Me.lbl_SelectedField.PaddingBottom = 5
        Me.lbl_SelectedField.PaddingTop = 5
        Me.lbl_SelectedField.Size = New System.Drawing.Size(280, 35)
        Me.lbl_SelectedField.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.lbl_SelectedField.TabIndex = 5
        Me.lbl_SelectedField.Text = "Here is how the field looks and works:"
        '
        'Control_FieldEditorContacts
        '
        Me.Control_FieldEditorContacts.BackColor = System.Drawing.Color.White
        Me.Control_FieldEditorContacts.Dock = System.Windows.Forms.DockStyle.Left
        cls_FieldProperty4.DelimitedList = ""
        cls_FieldProperty4.Description = Nothing
        cls_FieldProperty4.FieldDefaultValue = ""
        cls_FieldProperty4.FieldLabel = ""
        cls_FieldProperty4.FieldType = cls_FieldProperty.TypeOfField.Text
        cls_FieldProperty4.IsContact = True
        cls_FieldProperty4.IsDeal = False
        cls_FieldProperty4.Weight = 0
        Me.Control_FieldEditorContacts.FieldProperty = cls_FieldProperty4
        Me.Control_FieldEditorContacts.ForeColor = System.Drawing.Color.Black
        Me.Control_FieldEditorContacts.IsContact = True
        Me.Control_FieldEditorContacts.IsDeal = False
        Me.Control_FieldEditorContacts.Location = New System.Drawing.Point(0, 0)
        Me.Control_FieldEditorContacts.Name = "Control_FieldEditorContacts"
        Me.Control_FieldEditorContacts.Size = New System.Drawing.Size(305, 386)
        Me.Control_FieldEditorContacts.TabIndex = 2
        '
        'SuperTabItemContacts
        '
        Me.SuperTabItemContacts.AttachedControl = Me.SuperTabControlPanel2
        Me.SuperTabItemContacts.GlobalItem = False
        Me.SuperTabItemContacts.Image = My.Resources.symbol_contact_white_48
        Me.SuperTabItemContacts.Name = "SuperTabItemContacts"
        Me.SuperTooltip1.SetSuperTooltip(Me.SuperTabItemContacts, New DevComponents.DotNetBar.SuperTooltipInfo("Contact Field Properties", "", "Set properties of the current Contact fields - label, type, default value, lists " & _
                "of choices, etc.", My.Resources.symbol_contact_white_48, Nothing, DevComponents.DotNetBar.eTooltipColor.Yellow, True, False, New System.Drawing.Size(0, 0)))
        Me.SuperTabItemContacts.Text = "Contact"
        '
        'rbtn_TemplateDone
        '
        Me.rbtn_TemplateDone.BeginGroup = True
        Me.rbtn_TemplateDone.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_TemplateDone.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2010WithBackground
        Me.rbtn_TemplateDone.Image = My.Resources.install_32
        Me.rbtn_TemplateDone.Name = "rbtn_TemplateDone"
        Me.SuperTooltip1.SetSuperTooltip(Me.rbtn_TemplateDone, New DevComponents.DotNetBar.SuperTooltipInfo("Apply", "", "Update the current template with the pending changes you have made. ", My.Resources.symbol_ok__48_x_48_, Nothing, DevComponents.DotNetBar.eTooltipColor.Yellow, True, False, New System.Drawing.Size(0, 0)))
        Me.rbtn_TemplateDone.Text = "Install"
        '
        'rbtn_SaveAs
        '
        Me.rbtn_SaveAs.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_SaveAs.Image = My.Resources.symbol_saveas__32_x_32_
        Me.rbtn_SaveAs.Name = "rbtn_SaveAs"
        Me.SuperTooltip1.SetSuperTooltip(Me.rbtn_SaveAs, New DevComponents.DotNetBar.SuperTooltipInfo("Apply and Save As...", "", "Update the current template with any changes you have made, then save the template " & _
                "to a file.", My.Resources.symbol_saveas__48_x_48_, Nothing, DevComponents.DotNetBar.eTooltipColor.Yellow, True, False, New System.Drawing.Size(0, 0)))
        Me.rbtn_SaveAs.Text = "Save As..."
        '
        'ButtonItemToCSVFile
        '
        Me.ButtonItemToCSVFile.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItemToCSVFile.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2010WithBackground
        Me.ButtonItemToCSVFile.Image = My.Resources.csv_32
        Me.ButtonItemToCSVFile.Name = "ButtonItemToCSVFile"
        Me.ButtonItemToCSVFile.Text = "To CSV"
        '
        'lbl_SpacerNoText
        '
        Me.lbl_SpacerNoText.Name = "lbl_SpacerNoText"
        '
        'SuperTooltip1
        '
        Me.SuperTooltip1.LicenseKey = "YOUR-DOTNETBAR-LICENSE-KEY"
        '
        'Highlighter1
        '
        Me.Highlighter1.ContainerControl = Me
        Me.Highlighter1.LicenseKey = "YOUR-DOTNETBAR-LICENSE-KEY"
        '
        'form_TemplateEditor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(717, 386)
        Me.Controls.Add(Me.SuperTabControlTemplate)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(16, 380)
        Me.Name = "form_TemplateEditor"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.Text = "Template Editor"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.SuperTabControlTemplate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SuperTabControlTemplate.ResumeLayout(False)
        Me.SuperTabControlPanel3.ResumeLayout(False)
        CType(Me.IntegerInput1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SuperTabControlPanel1.ResumeLayout(False)
        Me.PanelExDealFields.ResumeLayout(False)
        CType(Me.AdvTreeDeals, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SuperTabControlPanel2.ResumeLayout(False)
        Me.PanelExContactFields.ResumeLayout(False)
        CType(Me.AdvTreeContacts, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SuperTabControlTemplate As DevComponents.DotNetBar.SuperTabControl
    Friend WithEvents SuperTabControlPanel1 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents SuperTabItemDeals As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents SuperTabControlPanel3 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents SuperTabItem1 As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents SuperTabControlPanel2 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents SuperTabItemContacts As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents AdvTreeContacts As DevComponents.AdvTree.AdvTree
    Friend WithEvents ElementStyle4 As DevComponents.DotNetBar.ElementStyle
    Friend WithEvents NodeConnector1 As DevComponents.AdvTree.NodeConnector
    Friend WithEvents ElementStyle1 As DevComponents.DotNetBar.ElementStyle
    Friend WithEvents ElementStyle2 As DevComponents.DotNetBar.ElementStyle
    Friend WithEvents ElementStyle3 As DevComponents.DotNetBar.ElementStyle
    Friend WithEvents Control_FieldContacts As control_Field
    Friend WithEvents rbtn_TemplateDone As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents txt_Deal_TabName_2 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txt_Deal_TabName_1 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txt_TemplateName As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txt_Deal_TabName_4 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txt_Deal_TabName_3 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Control_FieldEditorContacts As control_FieldEditor
    Friend WithEvents PanelExContactFields As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Control_FieldEditorDeals As control_FieldEditor
    Friend WithEvents PanelExDealFields As DevComponents.DotNetBar.PanelEx
    Friend WithEvents AdvTreeDeals As DevComponents.AdvTree.AdvTree
    Friend WithEvents ElementStyle5 As DevComponents.DotNetBar.ElementStyle
    Friend WithEvents NodeConnector2 As DevComponents.AdvTree.NodeConnector
    Friend WithEvents ElementStyle6 As DevComponents.DotNetBar.ElementStyle
    Friend WithEvents ElementStyle7 As DevComponents.DotNetBar.ElementStyle
    Friend WithEvents ElementStyle8 As DevComponents.DotNetBar.ElementStyle
    Friend WithEvents Control_FieldDeals As control_Field
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents WarningBox1 As DevComponents.DotNetBar.Controls.WarningBox
    Friend WithEvents IntegerInput1 As DevComponents.Editors.IntegerInput
    Friend WithEvents rbtn_SaveAs As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents SuperTooltip1 As DevComponents.DotNetBar.SuperTooltip
    Friend WithEvents lbl_SpacerNoText As DevComponents.DotNetBar.LabelItem
    Friend WithEvents LabelX9 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX10 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX11 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX12 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX8 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX7 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX6 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txt_Contact_TabName_4 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txt_Contact_TabName_3 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txt_Contact_TabName_2 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txt_Contact_TabName_1 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Highlighter1 As DevComponents.DotNetBar.Validator.Highlighter
    Friend WithEvents lbl_ChooseField As DevComponents.DotNetBar.LabelX
    Friend WithEvents lbl_SelectedField As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX14 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX13 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txt_DealLabel As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX15 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX16 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txt_ContactLabel As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txt_HelpURL As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX17 As DevComponents.DotNetBar.LabelX
    Friend WithEvents ButtonItemToCSVFile As DevComponents.DotNetBar.ButtonItem
End Class
End Namespace
